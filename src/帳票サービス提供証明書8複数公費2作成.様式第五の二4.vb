' Fills an existing Excel workbook with the rows of 提供サービス_実績フォロー.DataGridView2 and saves it under
' the same path. 様式第五の二4 builds the file path in the user's Documents folder from the form's 氏名
' and cbo実施年月 text, and opens that workbook in a new hidden Excel instance. It then queries the
' 様式第五 table into a DataTable for that month and the form's 整理番号. Every grid row is written twice,
' once into each of two copies of the form on the first worksheet, with numeric values split one
' character per cell and right-aligned by length. Fixed values go into two cells per copy, then
' the workbook is saved, closed and its COM objects handed to MRComObject.
Partial Module 帳票サービス提供証明書8複数公費2作成


    ''' <summary>
    ''' Needs the 提供サービス_実績フォロー form's fields and grid filled before the call, and the workbook must
    ''' already exist at the built path, because it is opened rather than created.
    ''' </summary>
    Public Sub 様式第五の二4()

        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook


        objExcel = New Microsoft.Office.Interop.Excel.Application
        objBooks = objExcel.Workbooks

        Dim StrFname As String

        ' The same expression is rebuilt for the save path, so the save overwrites the file that
        ' was opened. A 氏名 of "A" and a month of "X" give "...\サービス提供証明書8複数公費(A_X).xlsx".
        StrFname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' ReadOnly is False so that the later SaveAs to the same path can replace the file. The
        ' omitted argument is UpdateLinks.
        objBook = objBooks.Open(StrFname, , False)

        Dim sheets As Microsoft.Office.Interop.Excel.Sheets = objBook.Worksheets
        ' Only the first worksheet, by its 1-based index, receives the data.
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = sheets.Item(1)

        objExcel.Visible = False

        'Excelアプリケーション非表示
        objExcel.Visible = False

        ' The Jet 4.0 OLE DB provider only loads in a 32-bit process.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")


        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        cn.Open()

        ' Jet binds "?" markers by position, so the single added parameter fills 実施年月. The
        ' reference number is joined into the text through Val, which yields 0 for text that
        ' doesn't start with a number.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        da.Fill(dt)

        ' x indexes grid rows and the sheet offset within a copy. y picks the copy.
        Dim x As Integer
        Dim y As Integer

        '対象者情報をセット
        For x = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

            ' Copy y starts 62 rows below the previous one. Grid row x = 0 lands on sheet row 23
            ' for y = 1 and on row 85 for y = 2.
            For y = 1 To 2

                ' Column 6 takes cell 1 whole. The character cells that follow sit three columns
                ' apart.
                oSheet.Cells(23 + x + 62 * (y - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(1).Value
                ' Cell 2 fills six cells, 35 to 50, from character positions 1 to 5 plus the last
                ' character, so a six-character value lands one character per cell.
                oSheet.Cells(23 + x + 62 * (y - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 1)
                oSheet.Cells(23 + x + 62 * (y - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 2, 1)
                oSheet.Cells(23 + x + 62 * (y - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 3, 1)
                oSheet.Cells(23 + x + 62 * (y - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 4, 1)
                oSheet.Cells(23 + x + 62 * (y - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 5, 1)
                oSheet.Cells(23 + x + 62 * (y - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 1)

                ' Cell 3 is right-aligned over columns 53, 56, 59 and 62. Each shorter length
                ' blanks the unused leading cells. Lengths other than 2, 3 or 4 write nothing, so
                ' those cells keep what the template held.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value) = 4 Then
                    oSheet.Cells(23 + x + 62 * (y - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 2, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 3, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value)) = 3 Then
                    oSheet.Cells(23 + x + 62 * (y - 1), 53) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 2, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value)) = 2 Then
                    oSheet.Cells(23 + x + 62 * (y - 1), 53) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 56) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    oSheet.Cells(23 + x + 62 * (y - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                End If
                ' DBNull is tested before any CStr, since CStr of DBNull throws
                ' InvalidCastException.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value) <> True Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value)) = 2 Then
                        ' These cells and columns 71 to 86 take the copy offset, so each pass
                        ' of y writes its own copy.
                        oSheet.Cells(23 + x + 62 * (y - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                    End If
                    ' A one-character value only writes column 68, so column 65 keeps whatever it
                    ' held before.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value)) = 1 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                    End If
                Else
                    ' A null cell 4 clears both of its cells in this copy.
                    oSheet.Cells(23 + x + 62 * (y - 1), 65) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 68) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value) <> True Then
                    ' Cell 5 is right-aligned over six cells, 71 to 86. For "12345" at x = 0, y =
                    ' 2, row 85 gets blank, 1, 2, 3, 4, 5. A length of 1 or more than 6 writes
                    ' nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 6 Then
                        ' IIf evaluates both branches before choosing. A leading
                        ' character that compares equal to 0 is written as blank.
                        oSheet.Cells(23 + x + 62 * (y - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1))
                        oSheet.Cells(23 + x + 62 * (y - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 4, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 5, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 5 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 71) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 4, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 4 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 71) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 74) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 3 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 71) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 74) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 77) = ""
                        ' As with the six-character case, a leading character equal to 0 prints
                        ' blank here. So "012" shows only 1 and 2 in columns 83 and 86.
                        oSheet.Cells(23 + x + 62 * (y - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1))
                        oSheet.Cells(23 + x + 62 * (y - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 2 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 71) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 74) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 77) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 80) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If

                Else
                    ' A null cell 5 blanks all six of its cells.
                    oSheet.Cells(23 + x + 62 * (y - 1), 71) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 74) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 77) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 80) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 83) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 86) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value) <> True Then
                    ' Cell 6 fills columns 89 and 92. A one-character value blanks 89 and puts its
                    ' character in 92.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value)) = 2 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value)) = 1 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 89) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                    End If
                Else
                    oSheet.Cells(23 + x + 62 * (y - 1), 89) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 92) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value) <> True Then
                    ' Cell 7 is right-aligned over five cells, 95 to 107. "42" gives blanks in 95
                    ' to 101, then 4 in column 104 and 2 in column 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 5 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 3, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 4, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 4 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 95) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 3, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 3 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 95) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 98) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 2 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 95) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 98) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 101) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        oSheet.Cells(23 + x + 62 * (y - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 1 Then
                        oSheet.Cells(23 + x + 62 * (y - 1), 95) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 98) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 101) = ""
                        oSheet.Cells(23 + x + 62 * (y - 1), 104) = ""
                        ' A single character equal to 0 is written as blank, so a value of "0"
                        ' leaves all five cells empty.
                        oSheet.Cells(23 + x + 62 * (y - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1))
                    End If
                Else
                    oSheet.Cells(23 + x + 62 * (y - 1), 95) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 98) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 101) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 104) = ""
                    oSheet.Cells(23 + x + 62 * (y - 1), 107) = ""
                End If

                ' Cell 10 goes into column 110 unsplit, with DBNull turned into an empty cell.
                oSheet.Cells(23 + x + 62 * (y - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(10).Value)

            Next

        Next

        ' These cells are written once, after the loop, not per copy. Rows 56 and 112 are 56 rows
        ' apart, not the 62 used for detail rows. The first copy gets 2 and 1, the second 2 and 2.
        oSheet.Cells(56, 127) = 2
        oSheet.Cells(56, 136) = 1
        oSheet.Cells(112, 127) = 2
        oSheet.Cells(112, 136) = 2


        ' With alerts off, SaveAs replaces the existing file without the overwrite prompt that
        ' would block a hidden instance.
        objExcel.DisplayAlerts = False

        '右上のエクセルのバージョンが12.0以上の場合に上書き終了処理を行う

        If objExcel.Version >= 12.0 Then
            Dim StrSname As String
            StrSname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook here is the workbook opened above, the only one this new instance
            ' opened.
            objExcel.ActiveWorkbook.SaveAs(StrSname)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            objExcel.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on only after the save and close are done.
        objExcel.DisplayAlerts = True


        ' The worksheet objects are passed to MRComObject from the innermost outward: sheet,
        ' sheets collection, workbook, then workbooks collection.
        MRComObject(oSheet, False)
        MRComObject(sheets, False)
        MRComObject(objBook, False)
        MRComObject(objBooks, False)


        ' Quit runs before the application object itself goes to MRComObject, so the instance is
        ' shut down while its reference is still held.
        objExcel.Quit()
        MRComObject(objExcel, False)

    End Sub

End Module
