' Fills the first worksheet of an existing workbook, named per person and month, from the rows of
' 提供サービス_実績フォロー.DataGridView2, then saves it and shuts Excel down. The same grid rows are written
' three times, into blocks that start at worksheet rows 23, 85 and 147, and grid row n lands on
' worksheet row base + n. Numeric grid cells are split one character per worksheet cell, three
' columns apart, and right-aligned so that short values leave blank cells on the left. Only the
' first block receives grid cells 4 and 5; the other two blocks blank those columns. After the
' three blocks come fixed footer values, then the save when the Excel version is 12 or later, then
' Quit and the release of the interop objects.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第五の二複数公費3作成

    ''' <summary>
    ''' Reads the form's 氏名, cbo実施年月 and txt整理番号 text and DataGridView2 rows at call time, so the
    ''' form must be loaded and the grid filled before this runs.
    ''' </summary>
    Public Sub 様式第五の二4()
        'ADO接続
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim ad As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable
        'エクセル関連宣言
        Dim ObjectExcel As Excel.Application
        Dim objectBook1 As Excel.Workbook
        Dim Books As Excel.Workbooks
        Dim strFileName1 As String
        Dim objectSheet1 As Excel.Worksheet
        Dim objectSheets1 As Excel.Sheets
        ' r, v and i are the grid row indexes for the first, second and third blocks; each is used
        ' only inside its own loop.
        Dim r As Integer
        Dim v As Integer
        Dim i As Integer

        ' Starts a separate Excel instance. Quit and the release calls at the end of the method
        ' act on this same instance.
        ObjectExcel = New Excel.Application
        ' The Workbooks collection is held in its own variable so that it can be released on its
        ' own at the end, together with the other interop objects.
        Books = ObjectExcel.Workbooks 'ブック集合

        ' The workbook is opened from Documents under a name built from the service user's
        ' name and the month. It must already exist there, or Open throws.
        strFileName1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        objectBook1 = Books.Open(strFileName1) 'ワークブック作成

        objectSheets1 = objectBook1.Worksheets
        ' The sheet is picked by position, counting from 1, not by name. If the workbook's sheets
        ' are reordered, every write below goes to whichever sheet is first.
        objectSheet1 = objectSheets1(1)

        ' Keeps the instance hidden while the cells are written.
        ObjectExcel.Visible = False

        ObjectExcel.Visible = False

        ' The connection is opened only for the query and is closed right after Fill.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' OleDb binds ? placeholders by position, so the two AddWithValue calls below must stay in
        ' the same order as the placeholders. The names passed to AddWithValue do not take part in
        ' the binding.
        ad = New System.Data.OleDb.OleDbDataAdapter _
        ("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", cn)
        ad.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading digits of the text as a number. Text that doesn't start with a
        ' digit gives 0.
        ad.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        dt = New System.Data.DataTable
        ad.Fill(dt)
        cn.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''１公費目'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        With objectSheet1

            ' RowCount - 1 is the last index. With an empty grid the three loops never run, and
            ' only the footer values are written.
            For r = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Grid cell 1 is copied whole, with no splitting, into column 6.
                .Cells(23 + r, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(1).Value
                ' Grid cell 2 is split into six single characters at columns 35, 38, 41, 44, 47
                ' and 50. The length isn't checked, so the value is expected to have six
                ' characters: "123456" puts "1" in column 35 through "6" in column 50.
                .Cells(23 + r, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)
                .Cells(23 + r, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 2, 1)
                .Cells(23 + r, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 3, 1)
                .Cells(23 + r, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 4, 1)
                .Cells(23 + r, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 5, 1)
                .Cells(23 + r, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned over the four columns 53, 56, 59 and 62. The three
                ' length cases give 4, 3 or 2 digits, and any other length writes nothing, which
                ' leaves the workbook's existing contents. Example: "120" has length 3, so column
                ' 53 is blank, 56 gets "1", 59 gets "2" and 62 gets "0".
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 4 Then
                    .Cells(23 + r, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 3, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 3 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                ' With two characters the two left columns are blanked and the digits go to 59 and
                ' 62: "45" gives blank, blank, "4", "5".
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 2 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = ""
                    .Cells(23 + r, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                ' Grid cell 4 goes into the two columns 65 and 68. A null value blanks both.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) = False Then
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) = 2 Then
                        .Cells(23 + r, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                    End If

                    ' A single character is written only to column 68, and column 65 is not
                    ' touched here, so it keeps what the workbook held before.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) = 1 Then
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(23 + r, 65) = ""
                    .Cells(23 + r, 68) = ""
                End If

                ' Grid cell 5 is right-aligned over the six columns 71 through 86, three apart.
                ' Example: "2500" has length 4, so 71 and 74 are blank, 77 gets "2", 80 gets "5",
                ' and 83 and 86 get "0".
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = False Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = 6 Then
                        ' The first character is compared numerically with 0, and a leading "0" is
                        ' shown as a blank. "012345" leaves column 71 empty and puts "1" through
                        ' "5" in columns 74 to 86.
                        .Cells(23 + r, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                        .Cells(23 + r, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 5, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)

                    End If

                    ' Five characters shift one column right, with column 71 blanked: "98765" puts
                    ' "9" in 74 and "5" in 86.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = 5 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    ' Four characters fill columns 77 to 86, and the two left columns are blanked.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = 4 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = 3 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = ""
                        ' In the three-character case a leading zero is blanked as well: "050"
                        ' leaves 80 empty and puts "5" in 83 and "0" in 86.
                        .Cells(23 + r, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If

                    ' The two-character case has no zero suppression: "05" writes "0" to 83 and
                    ' "5" to 86.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = 2 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = ""
                        .Cells(23 + r, 80) = ""
                        .Cells(23 + r, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                Else
                    ' A null cell 5 clears all six columns, so no digits from the template stay in
                    ' this row.
                    .Cells(23 + r, 71) = ""
                    .Cells(23 + r, 74) = ""
                    .Cells(23 + r, 77) = ""
                    .Cells(23 + r, 80) = ""
                    .Cells(23 + r, 83) = ""
                    .Cells(23 + r, 86) = ""
                End If

                ' Grid cell 6 goes into columns 89 and 92. Unlike cell 4, the one-character case
                ' also blanks the left column.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = False Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = 2 Then
                        .Cells(23 + r, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = 1 Then
                        .Cells(23 + r, 89) = ""
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + r, 89) = ""
                    .Cells(23 + r, 92) = ""
                End If

                ' Grid cell 7 is right-aligned over the five columns 95, 98, 101, 104 and 107.
                ' Example: "1234" leaves 95 blank and puts "1", "2", "3" and "4" in 98 through
                ' 107.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = False Then
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 5 Then
                        .Cells(23 + r, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 4, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 4 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 3 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 2 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = ""
                        .Cells(23 + r, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    ' For a single character the four left columns are blanked. A lone "0" is also
                    ' blanked after the numeric comparison, so the whole field shows empty.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 1 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = ""
                        .Cells(23 + r, 104) = ""
                        .Cells(23 + r, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1))
                    End If
                Else
                    ' A null cell 7 clears all five columns.
                    .Cells(23 + r, 95) = ""
                    .Cells(23 + r, 98) = ""
                    .Cells(23 + r, 101) = ""
                    .Cells(23 + r, 104) = ""
                    .Cells(23 + r, 107) = ""
                End If


                ' Grid cell 10 is copied whole into column 110, with null written as an empty cell.
                .Cells(23 + r, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value)
            Next
            '''''''''''''''''''''''''''''''''''''''''''''''''''''２公費目'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For v = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' The second block starts at row 85, 62 rows below the first. It maps grid cells
                ' 1, 2 and 3 to the same columns as the first block, so grid row n goes to
                ' worksheet row 85 + n.
                .Cells(85 + v, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(1).Value
                .Cells(85 + v, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 1)
                .Cells(85 + v, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 2, 1)
                .Cells(85 + v, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 3, 1)
                .Cells(85 + v, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 4, 1)
                .Cells(85 + v, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 5, 1)
                .Cells(85 + v, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value) = 4 Then
                    .Cells(85 + v, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                    .Cells(85 + v, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 2, 1)
                    .Cells(85 + v, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 3, 1)
                    .Cells(85 + v, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value) = 3 Then
                    .Cells(85 + v, 53) = ""
                    .Cells(85 + v, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                    .Cells(85 + v, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 2, 1)
                    .Cells(85 + v, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value) = 2 Then
                    .Cells(85 + v, 53) = ""
                    .Cells(85 + v, 56) = ""
                    .Cells(85 + v, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                    .Cells(85 + v, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(3).Value, 1)
                End If

                ' Grid cells 4 and 5 are not read for this block. Columns 65 to 86 are always
                ' written empty here, and anything the workbook held in them is replaced.
                .Cells(85 + v, 65) = ""
                .Cells(85 + v, 68) = ""
                .Cells(85 + v, 71) = ""
                .Cells(85 + v, 74) = ""
                .Cells(85 + v, 77) = ""
                .Cells(85 + v, 80) = ""
                .Cells(85 + v, 83) = ""
                .Cells(85 + v, 86) = ""

                ' Grid cell 6 follows the same two-column rule as in the first block: a single
                ' character goes to 92 with 89 blanked, and null blanks both.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value) = False Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value) = 2 Then
                        .Cells(85 + v, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value, 1)
                        .Cells(85 + v, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value) = 1 Then
                        .Cells(85 + v, 89) = ""
                        .Cells(85 + v, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(85 + v, 89) = ""
                    .Cells(85 + v, 92) = ""
                End If

                ' Grid cell 7 is right-aligned over columns 95 to 107 by the same length cases as
                ' in the first block, including the blanking of a lone "0".
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = False Then
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = 5 Then
                        .Cells(85 + v, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                        .Cells(85 + v, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 2, 1)
                        .Cells(85 + v, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 3, 1)
                        .Cells(85 + v, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 4, 1)
                        .Cells(85 + v, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = 4 Then
                        .Cells(85 + v, 95) = ""
                        .Cells(85 + v, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                        .Cells(85 + v, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 2, 1)
                        .Cells(85 + v, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 3, 1)
                        .Cells(85 + v, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = 3 Then
                        .Cells(85 + v, 95) = ""
                        .Cells(85 + v, 98) = ""
                        .Cells(85 + v, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                        .Cells(85 + v, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 2, 1)
                        .Cells(85 + v, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = 2 Then
                        .Cells(85 + v, 95) = ""
                        .Cells(85 + v, 98) = ""
                        .Cells(85 + v, 101) = ""
                        .Cells(85 + v, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                        .Cells(85 + v, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value) = 1 Then
                        .Cells(85 + v, 95) = ""
                        .Cells(85 + v, 98) = ""
                        .Cells(85 + v, 101) = ""
                        .Cells(85 + v, 104) = ""
                        .Cells(85 + v, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(85 + v, 95) = ""
                    .Cells(85 + v, 98) = ""
                    .Cells(85 + v, 101) = ""
                    .Cells(85 + v, 104) = ""
                    .Cells(85 + v, 107) = ""
                End If


                .Cells(85 + v, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(v).Cells(10).Value)
            Next

            '''''''''''''''''''''''''''''''''''''''''''''''''''''３公費目'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' The third block starts at row 147, again 62 rows further down, and repeats the
                ' second block's rules: cells 1, 2, 3, 6, 7 and 10 are mapped, and columns 65 to
                ' 86 are blanked.
                .Cells(147 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(147 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(147 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(147 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(147 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(147 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(147 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(147 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(147 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(147 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(147 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 3 Then
                    .Cells(147 + i, 53) = ""
                    .Cells(147 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(147 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(147 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 2 Then
                    .Cells(147 + i, 53) = ""
                    .Cells(147 + i, 56) = ""
                    .Cells(147 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(147 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                ' As in the second block, grid cells 4 and 5 are not used, and their eight columns
                ' are cleared.
                .Cells(147 + i, 65) = ""
                .Cells(147 + i, 68) = ""
                .Cells(147 + i, 71) = ""
                .Cells(147 + i, 74) = ""
                .Cells(147 + i, 77) = ""
                .Cells(147 + i, 80) = ""
                .Cells(147 + i, 83) = ""
                .Cells(147 + i, 86) = ""

                ' A single character in cell 6 goes to column 92 with 89 blanked, and null blanks
                ' both.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = 2 Then
                        .Cells(147 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(147 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = 1 Then
                        .Cells(147 + i, 89) = ""
                        .Cells(147 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(147 + i, 89) = ""
                    .Cells(147 + i, 92) = ""
                End If

                ' Cell 7 has the same five-column right alignment as the blocks above.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 5 Then
                        .Cells(147 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(147 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(147 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(147 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(147 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 4 Then
                        .Cells(147 + i, 95) = ""
                        .Cells(147 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(147 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(147 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(147 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 3 Then
                        .Cells(147 + i, 95) = ""
                        .Cells(147 + i, 98) = ""
                        .Cells(147 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(147 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(147 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 2 Then
                        .Cells(147 + i, 95) = ""
                        .Cells(147 + i, 98) = ""
                        .Cells(147 + i, 101) = ""
                        .Cells(147 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(147 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 1 Then
                        .Cells(147 + i, 95) = ""
                        .Cells(147 + i, 98) = ""
                        .Cells(147 + i, 101) = ""
                        .Cells(147 + i, 104) = ""
                        .Cells(147 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(147 + i, 95) = ""
                    .Cells(147 + i, 98) = ""
                    .Cells(147 + i, 101) = ""
                    .Cells(147 + i, 104) = ""
                    .Cells(147 + i, 107) = ""
                End If


                .Cells(147 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next
            ' The footer rows 56, 112 and 168 each lie 33 rows below their block's start. Column
            ' 127 gets 3 in all three rows, and column 136 gets 1, 2 and 3 in turn. The grid rows
            ' only write columns 6 to 110, so no row write touches these two columns.
            .Cells(56, 127) = 3
            .Cells(56, 136) = 1
            .Cells(112, 127) = 3
            .Cells(112, 136) = 2
            .Cells(168, 127) = 3
            .Cells(168, 136) = 3


        End With

        ' With alerts off, SaveAs replaces an existing file of the same name without a prompt.
        ' Alerts are turned back on after the save block.
        ObjectExcel.DisplayAlerts = False
        ' Version is compared numerically with 12. Below that, the block is skipped: the filled
        ' sheet is not saved and the workbook is not closed before Quit.
        If ObjectExcel.Version >= 12 Then
            Dim saveFileName As String
            ' Personal and MyDocuments resolve to the same folder, so this path is the same as
            ' strFileName1 and the save writes over the workbook that was opened.
            saveFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook here is the workbook opened above, the only one opened in this new
            ' instance.
            ObjectExcel.ActiveWorkbook.SaveAs(saveFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves pending changes. Right after SaveAs there are none, so this only
            ' closes the workbook.
            ObjectExcel.ActiveWorkbook.Close(True)
        End If
        ObjectExcel.DisplayAlerts = True

        ' References are passed from the innermost object outward: sheet, sheets, workbook,
        ' workbooks, and the application last.
        MRComObject(objectSheet1, False) '確実に開放
        MRComObject(objectSheets1, False) '確実に開放
        MRComObject(objectBook1, False) '確実に開放
        MRComObject(Books, False) '確実に開放
        ' Quit ends the instance started at the top of the method. It has to come before the
        ' application reference is passed on, because the call needs that reference.
        ObjectExcel.Quit()
        MRComObject(ObjectExcel, False) '確実に開放

    End Sub

End Module
