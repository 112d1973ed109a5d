' Fills the first worksheet of a workbook kept in the user's Documents folder with the rows of the
' second grid on the follow-up screen, then saves it back over the same file. One Sub does the
' whole job: it starts a hidden Excel instance, opens the workbook whose name is built from the
' screen's name and month texts, opens an Access database through OleDb and runs a query keyed on
' the month and reference number, then copies every grid row into fixed columns in blocks starting
' at rows 87, 84, 87 again and 145. The order of these four loops decides which values stay where
' the blocks overlap. Page numbers at rows 62, 124 and 186 are written last, and the file is saved
' if Excel reports version 12 or later. The Finally block disposes the connection, releases the
' Excel references and quits the instance, also after the Catch rethrows a failure.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書7複数公費3作成

    ''' <summary>
    ''' Needs the follow-up screen to be loaded with its name, month and reference number texts set
    ''' and DataGridView2 filled, because every value written comes from that screen. Each grid row
    ''' is read by cell index only, at indexes 1, 2, 3, 6, 7 and 10, so adding or removing a grid
    ''' column before these indexes shifts what each sheet box receives. Grid values arrive as
    ''' Object, and Left, Mid and Right turn them into text before they are split into one-character
    ''' boxes.
    ''' </summary>
    Public Sub 様式第五5()

        ' A new Excel instance is started for each call. Each COM object is held in its own
        ' variable so it can be released at the end.
        Dim excelapp As New Excel.Application
        Dim xlBooks As Excel.Workbooks = excelapp.Workbooks
        ' The workbook must already exist at this path, built from the name and month texts on the
        ' follow-up screen. Open fails if it does not.
        Dim myFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly. False opens the workbook writable so it can be filled
        ' and saved.
        Dim xlBook As Excel.Workbook = Nothing
        ' These three are declared as Nothing outside the Try so the Finally block can pass them
        ' to MRComObject; if Open throws, all three are still Nothing at that point.
        Dim xlSheets As Excel.Sheets = Nothing
        Dim xlSheet1 As Excel.Worksheet = Nothing
        ' Declared outside the Try for the same reason; it stays Nothing when a step before the
        ' connection is created throws, which is why Finally tests it before Dispose.
        Dim cn As System.Data.OleDb.OleDbConnection = Nothing
        ' The Try starts only after the Application and Workbooks objects exist, so a failure
        ' while creating them does not reach the Finally block or its Quit.
        Try
        ' Opening inside the Try means a missing file still leads through Catch to Finally and its
        ' Quit.
        xlBook = xlBooks.Open(myFilePath, , False)
        ' The Sheets collection gets its own variable so Finally can release it separately from
        ' the workbook.
        xlSheets = xlBook.Worksheets
        ' Every page block and page number below is written to this first worksheet.
        xlSheet1 = xlSheets.Item(1)

        'Excel表示
        excelapp.Visible = False
        ' The instance stays hidden throughout, so the workbook is filled and saved without
        ' appearing on screen.
        excelapp.Visible = False

        ' The connection is already open when Fill runs, so the adapter leaves it open afterwards;
        ' it is closed only by Dispose in Finally.
        Dim cm As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable

        '接続文字列
        '2007以降の場合はプロバイダにACE.OLEDB.12.0を指定
        cn = New System.Data.OleDb.OleDbConnection(
              "Provider=Microsoft.Jet.OLEDB.4.0;" _
              & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースを開く
        cn.Open()

        ' OleDb binds ? placeholders by position and ignores parameter names. The AddWithValue
        ' calls must stay in the same order as the placeholders in the SQL.
        cm = New System.Data.OleDb.OleDbDataAdapter(
             "SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' AddWithValue takes its parameter type from the value, so the month is sent as the combo
        ' box text without conversion, while the reference number below is sent as a Double.
        cm.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns a Double. "12a" becomes 12, and text with no
        ' leading digits becomes 0.
        cm.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'DataTable作成
        dt = New System.Data.DataTable()
        ' Fills dt from the table for the given month and reference number.
        cm.Fill(dt)

        ' Grid row i goes to sheet row 87+i. An empty grid runs no iterations, because 0 To -1 is
        ' empty. The row count is not capped here, so the grid must fit the rows set aside on the
        ' sheet.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1


            ' Column 6 takes grid cell 1 whole, while the boxes from column 35 to 107, three
            ' columns apart, take one character each.
            xlSheet1.Cells(87 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            ' Splits the value into six one-character boxes, three columns apart, from 35 to 50.
            ' "123456" gives 1,2,3,4,5,6. With fewer characters, Mid returns blanks while Right
            ' still writes the last character, so "1234" gives 1,2,3,4,blank,4.
            xlSheet1.Cells(87 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            xlSheet1.Cells(87 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            xlSheet1.Cells(87 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            xlSheet1.Cells(87 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            xlSheet1.Cells(87 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            ' Right always takes the last character, so for a value longer than six the boxes show
            ' the first five and the last: "1234567" gives 1,2,3,4,5,7 and the 6 is dropped. An
            ' empty value leaves all six boxes blank.
            xlSheet1.Cells(87 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' The four boxes in columns 53 to 62 are right-aligned with blank padding. "1234"
            ' gives 1,2,3,4; "123" gives blank,1,2,3; "12" gives blank,blank,1,2. These are
            ' separate If blocks, not ElseIf, so a later passing test overwrites the boxes an
            ' earlier one set. Any other length leaves these cells as they already were.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                xlSheet1.Cells(87 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            ' CStr throws InvalidCastException on DBNull, so a DBNull in cell 3 ends the run
            ' through the Catch by this test at the latest; cells 6 and 7 are tested with IsDBNull
            ' before CStr and so do not.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                ' Blanking the unused leading box matters because the workbook is reopened from
                ' and saved to the same file, so a box left alone keeps whatever an earlier run
                ' wrote there.
                xlSheet1.Cells(87 + i, 53) = ""
                xlSheet1.Cells(87 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            ' A two-character text value such as "05" keeps its leading zero, giving blank, blank,
            ' 0, 5, because the text is split rather than the number.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                xlSheet1.Cells(87 + i, 53) = ""
                xlSheet1.Cells(87 + i, 56) = ""
                xlSheet1.Cells(87 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If


            ' The eight boxes in columns 65 to 86 are cleared on every grid row, whatever the grid
            ' holds.
            xlSheet1.Cells(87 + i, 65) = ""
            xlSheet1.Cells(87 + i, 68) = ""
            xlSheet1.Cells(87 + i, 71) = ""
            xlSheet1.Cells(87 + i, 74) = ""
            xlSheet1.Cells(87 + i, 77) = ""
            xlSheet1.Cells(87 + i, 80) = ""
            xlSheet1.Cells(87 + i, 83) = ""
            xlSheet1.Cells(87 + i, 86) = ""


            ' The two boxes in columns 89 and 92 are right-aligned. "12" gives 1,2 and "7" gives
            ' blank,7. DBNull clears both. Any other length leaves both cells as they were.
            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                ' CStr writes a whole number without padding, so a numeric 12 and the text "12"
                ' both give 1 in column 89 and 2 in column 92.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    xlSheet1.Cells(87 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    xlSheet1.Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

                ' A lone "0" is written as 0 here, unlike column 107, which blanks a single zero.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    xlSheet1.Cells(87 + i, 89) = ""
                    xlSheet1.Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

            Else
                xlSheet1.Cells(87 + i, 89) = ""
                xlSheet1.Cells(87 + i, 92) = ""

            End If

            ' The five boxes in columns 95 to 107 are right-aligned. "12345" fills all five;
            ' "1234" gives blank,1,2,3,4; "12" gives three blanks then 1,2. DBNull clears all
            ' five. A length of 0 or over 5 leaves them unchanged.
            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                ' A numeric 12345 prints the same as the text "12345", since CStr adds no padding,
                ' while 1234.5 becomes "1234.5", has length 6 and changes none of the five boxes.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    ' Text keeps its leading zeros, so "01200" fills the five boxes with
                    ' 0,1,2,0,0.
                    xlSheet1.Cells(87 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                ' "123" gives blank, blank, 1, 2, 3.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                ' "00" gives blank, blank, blank, 0, 0; the blanking of a zero applies only to a
                ' single character, in the next test.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = ""
                    xlSheet1.Cells(87 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                ' The test against 0 in the IIf below converts the character to a number, so a
                ' single non-digit such as "a" throws InvalidCastException and ends the run
                ' through the Catch.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = ""
                    xlSheet1.Cells(87 + i, 104) = ""
                    ' A one-character value of "0" prints as a blank last box, so zero shows as
                    ' empty rather than 0. "5" prints as 5 with the four boxes to its left blank.
                    xlSheet1.Cells(87 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))


                End If


            Else
                xlSheet1.Cells(87 + i, 95) = ""
                xlSheet1.Cells(87 + i, 98) = ""
                xlSheet1.Cells(87 + i, 101) = ""
                xlSheet1.Cells(87 + i, 104) = ""
                xlSheet1.Cells(87 + i, 107) = ""

            End If
            ' Column 110 takes the grid value as it is. DBNull becomes an empty cell.
            xlSheet1.Cells(87 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

        Next

        ' Writes the same layout starting at row 84, three rows above the block at 87. With four
        ' or more grid rows, its rows from the fourth on fall on rows already written at 87 and
        ' later. Keep this loop before the next 87-based loop, which writes those rows again.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1


            ' Grid row i lands on sheet row 84+i. Rows 84 to 86, as far as this loop reaches them,
            ' are written by no other loop and hold grid rows 0 to 2, so grid row 0 ends up on
            ' both row 84 and row 87.
            xlSheet1.Cells(84 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            ' Cells 2, 3, 6, 7 and 10 go through the same splitting, blanking and DBNull rules as
            ' in the 87-based block, only shifted to row 84+i.
            xlSheet1.Cells(84 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            xlSheet1.Cells(84 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            xlSheet1.Cells(84 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            xlSheet1.Cells(84 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            xlSheet1.Cells(84 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            xlSheet1.Cells(84 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                xlSheet1.Cells(84 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(84 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(84 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                xlSheet1.Cells(84 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                xlSheet1.Cells(84 + i, 53) = ""
                xlSheet1.Cells(84 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(84 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(84 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                xlSheet1.Cells(84 + i, 53) = ""
                xlSheet1.Cells(84 + i, 56) = ""
                xlSheet1.Cells(84 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(84 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If
            ' Clearing columns 65 to 86 here also clears them on any 87-based row this loop
            ' reaches, and the later 87-based loop clears them again.
            xlSheet1.Cells(84 + i, 65) = ""
            xlSheet1.Cells(84 + i, 68) = ""
            xlSheet1.Cells(84 + i, 71) = ""
            xlSheet1.Cells(84 + i, 74) = ""
            xlSheet1.Cells(84 + i, 77) = ""
            xlSheet1.Cells(84 + i, 80) = ""
            xlSheet1.Cells(84 + i, 83) = ""
            xlSheet1.Cells(84 + i, 86) = ""


            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    xlSheet1.Cells(84 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    xlSheet1.Cells(84 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    xlSheet1.Cells(84 + i, 89) = ""
                    xlSheet1.Cells(84 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

            Else
                xlSheet1.Cells(84 + i, 89) = ""
                xlSheet1.Cells(84 + i, 92) = ""

            End If

            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    xlSheet1.Cells(84 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(84 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(84 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(84 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    xlSheet1.Cells(84 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    xlSheet1.Cells(84 + i, 95) = ""
                    xlSheet1.Cells(84 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(84 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(84 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(84 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    xlSheet1.Cells(84 + i, 95) = ""
                    xlSheet1.Cells(84 + i, 98) = ""
                    xlSheet1.Cells(84 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(84 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(84 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    xlSheet1.Cells(84 + i, 95) = ""
                    xlSheet1.Cells(84 + i, 98) = ""
                    xlSheet1.Cells(84 + i, 101) = ""
                    xlSheet1.Cells(84 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(84 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    xlSheet1.Cells(84 + i, 95) = ""
                    xlSheet1.Cells(84 + i, 98) = ""
                    xlSheet1.Cells(84 + i, 101) = ""
                    xlSheet1.Cells(84 + i, 104) = ""
                    xlSheet1.Cells(84 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))


                End If
            Else
                xlSheet1.Cells(84 + i, 95) = ""
                xlSheet1.Cells(84 + i, 98) = ""
                xlSheet1.Cells(84 + i, 101) = ""
                xlSheet1.Cells(84 + i, 104) = ""
                xlSheet1.Cells(84 + i, 107) = ""

            End If
            xlSheet1.Cells(84 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

        Next

        ' Runs after the 84-based block, so wherever the two blocks overlap, the values based on
        ' row 87 are the ones left on the sheet.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1


            ' Each row here gets the same values the first loop wrote, since the grid does not
            ' change between loops. With five grid rows, the 84-based loop put grid rows 3 and 4
            ' on sheet rows 87 and 88, and this loop puts grid rows 0 and 1 back there.
            xlSheet1.Cells(87 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            xlSheet1.Cells(87 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            xlSheet1.Cells(87 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            xlSheet1.Cells(87 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            xlSheet1.Cells(87 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            xlSheet1.Cells(87 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            xlSheet1.Cells(87 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                xlSheet1.Cells(87 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                xlSheet1.Cells(87 + i, 53) = ""
                xlSheet1.Cells(87 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                xlSheet1.Cells(87 + i, 53) = ""
                xlSheet1.Cells(87 + i, 56) = ""
                xlSheet1.Cells(87 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If
            xlSheet1.Cells(87 + i, 65) = ""
            xlSheet1.Cells(87 + i, 68) = ""
            xlSheet1.Cells(87 + i, 71) = ""
            xlSheet1.Cells(87 + i, 74) = ""
            xlSheet1.Cells(87 + i, 77) = ""
            xlSheet1.Cells(87 + i, 80) = ""
            xlSheet1.Cells(87 + i, 83) = ""
            xlSheet1.Cells(87 + i, 86) = ""


            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    xlSheet1.Cells(87 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    xlSheet1.Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    xlSheet1.Cells(87 + i, 89) = ""
                    xlSheet1.Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

            Else
                xlSheet1.Cells(87 + i, 89) = ""
                xlSheet1.Cells(87 + i, 92) = ""

            End If

            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    xlSheet1.Cells(87 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = ""
                    xlSheet1.Cells(87 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(87 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    xlSheet1.Cells(87 + i, 95) = ""
                    xlSheet1.Cells(87 + i, 98) = ""
                    xlSheet1.Cells(87 + i, 101) = ""
                    xlSheet1.Cells(87 + i, 104) = ""
                    xlSheet1.Cells(87 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))


                End If
            Else
                xlSheet1.Cells(87 + i, 95) = ""
                xlSheet1.Cells(87 + i, 98) = ""
                xlSheet1.Cells(87 + i, 101) = ""
                xlSheet1.Cells(87 + i, 104) = ""
                xlSheet1.Cells(87 + i, 107) = ""

            End If
            ' After this loop, sheet rows 87 to 86+n hold grid rows 0 to n-1 in order, as they did
            ' after the first loop.
            xlSheet1.Cells(87 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

        Next
        ' Writes the same layout a third time starting at row 145. This loop runs last, so it wins
        ' on any row shared with the 87-based block, which first happens at 59 grid rows, because
        ' 87 + 58 = 145.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1


            xlSheet1.Cells(145 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            xlSheet1.Cells(145 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            xlSheet1.Cells(145 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            xlSheet1.Cells(145 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            xlSheet1.Cells(145 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            xlSheet1.Cells(145 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            xlSheet1.Cells(145 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' Grid row i lands on sheet row 145+i, with columns and box rules identical to the
            ' 87-based block.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                xlSheet1.Cells(145 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(145 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(145 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                xlSheet1.Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                xlSheet1.Cells(145 + i, 53) = ""
                xlSheet1.Cells(145 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(145 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                xlSheet1.Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                xlSheet1.Cells(145 + i, 53) = ""
                xlSheet1.Cells(145 + i, 56) = ""
                xlSheet1.Cells(145 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                xlSheet1.Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If
            xlSheet1.Cells(145 + i, 65) = ""
            xlSheet1.Cells(145 + i, 68) = ""
            xlSheet1.Cells(145 + i, 71) = ""
            xlSheet1.Cells(145 + i, 74) = ""
            xlSheet1.Cells(145 + i, 77) = ""
            xlSheet1.Cells(145 + i, 80) = ""
            xlSheet1.Cells(145 + i, 83) = ""
            xlSheet1.Cells(145 + i, 86) = ""


            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    xlSheet1.Cells(145 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    xlSheet1.Cells(145 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    xlSheet1.Cells(145 + i, 89) = ""
                    xlSheet1.Cells(145 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If

            Else
                xlSheet1.Cells(145 + i, 89) = ""
                xlSheet1.Cells(145 + i, 92) = ""

            End If

            If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    xlSheet1.Cells(145 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(145 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(145 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    xlSheet1.Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    xlSheet1.Cells(145 + i, 95) = ""
                    xlSheet1.Cells(145 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(145 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    xlSheet1.Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    xlSheet1.Cells(145 + i, 95) = ""
                    xlSheet1.Cells(145 + i, 98) = ""
                    xlSheet1.Cells(145 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    xlSheet1.Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    xlSheet1.Cells(145 + i, 95) = ""
                    xlSheet1.Cells(145 + i, 98) = ""
                    xlSheet1.Cells(145 + i, 101) = ""
                    xlSheet1.Cells(145 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    xlSheet1.Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    xlSheet1.Cells(145 + i, 95) = ""
                    xlSheet1.Cells(145 + i, 98) = ""
                    xlSheet1.Cells(145 + i, 101) = ""
                    xlSheet1.Cells(145 + i, 104) = ""
                    xlSheet1.Cells(145 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))


                End If
            Else
                xlSheet1.Cells(145 + i, 95) = ""
                xlSheet1.Cells(145 + i, 98) = ""
                xlSheet1.Cells(145 + i, 101) = ""
                xlSheet1.Cells(145 + i, 104) = ""
                xlSheet1.Cells(145 + i, 107) = ""

            End If
            xlSheet1.Cells(145 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

        Next

        ' Rows 62, 124 and 186 are 62 rows apart, one per page. Column 115 holds 3 on every page,
        ' and column 130 counts 1, 2, 3.
        xlSheet1.Cells(62, 115) = 3
        ' The loops write only columns 6 to 110, so these cells in columns 115 and 130 never share
        ' a cell with grid data, even when a long grid carries a block down to row 124 or 186.
        xlSheet1.Cells(62, 130) = 1

        xlSheet1.Cells(124, 115) = 3
        xlSheet1.Cells(124, 130) = 2

        xlSheet1.Cells(186, 115) = 3
        xlSheet1.Cells(186, 130) = 3

        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        excelapp.DisplayAlerts = False
        ' Version is text such as "14.0" and is compared as a number. Below 12, which is Excel
        ' 2007, the workbook is neither saved nor closed here.
        If excelapp.Version >= 12 Then
            ' SpecialFolder.Personal is the user's Documents folder. The copy keeps the file name
            ' it was opened from.
            Dim strFileName As String = [System].Environment.GetFolderPath([System].Environment.SpecialFolder.Personal) _
                     & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Saving to the path it was opened from writes the filled sheet back into the same
            ' file, so the next call starts from this result instead of an unfilled sheet.
            excelapp.ActiveWorkbook.SaveAs(strFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' ActiveWorkbook is the workbook opened above, the only one in this new instance.
            ' Close(True) saves it once more to the path given to SaveAs.
            excelapp.ActiveWorkbook.Close(True)
        End If
        ' On the normal path, alerts are switched back on before the instance is quit.
        excelapp.DisplayAlerts = True
        Catch
            ' Turning alerts off before the rethrow lets the Quit in Finally close the changed but
            ' unsaved workbook without a save prompt from the hidden instance.
            excelapp.DisplayAlerts = False
            ' Throw with no argument passes the original exception, stack trace included, on to
            ' the caller once Finally has run.
            Throw
        Finally
        ' Dispose closes the connection whether or not the query ran.
        If cn IsNot Nothing Then cn.Dispose()
        ' References are released in this order: sheet, sheets, book, books. The application is
        ' released last, after Quit.
        MRComObject(xlSheet1, False)
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)
        ' Quit runs before the application reference is released, so no other reference to Excel
        ' is still held when it closes.
        excelapp.Quit()
        MRComObject(excelapp, False)
        End Try
    End Sub

End Module
