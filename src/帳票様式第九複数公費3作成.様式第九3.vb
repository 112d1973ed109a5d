' Builds a filled statement from one database record. It opens a per-client workbook in the
' Documents folder, reads one 様式第九 row from an Access file, writes its values into the first
' worksheet and saves the workbook back under the same name. The lookup keys and the file name
' come from controls on 提供サービス_実績フォロー, which also gets a progress value and has its cursor set
' back to default after the save. The sheet holds three copies of the form stacked 61 rows apart,
' and each number is split into single characters in boxes three columns apart, right-aligned so
' that shorter numbers leave the leading boxes empty. The data is fetched and the connection
' closed before any cell is written; the detail loop runs first, then the unit-total loops, then
' the fixed values and the zero blanking. A Finally block quits the hidden Excel instance and
' passes each COM reference to MRComObject whether or not the save ran.
Partial Module 帳票様式第九複数公費3作成
    ''' <summary>
    ''' Fills three copies of the statement on the first sheet of an existing workbook. It takes one
    ''' row of the 様式第九 table, chosen by the month and 整理番号 on 提供サービス_実績フォロー, then saves the
    ''' workbook to the user's Documents folder.
    ''' </summary>
    Public Sub 様式第九3()

        ' Created for this call only and held open just long enough for the adapter to fill the
        ' table, so no connection stays open while Excel is being written.
        Dim cnn As OleDb.OleDbConnection
        ' Its SELECT text is assembled below from the month parameter and the numeric 整理番号, and it
        ' is used only to fill dt3.
        Dim da3 As OleDb.OleDbDataAdapter
        ' Holds the query result. Every cell write below reads row 0 of this table, so all three
        ' copies of the form show the same record.
        Dim dt3 As DataTable
        ' Starts a separate Excel instance that only this routine drives. It stays hidden while
        ' the cells are filled.
        Dim excel9 As New Microsoft.Office.Interop.Excel.Application
        ' The workbook opened from Documents. With nothing else open in this instance, it is also
        ' what ActiveWorkbook returns at save time.
        Dim book9 As Microsoft.Office.Interop.Excel.Workbook
        ' Kept in its own variable so the Workbooks collection can be passed to MRComObject in the
        ' Finally block along with the other COM references.
        Dim books9 As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the file to open. The save path later is built with the same expression, so
        ' the filled form is written back over this same file.
        Dim strFileName9 As String
        ' Target of every write in the With block below.
        Dim ws9 As Microsoft.Office.Interop.Excel.Worksheet
        ' The workbook's Worksheets collection, held so Item(1) can be taken from it and so it can
        ' be passed to MRComObject in the Finally block.
        Dim wss9 As Microsoft.Office.Interop.Excel.Sheets

        ' i1, i, i2 and i3 each count over the three copies of the form, and i4 counts over the
        ' seven rows checked in column 36.
        Dim i, i1, i2, i3, i4 As Integer
        ' Assigned only when the Excel version check passes, just before SaveAs.
        Dim strSavePath9 As String

        ' Everything after the Excel instance is created sits in this Try, so the Finally block
        ' shuts Excel down even when opening, querying or writing throws. There is no Catch, so
        ' such exceptions still reach the caller after the cleanup.
        Try
        ' The collection comes from the new instance, so the file opens there and not in any Excel
        ' window the user already has.
        books9 = excel9.Workbooks

        ' The template must already exist in Documents, under a name built from the
        ' client name and the selected month. Open raises an exception if it is missing.
        strFileName9 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & _
        提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        ' Opened read-write, since the third argument is ReadOnly.
        book9 = books9.Open(strFileName9, , False) 'ファイルを開く
        ' Worksheets excludes chart sheets, so Item(1) below means the first worksheet even if a
        ' chart sheet comes before it.
        wss9 = book9.Worksheets

        ' The sheet is picked by position, not by name, so reordering the sheets in the template
        ' changes which sheet gets filled.
        ws9 = wss9.Item(1) 'ワークシート"様式第九"を選択
        ' Nothing below makes the instance visible, so the user sees the result only by opening
        ' the saved file afterwards.
        excel9.Visible = False
        excel9.Visible = False

        ' Jet 4.0 has no 64-bit provider, so this connection opens only in a 32-bit process.
        cnn = New OleDb.OleDbConnection _
    ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")  '2015/11/24

        ' Opened just before the query and closed in the inner Finally, so the Access file is held
        ' only while Fill runs.
        cnn.Open()
        ' This inner Try has no Catch either. A failed query still closes the connection, then the
        ' exception passes through the outer Finally, which quits Excel before anything has been
        ' saved.
        Try
        ' The month is passed as a parameter. 整理番号 goes through Val first, so only a number
        ' reaches the SQL text, and input with no leading digits becomes 0.
        da3 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 " _
                                       & "WHERE 実施年月=? " _
                                       & "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' OLE DB matches parameters by position, not by name, so this value binds to the single ?
        ' above whatever name it is given.
        da3.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' A fresh table on each run. Fill creates its columns from the query, so any column name
        ' read below that is not in 様式第九 makes the row lookup throw.
        dt3 = New DataTable
        ' cnn is already open, so Fill leaves it open afterwards and the Finally below is what
        ' closes it.
        da3.Fill(dt3)
        Finally
            ' Closing here, before any cell is written, releases the Access file while the slower
            ' Excel writes run.
            cnn.Close()
        End Try

        '項目名をセルに書き込む
        '明細数分ループ
        With ws9
            ' Each pass writes one copy of the form. The offset 61 * (i1 - 1) puts the detail rows
            ' at 55 to 59, 116 to 120 and 177 to 181.
            For i1 = 1 To 3
                ' Only the first matching row is used. If the query returns no row, this first
                ' dt3(0) access raises an exception before any cell is written.
                If IsDBNull(dt3(0)("サービス内容1").ToString) = False Then
                    ' Labels are shortened. A value of five or more characters ending in 食費 prints
                    ' as 食費, any value ending in 室 prints as 居住費, and anything else prints
                    ' unchanged. Both sides of the And are always evaluated.
                    .Cells(55 + 61 * (i1 - 1), 6) = IIf(Len(dt3(0)("サービス内容1").ToString) >= 5 And dt3(0)("サービス内容1").ToString Like "*食費", "食費", _
                    IIf(dt3(0)("サービス内容1").ToString Like "*室", "居住費", dt3(0)("サービス内容1").ToString))  '2015/01/06
                End If
                ' The second detail line sits one row lower, on row 56 of the first copy, 117 of
                ' the second and 178 of the third, and uses the same label shortening as the
                ' first.
                If IsDBNull(dt3(0)("サービス内容2").ToString) = False Then
                    'No.707 2016/12/01
                    .Cells(56 + 61 * (i1 - 1), 6) = IIf(Len(dt3(0)("サービス内容2").ToString) >= 5 And dt3(0)("サービス内容2").ToString Like "*食費", "食費", _
                    IIf(dt3(0)("サービス内容2").ToString Like "*室", "居住費", dt3(0)("サービス内容2").ToString))
                End If
                ' The characters are taken by position from the left, and the sixth box takes the
                ' last character, so 123456 puts 1 to 6 across columns 22 to 37.
                If IsDBNull(dt3(0)("サービスコード1").ToString) = False Then
                    ' Expects a six-character code, one character per box, every third column from
                    ' 22 to 37.
                    .Cells(55 + 61 * (i1 - 1), 22) = Left(dt3(0)("サービスコード1").ToString, 1)
                    ' Mid with a start past the end of the string returns an empty string, so a
                    ' code shorter than six characters leaves the later middle boxes blank instead
                    ' of raising an error.
                    .Cells(55 + 61 * (i1 - 1), 25) = Mid(dt3(0)("サービスコード1").ToString, 2, 1)
                    .Cells(55 + 61 * (i1 - 1), 28) = Mid(dt3(0)("サービスコード1").ToString, 3, 1)
                    .Cells(55 + 61 * (i1 - 1), 31) = Mid(dt3(0)("サービスコード1").ToString, 4, 1)
                    .Cells(55 + 61 * (i1 - 1), 34) = Mid(dt3(0)("サービスコード1").ToString, 5, 1)
                    .Cells(55 + 61 * (i1 - 1), 37) = Right(dt3(0)("サービスコード1").ToString, 1)
                End If
                ' The second line's code goes on the next row, in the same six columns.
                If IsDBNull(dt3(0)("サービスコード2").ToString) = False Then
                    .Cells(56 + 61 * (i1 - 1), 22) = Left(dt3(0)("サービスコード2").ToString, 1)
                    .Cells(56 + 61 * (i1 - 1), 25) = Mid(dt3(0)("サービスコード2").ToString, 2, 1)
                    .Cells(56 + 61 * (i1 - 1), 28) = Mid(dt3(0)("サービスコード2").ToString, 3, 1)
                    .Cells(56 + 61 * (i1 - 1), 31) = Mid(dt3(0)("サービスコード2").ToString, 4, 1)
                    .Cells(56 + 61 * (i1 - 1), 34) = Mid(dt3(0)("サービスコード2").ToString, 5, 1)
                    .Cells(56 + 61 * (i1 - 1), 37) = Right(dt3(0)("サービスコード2").ToString, 1)
                End If
                ' The test is on the raw field, so a NULL 費用単価1 skips the whole block and its four
                ' boxes keep whatever the template holds.
                If IsDBNull(dt3(0)("費用単価1")) = False Then
                    ' Amounts are right-aligned into fixed digit boxes every third column. This
                    ' field has four boxes, at columns 40, 43, 46 and 49. The string length picks
                    ' the box that takes the first digit, and the boxes to its left stay empty.
                    ' For 385, column 40 is empty, 43 gets 3, 46 gets 8 and 49 gets 5.
                    .Cells(55 + 61 * (i1 - 1), 40) = _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 4, Left(dt3(0)("費用単価1").ToString, 1), "")
                    ' IIf evaluates every branch before it chooses, so each Left and Mid call runs
                    ' whatever the length. Mid past the end of the string gives an empty string,
                    ' and Left longer than the string gives the whole string, so short values do
                    ' not fail here.
                    .Cells(55 + 61 * (i1 - 1), 43) = _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 4, Mid(dt3(0)("費用単価1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 3, Left(dt3(0)("費用単価1").ToString, 1), ""))
                    ' Tens box. A length of 4 takes the third character, 3 takes the second and 2
                    ' takes the first; for 385 this is Mid(…, 2, 1), giving 8.
                    .Cells(55 + 61 * (i1 - 1), 46) = _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 4, Mid(dt3(0)("費用単価1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 3, Mid(dt3(0)("費用単価1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用単価1").ToString) = 2, Left(dt3(0)("費用単価1").ToString, 1), "")))
                    ' The units box gets the last digit except when the value is 0. A zero amount
                    ' therefore leaves every box of the field empty instead of printing 0.
                    .Cells(55 + 61 * (i1 - 1), 49) = IIf(dt3(0)("費用単価1").ToString = 0, "", Right(dt3(0)("費用単価1").ToString, 1))
                End If
                ' The unit price of the second line goes on row 56 of each copy, in the same four
                ' columns as the first line.
                If IsDBNull(dt3(0)("費用単価2")) = False Then
                    .Cells(56 + 61 * (i1 - 1), 40) = _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 4, Left(dt3(0)("費用単価2").ToString, 1), "")
                    .Cells(56 + 61 * (i1 - 1), 43) = _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 4, Mid(dt3(0)("費用単価2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 3, Left(dt3(0)("費用単価2").ToString, 1), ""))
                    .Cells(56 + 61 * (i1 - 1), 46) = _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 4, Mid(dt3(0)("費用単価2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 3, Mid(dt3(0)("費用単価2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用単価2").ToString) = 2, Left(dt3(0)("費用単価2").ToString, 1), "")))
                    ' Comparing the string with 0 makes Visual Basic convert it to a number first,
                    ' so the test is on the value as a whole, not on its last character.
                    .Cells(56 + 61 * (i1 - 1), 49) = IIf(dt3(0)("費用単価2").ToString = 0, "", Right(dt3(0)("費用単価2").ToString, 1))
                End If
                ' For a 負担限度額1 of 650, column 52 stays empty, 55 gets 6, 58 gets 5 and 61 gets 0.
                If IsDBNull(dt3(0)("負担限度額1")) = False Then
                    ' Same four-box layout as 費用単価, in columns 52 to 61.
                    .Cells(55 + 61 * (i1 - 1), 52) = _
                    IIf(Len(dt3(0)("負担限度額1").ToString) = 4, Left(dt3(0)("負担限度額1").ToString, 1), "")
                    .Cells(55 + 61 * (i1 - 1), 55) = _
                        IIf(Len(dt3(0)("負担限度額1").ToString) = 4, Mid(dt3(0)("負担限度額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("負担限度額1").ToString) = 3, Left(dt3(0)("負担限度額1").ToString, 1), ""))
                    .Cells(55 + 61 * (i1 - 1), 58) = _
                        IIf(Len(dt3(0)("負担限度額1").ToString) = 4, Mid(dt3(0)("負担限度額1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("負担限度額1").ToString) = 3, Mid(dt3(0)("負担限度額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("負担限度額1").ToString) = 2, Left(dt3(0)("負担限度額1").ToString, 1), "")))
                    ' Only the whole amount is compared with 0, so 650 still prints 0 in this last
                    ' box and only an amount of 0 leaves it blank.
                    .Cells(55 + 61 * (i1 - 1), 61) = IIf(dt3(0)("負担限度額1").ToString = 0, "", Right(dt3(0)("負担限度額1").ToString, 1))
                End If
                ' The second line's limit amount, one row lower, in the same four columns.
                If IsDBNull(dt3(0)("負担限度額2")) = False Then
                    .Cells(56 + 61 * (i1 - 1), 52) = _
                    IIf(Len(dt3(0)("負担限度額2").ToString) = 4, Left(dt3(0)("負担限度額2").ToString, 1), "")
                    .Cells(56 + 61 * (i1 - 1), 55) = _
                        IIf(Len(dt3(0)("負担限度額2").ToString) = 4, Mid(dt3(0)("負担限度額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("負担限度額2").ToString) = 3, Left(dt3(0)("負担限度額2").ToString, 1), ""))
                    .Cells(56 + 61 * (i1 - 1), 58) = _
                        IIf(Len(dt3(0)("負担限度額2").ToString) = 4, Mid(dt3(0)("負担限度額2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("負担限度額2").ToString) = 3, Mid(dt3(0)("負担限度額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("負担限度額2").ToString) = 2, Left(dt3(0)("負担限度額2").ToString, 1), "")))
                    .Cells(56 + 61 * (i1 - 1), 61) = IIf(dt3(0)("負担限度額2").ToString = 0, "", Right(dt3(0)("負担限度額2").ToString, 1))
                End If
                ' For 31 days, column 64 gets 3 and 67 gets 1. For 7 days, 64 is empty and 67 gets
                ' 7.
                If IsDBNull(dt3(0)("日数1")) = False Then
                    ' Two boxes, columns 64 and 67. A two-digit count fills both, a one-digit
                    ' count fills only the right one, and 0 leaves both empty.
                    .Cells(55 + 61 * (i1 - 1), 64) = IIf(Len(dt3(0)("日数1").ToString) = 2, Left(dt3(0)("日数1").ToString, 1), "")
                    ' A count of 10 prints 1 and 0, because only the whole value is tested for
                    ' zero.
                    .Cells(55 + 61 * (i1 - 1), 67) = IIf(dt3(0)("日数1").ToString = 0, "", Right(dt3(0)("日数1").ToString, 1))
                End If
                ' The second line's day count, in the same two boxes one row lower.
                If IsDBNull(dt3(0)("日数2")) = False Then
                    .Cells(56 + 61 * (i1 - 1), 64) = IIf(Len(dt3(0)("日数2").ToString) = 2, Left(dt3(0)("日数2").ToString, 1), "")
                    .Cells(56 + 61 * (i1 - 1), 67) = IIf(dt3(0)("日数2").ToString = 0, "", Right(dt3(0)("日数2").ToString, 1))
                End If
                ' A NULL 費用額1 skips these writes and also the clearing step further down, because
                ' that step checks for DBNull too.
                If IsDBNull(dt3(0)("費用額1")) = False Then
                    ' Six boxes, columns 70 to 85. For 12345, column 70 stays empty and 1, 2, 3,
                    ' 4, 5 go into columns 73 to 85.
                    .Cells(55 + 61 * (i1 - 1), 70) = IIf(Len(dt3(0)("費用額1").ToString) = 6, Left(dt3(0)("費用額1").ToString, 1), "")
                    ' Second box. A six-digit value gives its second digit and a five-digit value
                    ' its first, so for 12345 this is 1.
                    .Cells(55 + 61 * (i1 - 1), 73) = IIf(Len(dt3(0)("費用額1").ToString) = 6, Mid(dt3(0)("費用額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 5, Left(dt3(0)("費用額1").ToString, 1), ""))
                    .Cells(55 + 61 * (i1 - 1), 76) = IIf(Len(dt3(0)("費用額1").ToString) = 6, Mid(dt3(0)("費用額1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 5, Mid(dt3(0)("費用額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 4, Left(dt3(0)("費用額1").ToString, 1), "")))
                    ' Fourth box. For 12345 the length is 5, so Mid(…, 3, 1) gives 3.
                    .Cells(55 + 61 * (i1 - 1), 79) = IIf(Len(dt3(0)("費用額1").ToString) = 6, Mid(dt3(0)("費用額1").ToString, 4, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 5, Mid(dt3(0)("費用額1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 4, Mid(dt3(0)("費用額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 3, Left(dt3(0)("費用額1").ToString, 1), ""))))
                    ' Fifth box. For 12345, Mid(…, 4, 1) gives 4.
                    .Cells(55 + 61 * (i1 - 1), 82) = IIf(Len(dt3(0)("費用額1").ToString) = 6, Mid(dt3(0)("費用額1").ToString, 5, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 5, Mid(dt3(0)("費用額1").ToString, 4, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 4, Mid(dt3(0)("費用額1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 3, Mid(dt3(0)("費用額1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額1").ToString) = 2, Left(dt3(0)("費用額1").ToString, 1), "")))))
                    ' For 12345 the last box gets Right(…, 1), which is 5.
                    .Cells(55 + 61 * (i1 - 1), 85) = IIf(dt3(0)("費用額1").ToString = 0, "", Right(dt3(0)("費用額1").ToString, 1))
                End If
                ' The second line's amount, in the same six columns one row lower.
                If IsDBNull(dt3(0)("費用額2")) = False Then
                    .Cells(56 + 61 * (i1 - 1), 70) = IIf(Len(dt3(0)("費用額2").ToString) = 6, Left(dt3(0)("費用額2").ToString, 1), "")
                    .Cells(56 + 61 * (i1 - 1), 73) = IIf(Len(dt3(0)("費用額2").ToString) = 6, Mid(dt3(0)("費用額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 5, Left(dt3(0)("費用額2").ToString, 1), ""))
                    .Cells(56 + 61 * (i1 - 1), 76) = IIf(Len(dt3(0)("費用額2").ToString) = 6, Mid(dt3(0)("費用額2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 5, Mid(dt3(0)("費用額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 4, Left(dt3(0)("費用額2").ToString, 1), "")))
                    .Cells(56 + 61 * (i1 - 1), 79) = IIf(Len(dt3(0)("費用額2").ToString) = 6, Mid(dt3(0)("費用額2").ToString, 4, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 5, Mid(dt3(0)("費用額2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 4, Mid(dt3(0)("費用額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 3, Left(dt3(0)("費用額2").ToString, 1), ""))))
                    .Cells(56 + 61 * (i1 - 1), 82) = IIf(Len(dt3(0)("費用額2").ToString) = 6, Mid(dt3(0)("費用額2").ToString, 5, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 5, Mid(dt3(0)("費用額2").ToString, 4, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 4, Mid(dt3(0)("費用額2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 3, Mid(dt3(0)("費用額2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("費用額2").ToString) = 2, Left(dt3(0)("費用額2").ToString, 1), "")))))
                    .Cells(56 + 61 * (i1 - 1), 85) = IIf(dt3(0)("費用額2").ToString = 0, "", Right(dt3(0)("費用額2").ToString, 1))
                End If
                '2015/01/19
                If Not IsDBNull(dt3(0)("費用額1")) AndAlso Left(dt3(0)("費用額1").ToString, 1) = 0 Then
                    ' This runs after the digit writes above and overrides them. When the amount's
                    ' first character is 0, all six boxes of the line are cleared, so it has to
                    ' stay after those writes.
                    .Cells(55 + 61 * (i1 - 1), 70) = ""
                    .Cells(55 + 61 * (i1 - 1), 73) = ""
                    .Cells(55 + 61 * (i1 - 1), 76) = ""
                    .Cells(55 + 61 * (i1 - 1), 79) = ""
                    .Cells(55 + 61 * (i1 - 1), 82) = ""
                    .Cells(55 + 61 * (i1 - 1), 85) = ""
                End If
                ' AndAlso keeps Left from running when the value is NULL. Left(…, 1) = 0 converts
                ' the first character to a number before comparing, so a value whose first digit
                ' is 0 clears the row-56 boxes.
                If Not IsDBNull(dt3(0)("費用額2")) AndAlso Left(dt3(0)("費用額2").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (i1 - 1), 70) = ""
                    .Cells(56 + 61 * (i1 - 1), 73) = ""
                    .Cells(56 + 61 * (i1 - 1), 76) = ""
                    .Cells(56 + 61 * (i1 - 1), 79) = ""
                    .Cells(56 + 61 * (i1 - 1), 82) = ""
                    .Cells(56 + 61 * (i1 - 1), 85) = ""
                End If
                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
                ' The 保険分 part of each detail line. A NULL value leaves its six boxes as the
                ' template has them.
                If IsDBNull(dt3(0)("保険分1")) = False Then
                    ' Same six-box layout, in columns 88 to 103.
                    .Cells(55 + 61 * (i1 - 1), 88) = IIf(Len(dt3(0)("保険分1").ToString) = 6, Left(dt3(0)("保険分1").ToString, 1), "")
                    ' For a 保険分1 of 98765, the boxes at columns 88 to 103 get empty, 9, 8, 7, 6,
                    ' 5, and this second box takes the 9 through Left.
                    .Cells(55 + 61 * (i1 - 1), 91) = IIf(Len(dt3(0)("保険分1").ToString) = 6, Mid(dt3(0)("保険分1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 5, Left(dt3(0)("保険分1").ToString, 1), ""))
                    .Cells(55 + 61 * (i1 - 1), 94) = IIf(Len(dt3(0)("保険分1").ToString) = 6, Mid(dt3(0)("保険分1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 5, Mid(dt3(0)("保険分1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 4, Left(dt3(0)("保険分1").ToString, 1), "")))
                    .Cells(55 + 61 * (i1 - 1), 97) = IIf(Len(dt3(0)("保険分1").ToString) = 6, Mid(dt3(0)("保険分1").ToString, 4, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 5, Mid(dt3(0)("保険分1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 4, Mid(dt3(0)("保険分1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 3, Left(dt3(0)("保険分1").ToString, 1), ""))))
                    .Cells(55 + 61 * (i1 - 1), 100) = IIf(Len(dt3(0)("保険分1").ToString) = 6, Mid(dt3(0)("保険分1").ToString, 5, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 5, Mid(dt3(0)("保険分1").ToString, 4, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 4, Mid(dt3(0)("保険分1").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 3, Mid(dt3(0)("保険分1").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分1").ToString) = 2, Left(dt3(0)("保険分1").ToString, 1), "")))))
                    .Cells(55 + 61 * (i1 - 1), 103) = IIf(dt3(0)("保険分1").ToString = 0, "", Right(dt3(0)("保険分1").ToString, 1))
                End If
                ' The second line's 保険分, in the same columns one row lower.
                If IsDBNull(dt3(0)("保険分2")) = False Then
                    .Cells(56 + 61 * (i1 - 1), 88) = IIf(Len(dt3(0)("保険分2").ToString) = 6, Left(dt3(0)("保険分2").ToString, 1), "")
                    .Cells(56 + 61 * (i1 - 1), 91) = IIf(Len(dt3(0)("保険分2").ToString) = 6, Mid(dt3(0)("保険分2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 5, Left(dt3(0)("保険分2").ToString, 1), ""))
                    .Cells(56 + 61 * (i1 - 1), 94) = IIf(Len(dt3(0)("保険分2").ToString) = 6, Mid(dt3(0)("保険分2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 5, Mid(dt3(0)("保険分2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 4, Left(dt3(0)("保険分2").ToString, 1), "")))
                    .Cells(56 + 61 * (i1 - 1), 97) = IIf(Len(dt3(0)("保険分2").ToString) = 6, Mid(dt3(0)("保険分2").ToString, 4, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 5, Mid(dt3(0)("保険分2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 4, Mid(dt3(0)("保険分2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 3, Left(dt3(0)("保険分2").ToString, 1), ""))))
                    .Cells(56 + 61 * (i1 - 1), 100) = IIf(Len(dt3(0)("保険分2").ToString) = 6, Mid(dt3(0)("保険分2").ToString, 5, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 5, Mid(dt3(0)("保険分2").ToString, 4, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 4, Mid(dt3(0)("保険分2").ToString, 3, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 3, Mid(dt3(0)("保険分2").ToString, 2, 1), _
                        IIf(Len(dt3(0)("保険分2").ToString) = 2, Left(dt3(0)("保険分2").ToString, 1), "")))))
                    .Cells(56 + 61 * (i1 - 1), 103) = IIf(dt3(0)("保険分2").ToString = 0, "", Right(dt3(0)("保険分2").ToString, 1))
                End If
                If Not IsDBNull(dt3(0)("保険分1")) AndAlso Left(dt3(0)("保険分1").ToString, 1) = 0 Then
                    ' Same clearing as for 費用額, applied to the 保険分 boxes of each line. It must
                    ' stay after the 保険分 writes above.
                    .Cells(55 + 61 * (i1 - 1), 88) = ""
                    .Cells(55 + 61 * (i1 - 1), 91) = ""
                    .Cells(55 + 61 * (i1 - 1), 94) = ""
                    .Cells(55 + 61 * (i1 - 1), 97) = ""
                    .Cells(55 + 61 * (i1 - 1), 100) = ""
                    .Cells(55 + 61 * (i1 - 1), 103) = ""
                End If
                ' The line-2 counterpart, clearing row 56 of the current copy.
                If Not IsDBNull(dt3(0)("保険分2")) AndAlso Left(dt3(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (i1 - 1), 88) = ""
                    .Cells(56 + 61 * (i1 - 1), 91) = ""
                    .Cells(56 + 61 * (i1 - 1), 94) = ""
                    .Cells(56 + 61 * (i1 - 1), 97) = ""
                    .Cells(56 + 61 * (i1 - 1), 100) = ""
                    .Cells(56 + 61 * (i1 - 1), 103) = ""
                End If
                ' 公費日数 uses the two-box layout in columns 106 and 109. 公費分 uses the six-box layout
                ' in columns 112 to 127.
                .Cells(55 + 61 * (i1 - 1), 106) = IIf(Len(dt3(0)("公費日数1").ToString) = 2, Left(dt3(0)("公費日数1").ToString, 1), "")
                ' Unlike the blocks above, these writes have no IsDBNull guard, so they run on
                ' every pass whatever the row holds.
                .Cells(55 + 61 * (i1 - 1), 109) = IIf(dt3(0)("公費日数1").ToString = 0, "", Right(dt3(0)("公費日数1").ToString, 1))
                ' The second line's 公費日数 goes on row 56 in the same two boxes.
                .Cells(56 + 61 * (i1 - 1), 106) = IIf(Len(dt3(0)("公費日数2").ToString) = 2, Left(dt3(0)("公費日数2").ToString, 1), "")
                .Cells(56 + 61 * (i1 - 1), 109) = IIf(dt3(0)("公費日数2").ToString = 0, "", Right(dt3(0)("公費日数2").ToString, 1))
                ' For a 公費分1 of 4500, columns 112 and 115 stay empty and 4, 5, 0, 0 fill columns
                ' 118 to 127.
                .Cells(55 + 61 * (i1 - 1), 112) = IIf(Len(dt3(0)("公費分1").ToString) = 6, Left(dt3(0)("公費分1").ToString, 1), "")
                .Cells(55 + 61 * (i1 - 1), 115) = IIf(Len(dt3(0)("公費分1").ToString) = 6, Mid(dt3(0)("公費分1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 5, Left(dt3(0)("公費分1").ToString, 1), ""))
                .Cells(55 + 61 * (i1 - 1), 118) = IIf(Len(dt3(0)("公費分1").ToString) = 6, Mid(dt3(0)("公費分1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 5, Mid(dt3(0)("公費分1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 4, Left(dt3(0)("公費分1").ToString, 1), "")))
                .Cells(55 + 61 * (i1 - 1), 121) = IIf(Len(dt3(0)("公費分1").ToString) = 6, Mid(dt3(0)("公費分1").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 5, Mid(dt3(0)("公費分1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 4, Mid(dt3(0)("公費分1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 3, Left(dt3(0)("公費分1").ToString, 1), ""))))
                .Cells(55 + 61 * (i1 - 1), 124) = IIf(Len(dt3(0)("公費分1").ToString) = 6, Mid(dt3(0)("公費分1").ToString, 5, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 5, Mid(dt3(0)("公費分1").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 4, Mid(dt3(0)("公費分1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 3, Mid(dt3(0)("公費分1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分1").ToString) = 2, Left(dt3(0)("公費分1").ToString, 1), "")))))
                .Cells(55 + 61 * (i1 - 1), 127) = IIf(dt3(0)("公費分1").ToString = 0, "", Right(dt3(0)("公費分1").ToString, 1))
                ' The second line's 公費分, in the same six columns on row 56.
                .Cells(56 + 61 * (i1 - 1), 112) = IIf(Len(dt3(0)("公費分2").ToString) = 6, Left(dt3(0)("公費分2").ToString, 1), "")
                .Cells(56 + 61 * (i1 - 1), 115) = IIf(Len(dt3(0)("公費分2").ToString) = 6, Mid(dt3(0)("公費分2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 5, Left(dt3(0)("公費分2").ToString, 1), ""))
                .Cells(56 + 61 * (i1 - 1), 118) = IIf(Len(dt3(0)("公費分2").ToString) = 6, Mid(dt3(0)("公費分2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 5, Mid(dt3(0)("公費分2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 4, Left(dt3(0)("公費分2").ToString, 1), "")))
                .Cells(56 + 61 * (i1 - 1), 121) = IIf(Len(dt3(0)("公費分2").ToString) = 6, Mid(dt3(0)("公費分2").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 5, Mid(dt3(0)("公費分2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 4, Mid(dt3(0)("公費分2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 3, Left(dt3(0)("公費分2").ToString, 1), ""))))
                .Cells(56 + 61 * (i1 - 1), 124) = IIf(Len(dt3(0)("公費分2").ToString) = 6, Mid(dt3(0)("公費分2").ToString, 5, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 5, Mid(dt3(0)("公費分2").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 4, Mid(dt3(0)("公費分2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 3, Mid(dt3(0)("公費分2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分2").ToString) = 2, Left(dt3(0)("公費分2").ToString, 1), "")))))
                .Cells(56 + 61 * (i1 - 1), 127) = IIf(dt3(0)("公費分2").ToString = 0, "", Right(dt3(0)("公費分2").ToString, 1))
                ' 利用者負担額 has five boxes, columns 130 to 142, so the length test starts at 5. For
                ' 1200, column 130 stays empty and 1, 2, 0, 0 fill the rest.
                .Cells(55 + 61 * (i1 - 1), 130) = IIf(Len(dt3(0)("利用者負担額1").ToString) = 5, Left(dt3(0)("利用者負担額1").ToString, 1), "")
                ' Second of the five boxes. A five-digit amount gives its second digit and a
                ' four-digit amount its first, so for 1200 this is 1.
                .Cells(55 + 61 * (i1 - 1), 133) = IIf(Len(dt3(0)("利用者負担額1").ToString) = 5, Mid(dt3(0)("利用者負担額1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 4, Left(dt3(0)("利用者負担額1").ToString, 1), ""))
                .Cells(55 + 61 * (i1 - 1), 136) = IIf(Len(dt3(0)("利用者負担額1").ToString) = 5, Mid(dt3(0)("利用者負担額1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 4, Mid(dt3(0)("利用者負担額1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 3, Left(dt3(0)("利用者負担額1").ToString, 1), "")))
                .Cells(55 + 61 * (i1 - 1), 139) = IIf(Len(dt3(0)("利用者負担額1").ToString) = 5, Mid(dt3(0)("利用者負担額1").ToString, 4, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 4, Mid(dt3(0)("利用者負担額1").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 3, Mid(dt3(0)("利用者負担額1").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額1").ToString) = 2, Left(dt3(0)("利用者負担額1").ToString, 1), ""))))
                ' For 1200 the last box gets 0, since only the whole amount is tested for zero.
                .Cells(55 + 61 * (i1 - 1), 142) = IIf(dt3(0)("利用者負担額1").ToString = 0, "", Right(dt3(0)("利用者負担額1").ToString, 1))
                ' The second line's 利用者負担額, on row 56 in the same five boxes.
                .Cells(56 + 61 * (i1 - 1), 130) = IIf(Len(dt3(0)("利用者負担額2").ToString) = 5, Left(dt3(0)("利用者負担額2").ToString, 1), "")
                .Cells(56 + 61 * (i1 - 1), 133) = IIf(Len(dt3(0)("利用者負担額2").ToString) = 5, Mid(dt3(0)("利用者負担額2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 4, Left(dt3(0)("利用者負担額2").ToString, 1), ""))
                .Cells(56 + 61 * (i1 - 1), 136) = IIf(Len(dt3(0)("利用者負担額2").ToString) = 5, Mid(dt3(0)("利用者負担額2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 4, Mid(dt3(0)("利用者負担額2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 3, Left(dt3(0)("利用者負担額2").ToString, 1), "")))
                .Cells(56 + 61 * (i1 - 1), 139) = IIf(Len(dt3(0)("利用者負担額2").ToString) = 5, Mid(dt3(0)("利用者負担額2").ToString, 4, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 4, Mid(dt3(0)("利用者負担額2").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 3, Mid(dt3(0)("利用者負担額2").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額2").ToString) = 2, Left(dt3(0)("利用者負担額2").ToString, 1), ""))))
                .Cells(56 + 61 * (i1 - 1), 142) = IIf(dt3(0)("利用者負担額2").ToString = 0, "", Right(dt3(0)("利用者負担額2").ToString, 1))

                ' Row 57 carries the totals under the same columns as the detail lines: 費用額合計 in
                ' 70 to 85, 公費分合計 in 112 to 127 and 利用者負担額合計 in 130 to 142.
                .Cells(57 + 61 * (i1 - 1), 70) = IIf(Len(dt3(0)("費用額合計").ToString) = 6, Left(dt3(0)("費用額合計").ToString, 1), "")
                ' For a 費用額合計 of 123456, the six boxes take 1 to 6. A total of 0 leaves all six
                ' empty, because each length test fails and the units box sees a zero value.
                .Cells(57 + 61 * (i1 - 1), 73) = IIf(Len(dt3(0)("費用額合計").ToString) = 6, Mid(dt3(0)("費用額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 5, Left(dt3(0)("費用額合計").ToString, 1), ""))
                .Cells(57 + 61 * (i1 - 1), 76) = IIf(Len(dt3(0)("費用額合計").ToString) = 6, Mid(dt3(0)("費用額合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 5, Mid(dt3(0)("費用額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 4, Left(dt3(0)("費用額合計").ToString, 1), "")))
                .Cells(57 + 61 * (i1 - 1), 79) = IIf(Len(dt3(0)("費用額合計").ToString) = 6, Mid(dt3(0)("費用額合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 5, Mid(dt3(0)("費用額合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 4, Mid(dt3(0)("費用額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 3, Left(dt3(0)("費用額合計").ToString, 1), ""))))
                .Cells(57 + 61 * (i1 - 1), 82) = IIf(Len(dt3(0)("費用額合計").ToString) = 6, Mid(dt3(0)("費用額合計").ToString, 5, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 5, Mid(dt3(0)("費用額合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 4, Mid(dt3(0)("費用額合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 3, Mid(dt3(0)("費用額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("費用額合計").ToString) = 2, Left(dt3(0)("費用額合計").ToString, 1), "")))))
                .Cells(57 + 61 * (i1 - 1), 85) = IIf(dt3(0)("費用額合計").ToString = 0, "", Right(dt3(0)("費用額合計").ToString, 1))

                ' The total is copied as stored. Nothing here adds up 公費分1 and 公費分2, so the sheet
                ' shows whatever the table holds.
                .Cells(57 + 61 * (i1 - 1), 112) = IIf(Len(dt3(0)("公費分合計").ToString) = 6, Left(dt3(0)("公費分合計").ToString, 1), "")
                .Cells(57 + 61 * (i1 - 1), 115) = IIf(Len(dt3(0)("公費分合計").ToString) = 6, Mid(dt3(0)("公費分合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 5, Left(dt3(0)("公費分合計").ToString, 1), ""))
                .Cells(57 + 61 * (i1 - 1), 118) = IIf(Len(dt3(0)("公費分合計").ToString) = 6, Mid(dt3(0)("公費分合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 5, Mid(dt3(0)("公費分合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 4, Left(dt3(0)("公費分合計").ToString, 1), "")))
                .Cells(57 + 61 * (i1 - 1), 121) = IIf(Len(dt3(0)("公費分合計").ToString) = 6, Mid(dt3(0)("公費分合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 5, Mid(dt3(0)("公費分合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 4, Mid(dt3(0)("公費分合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 3, Left(dt3(0)("公費分合計").ToString, 1), ""))))
                .Cells(57 + 61 * (i1 - 1), 124) = IIf(Len(dt3(0)("公費分合計").ToString) = 6, Mid(dt3(0)("公費分合計").ToString, 5, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 5, Mid(dt3(0)("公費分合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 4, Mid(dt3(0)("公費分合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 3, Mid(dt3(0)("公費分合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分合計").ToString) = 2, Left(dt3(0)("公費分合計").ToString, 1), "")))))
                .Cells(57 + 61 * (i1 - 1), 127) = IIf(dt3(0)("公費分合計").ToString = 0, "", Right(dt3(0)("公費分合計").ToString, 1))

                ' For a 利用者負担額合計 of 35000, the digits 3, 5, 0, 0, 0 fill columns 130 to 142.
                .Cells(57 + 61 * (i1 - 1), 130) = IIf(Len(dt3(0)("利用者負担額合計").ToString) = 5, Left(dt3(0)("利用者負担額合計").ToString, 1), "")
                .Cells(57 + 61 * (i1 - 1), 133) = IIf(Len(dt3(0)("利用者負担額合計").ToString) = 5, Mid(dt3(0)("利用者負担額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 4, Left(dt3(0)("利用者負担額合計").ToString, 1), ""))
                .Cells(57 + 61 * (i1 - 1), 136) = IIf(Len(dt3(0)("利用者負担額合計").ToString) = 5, Mid(dt3(0)("利用者負担額合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 4, Mid(dt3(0)("利用者負担額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 3, Left(dt3(0)("利用者負担額合計").ToString, 1), "")))
                .Cells(57 + 61 * (i1 - 1), 139) = IIf(Len(dt3(0)("利用者負担額合計").ToString) = 5, Mid(dt3(0)("利用者負担額合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 4, Mid(dt3(0)("利用者負担額合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 3, Mid(dt3(0)("利用者負担額合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("利用者負担額合計").ToString) = 2, Left(dt3(0)("利用者負担額合計").ToString, 1), ""))))
                .Cells(57 + 61 * (i1 - 1), 142) = IIf(dt3(0)("利用者負担額合計").ToString = 0, "", Right(dt3(0)("利用者負担額合計").ToString, 1))

                ' Row 58 holds 保険分請求額 under the 保険分 columns and 公費分請求額 under the 公費分 columns.
                .Cells(58 + 61 * (i1 - 1), 88) = IIf(Len(dt3(0)("保険分請求額").ToString) = 6, Left(dt3(0)("保険分請求額").ToString, 1), "")
                ' 保険分請求額 goes on row 58, which is 119 and 180 in the later copies, in the six 保険分
                ' boxes.
                .Cells(58 + 61 * (i1 - 1), 91) = IIf(Len(dt3(0)("保険分請求額").ToString) = 6, Mid(dt3(0)("保険分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 5, Left(dt3(0)("保険分請求額").ToString, 1), ""))
                .Cells(58 + 61 * (i1 - 1), 94) = IIf(Len(dt3(0)("保険分請求額").ToString) = 6, Mid(dt3(0)("保険分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 5, Mid(dt3(0)("保険分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 4, Left(dt3(0)("保険分請求額").ToString, 1), "")))
                .Cells(58 + 61 * (i1 - 1), 97) = IIf(Len(dt3(0)("保険分請求額").ToString) = 6, Mid(dt3(0)("保険分請求額").ToString, 4, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 5, Mid(dt3(0)("保険分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 4, Mid(dt3(0)("保険分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 3, Left(dt3(0)("保険分請求額").ToString, 1), ""))))
                .Cells(58 + 61 * (i1 - 1), 100) = IIf(Len(dt3(0)("保険分請求額").ToString) = 6, Mid(dt3(0)("保険分請求額").ToString, 5, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 5, Mid(dt3(0)("保険分請求額").ToString, 4, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 4, Mid(dt3(0)("保険分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 3, Mid(dt3(0)("保険分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("保険分請求額").ToString) = 2, Left(dt3(0)("保険分請求額").ToString, 1), "")))))
                .Cells(58 + 61 * (i1 - 1), 103) = IIf(dt3(0)("保険分請求額").ToString = 0, "", Right(dt3(0)("保険分請求額").ToString, 1))

                ' 公費分請求額 shares row 58 with 保険分請求額 but sits in the 公費分 columns, 112 to 127.
                .Cells(58 + 61 * (i1 - 1), 112) = IIf(Len(dt3(0)("公費分請求額").ToString) = 6, Left(dt3(0)("公費分請求額").ToString, 1), "")
                .Cells(58 + 61 * (i1 - 1), 115) = IIf(Len(dt3(0)("公費分請求額").ToString) = 6, Mid(dt3(0)("公費分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 5, Left(dt3(0)("公費分請求額").ToString, 1), ""))
                .Cells(58 + 61 * (i1 - 1), 118) = IIf(Len(dt3(0)("公費分請求額").ToString) = 6, Mid(dt3(0)("公費分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 5, Mid(dt3(0)("公費分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 4, Left(dt3(0)("公費分請求額").ToString, 1), "")))
                .Cells(58 + 61 * (i1 - 1), 121) = IIf(Len(dt3(0)("公費分請求額").ToString) = 6, Mid(dt3(0)("公費分請求額").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 5, Mid(dt3(0)("公費分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 4, Mid(dt3(0)("公費分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 3, Left(dt3(0)("公費分請求額").ToString, 1), ""))))
                .Cells(58 + 61 * (i1 - 1), 124) = IIf(Len(dt3(0)("公費分請求額").ToString) = 6, Mid(dt3(0)("公費分請求額").ToString, 5, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 5, Mid(dt3(0)("公費分請求額").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 4, Mid(dt3(0)("公費分請求額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 3, Mid(dt3(0)("公費分請求額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分請求額").ToString) = 2, Left(dt3(0)("公費分請求額").ToString, 1), "")))))
                .Cells(58 + 61 * (i1 - 1), 127) = IIf(dt3(0)("公費分請求額").ToString = 0, "", Right(dt3(0)("公費分請求額").ToString, 1))

                ' Row 59 takes 公費分本人負担月額 in the five boxes at columns 130 to 142.
                .Cells(59 + 61 * (i1 - 1), 130) = IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 5, Left(dt3(0)("公費分本人負担月額").ToString, 1), "")
                ' For a monthly amount of 15000, all five boxes fill with 1, 5, 0, 0, 0, and this
                ' box takes the 5 through Mid(…, 2, 1).
                .Cells(59 + 61 * (i1 - 1), 133) = IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 5, Mid(dt3(0)("公費分本人負担月額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 4, Left(dt3(0)("公費分本人負担月額").ToString, 1), ""))
                .Cells(59 + 61 * (i1 - 1), 136) = IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 5, Mid(dt3(0)("公費分本人負担月額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 4, Mid(dt3(0)("公費分本人負担月額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 3, Left(dt3(0)("公費分本人負担月額").ToString, 1), "")))
                .Cells(59 + 61 * (i1 - 1), 139) = IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 5, Mid(dt3(0)("公費分本人負担月額").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 4, Mid(dt3(0)("公費分本人負担月額").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 3, Mid(dt3(0)("公費分本人負担月額").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費分本人負担月額").ToString) = 2, Left(dt3(0)("公費分本人負担月額").ToString, 1), ""))))
                ' A monthly amount of 0 leaves the whole row blank, because no length test matches
                ' and the last box sees a zero value.
                .Cells(59 + 61 * (i1 - 1), 142) = IIf(dt3(0)("公費分本人負担月額").ToString = 0, "", Right(dt3(0)("公費分本人負担月額").ToString, 1))
            Next
            '単位
            For i = 1 To 3
                ' Row 27 of each copy takes サービス単位数合計 in six boxes, columns 71 to 86. These sit
                ' one column to the right of the amount boxes below.
                .Cells(27 + 61 * (i - 1), 71) = IIf(Len(dt3(0)("サービス単位数合計").ToString) = 6, Left(dt3(0)("サービス単位数合計").ToString, 1), "")
                ' The unit totals are written in separate loops after the detail loop, and each
                ' pass of i writes row 27, 88 or 149.
                .Cells(27 + 61 * (i - 1), 74) = IIf(Len(dt3(0)("サービス単位数合計").ToString) = 6, Mid(dt3(0)("サービス単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 5, Left(dt3(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(27 + 61 * (i - 1), 77) = IIf(Len(dt3(0)("サービス単位数合計").ToString) = 6, Mid(dt3(0)("サービス単位数合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 5, Mid(dt3(0)("サービス単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 4, Left(dt3(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(27 + 61 * (i - 1), 80) = IIf(Len(dt3(0)("サービス単位数合計").ToString) = 6, Mid(dt3(0)("サービス単位数合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 5, Mid(dt3(0)("サービス単位数合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 4, Mid(dt3(0)("サービス単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 3, Left(dt3(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(27 + 61 * (i - 1), 83) = IIf(Len(dt3(0)("サービス単位数合計").ToString) = 6, Mid(dt3(0)("サービス単位数合計").ToString, 5, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 5, Mid(dt3(0)("サービス単位数合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 4, Mid(dt3(0)("サービス単位数合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 3, Mid(dt3(0)("サービス単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("サービス単位数合計").ToString) = 2, Left(dt3(0)("サービス単位数合計").ToString, 1), "")))))
                ' Unlike the amount fields, the last box is written even when the total is 0, so a
                ' zero total prints as 0.
                .Cells(27 + 61 * (i - 1), 86) = Right(dt3(0)("サービス単位数合計").ToString, 1)
            Next
            '公費保険対象単位数合計
            For i2 = 1 To 3
                ' 公費対象単位数合計 uses five boxes, columns 95 to 107, and like the unit total it always
                ' prints its last digit.
                .Cells(27 + 61 * (i2 - 1), 95) = IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 5, Left(dt3(0)("公費対象単位数合計").ToString, 1), "")
                ' For a 公費対象単位数合計 of 1234, columns 95 to 107 get empty, 1, 2, 3, 4.
                .Cells(27 + 61 * (i2 - 1), 98) = IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 5, Mid(dt3(0)("公費対象単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 4, Left(dt3(0)("公費対象単位数合計").ToString, 1), ""))
                .Cells(27 + 61 * (i2 - 1), 101) = IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 5, Mid(dt3(0)("公費対象単位数合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 4, Mid(dt3(0)("公費対象単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 3, Left(dt3(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(27 + 61 * (i2 - 1), 104) = IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 5, Mid(dt3(0)("公費対象単位数合計").ToString, 4, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 4, Mid(dt3(0)("公費対象単位数合計").ToString, 3, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 3, Mid(dt3(0)("公費対象単位数合計").ToString, 2, 1), _
                    IIf(Len(dt3(0)("公費対象単位数合計").ToString) = 2, Left(dt3(0)("公費対象単位数合計").ToString, 1), ""))))
                ' For a total of 0, columns 95 to 104 stay empty and 107 shows 0.
                .Cells(27 + 61 * (i2 - 1), 107) = Right(dt3(0)("公費対象単位数合計").ToString, 1)
            Next
            ' Fixed values go only into the first two copies, at rows 61 and 122. The matching
            ' cells of the third copy, row 183, keep whatever the template holds.
            .Cells(61, 115) = 2
            ' Columns 115 and 130 on rows 61 and 122 get fixed numbers, not table values: 2 and 1
            ' in the first copy, 2 and 2 in the second.
            .Cells(61, 130) = 1
            .Cells(122, 115) = 2
            .Cells(122, 130) = 2

            ' This runs after all data writes. In column 54 it visits rows 32, 93 and 154.
            For i3 = 1 To 3
                ' This routine never writes these cells, so their values come from the template. A
                ' value of 0 is replaced by an empty string so it does not print, and any other
                ' value is written back unchanged.
                .Cells(32 + 61 * (i3 - 1), 54) = IIf(.Cells(32 + 61 * (i3 - 1), 54) = 0, "", .Cells(32 + 61 * (i3 - 1), 54))
                ' With the base 31, i4 from 1 to 7 gives rows 32 to 38 in the first copy, 93 to 99
                ' in the second and 154 to 160 in the third.
                For i4 = 1 To 7
                    ' Same treatment for column 36 on the seven rows 32 to 38 of each copy.
                    .Cells(31 + 61 * (i3 - 1) + i4, 36) = IIf(.Cells(31 + 61 * (i3 - 1) + i4, 36) = 0, "", .Cells(31 + 61 * (i3 - 1) + i4, 36))
                Next
            Next
        End With

        ' Turning alerts off lets SaveAs overwrite an existing file of the same name without
        ' prompting. They are turned back on after the block.
        excel9.DisplayAlerts = False
        ' Saving happens only for Excel 12.0 or later, which writes the .xlsx format named in the
        ' path. On an older version the workbook is neither saved nor closed here.
        If excel9.Version >= 12.0 Then
            ' The filled workbook keeps its file name and is saved back to the Documents folder.
            ' ActiveWorkbook refers to book9, the only workbook this new instance opened.
            strSavePath9 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                    & "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            'ファイルを保存
            excel9.ActiveWorkbook.SaveAs(strSavePath9)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'ファイルを閉じる
            excel9.ActiveWorkbook.Close(True)
        End If
        ' Reached only when no exception was raised. The Finally below turns alerts off again
        ' before Quit, so Excel closes without a prompt on either path.
        excel9.DisplayAlerts = True

        Finally
            ' With alerts off, Quit cannot stop on a dialog about unsaved changes in the hidden
            ' instance. On the error path, or when the version check skipped the save, the
            ' workbook's changes are dropped.
            excel9.DisplayAlerts = False
            ' References are passed to MRComObject from the innermost object outward: the
            ' worksheet first, then the sheets, the workbook and the Workbooks collection.
            MRComObject(ws9)
            MRComObject(wss9)
            MRComObject(book9)
            MRComObject(books9)
            ' Ends the hidden instance started at the top of this routine, whether or not the save
            ' ran.
            excel9.Quit()
            ' The Application reference is passed last, after Quit, because Quit is called through
            ' it.
            MRComObject(excel9)
        End Try

    End Sub
End Module
