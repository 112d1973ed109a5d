' Fills an existing Excel workbook for the statement 介護給付費明細書（様式第九複数公費1）. It uses the client and
' month chosen on the 提供サービス_実績フォロー form and one row read from the 様式第九 table of an Access
' database through the Jet OLE DB provider. The routine opens the workbook named after that client
' and month and queries by 実施年月 and 整理番号. It then writes each amount one digit per cell,
' right-aligned, into three copies of the form stacked 61 rows apart on the first worksheet. It
' blanks zero values and some pre-filled zero cells, saves the workbook back to the same path, and
' quits Excel in the outer Finally on every exit. The form's controls must already hold the
' client, month and number, and the workbook file must already exist.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Module 帳票サービス提供証明書18複数公費3作成
    ''' <summary>
    ''' Reads the form's controls 氏名, cbo実施年月, txt整理番号 and the progress bar directly and returns
    ''' nothing. There is no Catch, so any exception from Excel, the database or the data reaches
    ''' the caller after the Finally below has quit Excel.
    ''' </summary>
    Public Sub 様式第九3()

        ' Starts a new Excel process through COM. It is created before the Try so that the Finally
        ' at the end can reach it and quit it on every exit path, including a failure to open the
        ' workbook.
        Dim oAppWord As New Microsoft.Office.Interop.Excel.Application 'アプリケーション
        Try

        Dim oDocsWord As Workbooks
        Dim oTempDocWord As Workbook
        Dim p As String 'パス・ファイル名
        Dim p2 As String

        oDocsWord = oAppWord.Workbooks
        ' The file must already exist in Documents under a name built from the name and
        ' month shown on the form. It is opened for editing, since the third argument, ReadOnly,
        ' is False.
        p = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & "介護給付費明細書（様式第九複数公費1）" _
                               & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        ' Open throws if the file is not there, which ends the routine through the Finally with
        ' nothing written; this routine only fills the workbook and never creates it.
        oTempDocWord = oDocsWord.Open(p, , False)
        Dim wksheet As Excel.Sheets = oTempDocWord.Worksheets
        ' Every cell written below goes to this first worksheet, which holds three copies of the
        ' form, each 61 rows below the previous one.
        Dim oSheet As Excel.Worksheet = wksheet.Item(1)
        '非表示モード
        oAppWord.Visible = False

        oAppWord.Visible = False

        'クラスのインスタンスを生成
        Dim cnOLEDB As New System.Data.OleDb.OleDbConnection(
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The database path is fixed in the connection string. The Jet 4.0 provider exists only as
        ' 32-bit, so Open succeeds only when the process runs as 32-bit.
        cnOLEDB.Open()
        ' OleDb binds the ? placeholders by position, not by name, so the two AddWithValue calls
        ' below must stay in the order 実施年月 then 整理番号 to match the WHERE clause; the @ names are
        ' only labels.
        Dim da As New System.Data.OleDb.OleDbDataAdapter(
            "SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", cnOLEDB)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a Double by reading leading numeric characters: "12abc" gives
        ' 12, and empty or non-numeric text gives 0, which then matches only a row whose 整理番号 is
        ' 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim dt As New System.Data.DataTable()
        Try
            ' The connection is already open, so Fill leaves it open, and the Finally disposes it
            ' right after; dt is a disconnected copy from here on. Only the first returned row is
            ' read below, and at least one row must match or the first read of it throws.
            da.Fill(dt)
        Finally
            cnOLEDB.Dispose()
        End Try

        ' X, N and Z are the page counters of the three loops below. Each loop sets its own
        ' counter to 1 and stops after 3.
        Dim X As Integer
        Dim Z As Integer
        Dim N As Integer
        ' Every .Cells(row, col) in this block is on oSheet. The page offset is 61 * (counter -
        ' 1), so rows 55 to 59 of the first copy become 116 to 120 in the second and 177 to 181 in
        ' the third.
        With oSheet
            X = 1

            ' Each pass of X writes the same two detail lines and totals from the first row of dt
            ' into one copy of the form. Only the row offset changes between passes.
            Do Until X > 3

                'サービス内容
                If Not IsDBNull(dt(0)("サービス内容1").ToString) Then
                    ' A name of five or more characters ending in 食費 is printed as 食費. Otherwise,
                    ' a name ending in 室 is printed as 居住費, and anything else is copied unchanged.
                    ' A four-character name ending in 食費 fails the length test and, since it does
                    ' not end in 室, is copied as is. IIf evaluates all its arguments every time,
                    ' which only reads the row here.
                    .Cells(55 + 61 * (X - 1), 6) = IIf(Len(dt(0)("サービス内容1").ToString) >= 5 _
                                    And dt(0)("サービス内容1").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容1").ToString Like "*室", "居住費", dt(0)("サービス内容1").ToString))
                End If
                If Not IsDBNull(dt(0)("サービス内容2").ToString) Then
                    .Cells(56 + 61 * (X - 1), 6) = IIf(Len(dt(0)("サービス内容2").ToString) >= 5 _
                                    And dt(0)("サービス内容2").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容2").ToString Like "*室", "居住費", dt(0)("サービス内容2").ToString))
                End If
                'サービスコード   
                If Not IsDBNull(dt(0)("サービスコード1").ToString) Then
                    .Cells(55 + 61 * (X - 1), 22) = Left(dt(0)("サービスコード1").ToString, 1)
                    .Cells(55 + 61 * (X - 1), 25) = Mid(dt(0)("サービスコード1").ToString, 2, 1)
                    .Cells(55 + 61 * (X - 1), 28) = Mid(dt(0)("サービスコード1").ToString, 3, 1)
                    .Cells(55 + 61 * (X - 1), 31) = Mid(dt(0)("サービスコード1").ToString, 4, 1)
                    .Cells(55 + 61 * (X - 1), 34) = Mid(dt(0)("サービスコード1").ToString, 5, 1)
                    .Cells(55 + 61 * (X - 1), 37) = Right(dt(0)("サービスコード1").ToString, 1)
                End If
                If Not IsDBNull(dt(0)("サービスコード2").ToString) Then
                    .Cells(56 + 61 * (X - 1), 22) = Left(dt(0)("サービスコード2").ToString, 1)
                    .Cells(56 + 61 * (X - 1), 25) = Mid(dt(0)("サービスコード2").ToString, 2, 1)
                    .Cells(56 + 61 * (X - 1), 28) = Mid(dt(0)("サービスコード2").ToString, 3, 1)
                    .Cells(56 + 61 * (X - 1), 31) = Mid(dt(0)("サービスコード2").ToString, 4, 1)
                    .Cells(56 + 61 * (X - 1), 34) = Mid(dt(0)("サービスコード2").ToString, 5, 1)
                    .Cells(56 + 61 * (X - 1), 37) = Right(dt(0)("サービスコード2").ToString, 1)
                End If

                '単価
                If Not IsDBNull(dt(0)("費用単価1")) Then
                    ' The unit price goes right-aligned into four cells at columns 40, 43, 46 and
                    ' 49, and each IIf picks the character for its cell from the text's length.
                    ' For "390", column 40 is blank, 43 gets 3, 46 gets 9 and 49 gets 0. Text
                    ' longer than four characters leaves the first three cells blank and shows
                    ' only its last digit.
                    .Cells(55 + 61 * (X - 1), 40) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Left(dt(0)("費用単価1").ToString, 1), "")
                    .Cells(55 + 61 * (X - 1), 43) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Left(dt(0)("費用単価1").ToString, 1), ""))
                    .Cells(55 + 61 * (X - 1), 46) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 3, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 2, Left(dt(0)("費用単価1").ToString, 1), "")))
                    ' The ones cell compares the text with the number 0, so a price of zero leaves
                    ' all four cells blank instead of printing 0.
                    .Cells(55 + 61 * (X - 1), 49) = IIf(dt(0)("費用単価1").ToString = 0, "", Right(dt(0)("費用単価1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("費用単価2")) Then
                    .Cells(56 + 61 * (X - 1), 40) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Left(dt(0)("費用単価2").ToString, 1), "")
                    .Cells(56 + 61 * (X - 1), 43) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Left(dt(0)("費用単価2").ToString, 1), ""))
                    .Cells(56 + 61 * (X - 1), 46) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 3, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 2, Left(dt(0)("費用単価2").ToString, 1), "")))
                    .Cells(56 + 61 * (X - 1), 49) = IIf(dt(0)("費用単価2").ToString = 0, "", Right(dt(0)("費用単価2").ToString, 1))
                End If

                ' 限度額
                If Not IsDBNull(dt(0)("負担限度額1")) Then
                    ' 負担限度額 uses the same four-cell layout at columns 52 to 61: a four-digit value
                    ' fills all four cells, and 0 leaves all of them blank.
                    .Cells(55 + 61 * (X - 1), 52) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Left(dt(0)("負担限度額1").ToString, 1), "")
                    .Cells(55 + 61 * (X - 1), 55) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Left(dt(0)("負担限度額1").ToString, 1), ""))
                    .Cells(55 + 61 * (X - 1), 58) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 3, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 2, Left(dt(0)("負担限度額1").ToString, 1), "")))
                    .Cells(55 + 61 * (X - 1), 61) = IIf(dt(0)("負担限度額1").ToString = 0, "", Right(dt(0)("負担限度額1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("負担限度額2")) Then
                    .Cells(56 + 61 * (X - 1), 52) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Left(dt(0)("負担限度額2").ToString, 1), "")
                    .Cells(56 + 61 * (X - 1), 55) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Left(dt(0)("負担限度額2").ToString, 1), ""))
                    .Cells(56 + 61 * (X - 1), 58) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 3, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 2, Left(dt(0)("負担限度額2").ToString, 1), "")))
                    .Cells(56 + 61 * (X - 1), 61) = IIf(dt(0)("負担限度額2").ToString = 0, "", Right(dt(0)("負担限度額2").ToString, 1))
                End If

                '日数 

                If Not IsDBNull(dt(0)("日数1")) Then
                    ' Days use two cells. For "31", column 64 gets 3 and column 67 gets 1; for
                    ' "7", column 64 is blank and 67 gets 7; 0 leaves both blank.
                    .Cells(55 + 61 * (X - 1), 64) = IIf(Len(dt(0)("日数1").ToString) = 2, Left(dt(0)("日数1").ToString, 1), "")
                    .Cells(55 + 61 * (X - 1), 67) = IIf(dt(0)("日数1").ToString = 0, "", Right(dt(0)("日数1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("日数2")) Then
                    .Cells(56 + 61 * (X - 1), 64) = IIf(Len(dt(0)("日数2").ToString) = 2, Left(dt(0)("日数2").ToString, 1), "")
                    .Cells(56 + 61 * (X - 1), 67) = IIf(dt(0)("日数2").ToString = 0, "", Right(dt(0)("日数2").ToString, 1))
                End If
                '*****************************************************
                If Not IsDBNull(dt(0)("費用額1")) Then
                    ' 費用額 uses six cells at columns 70 to 85, and each nested IIf tests lengths 6
                    ' down to 2 to find the character that belongs in its cell. For "1234",
                    ' columns 70 and 73 are blank, 76 gets 1, 79 gets 2, 82 gets 3 and 85 gets 4.
                    .Cells(55 + 61 * (X - 1), 70) = IIf(Len(dt(0)("費用額1").ToString) = 6, Left(dt(0)("費用額1").ToString, 1), "")
                    .Cells(55 + 61 * (X - 1), 73) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Left(dt(0)("費用額1").ToString, 1), ""))
                    .Cells(55 + 61 * (X - 1), 76) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Left(dt(0)("費用額1").ToString, 1), "")))
                    .Cells(55 + 61 * (X - 1), 79) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Left(dt(0)("費用額1").ToString, 1), ""))))
                    .Cells(55 + 61 * (X - 1), 82) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 5, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 2, Left(dt(0)("費用額1").ToString, 1), "")))))
                    .Cells(55 + 61 * (X - 1), 85) = IIf(dt(0)("費用額1").ToString = 0, "", Right(dt(0)("費用額1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("費用額2")) Then
                    .Cells(56 + 61 * (X - 1), 70) = IIf(Len(dt(0)("費用額2").ToString) = 6, Left(dt(0)("費用額2").ToString, 1), "")
                    .Cells(56 + 61 * (X - 1), 73) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Left(dt(0)("費用額2").ToString, 1), ""))
                    .Cells(56 + 61 * (X - 1), 76) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Left(dt(0)("費用額2").ToString, 1), "")))
                    .Cells(56 + 61 * (X - 1), 79) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Left(dt(0)("費用額2").ToString, 1), ""))))
                    .Cells(56 + 61 * (X - 1), 82) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 5, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 2, Left(dt(0)("費用額2").ToString, 1), "")))))
                    .Cells(56 + 61 * (X - 1), 85) = IIf(dt(0)("費用額2").ToString = 0, "", Right(dt(0)("費用額2").ToString, 1))
                End If
                If Left(dt(0)("費用額1").ToString, 1) = "0" Then
                    .Cells(55 + 61 * (X - 1), 70) = ""
                    .Cells(55 + 61 * (X - 1), 73) = ""
                    .Cells(55 + 61 * (X - 1), 76) = ""
                    .Cells(55 + 61 * (X - 1), 79) = ""
                    .Cells(55 + 61 * (X - 1), 82) = ""
                    .Cells(55 + 61 * (X - 1), 85) = ""
                End If
                If Left(dt(0)("費用額2").ToString, 1) = "0" Then
                    .Cells(56 + 61 * (X - 1), 70) = ""
                    .Cells(56 + 61 * (X - 1), 73) = ""
                    .Cells(56 + 61 * (X - 1), 76) = ""
                    .Cells(56 + 61 * (X - 1), 79) = ""
                    .Cells(56 + 61 * (X - 1), 82) = ""
                    .Cells(56 + 61 * (X - 1), 85) = ""
                End If

                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70

                '******************************************************
                If Not IsDBNull(dt(0)("保険分1")) Then
                    ' 保険分 uses the six-cell layout of 費用額 at columns 88 to 103. The two blocks
                    ' after it clear all six cells of a line whose text starts with 0.
                    .Cells(55 + 61 * (X - 1), 88) = IIf(Len(dt(0)("保険分1").ToString) = 6, Left(dt(0)("保険分1").ToString, 1), "")
                    .Cells(55 + 61 * (X - 1), 91) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Left(dt(0)("保険分1").ToString, 1), ""))
                    .Cells(55 + 61 * (X - 1), 94) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Left(dt(0)("保険分1").ToString, 1), "")))
                    .Cells(55 + 61 * (X - 1), 97) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Left(dt(0)("保険分1").ToString, 1), ""))))
                    .Cells(55 + 61 * (X - 1), 100) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 5, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 2, Left(dt(0)("保険分1").ToString, 1), "")))))
                    .Cells(55 + 61 * (X - 1), 103) = IIf(dt(0)("保険分1").ToString = 0, "", Right(dt(0)("保険分1").ToString, 1))
                End If

                If Not IsDBNull(dt(0)("保険分2")) Then
                    .Cells(56 + 61 * (X - 1), 88) = IIf(Len(dt(0)("保険分2").ToString) = 6, Left(dt(0)("保険分2").ToString, 1), "")
                    .Cells(56 + 61 * (X - 1), 91) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Left(dt(0)("保険分2").ToString, 1), ""))
                    .Cells(56 + 61 * (X - 1), 94) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Left(dt(0)("保険分2").ToString, 1), "")))
                    .Cells(56 + 61 * (X - 1), 97) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Left(dt(0)("保険分2").ToString, 1), ""))))
                    .Cells(56 + 61 * (X - 1), 100) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 5, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 2, Left(dt(0)("保険分2").ToString, 1), "")))))
                    .Cells(56 + 61 * (X - 1), 103) = IIf(dt(0)("保険分2").ToString = 0, "", Right(dt(0)("保険分2").ToString, 1))
                End If
                If Left(dt(0)("保険分1").ToString, 1) = "0" Then
                    .Cells(55 + 61 * (X - 1), 88) = ""
                    .Cells(55 + 61 * (X - 1), 91) = ""
                    .Cells(55 + 61 * (X - 1), 94) = ""
                    .Cells(55 + 61 * (X - 1), 97) = ""
                    .Cells(55 + 61 * (X - 1), 100) = ""
                    .Cells(55 + 61 * (X - 1), 103) = ""
                End If
                If Left(dt(0)("保険分2").ToString, 1) = "0" Then
                    .Cells(56 + 61 * (X - 1), 88) = ""
                    .Cells(56 + 61 * (X - 1), 91) = ""
                    .Cells(56 + 61 * (X - 1), 94) = ""
                    .Cells(56 + 61 * (X - 1), 97) = ""
                    .Cells(56 + 61 * (X - 1), 100) = ""
                    .Cells(56 + 61 * (X - 1), 103) = ""
                End If
                '************************************************************
                .Cells(55 + 61 * (X - 1), 106) = IIf(Len(dt(0)("公費日数1").ToString) = 2, Left(dt(0)("公費日数1").ToString, 1), "") '公費日数1
                ' The 公費 days and amounts from here on are written without a DBNull check. A null
                ' gives empty text, so every cell gets an empty string. Zero is tested here as the
                ' string "0" rather than as a number.
                .Cells(55 + 61 * (X - 1), 109) = IIf(dt(0)("公費日数1").ToString = "0", "", Right(dt(0)("公費日数1").ToString, 1))
                .Cells(56 + 61 * (X - 1), 106) = IIf(Len(dt(0)("公費日数2").ToString) = 2, Left(dt(0)("公費日数2").ToString, 1), "") '公費日数2
                .Cells(56 + 61 * (X - 1), 109) = IIf(dt(0)("公費日数2").ToString = "0", "", Right(dt(0)("公費日数2").ToString, 1))
                '**************************************************
                .Cells(55 + 61 * (X - 1), 112) = IIf(Len(dt(0)("公費分1").ToString) = 6, Left(dt(0)("公費分1").ToString, 1), "") '公費分1
                ' 公費分 uses six cells at columns 112 to 127 with the same right-aligned choice of
                ' digit. A value of 0 still leaves all six blank: its length of 1 blanks the upper
                ' cells, and the "0" test blanks the ones cell.
                .Cells(55 + 61 * (X - 1), 115) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Left(dt(0)("公費分1").ToString, 1), ""))
                .Cells(55 + 61 * (X - 1), 118) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Left(dt(0)("公費分1").ToString, 1), "")))
                .Cells(55 + 61 * (X - 1), 121) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 4, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 3, Left(dt(0)("公費分1").ToString, 1), ""))))
                .Cells(55 + 61 * (X - 1), 124) = IIf(Len(dt(0)("公費分1").ToString) = 6, Mid(dt(0)("公費分1").ToString, 5, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Mid(dt(0)("公費分1").ToString, 4, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 3, Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 2, Left(dt(0)("公費分1").ToString, 1), "")))))
                .Cells(55 + 61 * (X - 1), 127) = IIf(dt(0)("公費分1").ToString = "0", "", Right(dt(0)("公費分1").ToString, 1))

                .Cells(56 + 61 * (X - 1), 112) = IIf(Len(dt(0)("公費分2").ToString) = 6, Left(dt(0)("公費分2").ToString, 1), "") '公費分2
                .Cells(56 + 61 * (X - 1), 115) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Left(dt(0)("公費分2").ToString, 1), ""))
                .Cells(56 + 61 * (X - 1), 118) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Left(dt(0)("公費分2").ToString, 1), "")))
                .Cells(56 + 61 * (X - 1), 121) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 4, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 3, Left(dt(0)("公費分2").ToString, 1), ""))))
                .Cells(56 + 61 * (X - 1), 124) = IIf(Len(dt(0)("公費分2").ToString) = 6, Mid(dt(0)("公費分2").ToString, 5, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Mid(dt(0)("公費分2").ToString, 4, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 3, Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 2, Left(dt(0)("公費分2").ToString, 1), "")))))
                .Cells(56 + 61 * (X - 1), 127) = IIf(dt(0)("公費分2").ToString = "0", "", Right(dt(0)("公費分2").ToString, 1))

                .Cells(55 + 61 * (X - 1), 130) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Left(dt(0)("利用者負担額1").ToString, 1), "") '利用者負担額1
                ' 利用者負担額 uses five cells at columns 130 to 142. For "12345", each cell gets one
                ' digit; for "800", columns 130 and 133 stay blank, 136 gets 8, 139 gets 0 and 142
                ' gets 0.
                .Cells(55 + 61 * (X - 1), 133) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Left(dt(0)("利用者負担額1").ToString, 1), ""))
                .Cells(55 + 61 * (X - 1), 136) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Left(dt(0)("利用者負担額1").ToString, 1), "")))
                .Cells(55 + 61 * (X - 1), 139) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 2, Left(dt(0)("利用者負担額1").ToString, 1), ""))))
                .Cells(55 + 61 * (X - 1), 142) = IIf(dt(0)("利用者負担額1").ToString = 0, "", Right(dt(0)("利用者負担額1").ToString, 1))

                .Cells(56 + 61 * (X - 1), 130) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Left(dt(0)("利用者負担額2").ToString, 1), "") '利用者負担額2
                .Cells(56 + 61 * (X - 1), 133) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Left(dt(0)("利用者負担額2").ToString, 1), ""))
                .Cells(56 + 61 * (X - 1), 136) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Left(dt(0)("利用者負担額2").ToString, 1), "")))
                .Cells(56 + 61 * (X - 1), 139) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 2, Left(dt(0)("利用者負担額2").ToString, 1), ""))))
                .Cells(56 + 61 * (X - 1), 142) = IIf(dt(0)("利用者負担額2").ToString = 0, "", Right(dt(0)("利用者負担額2").ToString, 1))
                '*****************************************************
                .Cells(57 + 61 * (X - 1), 70) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Left(dt(0)("費用額合計").ToString, 1), "") '費用額合計
                ' Row 57 of each copy holds the totals: 費用額合計 at columns 70 to 85, 公費分合計 at 112 to
                ' 127 and 利用者負担額合計 at 130 to 142. Each uses the cell count and zero rule of its
                ' detail column.
                .Cells(57 + 61 * (X - 1), 73) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Left(dt(0)("費用額合計").ToString, 1), ""))
                .Cells(57 + 61 * (X - 1), 76) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Left(dt(0)("費用額合計").ToString, 1), "")))
                .Cells(57 + 61 * (X - 1), 79) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Left(dt(0)("費用額合計").ToString, 1), ""))))
                .Cells(57 + 61 * (X - 1), 82) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 5, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 2, Left(dt(0)("費用額合計").ToString, 1), "")))))
                .Cells(57 + 61 * (X - 1), 85) = IIf(dt(0)("費用額合計").ToString = 0, "", Right(dt(0)("費用額合計").ToString, 1)) '費用額合計
                .Cells(57 + 61 * (X - 1), 112) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Left(dt(0)("公費分合計").ToString, 1), "") '公費分合計
                .Cells(57 + 61 * (X - 1), 115) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Left(dt(0)("公費分合計").ToString, 1), ""))
                .Cells(57 + 61 * (X - 1), 118) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Left(dt(0)("公費分合計").ToString, 1), "")))
                .Cells(57 + 61 * (X - 1), 121) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 4, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 3, Left(dt(0)("公費分合計").ToString, 1), ""))))

                .Cells(57 + 61 * (X - 1), 124) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Mid(dt(0)("公費分合計").ToString, 5, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Mid(dt(0)("公費分合計").ToString, 4, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 3, Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 2, Left(dt(0)("公費分合計").ToString, 1), "")))))
                .Cells(57 + 61 * (X - 1), 127) = IIf(dt(0)("公費分合計").ToString = 0, "", Right(dt(0)("公費分合計").ToString, 1)) '公費分合計

                .Cells(57 + 61 * (X - 1), 130) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Left(dt(0)("利用者負担額合計").ToString, 1), "") '利用者負担額合計
                .Cells(57 + 61 * (X - 1), 133) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Left(dt(0)("利用者負担額合計").ToString, 1), ""))
                .Cells(57 + 61 * (X - 1), 136) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Left(dt(0)("利用者負担額合計").ToString, 1), "")))
                .Cells(57 + 61 * (X - 1), 139) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 2, Left(dt(0)("利用者負担額合計").ToString, 1), ""))))
                .Cells(57 + 61 * (X - 1), 142) = IIf(dt(0)("利用者負担額合計").ToString = 0, "", Right(dt(0)("利用者負担額合計").ToString, 1))
                '*****************************************************
                .Cells(58 + 61 * (X - 1), 88) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Left(dt(0)("保険分請求額").ToString, 1), "") '保険分請求額
                ' Row 58 holds the claimed amounts. 保険分請求額 sits under the 保険分 columns 88 to 103,
                ' and 公費分請求額 under the 公費分 columns 112 to 127, both in the six-cell layout.
                .Cells(58 + 61 * (X - 1), 91) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Left(dt(0)("保険分請求額").ToString, 1), ""))
                .Cells(58 + 61 * (X - 1), 94) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Left(dt(0)("保険分請求額").ToString, 1), "")))
                .Cells(58 + 61 * (X - 1), 97) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Left(dt(0)("保険分請求額").ToString, 1), ""))))
                .Cells(58 + 61 * (X - 1), 100) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 5, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 2, Left(dt(0)("保険分請求額").ToString, 1), "")))))
                .Cells(58 + 61 * (X - 1), 103) = IIf(dt(0)("保険分請求額").ToString = 0, "", Right(dt(0)("保険分請求額").ToString, 1))
                .Cells(58 + 61 * (X - 1), 112) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Left(dt(0)("公費分請求額").ToString, 1), "") '公費分請求額
                .Cells(58 + 61 * (X - 1), 115) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Left(dt(0)("公費分請求額").ToString, 1), ""))
                .Cells(58 + 61 * (X - 1), 118) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Left(dt(0)("公費分請求額").ToString, 1), "")))
                .Cells(58 + 61 * (X - 1), 121) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 3, Left(dt(0)("公費分請求額").ToString, 1), ""))))

                .Cells(58 + 61 * (X - 1), 124) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Mid(dt(0)("公費分請求額").ToString, 5, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Mid(dt(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 3, Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 2, Left(dt(0)("公費分請求額").ToString, 1), "")))))
                .Cells(58 + 61 * (X - 1), 127) = IIf(dt(0)("公費分請求額").ToString = 0, "", Right(dt(0)("公費分請求額").ToString, 1)) '公費分請求額

                ' 公費分本人負担月額 is written only to row 59, below the claimed amounts, in the five-cell
                ' layout at columns 130 to 142; zero leaves all five blank.
                .Cells(59 + 61 * (X - 1), 130) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Left(dt(0)("公費分本人負担月額").ToString, 1), "") '公費分本人負担月額
                .Cells(59 + 61 * (X - 1), 133) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Left(dt(0)("公費分本人負担月額").ToString, 1), ""))
                .Cells(59 + 61 * (X - 1), 136) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Left(dt(0)("公費分本人負担月額").ToString, 1), "")))
                .Cells(59 + 61 * (X - 1), 139) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Mid(dt(0)("公費分本人負担月額").ToString, 4, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 2, Left(dt(0)("公費分本人負担月額").ToString, 1), ""))))
                .Cells(59 + 61 * (X - 1), 142) = IIf(dt(0)("公費分本人負担月額").ToString = 0, "", Right(dt(0)("公費分本人負担月額").ToString, 1))
                '********************************************************************************
                X = X + 1

            Loop
            ' The unit totals go on row 27 of each copy, above the detail lines. N and Z apply the
            ' same 61-row page offset in two separate three-pass loops.
            N = 1

            Do Until N > 3

                .Cells(27 + 61 * (N - 1), 71) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Left(dt(0)("サービス単位数合計").ToString, 1), "") '単位数合計"
                .Cells(27 + 61 * (N - 1), 74) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Left(dt(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(27 + 61 * (N - 1), 77) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Left(dt(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(27 + 61 * (N - 1), 80) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Left(dt(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(27 + 61 * (N - 1), 83) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 2, Left(dt(0)("サービス単位数合計").ToString, 1), ""))))) '単位数合計"
                ' The ones cell here is always filled with Right, so a total of 0 prints 0, unlike
                ' the detail amounts, where zero is blanked.
                .Cells(27 + 61 * (N - 1), 86) = Right(dt(0)("サービス単位数合計").ToString, 1) '単位数合計"
                N = N + 1

            Loop

            Z = 1

            Do Until Z > 3
                ' 公費対象単位数合計 uses five cells at columns 95 to 107. For "4200", column 95 is blank,
                ' 98 gets 4, 101 gets 2, 104 gets 0 and 107 gets 0.
                .Cells(27 + 61 * (Z - 1), 95) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Left(dt(0)("公費対象単位数合計").ToString, 1), "")
                .Cells(27 + 61 * (Z - 1), 98) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))

                .Cells(27 + 61 * (Z - 1), 101) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Left(dt(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(27 + 61 * (Z - 1), 104) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 2, Left(dt(0)("公費対象単位数合計").ToString, 1), "")))) '公費対象単位数合計"
                ' As with the unit total, the ones cell is always filled, so zero prints as 0.
                .Cells(27 + 61 * (Z - 1), 107) = Right(dt(0)("公費対象単位数合計").ToString, 1) '公費対象単位数合計"

                Z = Z + 1
            Loop
            ' Writes fixed values into row 61 of the first copy and row 122 (61 + 61) of the
            ' second. Column 115 gets 2 in both, and column 130 gets 1 in the first and 2 in the
            ' second. The third copy's row 183 keeps whatever the workbook already holds.
            .Cells(61, 115) = 2
            .Cells(61, 130) = 1
            .Cells(61 + 61, 115) = 2
            .Cells(61 + 61, 130) = 2

            Dim A As Integer
            Dim B As Integer
            A = 1
            ' For each of the three copies, reads back row 32 column 54 and rows 32 to 38 of
            ' column 36 (31 + B for B from 1 to 7). Each value equal to 0 is replaced with an
            ' empty string, and any other value is written back unchanged.
            Do Until A > 3
                .Cells(32 + 61 * (A - 1), 54) = IIf(.Cells(32 + 61 * (A - 1), 54) = 0, "", .Cells(32 + 61 * (A - 1), 54))
                B = 1
                Do Until B > 7
                    '非表示
                    .Cells(31 + 61 * (A - 1) + B, 36) = IIf(.Cells(31 + 61 * (A - 1) + B, 36) = 0, "", .Cells(31 + 61 * (A - 1) + B, 36)) '公費受給者番号

                    B = B + 1
                Loop

                A = A + 1
            Loop
        End With


        ' Alerts are turned off so that SaveAs over the existing file does not wait on Excel's
        ' overwrite prompt in the hidden instance.
        oSheet = Nothing
        oAppWord.DisplayAlerts = False
        ' Version is text such as "16.0" and is compared with 12 as a number. The workbook is
        ' saved only for 12 or later. Otherwise the changes are lost when Excel quits in the
        ' Finally, since alerts are off by then.
        If oAppWord.Version >= 12 Then

            ' Uses the same file name as the opened file in My Documents, so SaveAs writes the file
            ' back in place.
            p2 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) _
                & "\居宅サービス" & "介護給付費明細書（様式第九複数公費1）" _
                               & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

            ' ActiveWorkbook is the one opened above, since this new Excel instance has no other
            ' workbook open.
            oAppWord.ActiveWorkbook.SaveAs(p2)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Closing with SaveChanges:=True after SaveAs writes the workbook to the same path
            ' once more. The form's cursor is reset to Default only on this branch, so on an older
            ' Excel it stays as it was.
            oAppWord.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        oAppWord.DisplayAlerts = True
        Finally
            ' Runs on every exit, including exceptions from the database query or from writing
            ' cells. Alerts are switched off again so Quit cannot stop on a save prompt for a
            ' workbook still open, and the application object is then passed to MRComObject.
            oAppWord.DisplayAlerts = False
            oAppWord.Quit()
            MRComObject(oAppWord)
        End Try

    End Sub
End Module
