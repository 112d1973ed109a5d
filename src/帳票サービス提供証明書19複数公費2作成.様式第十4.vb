' Fills a service-provision certificate workbook that must already exist in the user's Documents
' folder, using the rows of 提供サービス_実績フォロー.DataGridView2. 様式第十4 opens the workbook in its own
' hidden Excel instance, runs a query on the 様式第十 table by service month and 整理番号, and writes each
' grid row twice, once on each of two pages that are 58 sheet rows apart. Multi-digit values are
' split one character per box and right-aligned, with leading boxes that are not used written as
' blank. When Excel is version 12 or later the workbook is saved back under the same name. The
' interop objects are then passed to MRComObject innermost first, and Excel is quit.
Partial Module 帳票サービス提供証明書19複数公費2作成

    ''' <summary>
    ''' Every input comes from the loaded form 提供サービス_実績フォロー: 氏名 and cbo実施年月 build the file name,
    ''' txt整理番号 feeds the query, and DataGridView2 supplies the rows. The form's progress bar and
    ''' cursor are set near the end.
    ''' </summary>
    Public Sub 様式第十4()
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable
        Dim i As Integer
        ' New starts a separate Excel instance that this method owns and quits at the end, instead
        ' of attaching to one the user already has open.
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim books As Microsoft.Office.Interop.Excel.Workbooks
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim j As Integer
        Dim savePath As String


        ' Holding the collection in its own variable lets it be passed to MRComObject with the
        ' other interop references at the end.
        books = app.Workbooks

        ' The workbook must already exist in Documents, named from the client's name and the service
        ' month shown on the form.
        Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument opens the workbook with ReadOnly set to False, so it can be saved back
        ' later.
        book = books.Open(path, , False)

        '書き込むシートを選択する
        Dim sheets As Microsoft.Office.Interop.Excel.Sheets = book.Worksheets
        ' Sheet indexes in Excel are 1-based, so Item(1) is the first sheet by position, whatever
        ' its name.
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = CType(sheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' Excel is kept hidden while cells are written, so the user does not see the sheet change.
        app.Visible = False


        '値が入っているセルにデータを書き込む
        app.Visible = False

        ' The database path and the Jet provider are fixed in the string, so the file must be at
        ' exactly that location.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        ' OLE DB binds the ? placeholders by position, not by name, so the two AddWithValue calls
        ' below must stay in the same order as 実施年月 and 整理番号 in the SQL.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number, reading leading digits only; empty or non-numeric text
        ' gives 0.
        da.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New System.Data.DataTable
        ' The connection was opened beforehand, so Fill uses it and leaves it open.
        da.Fill(dt)

        With sheet
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' j = 1 fills the first page and j = 2 fills the second.
                For j = 1 To 2
                    ' Grid row i goes to sheet row 23 + i on page one and 81 + i on page two. For
                    ' example, i = 2 writes rows 25 and 83. Column 6 gets grid cell 1 unchanged.
                    .Cells(23 + i + 58 * (j - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                    ' Grid cell 2 is spread across six boxes at columns 35 to 50, three columns
                    ' apart. For example, "123456" gives 1, 2, 3, 4, 5, 6.
                    .Cells(23 + i + 58 * (j - 1), 35) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 1)
                    .Cells(23 + i + 58 * (j - 1), 38) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 2, 1)
                    .Cells(23 + i + 58 * (j - 1), 41) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 3, 1)
                    .Cells(23 + i + 58 * (j - 1), 44) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 4, 1)
                    .Cells(23 + i + 58 * (j - 1), 47) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 5, 1)
                    .Cells(23 + i + 58 * (j - 1), 50) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value), 1)

                    ' Grid cell 3 goes into four boxes at columns 53, 56, 59 and 62,
                    ' right-aligned. "1234" fills all four, "123" blanks 53, and "12" blanks 53
                    ' and 56. With any other length none of the four boxes are written, so the
                    ' template's contents stay.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                        .Cells(23 + i + 58 * (j - 1), 53) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                        .Cells(23 + i + 58 * (j - 1), 56) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 2, 1)
                        .Cells(23 + i + 58 * (j - 1), 59) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 3, 1)
                        .Cells(23 + i + 58 * (j - 1), 62) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(23 + i + 58 * (j - 1), 53) = ""
                        .Cells(23 + i + 58 * (j - 1), 56) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                        .Cells(23 + i + 58 * (j - 1), 59) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 2, 1)
                        .Cells(23 + i + 58 * (j - 1), 62) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(23 + i + 58 * (j - 1), 53) = ""
                        .Cells(23 + i + 58 * (j - 1), 56) = ""
                        .Cells(23 + i + 58 * (j - 1), 59) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                        .Cells(23 + i + 58 * (j - 1), 62) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value), 1)
                    End If

                    ' A DBNull in grid cell 4 clears both boxes. A two-character value fills
                    ' columns 65 and 68, and a one-character value writes only column 68.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                            .Cells(23 + i + 58 * (j - 1), 65) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 68) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then .Cells(23 + i + 58 * (j - 1), 68) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value), 1)
                    Else
                        .Cells(23 + i + 58 * (j - 1), 65) = ""
                        .Cells(23 + i + 58 * (j - 1), 68) = ""
                    End If

                    ' The value is right-aligned into six boxes from column 71 to column 86. For
                    ' example, "12345" gives blank, 1, 2, 3, 4, 5. In the six and three character
                    ' cases, a 0 in the first box is written as blank.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                            ' Left returns a string, and it is converted for the comparison with
                            ' 0, so a leading "0" leaves box 71 empty. For example, "012345" shows
                            ' blank, 1, 2, 3, 4, 5.
                            .Cells(23 + i + 58 * (j - 1), 71) = IIf(Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1) = 0, "", Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1))
                            .Cells(23 + i + 58 * (j - 1), 74) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 77) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 3, 1)
                            .Cells(23 + i + 58 * (j - 1), 80) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 4, 1)
                            .Cells(23 + i + 58 * (j - 1), 83) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 5, 1)
                            .Cells(23 + i + 58 * (j - 1), 86) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                            .Cells(23 + i + 58 * (j - 1), 71) = ""
                            .Cells(23 + i + 58 * (j - 1), 74) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 77) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 80) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 3, 1)
                            .Cells(23 + i + 58 * (j - 1), 83) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 4, 1)
                            .Cells(23 + i + 58 * (j - 1), 86) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                            .Cells(23 + i + 58 * (j - 1), 71) = ""
                            .Cells(23 + i + 58 * (j - 1), 74) = ""
                            .Cells(23 + i + 58 * (j - 1), 77) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 80) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 83) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 3, 1)
                            .Cells(23 + i + 58 * (j - 1), 86) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                            .Cells(23 + i + 58 * (j - 1), 71) = ""
                            .Cells(23 + i + 58 * (j - 1), 74) = ""
                            .Cells(23 + i + 58 * (j - 1), 77) = ""
                            .Cells(23 + i + 58 * (j - 1), 80) = IIf(Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1) = 0, "", Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1))
                            .Cells(23 + i + 58 * (j - 1), 83) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 86) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                        End If
                        ' No zero check is made here or in the four- and five-character branches,
                        ' so their first digit is always written as it is.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                            .Cells(23 + i + 58 * (j - 1), 71) = ""
                            .Cells(23 + i + 58 * (j - 1), 74) = ""
                            .Cells(23 + i + 58 * (j - 1), 77) = ""
                            .Cells(23 + i + 58 * (j - 1), 80) = ""
                            .Cells(23 + i + 58 * (j - 1), 83) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 86) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value), 1)
                        End If
                    Else
                        ' A DBNull in grid cell 5 clears all six boxes, so this row on both pages
                        ' shows nothing from an earlier fill.
                        .Cells(23 + i + 58 * (j - 1), 71) = ""
                        .Cells(23 + i + 58 * (j - 1), 74) = ""
                        .Cells(23 + i + 58 * (j - 1), 77) = ""
                        .Cells(23 + i + 58 * (j - 1), 80) = ""
                        .Cells(23 + i + 58 * (j - 1), 83) = ""
                        .Cells(23 + i + 58 * (j - 1), 86) = ""
                    End If

                    ' Grid cell 6 goes into two boxes at columns 89 and 92. A one-character value
                    ' blanks 89 and goes into 92, and DBNull clears both.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(23 + i + 58 * (j - 1), 89) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 92) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(23 + i + 58 * (j - 1), 89) = ""
                            .Cells(23 + i + 58 * (j - 1), 92) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                        End If
                    Else
                        .Cells(23 + i + 58 * (j - 1), 89) = ""
                        .Cells(23 + i + 58 * (j - 1), 92) = ""
                    End If

                    ' Grid cell 7 is right-aligned into five boxes from column 95 to column 107.
                    ' For example, "345" gives blank, blank, 3, 4, 5.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(23 + i + 58 * (j - 1), 95) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 98) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 101) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                            .Cells(23 + i + 58 * (j - 1), 104) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 4, 1)
                            .Cells(23 + i + 58 * (j - 1), 107) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(23 + i + 58 * (j - 1), 95) = ""
                            .Cells(23 + i + 58 * (j - 1), 98) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 101) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 104) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                            .Cells(23 + i + 58 * (j - 1), 107) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(23 + i + 58 * (j - 1), 95) = ""
                            .Cells(23 + i + 58 * (j - 1), 98) = ""
                            .Cells(23 + i + 58 * (j - 1), 101) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 104) = Mid(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                            .Cells(23 + i + 58 * (j - 1), 107) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(23 + i + 58 * (j - 1), 95) = ""
                            .Cells(23 + i + 58 * (j - 1), 98) = ""
                            .Cells(23 + i + 58 * (j - 1), 101) = ""
                            .Cells(23 + i + 58 * (j - 1), 104) = Left(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                            .Cells(23 + i + 58 * (j - 1), 107) = Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(23 + i + 58 * (j - 1), 95) = ""
                            .Cells(23 + i + 58 * (j - 1), 98) = ""
                            .Cells(23 + i + 58 * (j - 1), 101) = ""
                            .Cells(23 + i + 58 * (j - 1), 104) = ""
                            ' A single-character value of "0" is written as blank, so a zero in
                            ' grid cell 7 shows as an empty row of boxes.
                            .Cells(23 + i + 58 * (j - 1), 107) = IIf(Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1) = 0, "", Right(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1))
                        End If
                    Else
                        .Cells(23 + i + 58 * (j - 1), 95) = ""
                        .Cells(23 + i + 58 * (j - 1), 98) = ""
                        .Cells(23 + i + 58 * (j - 1), 101) = ""
                        .Cells(23 + i + 58 * (j - 1), 104) = ""
                        .Cells(23 + i + 58 * (j - 1), 107) = ""
                    End If

                    ' Column 110 gets grid cell 10 whole, and DBNull becomes an empty string.
                    .Cells(23 + i + 58 * (j - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
                Next
            Next

            ' Rows 58 and 116 are 58 rows apart, the same offset as the two pages. Column 115 gets
            ' 2 on both pages, while column 130 gets 1 on page one and 2 on page two. These values
            ' are written whatever the number of grid rows.
            .Cells(58, 115) = 2
            .Cells(58, 130) = 1
            .Cells(116, 115) = 2
            .Cells(116, 130) = 2

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100
        End With

        ' With alerts off, SaveAs onto the existing file and Close do not stop to ask the user.
        app.DisplayAlerts = False
        ' Version is a string and CDbl turns it into a number for the comparison. On earlier
        ' versions neither the save nor the close below runs.
        If CDbl(app.Version) >= 12 Then
            savePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened above, because it is the only workbook this
            ' new instance has opened. savePath is the same path it was opened from, so the file
            ' is overwritten, and xlNoChange keeps its access mode.
            app.ActiveWorkbook.SaveAs(savePath, , , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Passing True saves any changes again as the workbook closes.
            app.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on before Quit so that the instance's setting goes back to its
        ' default state.
        app.DisplayAlerts = True

        ' References go to MRComObject from sheet outward to books, before Quit is called.
        MRComObject(sheet, False)
        MRComObject(sheets, False)
        MRComObject(book, False)
        MRComObject(books, False)
        ' Quit is called after the workbook references are handed over but before app itself,
        ' which is still needed to make the call.
        app.Quit()
        MRComObject(app, False)
    End Sub


End Module
