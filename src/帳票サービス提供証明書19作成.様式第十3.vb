' Fills the money and day-count boxes on an existing service provision certificate workbook, using
' one record from the 様式第十 table of an Access database. It opens the .xlsx in the user's Documents
' folder whose name is built from the client name and year-month on the 提供サービス_実績フォロー form. It
' then reads the matching record through Jet OLE DB and writes each number into a row of
' single-character cells spaced three columns apart, right-aligned. The steps run in a fixed
' order: open the workbook, query, write cells, run the clearing loops, then save back under the
' same name. The Finally block quits Excel whether or not an earlier step throws.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Module 帳票サービス提供証明書19作成


#Region "様式第十"
    ''' <summary>
    ''' Takes no arguments and returns nothing. The file name and the query keys all come from
    ''' controls on 提供サービス_実績フォロー, so that form must already hold the client name, year-month and
    ''' 整理番号 when this runs. There is no Catch, so any exception reaches the caller, but only after
    ''' the Finally block has quit Excel.
    ''' </summary>
    Public Sub 様式第十3()

        'Excelオブジェクトの定義
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()   'Excelアプリケーション
        ' The Try starts right after the Excel instance is created. This lets the Finally block
        ' quit that instance even when Open fails on a missing file or the database query throws.
        Try
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing          'ブック群
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = Nothing            'ブック
        Dim strBookName As String                                'ブック名


        Dim xlSheets As Sheets = Nothing                      'シート群
        Dim xlSheet As Worksheet = Nothing                    'シート

        ' These four counters are used only by the clearing loops near the end of the With block.
        Dim R2進捗 As Integer
        Dim S2進捗 As Integer
        Dim T2進捗 As Integer
        Dim U2進捗 As Integer

        '========================
        'エクセルのオブジェクトを生成するプログラム
        '========================
        'Excelブック指定(開く)
        xlBooks = xlApp.Workbooks

        ' The workbook must already exist in Documents, named after the client and month
        ' selected on the form. If it is missing, Open throws and nothing else runs.
        strBookName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third positional argument of Workbooks.Open is ReadOnly, and False opens the file
        ' writable. This is needed because the SaveAs further down writes back to this same path.
        xlBook = xlBooks.Open(strBookName, , False)

        'シート指定
        xlSheets = xlBook.Worksheets
        ' The first worksheet by position receives every write. If the template's sheets are
        ' reordered, the cell coordinates below will land on the wrong sheet.
        xlSheet = xlSheets.Item(1)

        ' The new instance runs hidden, so the user never sees the workbook while cells are being
        ' filled.
        xlApp.Visible = False

        ' Excel非表示
        xlApp.Visible = False

        'データベース接続文字列
        Dim cnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        'データベース接続
        Dim cn As New OleDbConnection(cnString)
        ' The connection is opened explicitly, so it stays open through Fill until the Close call
        ' that follows. The Jet 4.0 provider loads only in a 32-bit process.
        cn.Open()
        Dim Sql As String
        ' Val turns the 整理番号 text into a number before it is joined into the SQL, so only digits
        ' reach the query text. For example, "12abc" becomes 12 and an empty box becomes 0.
        Sql = "SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        Dim da As New OleDbDataAdapter(Sql, cn)
        ' OleDb binds parameters by position to each "?", so the name given here is not used for
        ' matching. This value fills the only placeholder in the query, 実施年月, with the combo box
        ' text exactly as shown.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'データテーブル作成
        Dim dtSetDB As New System.Data.DataTable
        ' Fill copies the matching rows into dtSetDB. Every later read uses only the first row, so
        ' the query is expected to match exactly one 様式第十 record.
        da.Fill(dtSetDB)
        cn.Close()
        ' Each block below splits one number into boxes spaced three columns apart, filled from
        ' the right. The last box takes the units digit, and each box to its left takes the next
        ' higher digit when the number is long enough. Otherwise a box gets an empty string, so no
        ' leading zeros are printed.
        With xlSheet

            ' The day counts 公費日数11 to 14 go to rows 50 to 53. Each has two boxes, in columns 106
            ' and 109.
            If Not IsDBNull(dtSetDB(0)("公費日数11")) Then
                ' The tens box is filled only when the value has exactly two characters. For
                ' example, 15 puts "1" here and "5" in column 109, while 7 leaves this box empty.
                .Cells(50, 106) = IIf(Len(dtSetDB(0)("公費日数11").ToString) = 2, Left(dtSetDB(0)("公費日数11").ToString, 1), "")
                ' With Option Strict off, the string is compared to 0 as a number. A zero
                ' therefore prints nothing in the units box, and with the tens box also empty the
                ' whole field stays blank instead of showing "0".
                .Cells(50, 109) = IIf(dtSetDB(0)("公費日数11").ToString = 0, "", Right(dtSetDB(0)("公費日数11").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費日数12")) Then
                .Cells(51, 106) = IIf(Len(dtSetDB(0)("公費日数12").ToString) = 2, Left(dtSetDB(0)("公費日数12").ToString, 1), "")
                .Cells(51, 109) = IIf(dtSetDB(0)("公費日数12").ToString = 0, "", Right(dtSetDB(0)("公費日数12").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費日数13")) Then
                .Cells(52, 106) = IIf(Len(dtSetDB(0)("公費日数13").ToString) = 2, Left(dtSetDB(0)("公費日数13").ToString, 1), "")
                .Cells(52, 109) = IIf(dtSetDB(0)("公費日数13").ToString = 0, "", Right(dtSetDB(0)("公費日数13").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費日数14")) Then
                .Cells(53, 106) = IIf(Len(dtSetDB(0)("公費日数14").ToString) = 2, Left(dtSetDB(0)("公費日数14").ToString, 1), "")
                .Cells(53, 109) = IIf(dtSetDB(0)("公費日数14").ToString = 0, "", Right(dtSetDB(0)("公費日数14").ToString, 1))
            End If


            ' The amounts 公費分11 to 14 go to rows 50 to 53 in six boxes, columns 112 through 127.
            ' The same six-box layout is reused for 公費分合計 and 公費分請求額 further down.
            If Not IsDBNull(dtSetDB(0)("公費分11")) Then
                ' The nested IIf chains in the next lines pick the digit by the string length. For
                ' 12345, column 112 stays empty, 115 gets "1", 118 gets "2", 121 gets "3", 124
                ' gets "4", and 127 gets "5" from Right. A value longer than six characters
                ' matches no length test, so only the units box is filled.
                .Cells(50, 112) = IIf(Len(dtSetDB(0)("公費分11").ToString) = 6, Left(dtSetDB(0)("公費分11").ToString, 1), "")
                .Cells(50, 115) = IIf(Len(dtSetDB(0)("公費分11").ToString) = 6, Mid(dtSetDB(0)("公費分11").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 5, Left(dtSetDB(0)("公費分11").ToString, 1), ""))
                .Cells(50, 118) = IIf(Len(dtSetDB(0)("公費分11").ToString) = 6, Mid(dtSetDB(0)("公費分11").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 5, Mid(dtSetDB(0)("公費分11").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 4, Left(dtSetDB(0)("公費分11").ToString, 1), "")))
                .Cells(50, 121) = IIf(Len(dtSetDB(0)("公費分11").ToString) = 6, Mid(dtSetDB(0)("公費分11").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 5, Mid(dtSetDB(0)("公費分11").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 4, Mid(dtSetDB(0)("公費分11").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 3, Left(dtSetDB(0)("公費分11").ToString, 1), ""))))
                .Cells(50, 124) = IIf(Len(dtSetDB(0)("公費分11").ToString) = 6, Mid(dtSetDB(0)("公費分11").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 5, Mid(dtSetDB(0)("公費分11").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 4, Mid(dtSetDB(0)("公費分11").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 3, Mid(dtSetDB(0)("公費分11").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分11").ToString) = 2, Left(dtSetDB(0)("公費分11").ToString, 1), "")))))
                ' As with the day counts, a zero amount leaves the units box empty, which blanks
                ' the whole field.
                .Cells(50, 127) = IIf(dtSetDB(0)("公費分11").ToString = 0, "", Right(dtSetDB(0)("公費分11").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費分12")) Then
                .Cells(51, 112) = IIf(Len(dtSetDB(0)("公費分12").ToString) = 6, Left(dtSetDB(0)("公費分12").ToString, 1), "")
                .Cells(51, 115) = IIf(Len(dtSetDB(0)("公費分12").ToString) = 6, Mid(dtSetDB(0)("公費分12").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 5, Left(dtSetDB(0)("公費分12").ToString, 1), ""))
                .Cells(51, 118) = IIf(Len(dtSetDB(0)("公費分12").ToString) = 6, Mid(dtSetDB(0)("公費分12").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 5, Mid(dtSetDB(0)("公費分12").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 4, Left(dtSetDB(0)("公費分12").ToString, 1), "")))
                .Cells(51, 121) = IIf(Len(dtSetDB(0)("公費分12").ToString) = 6, Mid(dtSetDB(0)("公費分12").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 5, Mid(dtSetDB(0)("公費分12").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 4, Mid(dtSetDB(0)("公費分12").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 3, Left(dtSetDB(0)("公費分12").ToString, 1), ""))))
                .Cells(51, 124) = IIf(Len(dtSetDB(0)("公費分12").ToString) = 6, Mid(dtSetDB(0)("公費分12").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 5, Mid(dtSetDB(0)("公費分12").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 4, Mid(dtSetDB(0)("公費分12").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 3, Mid(dtSetDB(0)("公費分12").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分12").ToString) = 2, Left(dtSetDB(0)("公費分12").ToString, 1), "")))))
                .Cells(51, 127) = IIf(dtSetDB(0)("公費分12").ToString = 0, "", Right(dtSetDB(0)("公費分12").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費分13")) Then
                .Cells(52, 112) = IIf(Len(dtSetDB(0)("公費分13").ToString) = 6, Left(dtSetDB(0)("公費分13").ToString, 1), "")
                .Cells(52, 115) = IIf(Len(dtSetDB(0)("公費分13").ToString) = 6, Mid(dtSetDB(0)("公費分13").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 5, Left(dtSetDB(0)("公費分13").ToString, 1), ""))
                .Cells(52, 118) = IIf(Len(dtSetDB(0)("公費分13").ToString) = 6, Mid(dtSetDB(0)("公費分13").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 5, Mid(dtSetDB(0)("公費分13").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 4, Left(dtSetDB(0)("公費分13").ToString, 1), "")))
                .Cells(52, 121) = IIf(Len(dtSetDB(0)("公費分13").ToString) = 6, Mid(dtSetDB(0)("公費分13").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 5, Mid(dtSetDB(0)("公費分13").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 4, Mid(dtSetDB(0)("公費分13").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 3, Left(dtSetDB(0)("公費分13").ToString, 1), ""))))
                .Cells(52, 124) = IIf(Len(dtSetDB(0)("公費分13").ToString) = 6, Mid(dtSetDB(0)("公費分13").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 5, Mid(dtSetDB(0)("公費分13").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 4, Mid(dtSetDB(0)("公費分13").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 3, Mid(dtSetDB(0)("公費分13").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分13").ToString) = 2, Left(dtSetDB(0)("公費分13").ToString, 1), "")))))
                .Cells(52, 127) = IIf(dtSetDB(0)("公費分13").ToString = 0, "", Right(dtSetDB(0)("公費分13").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("公費分14")) Then
                .Cells(53, 112) = IIf(Len(dtSetDB(0)("公費分14").ToString) = 6, Left(dtSetDB(0)("公費分14").ToString, 1), "")
                .Cells(53, 115) = IIf(Len(dtSetDB(0)("公費分14").ToString) = 6, Mid(dtSetDB(0)("公費分14").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 5, Left(dtSetDB(0)("公費分14").ToString, 1), ""))
                .Cells(53, 118) = IIf(Len(dtSetDB(0)("公費分14").ToString) = 6, Mid(dtSetDB(0)("公費分14").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 5, Mid(dtSetDB(0)("公費分14").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 4, Left(dtSetDB(0)("公費分14").ToString, 1), "")))
                .Cells(53, 121) = IIf(Len(dtSetDB(0)("公費分14").ToString) = 6, Mid(dtSetDB(0)("公費分14").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 5, Mid(dtSetDB(0)("公費分14").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 4, Mid(dtSetDB(0)("公費分14").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 3, Left(dtSetDB(0)("公費分14").ToString, 1), ""))))
                .Cells(53, 124) = IIf(Len(dtSetDB(0)("公費分14").ToString) = 6, Mid(dtSetDB(0)("公費分14").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 5, Mid(dtSetDB(0)("公費分14").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 4, Mid(dtSetDB(0)("公費分14").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 3, Mid(dtSetDB(0)("公費分14").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分14").ToString) = 2, Left(dtSetDB(0)("公費分14").ToString, 1), "")))))
                .Cells(53, 127) = IIf(dtSetDB(0)("公費分14").ToString = 0, "", Right(dtSetDB(0)("公費分14").ToString, 1))
            End If


            ' The amounts 利用者負担額1 to 4 use five boxes, columns 130 to 142, on rows 50 to 53. So
            ' the length tests here start at 5 instead of 6. For 3200, column 130 stays empty,
            ' then 133 gets "3", 136 "2", 139 "0", and 142 "0".
            If Not IsDBNull(dtSetDB(0)("利用者負担額1")) Then
                .Cells(50, 130) = IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 5, Left(dtSetDB(0)("利用者負担額1").ToString, 1), "")
                .Cells(50, 133) = IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 5, Mid(dtSetDB(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 4, Left(dtSetDB(0)("利用者負担額1").ToString, 1), ""))
                .Cells(50, 136) = IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 5, Mid(dtSetDB(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 4, Mid(dtSetDB(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 3, Left(dtSetDB(0)("利用者負担額1").ToString, 1), "")))
                .Cells(50, 139) = IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 5, Mid(dtSetDB(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 4, Mid(dtSetDB(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 3, Mid(dtSetDB(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額1").ToString) = 2, Left(dtSetDB(0)("利用者負担額1").ToString, 1), ""))))
                ' Right takes the last character, so the units digit lands in column 142 for any
                ' nonzero value of one to five digits.
                .Cells(50, 142) = IIf(dtSetDB(0)("利用者負担額1").ToString = 0, "", Right(dtSetDB(0)("利用者負担額1").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("利用者負担額2")) Then
                .Cells(51, 130) = IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 5, Left(dtSetDB(0)("利用者負担額2").ToString, 1), "")
                .Cells(51, 133) = IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 5, Mid(dtSetDB(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 4, Left(dtSetDB(0)("利用者負担額2").ToString, 1), ""))
                .Cells(51, 136) = IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 5, Mid(dtSetDB(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 4, Mid(dtSetDB(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 3, Left(dtSetDB(0)("利用者負担額2").ToString, 1), "")))
                .Cells(51, 139) = IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 5, Mid(dtSetDB(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 4, Mid(dtSetDB(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 3, Mid(dtSetDB(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額2").ToString) = 2, Left(dtSetDB(0)("利用者負担額2").ToString, 1), ""))))
                .Cells(51, 142) = IIf(dtSetDB(0)("利用者負担額2").ToString = 0, "", Right(dtSetDB(0)("利用者負担額2").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("利用者負担額3")) Then
                .Cells(52, 130) = IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 5, Left(dtSetDB(0)("利用者負担額3").ToString, 1), "")
                .Cells(52, 133) = IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 5, Mid(dtSetDB(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 4, Left(dtSetDB(0)("利用者負担額3").ToString, 1), ""))
                .Cells(52, 136) = IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 5, Mid(dtSetDB(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 4, Mid(dtSetDB(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 3, Left(dtSetDB(0)("利用者負担額3").ToString, 1), "")))
                .Cells(52, 139) = IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 5, Mid(dtSetDB(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 4, Mid(dtSetDB(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 3, Mid(dtSetDB(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額3").ToString) = 2, Left(dtSetDB(0)("利用者負担額3").ToString, 1), ""))))
                .Cells(52, 142) = IIf(dtSetDB(0)("利用者負担額3").ToString = 0, "", Right(dtSetDB(0)("利用者負担額3").ToString, 1))
            End If
            If Not IsDBNull(dtSetDB(0)("利用者負担額4")) Then
                .Cells(53, 130) = IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 5, Left(dtSetDB(0)("利用者負担額4").ToString, 1), "")
                .Cells(53, 133) = IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 5, Mid(dtSetDB(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 4, Left(dtSetDB(0)("利用者負担額4").ToString, 1), ""))
                .Cells(53, 136) = IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 5, Mid(dtSetDB(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 4, Mid(dtSetDB(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 3, Left(dtSetDB(0)("利用者負担額4").ToString, 1), "")))
                .Cells(53, 139) = IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 5, Mid(dtSetDB(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 4, Mid(dtSetDB(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 3, Mid(dtSetDB(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額4").ToString) = 2, Left(dtSetDB(0)("利用者負担額4").ToString, 1), ""))))
                .Cells(53, 142) = IIf(dtSetDB(0)("利用者負担額4").ToString = 0, "", Right(dtSetDB(0)("利用者負担額4").ToString, 1))
            End If
            ' 費用額合計 uses row 54 with six boxes, columns 70 to 85, which is further left than the
            ' other totals on that row.
            If Not IsDBNull(dtSetDB(0)("費用額合計")) Then
                .Cells(54, 70) = IIf(Len(dtSetDB(0)("費用額合計").ToString) = 6, Left(dtSetDB(0)("費用額合計").ToString, 1), "")
                .Cells(54, 73) = IIf(Len(dtSetDB(0)("費用額合計").ToString) = 6, Mid(dtSetDB(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 5, Left(dtSetDB(0)("費用額合計").ToString, 1), ""))
                .Cells(54, 76) = IIf(Len(dtSetDB(0)("費用額合計").ToString) = 6, Mid(dtSetDB(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 5, Mid(dtSetDB(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 4, Left(dtSetDB(0)("費用額合計").ToString, 1), "")))
                .Cells(54, 79) = IIf(Len(dtSetDB(0)("費用額合計").ToString) = 6, Mid(dtSetDB(0)("費用額合計").ToString, 4, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 5, Mid(dtSetDB(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 4, Mid(dtSetDB(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 3, Left(dtSetDB(0)("費用額合計").ToString, 1), ""))))
                .Cells(54, 82) = IIf(Len(dtSetDB(0)("費用額合計").ToString) = 6, Mid(dtSetDB(0)("費用額合計").ToString, 5, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 5, Mid(dtSetDB(0)("費用額合計").ToString, 4, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 4, Mid(dtSetDB(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 3, Mid(dtSetDB(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("費用額合計").ToString) = 2, Left(dtSetDB(0)("費用額合計").ToString, 1), "")))))
                .Cells(54, 85) = IIf(dtSetDB(0)("費用額合計").ToString = 0, "", Right(dtSetDB(0)("費用額合計").ToString, 1))
            End If
            ' 公費分合計 sits on row 54 in the same columns 112 to 127 as the per-row 公費分 amounts above
            ' it.
            If Not IsDBNull(dtSetDB(0)("公費分合計")) Then
                .Cells(54, 112) = IIf(Len(dtSetDB(0)("公費分合計").ToString) = 6, Left(dtSetDB(0)("公費分合計").ToString, 1), "")
                .Cells(54, 115) = IIf(Len(dtSetDB(0)("公費分合計").ToString) = 6, Mid(dtSetDB(0)("公費分合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 5, Left(dtSetDB(0)("公費分合計").ToString, 1), ""))
                .Cells(54, 118) = IIf(Len(dtSetDB(0)("公費分合計").ToString) = 6, Mid(dtSetDB(0)("公費分合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 5, Mid(dtSetDB(0)("公費分合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 4, Left(dtSetDB(0)("公費分合計").ToString, 1), "")))
                .Cells(54, 121) = IIf(Len(dtSetDB(0)("公費分合計").ToString) = 6, Mid(dtSetDB(0)("公費分合計").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 5, Mid(dtSetDB(0)("公費分合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 4, Mid(dtSetDB(0)("公費分合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 3, Left(dtSetDB(0)("公費分合計").ToString, 1), ""))))
                .Cells(54, 124) = IIf(Len(dtSetDB(0)("公費分合計").ToString) = 6, Mid(dtSetDB(0)("公費分合計").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 5, Mid(dtSetDB(0)("公費分合計").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 4, Mid(dtSetDB(0)("公費分合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 3, Mid(dtSetDB(0)("公費分合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分合計").ToString) = 2, Left(dtSetDB(0)("公費分合計").ToString, 1), "")))))
                .Cells(54, 127) = IIf(dtSetDB(0)("公費分合計").ToString = 0, "", Right(dtSetDB(0)("公費分合計").ToString, 1))
            End If
            ' 利用者負担額合計 uses the five-box layout in columns 130 to 142 of row 54, directly under
            ' the four 利用者負担額 rows.
            If Not IsDBNull(dtSetDB(0)("利用者負担額合計")) Then
                .Cells(54, 130) = IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 5, Left(dtSetDB(0)("利用者負担額合計").ToString, 1), "")
                .Cells(54, 133) = IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 5, Mid(dtSetDB(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 4, Left(dtSetDB(0)("利用者負担額合計").ToString, 1), ""))
                .Cells(54, 136) = IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 5, Mid(dtSetDB(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 4, Mid(dtSetDB(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 3, Left(dtSetDB(0)("利用者負担額合計").ToString, 1), "")))
                .Cells(54, 139) = IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 5, Mid(dtSetDB(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 4, Mid(dtSetDB(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 3, Mid(dtSetDB(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額合計").ToString) = 2, Left(dtSetDB(0)("利用者負担額合計").ToString, 1), ""))))
                .Cells(54, 142) = IIf(dtSetDB(0)("利用者負担額合計").ToString = 0, "", Right(dtSetDB(0)("利用者負担額合計").ToString, 1))
            End If
            ' 保険分請求額 is written to row 55 in six boxes, columns 88 to 103.
            If Not IsDBNull(dtSetDB(0)("保険分請求額")) Then
                .Cells(55, 88) = IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 6, Left(dtSetDB(0)("保険分請求額").ToString, 1), "")
                .Cells(55, 91) = IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 6, Mid(dtSetDB(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 5, Left(dtSetDB(0)("保険分請求額").ToString, 1), ""))
                .Cells(55, 94) = IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 6, Mid(dtSetDB(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 5, Mid(dtSetDB(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 4, Left(dtSetDB(0)("保険分請求額").ToString, 1), "")))
                .Cells(55, 97) = IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 6, Mid(dtSetDB(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 5, Mid(dtSetDB(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 4, Mid(dtSetDB(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 3, Left(dtSetDB(0)("保険分請求額").ToString, 1), ""))))
                .Cells(55, 100) = IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 6, Mid(dtSetDB(0)("保険分請求額").ToString, 5, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 5, Mid(dtSetDB(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 4, Mid(dtSetDB(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 3, Mid(dtSetDB(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("保険分請求額").ToString) = 2, Left(dtSetDB(0)("保険分請求額").ToString, 1), "")))))
                .Cells(55, 103) = IIf(dtSetDB(0)("保険分請求額").ToString = 0, "", Right(dtSetDB(0)("保険分請求額").ToString, 1))
            End If
            ' 公費分請求額 shares row 55 with the insurance claim but uses columns 112 to 127.
            If Not IsDBNull(dtSetDB(0)("公費分請求額")) Then
                .Cells(55, 112) = IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 6, Left(dtSetDB(0)("公費分請求額").ToString, 1), "")
                .Cells(55, 115) = IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 6, Mid(dtSetDB(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 5, Left(dtSetDB(0)("公費分請求額").ToString, 1), ""))
                .Cells(55, 118) = IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 6, Mid(dtSetDB(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 5, Mid(dtSetDB(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 4, Left(dtSetDB(0)("公費分請求額").ToString, 1), "")))
                .Cells(55, 121) = IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 6, Mid(dtSetDB(0)("公費分請求額").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 5, Mid(dtSetDB(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 4, Mid(dtSetDB(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 3, Left(dtSetDB(0)("公費分請求額").ToString, 1), ""))))
                .Cells(55, 124) = IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 6, Mid(dtSetDB(0)("公費分請求額").ToString, 5, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 5, Mid(dtSetDB(0)("公費分請求額").ToString, 4, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 4, Mid(dtSetDB(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 3, Mid(dtSetDB(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtSetDB(0)("公費分請求額").ToString) = 2, Left(dtSetDB(0)("公費分請求額").ToString, 1), "")))))
                .Cells(55, 127) = IIf(dtSetDB(0)("公費分請求額").ToString = 0, "", Right(dtSetDB(0)("公費分請求額").ToString, 1))
            End If

            ' This block is gated on a value already in the workbook, at row 40, column 86, not on
            ' whether the database column is null. An empty cell reads as Nothing, and Nothing
            ' equals "" here, so an empty cell skips the block.
            If .Cells(40, 86).Value <> "" Then
                ' 利用者負担額公費分 goes to row 56 in the five-box layout, columns 130 to 142, the same
                ' digit placement as the other 利用者負担額 fields.
                .Cells(56, 130) = IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 5, Left(dtSetDB(0)("利用者負担額公費分").ToString, 1), "")
                .Cells(56, 133) = IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 5, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 4, Left(dtSetDB(0)("利用者負担額公費分").ToString, 1), ""))
                .Cells(56, 136) = IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 5, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 4, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 3, Left(dtSetDB(0)("利用者負担額公費分").ToString, 1), "")))
                .Cells(56, 139) = IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 5, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 4, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 3, Mid(dtSetDB(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtSetDB(0)("利用者負担額公費分").ToString) = 2, Left(dtSetDB(0)("利用者負担額公費分").ToString, 1), ""))))
                .Cells(56, 142) = IIf(dtSetDB(0)("利用者負担額公費分").ToString = 0, "", Right(dtSetDB(0)("利用者負担額公費分").ToString, 1))
            End If

            '消去処理
            '様式第十
            For R2進捗 = 0 To 5
                For S2進捗 = 0 To 5
                    If .Cells(50 + R2進捗, 112 + S2進捗).ToString <> "" Then
                        .Cells(50 + R2進捗, 112 + S2進捗 * 3) = ""
                    End If
                Next
            Next
            ' T2進捗 from 0 to 5 steps through columns 70, 73, 76, 79, 82 and 85 of row 54. These
            ' are the six boxes the 費用額合計 block fills.
            For T2進捗 = 0 To 5
                If .Cells(54, 70 + 3 * T2進捗).ToString <> "" Then
                    .Cells(54, 70 + 3 * T2進捗) = ""
                End If
            Next

            ' U2進捗 from 0 to 5 steps through columns 88 to 103 of row 55. These are the six 保険分請求額
            ' boxes.
            For U2進捗 = 0 To 5
                If .Cells(55, 88 + 3 * U2進捗).ToString <> "" Then
                    .Cells(55, 88 + 3 * U2進捗) = ""
                End If
            Next

        End With

        '警告メッセージを出さない(上書き保存時の警告メッセージ)
        xlApp.DisplayAlerts = False
        ' Application.Version is a string such as "16.0", which is compared numerically here.
        ' Version 12 is the first Excel that writes .xlsx. On an older version nothing is saved,
        ' and the Quit in Finally drops every change made above.
        If xlApp.Version >= 12 Then
            Dim dt As String
            ' SpecialFolder.MyDocuments and SpecialFolder.Personal are the same enum value, so
            ' this path is identical to strBookName. SaveAs therefore overwrites the workbook that
            ' was opened, and the DisplayAlerts setting above keeps Excel from asking whether to
            ' replace the file.
            dt = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書19(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the file opened above, because this fresh hidden instance has no
            ' other workbook. The cast to _Workbook resolves the clash between the SaveAs and
            ' Close methods and the same-named members of the workbook events interface in the
            ' interop assembly.
            CType(xlApp.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).SaveAs(dt)
            提供サービス_実績フォロー.Cursor = Cursors.Default


            ' Closing with True saves any change made since SaveAs to the Documents copy, not to
            ' the source file in Documents.
            CType(xlApp.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True)

        End If

        xlApp.DisplayAlerts = True
        Finally
            ' Alerts are turned off again before Quit, so an unsaved workbook cannot raise a save
            ' prompt in the hidden instance. If the save branch was skipped or an exception was
            ' thrown, the pending changes are discarded.
            xlApp.DisplayAlerts = False
            ' Quit runs on every path, including after a failed Open or query, so no hidden Excel
            ' process is left waiting for input.
            xlApp.Quit()
            MRComObject(xlApp)
        End Try

    End Sub
#End Region
End Module
