' Fills an existing Excel statement workbook with amounts read from the Access table 様式第十, then
' saves it back in place. Every input comes from the form 提供サービス_実績フォロー: 氏名 and cbo実施年月 name both
' the workbook and the month searched, and txt整理番号 picks the record. The single matching row is
' read through OLE DB into a DataTable, and each amount is written one digit per cell,
' right-aligned, in boxes three columns apart. The same row is written twice, into two blocks 58
' rows apart. The workbook open and the database read must finish before any cell is written, and
' the save, close and Quit come last. Option Strict Off lets the string-to-number comparisons
' below compile as late-bound conversions.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Module 帳票様式第十複数公費2作成

    ''' <summary>
    ''' Takes no arguments, so 提供サービス_実績フォロー must already have 氏名, cbo実施年月 and txt整理番号 filled in
    ''' before the call. The workbook named from those values must already exist, because it is
    ''' opened here, not created.
    ''' </summary>
    Public Sub 様式第十3()
        Dim xlApp As Excel.Application          'アプリケーション・オブジェクト

        Dim xlBooks As Excel.Workbooks          'ブックコレクション
        Dim xlBook As Excel.Workbook            'ブック
        Dim xlSheets As Excel.Sheets            'シートコレクション
        Dim xlSheet As Excel.Worksheet          'ワークシート
        Dim xlRange As Excel.Range              'セル範囲

        ' Index of the two copies written by the loop below: 1 selects the block starting at row
        ' 50, and 2 selects the block starting at row 108.
        Dim i As Integer

        ' The open path and the save path below are built from the same pieces, so the save
        ' overwrites the file that was opened.
        Dim strBookName As String    'ブック名
        Dim strSaveBookName As String    '保存ブック名
        Dim strSheetName As String      'シート名

        ' EXCELファイル 開く
        xlApp = New Excel.Application
        xlBooks = xlApp.Workbooks

        ' The path is the Documents folder plus a fixed title, followed by 氏名 and cbo実施年月 joined
        ' by an underscore in parentheses. For 氏名 X and month M the name ends in '(X_M).xlsx'.
        strBookName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, so the book can later be saved back to the same
        ' path.
        xlBook = xlBooks.Open(strBookName, , False)
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is written, and any other sheets in the book stay as they are.
        xlSheet = xlSheets.Item(1)    'シートは１つなので [1] に設定 

        ' The new Excel instance stays hidden for the whole run, so the user never sees the book
        ' being filled.
        xlApp.Visible = False
        '       ■■データベースのオープン
        xlApp.Visible = False
        ' Fixed connection to an Access database file through the Jet 4.0 OLE DB provider. The
        ' path does not depend on anything on the form.
        Dim scn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        scn.Open()

        ' OLE DB binds the ? placeholders by position, not by name, so the two parameters must be
        ' added in the same order as the placeholders appear. Several rows may match, but only the
        ' first one, dt1(0), is read below.
        Dim sda1 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", scn)
        ' The month is passed as the combo box text, exactly as it appears on the form.
        sda1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading digits of the text as a number and gives 0 for empty or
        ' non-numeric text, so a blank 整理番号 searches for number 0.
        sda1.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' dt1 must hold at least one row, because every value below is taken from dt1(0) without
        ' any row count check.
        Dim dt1 As New DataTable
        '       ■■選択したデータベースからデータテーブル dt1にデータを抽出
        sda1.Fill(dt1)
        ' The connection is closed as soon as Fill has copied the rows; every later read comes
        ' from dt1 in memory.
        scn.Close()

        ' ■■             Excelにデータをエクスポート
        With xlSheet

            ' Both passes write the same record and differ only in the row offset 58 * (i - 1).
            ' With i = 1 the values go to rows 50 to 56, and with i = 2 the same digits go to rows
            ' 108 to 114.
            For i = 1 To 2
                '保険の部


                If Not IsDBNull(dt1(0)("保険分1")) Then
                    ' Each amount is split into one digit per cell, right-aligned across six boxes
                    ' in columns 88, 91, 94, 97, 100 and 103, and the length of the text decides
                    ' which box gets the first digit. For 12345 (length 5), column 88 gets '', 91
                    ' gets '1', 94 '2', 97 '3', 100 '4' and 103 '5'. IIf evaluates every branch,
                    ' but Mid past the end of the text returns '', so short values raise no error.
                    .Cells(50 + 58 * (i - 1), 88) = IIf(Len(dt1(0)("保険分1").ToString) = 6, Left(dt1(0)("保険分1").ToString, 1), "")
                    ' Each further box adds one level of nesting. Column 91 takes the second digit
                    ' of a six-digit value or the first digit of a five-digit value, and stays
                    ' blank for anything shorter.
                    .Cells(50 + 58 * (i - 1), 91) = IIf(Len(dt1(0)("保険分1").ToString) = 6, Mid(dt1(0)("保険分1").ToString, 2, 1), IIf(Len(dt1(0)("保険分1").ToString) = 5, Left(dt1(0)("保険分1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 94) = IIf(Len(dt1(0)("保険分1").ToString) = 6, Mid(dt1(0)("保険分1").ToString, 3, 1), IIf(Len(dt1(0)("保険分1").ToString) = 5, Mid(dt1(0)("保険分1").ToString, 2, 1), IIf(Len(dt1(0)("保険分1").ToString) = 4, Left(dt1(0)("保険分1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 97) = IIf(Len(dt1(0)("保険分1").ToString) = 6, Mid(dt1(0)("保険分1").ToString, 4, 1), IIf(Len(dt1(0)("保険分1").ToString) = 5, Mid(dt1(0)("保険分1").ToString, 3, 1), IIf(Len(dt1(0)("保険分1").ToString) = 4, Mid(dt1(0)("保険分1").ToString, 2, 1), IIf(Len(dt1(0)("保険分1").ToString) = 3, Left(dt1(0)("保険分1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 100) = IIf(Len(dt1(0)("保険分1").ToString) = 6, Mid(dt1(0)("保険分1").ToString, 5, 1), IIf(Len(dt1(0)("保険分1").ToString) = 5, Mid(dt1(0)("保険分1").ToString, 4, 1), IIf(Len(dt1(0)("保険分1").ToString) = 4, Mid(dt1(0)("保険分1").ToString, 3, 1), IIf(Len(dt1(0)("保険分1").ToString) = 3, Mid(dt1(0)("保険分1").ToString, 2, 1), IIf(Len(dt1(0)("保険分1").ToString) = 2, Left(dt1(0)("保険分1").ToString, 1), "")))))
                    ' The ones box takes the last character whatever the length. The text is
                    ' converted to a number for the comparison with 0, so only a value of exactly
                    ' zero blanks this box; 120 still prints '0' here. Text longer than six
                    ' characters matches none of the length branches, so the five leading boxes
                    ' stay blank and only its last digit appears: 1234567 shows just '7'.
                    .Cells(50 + 58 * (i - 1), 103) = IIf(dt1(0)("保険分1").ToString = 0, "", Right(dt1(0)("保険分1").ToString, 1))

                End If
                ' Rows 51, 52 and 53 repeat the row 50 layout for 保険分2, 保険分3 and 保険分4.
                If Not IsDBNull(dt1(0)("保険分2")) Then
                    .Cells(51 + 58 * (i - 1), 88) = IIf(Len(dt1(0)("保険分2").ToString) = 6, Left(dt1(0)("保険分2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 91) = IIf(Len(dt1(0)("保険分2").ToString) = 6, Mid(dt1(0)("保険分2").ToString, 2, 1), IIf(Len(dt1(0)("保険分2").ToString) = 5, Left(dt1(0)("保険分2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 94) = IIf(Len(dt1(0)("保険分2").ToString) = 6, Mid(dt1(0)("保険分2").ToString, 3, 1), IIf(Len(dt1(0)("保険分2").ToString) = 5, Mid(dt1(0)("保険分2").ToString, 2, 1), IIf(Len(dt1(0)("保険分2").ToString) = 4, Left(dt1(0)("保険分2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 97) = IIf(Len(dt1(0)("保険分2").ToString) = 6, Mid(dt1(0)("保険分2").ToString, 4, 1), IIf(Len(dt1(0)("保険分2").ToString) = 5, Mid(dt1(0)("保険分2").ToString, 3, 1), IIf(Len(dt1(0)("保険分2").ToString) = 4, Mid(dt1(0)("保険分2").ToString, 2, 1), IIf(Len(dt1(0)("保険分2").ToString) = 3, Left(dt1(0)("保険分2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 100) = IIf(Len(dt1(0)("保険分2").ToString) = 6, Mid(dt1(0)("保険分2").ToString, 5, 1), IIf(Len(dt1(0)("保険分2").ToString) = 5, Mid(dt1(0)("保険分2").ToString, 4, 1), IIf(Len(dt1(0)("保険分2").ToString) = 4, Mid(dt1(0)("保険分2").ToString, 3, 1), IIf(Len(dt1(0)("保険分2").ToString) = 3, Mid(dt1(0)("保険分2").ToString, 2, 1), IIf(Len(dt1(0)("保険分2").ToString) = 2, Left(dt1(0)("保険分2").ToString, 1), "")))))
                    .Cells(51 + 58 * (i - 1), 103) = IIf(dt1(0)("保険分2").ToString = 0, "", Right(dt1(0)("保険分2").ToString, 1))

                End If
                If Not IsDBNull(dt1(0)("保険分3")) Then
                    .Cells(52 + 58 * (i - 1), 88) = IIf(Len(dt1(0)("保険分3").ToString) = 6, Left(dt1(0)("保険分3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 91) = IIf(Len(dt1(0)("保険分3").ToString) = 6, Mid(dt1(0)("保険分3").ToString, 2, 1), IIf(Len(dt1(0)("保険分3").ToString) = 5, Left(dt1(0)("保険分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 94) = IIf(Len(dt1(0)("保険分3").ToString) = 6, Mid(dt1(0)("保険分3").ToString, 3, 1), IIf(Len(dt1(0)("保険分3").ToString) = 5, Mid(dt1(0)("保険分3").ToString, 2, 1), IIf(Len(dt1(0)("保険分3").ToString) = 4, Left(dt1(0)("保険分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 97) = IIf(Len(dt1(0)("保険分3").ToString) = 6, Mid(dt1(0)("保険分3").ToString, 4, 1), IIf(Len(dt1(0)("保険分3").ToString) = 5, Mid(dt1(0)("保険分3").ToString, 3, 1), IIf(Len(dt1(0)("保険分3").ToString) = 4, Mid(dt1(0)("保険分3").ToString, 2, 1), IIf(Len(dt1(0)("保険分3").ToString) = 3, Left(dt1(0)("保険分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 100) = IIf(Len(dt1(0)("保険分3").ToString) = 6, Mid(dt1(0)("保険分3").ToString, 5, 1), IIf(Len(dt1(0)("保険分3").ToString) = 5, Mid(dt1(0)("保険分3").ToString, 4, 1), IIf(Len(dt1(0)("保険分3").ToString) = 4, Mid(dt1(0)("保険分3").ToString, 3, 1), IIf(Len(dt1(0)("保険分3").ToString) = 3, Mid(dt1(0)("保険分3").ToString, 2, 1), IIf(Len(dt1(0)("保険分3").ToString) = 2, Left(dt1(0)("保険分3").ToString, 1), "")))))
                    .Cells(52 + 58 * (i - 1), 103) = IIf(dt1(0)("保険分3").ToString = 0, "", Right(dt1(0)("保険分3").ToString, 1))

                End If
                If Not IsDBNull(dt1(0)("保険分4")) Then

                    .Cells(53 + 58 * (i - 1), 88) = IIf(Len(dt1(0)("保険分4").ToString) = 6, Left(dt1(0)("保険分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 91) = IIf(Len(dt1(0)("保険分4").ToString) = 6, Mid(dt1(0)("保険分4").ToString, 2, 1), IIf(Len(dt1(0)("保険分4").ToString) = 5, Left(dt1(0)("保険分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 94) = IIf(Len(dt1(0)("保険分4").ToString) = 6, Mid(dt1(0)("保険分4").ToString, 3, 1), IIf(Len(dt1(0)("保険分4").ToString) = 5, Mid(dt1(0)("保険分4").ToString, 2, 1), IIf(Len(dt1(0)("保険分4").ToString) = 4, Left(dt1(0)("保険分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 97) = IIf(Len(dt1(0)("保険分4").ToString) = 6, Mid(dt1(0)("保険分4").ToString, 4, 1), IIf(Len(dt1(0)("保険分4").ToString) = 5, Mid(dt1(0)("保険分4").ToString, 3, 1), IIf(Len(dt1(0)("保険分4").ToString) = 4, Mid(dt1(0)("保険分4").ToString, 2, 1), IIf(Len(dt1(0)("保険分4").ToString) = 3, Left(dt1(0)("保険分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 100) = IIf(Len(dt1(0)("保険分4").ToString) = 6, Mid(dt1(0)("保険分4").ToString, 5, 1), IIf(Len(dt1(0)("保険分4").ToString) = 5, Mid(dt1(0)("保険分4").ToString, 4, 1), IIf(Len(dt1(0)("保険分4").ToString) = 4, Mid(dt1(0)("保険分4").ToString, 3, 1), IIf(Len(dt1(0)("保険分4").ToString) = 3, Mid(dt1(0)("保険分4").ToString, 2, 1), IIf(Len(dt1(0)("保険分4").ToString) = 2, Left(dt1(0)("保険分4").ToString, 1), "")))))
                    .Cells(53 + 58 * (i - 1), 103) = IIf(dt1(0)("保険分4").ToString = 0, "", Right(dt1(0)("保険分4").ToString, 1))

                End If
                '整数
                If Left(dt1(0)("保険分1").ToString, 1) = "0" Then
                    ' This runs after the digit writes above and overrides them. When an amount
                    ' starts with "0", all six boxes of that line are cleared, so a zero amount
                    ' shows as a blank line. The first character is compared as text, so a null
                    ' amount, whose text is empty, leaves the line as it is.
                    .Cells(50 + 58 * (i - 1), 88) = ""
                    .Cells(50 + 58 * (i - 1), 91) = ""
                    .Cells(50 + 58 * (i - 1), 94) = ""
                    .Cells(50 + 58 * (i - 1), 97) = ""
                    .Cells(50 + 58 * (i - 1), 100) = ""
                    .Cells(50 + 58 * (i - 1), 103) = ""
                End If
                ' The same clearing is applied to 保険分2 to 保険分4 on rows 51 to 53. Only these four
                ' insurance lines get this step; every other field relies on the zero test in its
                ' ones box.
                If Left(dt1(0)("保険分2").ToString, 1) = "0" Then
                    .Cells(51 + 58 * (i - 1), 88) = ""
                    .Cells(51 + 58 * (i - 1), 91) = ""
                    .Cells(51 + 58 * (i - 1), 94) = ""
                    .Cells(51 + 58 * (i - 1), 97) = ""
                    .Cells(51 + 58 * (i - 1), 100) = ""
                    .Cells(51 + 58 * (i - 1), 103) = ""
                End If
                If Left(dt1(0)("保険分3").ToString, 1) = "0" Then
                    .Cells(52 + 58 * (i - 1), 88) = ""
                    .Cells(52 + 58 * (i - 1), 91) = ""
                    .Cells(52 + 58 * (i - 1), 94) = ""
                    .Cells(52 + 58 * (i - 1), 97) = ""
                    .Cells(52 + 58 * (i - 1), 100) = ""
                    .Cells(52 + 58 * (i - 1), 103) = ""
                End If
                If Left(dt1(0)("保険分4").ToString, 1) = "0" Then
                    .Cells(53 + 58 * (i - 1), 88) = ""
                    .Cells(53 + 58 * (i - 1), 91) = ""
                    .Cells(53 + 58 * (i - 1), 94) = ""
                    .Cells(53 + 58 * (i - 1), 97) = ""
                    .Cells(53 + 58 * (i - 1), 100) = ""
                    .Cells(53 + 58 * (i - 1), 103) = ""
                End If

                '公費の部


                If Not IsDBNull(dt1(0)("公費日数1")) Then

                    ' Day counts use two boxes, in columns 106 and 109. A value of 15 gives '1'
                    ' and '5', 7 gives '' and '7', and 0 leaves both boxes blank. A count of three
                    ' or more characters fills only column 109, with its last digit.
                    .Cells(50 + 58 * (i - 1), 106) = IIf(Len(dt1(0)("公費日数1").ToString) = 2, Left(dt1(0)("公費日数1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 109) = IIf(dt1(0)("公費日数1").ToString = 0, "", Right(dt1(0)("公費日数1").ToString, 1))

                End If
                ' Rows 51 to 53 follow the same two-box pattern for 公費日数2 to 公費日数4.
                If Not IsDBNull(dt1(0)("公費日数2")) Then

                    .Cells(51 + 58 * (i - 1), 106) = IIf(Len(dt1(0)("公費日数2").ToString) = 2, Left(dt1(0)("公費日数2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 109) = IIf(dt1(0)("公費日数2").ToString = 0, "", Right(dt1(0)("公費日数2").ToString, 1))

                End If
                If Not IsDBNull(dt1(0)("公費日数3")) Then

                    .Cells(52 + 58 * (i - 1), 106) = IIf(Len(dt1(0)("公費日数3").ToString) = 2, Left(dt1(0)("公費日数3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 109) = IIf(dt1(0)("公費日数3").ToString = 0, "", Right(dt1(0)("公費日数3").ToString, 1))

                End If

                If Not IsDBNull(dt1(0)("公費日数4")) Then
                    .Cells(53 + 58 * (i - 1), 106) = IIf(Len(dt1(0)("公費日数4").ToString) = 2, Left(dt1(0)("公費日数4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 109) = IIf(dt1(0)("公費日数4").ToString = 0, "", Right(dt1(0)("公費日数4").ToString, 1))

                End If

                '公費の部

                If Not IsDBNull(dt1(0)("公費分1")) Then
                    ' Public funding amounts use the same six-box split as the insurance amounts,
                    ' in columns 112 to 127. No leading-zero clearing follows them, so a value of
                    ' 0 shows as six blanks only through the length and zero tests.
                    .Cells(50 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分1").ToString) = 6, Left(dt1(0)("公費分1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分1").ToString) = 6, Mid(dt1(0)("公費分1").ToString, 2, 1), IIf(Len(dt1(0)("公費分1").ToString) = 5, Left(dt1(0)("公費分1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分1").ToString) = 6, Mid(dt1(0)("公費分1").ToString, 3, 1), IIf(Len(dt1(0)("公費分1").ToString) = 5, Mid(dt1(0)("公費分1").ToString, 2, 1), IIf(Len(dt1(0)("公費分1").ToString) = 4, Left(dt1(0)("公費分1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分1").ToString) = 6, Mid(dt1(0)("公費分1").ToString, 4, 1), IIf(Len(dt1(0)("公費分1").ToString) = 5, Mid(dt1(0)("公費分1").ToString, 3, 1), IIf(Len(dt1(0)("公費分1").ToString) = 4, Mid(dt1(0)("公費分1").ToString, 2, 1), IIf(Len(dt1(0)("公費分1").ToString) = 3, Left(dt1(0)("公費分1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分1").ToString) = 6, Mid(dt1(0)("公費分1").ToString, 5, 1), IIf(Len(dt1(0)("公費分1").ToString) = 5, Mid(dt1(0)("公費分1").ToString, 4, 1), IIf(Len(dt1(0)("公費分1").ToString) = 4, Mid(dt1(0)("公費分1").ToString, 3, 1), IIf(Len(dt1(0)("公費分1").ToString) = 3, Mid(dt1(0)("公費分1").ToString, 2, 1), IIf(Len(dt1(0)("公費分1").ToString) = 2, Left(dt1(0)("公費分1").ToString, 1), "")))))
                    .Cells(50 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分1").ToString = 0, "", Right(dt1(0)("公費分1").ToString, 1))


                End If
                ' 公費分2 to 公費分4 repeat this layout on rows 51 to 53.
                If Not IsDBNull(dt1(0)("公費分2")) Then
                    .Cells(51 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分2").ToString) = 6, Left(dt1(0)("公費分2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分2").ToString) = 6, Mid(dt1(0)("公費分2").ToString, 2, 1), IIf(Len(dt1(0)("公費分2").ToString) = 5, Left(dt1(0)("公費分2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分2").ToString) = 6, Mid(dt1(0)("公費分2").ToString, 3, 1), IIf(Len(dt1(0)("公費分2").ToString) = 5, Mid(dt1(0)("公費分2").ToString, 2, 1), IIf(Len(dt1(0)("公費分2").ToString) = 4, Left(dt1(0)("公費分2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分2").ToString) = 6, Mid(dt1(0)("公費分2").ToString, 4, 1), IIf(Len(dt1(0)("公費分2").ToString) = 5, Mid(dt1(0)("公費分2").ToString, 3, 1), IIf(Len(dt1(0)("公費分2").ToString) = 4, Mid(dt1(0)("公費分2").ToString, 2, 1), IIf(Len(dt1(0)("公費分2").ToString) = 3, Left(dt1(0)("公費分2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分2").ToString) = 6, Mid(dt1(0)("公費分2").ToString, 5, 1), IIf(Len(dt1(0)("公費分2").ToString) = 5, Mid(dt1(0)("公費分2").ToString, 4, 1), IIf(Len(dt1(0)("公費分2").ToString) = 4, Mid(dt1(0)("公費分2").ToString, 3, 1), IIf(Len(dt1(0)("公費分2").ToString) = 3, Mid(dt1(0)("公費分2").ToString, 2, 1), IIf(Len(dt1(0)("公費分2").ToString) = 2, Left(dt1(0)("公費分2").ToString, 1), "")))))
                    .Cells(51 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分2").ToString = 0, "", Right(dt1(0)("公費分2").ToString, 1))


                End If
                If Not IsDBNull(dt1(0)("公費分3")) Then
                    .Cells(52 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分3").ToString) = 6, Left(dt1(0)("公費分3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分3").ToString) = 6, Mid(dt1(0)("公費分3").ToString, 2, 1), IIf(Len(dt1(0)("公費分3").ToString) = 5, Left(dt1(0)("公費分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分3").ToString) = 6, Mid(dt1(0)("公費分3").ToString, 3, 1), IIf(Len(dt1(0)("公費分3").ToString) = 5, Mid(dt1(0)("公費分3").ToString, 2, 1), IIf(Len(dt1(0)("公費分3").ToString) = 4, Left(dt1(0)("公費分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分3").ToString) = 6, Mid(dt1(0)("公費分3").ToString, 4, 1), IIf(Len(dt1(0)("公費分3").ToString) = 5, Mid(dt1(0)("公費分3").ToString, 3, 1), IIf(Len(dt1(0)("公費分3").ToString) = 4, Mid(dt1(0)("公費分3").ToString, 2, 1), IIf(Len(dt1(0)("公費分3").ToString) = 3, Left(dt1(0)("公費分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分3").ToString) = 6, Mid(dt1(0)("公費分3").ToString, 5, 1), IIf(Len(dt1(0)("公費分3").ToString) = 5, Mid(dt1(0)("公費分3").ToString, 4, 1), IIf(Len(dt1(0)("公費分3").ToString) = 4, Mid(dt1(0)("公費分3").ToString, 3, 1), IIf(Len(dt1(0)("公費分3").ToString) = 3, Mid(dt1(0)("公費分3").ToString, 2, 1), IIf(Len(dt1(0)("公費分3").ToString) = 2, Left(dt1(0)("公費分3").ToString, 1), "")))))
                    .Cells(52 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分3").ToString = 0, "", Right(dt1(0)("公費分3").ToString, 1))


                End If
                If Not IsDBNull(dt1(0)("公費分4")) Then
                    .Cells(53 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分4").ToString) = 6, Left(dt1(0)("公費分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分4").ToString) = 6, Mid(dt1(0)("公費分4").ToString, 2, 1), IIf(Len(dt1(0)("公費分4").ToString) = 5, Left(dt1(0)("公費分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分4").ToString) = 6, Mid(dt1(0)("公費分4").ToString, 3, 1), IIf(Len(dt1(0)("公費分4").ToString) = 5, Mid(dt1(0)("公費分4").ToString, 2, 1), IIf(Len(dt1(0)("公費分4").ToString) = 4, Left(dt1(0)("公費分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分4").ToString) = 6, Mid(dt1(0)("公費分4").ToString, 4, 1), IIf(Len(dt1(0)("公費分4").ToString) = 5, Mid(dt1(0)("公費分4").ToString, 3, 1), IIf(Len(dt1(0)("公費分4").ToString) = 4, Mid(dt1(0)("公費分4").ToString, 2, 1), IIf(Len(dt1(0)("公費分4").ToString) = 3, Left(dt1(0)("公費分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分4").ToString) = 6, Mid(dt1(0)("公費分4").ToString, 5, 1), IIf(Len(dt1(0)("公費分4").ToString) = 5, Mid(dt1(0)("公費分4").ToString, 4, 1), IIf(Len(dt1(0)("公費分4").ToString) = 4, Mid(dt1(0)("公費分4").ToString, 3, 1), IIf(Len(dt1(0)("公費分4").ToString) = 3, Mid(dt1(0)("公費分4").ToString, 2, 1), IIf(Len(dt1(0)("公費分4").ToString) = 2, Left(dt1(0)("公費分4").ToString, 1), "")))))
                    .Cells(53 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分4").ToString = 0, "", Right(dt1(0)("公費分4").ToString, 1))


                End If
                '利用者負担の部


                If Not IsDBNull(dt1(0)("利用者負担額1")) Then
                    ' Co-payment amounts have five boxes, in columns 130 to 142, so lengths 2 to 5
                    ' decide where the digits go. For 3450, column 130 is blank, 133 gets '3', 136
                    ' '4', 139 '5' and 142 '0', because the zero test looks at the whole value,
                    ' not at its last digit.
                    .Cells(50 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("利用者負担額1").ToString) = 5, Left(dt1(0)("利用者負担額1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("利用者負担額1").ToString) = 5, Mid(dt1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 4, Left(dt1(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("利用者負担額1").ToString) = 5, Mid(dt1(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 4, Mid(dt1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 3, Left(dt1(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("利用者負担額1").ToString) = 5, Mid(dt1(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 4, Mid(dt1(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 3, Mid(dt1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額1").ToString) = 2, Left(dt1(0)("利用者負担額1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 142) = IIf(dt1(0)("利用者負担額1").ToString = 0, "", Right(dt1(0)("利用者負担額1").ToString, 1))

                End If
                ' The same five-box pattern is used for 利用者負担額2 to 利用者負担額4 on rows 51 to 53.
                If Not IsDBNull(dt1(0)("利用者負担額2")) Then
                    .Cells(51 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("利用者負担額2").ToString) = 5, Left(dt1(0)("利用者負担額2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("利用者負担額2").ToString) = 5, Mid(dt1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 4, Left(dt1(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("利用者負担額2").ToString) = 5, Mid(dt1(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 4, Mid(dt1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 3, Left(dt1(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("利用者負担額2").ToString) = 5, Mid(dt1(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 4, Mid(dt1(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 3, Mid(dt1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額2").ToString) = 2, Left(dt1(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 142) = IIf(dt1(0)("利用者負担額2").ToString = 0, "", Right(dt1(0)("利用者負担額2").ToString, 1))

                End If
                If Not IsDBNull(dt1(0)("利用者負担額3")) Then
                    .Cells(52 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("利用者負担額3").ToString) = 5, Left(dt1(0)("利用者負担額3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("利用者負担額3").ToString) = 5, Mid(dt1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 4, Left(dt1(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("利用者負担額3").ToString) = 5, Mid(dt1(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 4, Mid(dt1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 3, Left(dt1(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("利用者負担額3").ToString) = 5, Mid(dt1(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 4, Mid(dt1(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 3, Mid(dt1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額3").ToString) = 2, Left(dt1(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 142) = IIf(dt1(0)("利用者負担額3").ToString = 0, "", Right(dt1(0)("利用者負担額3").ToString, 1))

                End If
                If Not IsDBNull(dt1(0)("利用者負担額4")) Then
                    .Cells(53 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("利用者負担額4").ToString) = 5, Left(dt1(0)("利用者負担額4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("利用者負担額4").ToString) = 5, Mid(dt1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 4, Left(dt1(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("利用者負担額4").ToString) = 5, Mid(dt1(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 4, Mid(dt1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 3, Left(dt1(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("利用者負担額4").ToString) = 5, Mid(dt1(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 4, Mid(dt1(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 3, Mid(dt1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額4").ToString) = 2, Left(dt1(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 142) = IIf(dt1(0)("利用者負担額4").ToString = 0, "", Right(dt1(0)("利用者負担額4").ToString, 1))

                End If

                If Not IsDBNull(dt1(0)("費用額合計")) Then
                    ' Row 54 holds the totals. The cost total has its own six boxes in columns 70
                    ' to 85, to the left of the insurance columns, and nothing is written into
                    ' columns 88 to 103 of row 54.
                    .Cells(54 + 58 * (i - 1), 70) = IIf(Len(dt1(0)("費用額合計").ToString) = 6, Left(dt1(0)("費用額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 73) = IIf(Len(dt1(0)("費用額合計").ToString) = 6, Mid(dt1(0)("費用額合計").ToString, 2, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 5, Left(dt1(0)("費用額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 76) = IIf(Len(dt1(0)("費用額合計").ToString) = 6, Mid(dt1(0)("費用額合計").ToString, 3, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 5, Mid(dt1(0)("費用額合計").ToString, 2, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 4, Left(dt1(0)("費用額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 79) = IIf(Len(dt1(0)("費用額合計").ToString) = 6, Mid(dt1(0)("費用額合計").ToString, 4, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 5, Mid(dt1(0)("費用額合計").ToString, 3, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 4, Mid(dt1(0)("費用額合計").ToString, 2, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 3, Left(dt1(0)("費用額合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 82) = IIf(Len(dt1(0)("費用額合計").ToString) = 6, Mid(dt1(0)("費用額合計").ToString, 5, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 5, Mid(dt1(0)("費用額合計").ToString, 4, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 4, Mid(dt1(0)("費用額合計").ToString, 3, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 3, Mid(dt1(0)("費用額合計").ToString, 2, 1), IIf(Len(dt1(0)("費用額合計").ToString) = 2, Left(dt1(0)("費用額合計").ToString, 1), "")))))
                    ' As with the other fields, a total of 0 leaves all six cost boxes blank.
                    .Cells(54 + 58 * (i - 1), 85) = IIf(dt1(0)("費用額合計").ToString = 0, "", Right(dt1(0)("費用額合計").ToString, 1))

                End If

                If Not IsDBNull(dt1(0)("公費分合計")) Then
                    ' Public funding total, in six boxes in columns 112 to 127 of row 54, directly
                    ' under the four 公費分 lines.
                    .Cells(54 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分合計").ToString) = 6, Left(dt1(0)("公費分合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分合計").ToString) = 6, Mid(dt1(0)("公費分合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 5, Left(dt1(0)("公費分合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分合計").ToString) = 6, Mid(dt1(0)("公費分合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 5, Mid(dt1(0)("公費分合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 4, Left(dt1(0)("公費分合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分合計").ToString) = 6, Mid(dt1(0)("公費分合計").ToString, 4, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 5, Mid(dt1(0)("公費分合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 4, Mid(dt1(0)("公費分合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 3, Left(dt1(0)("公費分合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分合計").ToString) = 6, Mid(dt1(0)("公費分合計").ToString, 5, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 5, Mid(dt1(0)("公費分合計").ToString, 4, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 4, Mid(dt1(0)("公費分合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 3, Mid(dt1(0)("公費分合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分合計").ToString) = 2, Left(dt1(0)("公費分合計").ToString, 1), "")))))
                    .Cells(54 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分合計").ToString = 0, "", Right(dt1(0)("公費分合計").ToString, 1))

                End If
                '利用者負担の部


                If Not IsDBNull(dt1(0)("利用者負担額合計")) Then
                    ' Co-payment total, in five boxes in columns 130 to 142 of row 54, directly
                    ' under the four 利用者負担額 lines.
                    .Cells(54 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("利用者負担額合計").ToString) = 5, Left(dt1(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("利用者負担額合計").ToString) = 5, Mid(dt1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 4, Left(dt1(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("利用者負担額合計").ToString) = 5, Mid(dt1(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 4, Mid(dt1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 3, Left(dt1(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("利用者負担額合計").ToString) = 5, Mid(dt1(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 4, Mid(dt1(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 3, Mid(dt1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0)("利用者負担額合計").ToString) = 2, Left(dt1(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 142) = IIf(dt1(0)("利用者負担額合計").ToString = 0, "", Right(dt1(0)("利用者負担額合計").ToString, 1))

                End If

                If Not IsDBNull(dt1(0)("保険分請求額")) Then
                    ' The insurance claim amount goes on row 55 in the insurance columns 88 to
                    ' 103. Unlike 保険分1 to 保険分4, a leading '0' in this value is not cleared.
                    .Cells(55 + 58 * (i - 1), 88) = IIf(Len(dt1(0)("保険分請求額").ToString) = 6, Left(dt1(0)("保険分請求額").ToString, 1), "")
                    .Cells(55 + 58 * (i - 1), 91) = IIf(Len(dt1(0)("保険分請求額").ToString) = 6, Mid(dt1(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 5, Left(dt1(0)("保険分請求額").ToString, 1), ""))
                    .Cells(55 + 58 * (i - 1), 94) = IIf(Len(dt1(0)("保険分請求額").ToString) = 6, Mid(dt1(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 5, Mid(dt1(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 4, Left(dt1(0)("保険分請求額").ToString, 1), "")))
                    .Cells(55 + 58 * (i - 1), 97) = IIf(Len(dt1(0)("保険分請求額").ToString) = 6, Mid(dt1(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 5, Mid(dt1(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 4, Mid(dt1(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 3, Left(dt1(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(55 + 58 * (i - 1), 100) = IIf(Len(dt1(0)("保険分請求額").ToString) = 6, Mid(dt1(0)("保険分請求額").ToString, 5, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 5, Mid(dt1(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 4, Mid(dt1(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 3, Mid(dt1(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分請求額").ToString) = 2, Left(dt1(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(55 + 58 * (i - 1), 103) = IIf(dt1(0)("保険分請求額").ToString = 0, "", Right(dt1(0)("保険分請求額").ToString, 1))

                End If
                '公費の部


                If Not IsDBNull(dt1(0)("公費分請求額")) Then
                    ' This uses the same row 55 as the insurance claim amount, in the public
                    ' funding columns 112 to 127.
                    .Cells(55 + 58 * (i - 1), 112) = IIf(Len(dt1(0)("公費分請求額").ToString) = 6, Left(dt1(0)("公費分請求額").ToString, 1), "")
                    .Cells(55 + 58 * (i - 1), 115) = IIf(Len(dt1(0)("公費分請求額").ToString) = 6, Mid(dt1(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 5, Left(dt1(0)("公費分請求額").ToString, 1), ""))
                    .Cells(55 + 58 * (i - 1), 118) = IIf(Len(dt1(0)("公費分請求額").ToString) = 6, Mid(dt1(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 5, Mid(dt1(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 4, Left(dt1(0)("公費分請求額").ToString, 1), "")))
                    .Cells(55 + 58 * (i - 1), 121) = IIf(Len(dt1(0)("公費分請求額").ToString) = 6, Mid(dt1(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 5, Mid(dt1(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 4, Mid(dt1(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 3, Left(dt1(0)("公費分請求額").ToString, 1), ""))))
                    .Cells(55 + 58 * (i - 1), 124) = IIf(Len(dt1(0)("公費分請求額").ToString) = 6, Mid(dt1(0)("公費分請求額").ToString, 5, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 5, Mid(dt1(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 4, Mid(dt1(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 3, Mid(dt1(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt1(0)("公費分請求額").ToString) = 2, Left(dt1(0)("公費分請求額").ToString, 1), "")))))
                    .Cells(55 + 58 * (i - 1), 127) = IIf(dt1(0)("公費分請求額").ToString = 0, "", Right(dt1(0)("公費分請求額").ToString, 1))


                End If

                '公費の部


                If Not IsDBNull(dt1(0)("公費分本人負担月額")) Then
                    ' The monthly personal share sits on row 56 in the five co-payment boxes.
                    .Cells(56 + 58 * (i - 1), 130) = IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 5, Left(dt1(0)("公費分本人負担月額").ToString, 1), "")
                    .Cells(56 + 58 * (i - 1), 133) = IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 5, Mid(dt1(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 4, Left(dt1(0)("公費分本人負担月額").ToString, 1), ""))
                    .Cells(56 + 58 * (i - 1), 136) = IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 5, Mid(dt1(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 4, Mid(dt1(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 3, Left(dt1(0)("公費分本人負担月額").ToString, 1), "")))
                    .Cells(56 + 58 * (i - 1), 139) = IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 5, Mid(dt1(0)("公費分本人負担月額").ToString, 4, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 4, Mid(dt1(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 3, Mid(dt1(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt1(0)("公費分本人負担月額").ToString) = 2, Left(dt1(0)("公費分本人負担月額").ToString, 1), ""))))
                    ' As with the other five-box fields, a share of 0 leaves every box on this
                    ' line blank.
                    .Cells(56 + 58 * (i - 1), 142) = IIf(dt1(0)("公費分本人負担月額").ToString = 0, "", Right(dt1(0)("公費分本人負担月額").ToString, 1))

                End If
            Next i
        End With

        '終了
        xlApp.DisplayAlerts = False

        ' Alerts are switched off just before this test, so that SaveAs over the existing file
        ' does not stop at an overwrite prompt in the hidden instance. Version is text, and Option
        ' Strict Off converts it to a number for the comparison with 12. When the test fails,
        ' nothing written above is saved before Quit.
        If xlApp.Version >= 12 Then
            strSaveBookName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, the only one this new instance has opened.
            ' SaveAs writes to the same path that was opened and replaces that file.
            xlApp.ActiveWorkbook.SaveAs(strSaveBookName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) asks Excel to save any changes; after SaveAs none are left, so it only
            ' closes the book.
            xlApp.ActiveWorkbook.Close(True)
        End If

        xlApp.DisplayAlerts = True
        xlApp.Quit()
        ' Quit runs first, so Excel has already closed before the application object is passed to
        ' MRComObject.
        MRComObject(xlApp)

    End Sub

End Module
