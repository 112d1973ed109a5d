' Fills an existing service-provision certificate workbook from the follow-up form's DataGridView2
' and saves it back under the same name. The procedure opens an .xlsx in the user's Documents
' folder, named from the form's 氏名 and cbo実施年月 text, and queries the 様式第四 table for that month and
' 整理番号 through a Jet OLE DB connection. Each grid row is split one character per box across the
' sheet. Each row is written twice, 64 rows apart, and shorter numbers are right-aligned with
' blank leading boxes. With Excel 12 or later the workbook is saved and closed; Excel is then quit
' and its COM objects are passed to MRComObject, innermost first.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb


Partial Module 帳票サービス提供証明書6複数公費2作成
    '########## 様式第四５ ##########  
    Public Sub 様式第四5()
        ' Creating a new Application starts a separate Excel instance that this procedure alone
        ' drives and quits at the end.
        Dim objExcel As New Excel.Application
        Dim objBooks As Excel.Workbooks = objExcel.Workbooks
        ' The workbook must already exist at this path, since Open raises an error otherwise;
        ' nothing in this procedure creates it.
        Dim strFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text &
                                                         "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly = False, so the book opens writable and the later SaveAs
        ' can replace the same file.
        Dim objBook As Excel.Workbook = objBooks.Open(strFileName, , False)
        Dim objSheets As Excel.Sheets = objBook.Worksheets
        ' Worksheets is indexed from 1, so this is the first sheet in the workbook's tab order.
        Dim objSheet As Excel.Worksheet = objSheets(1)

        Dim Sname As String

        objExcel.Visible = False

        objExcel.Visible = False

        Dim cn As OleDbConnection
        ' The database path is fixed, and the Jet 4.0 provider is available only to 32-bit
        ' processes.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        Dim da As OleDbDataAdapter
        ' OLE DB binds ? placeholders by position and ignores parameter names, so the two
        ' AddWithValue calls must stay in this order: month first, then 整理番号.
        da = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading numeric part of the text and gives 0 for empty or non-numeric
        ' text, so "12a" is sent as 12.
        da.SelectCommand.Parameters.AddWithValue("?", Val(提供サービス_実績フォロー.txt整理番号.Text))

        Dim datatbl As DataTable
        datatbl = New DataTable
        ' Because cn is already open, Fill leaves it open after loading the matching rows.
        da.Fill(datatbl)

        With objSheet

            ' Grid row i maps to sheet row 23 + i, so the grid's row order decides the printed
            ' line order.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1 Step 1


                ' The two passes write identical values at offset 64 * (a - 1): grid row 0 goes to
                ' sheet rows 23 and 87, and grid row 3 to rows 26 and 90.
                For a As Integer = 1 To 2 Step 1

                    .Cells(23 + i + 64 * (a - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                    ' Cells(2) is spread one character per box across columns 35 to 50 in steps of
                    ' 3, so "123456" puts 1 at 35, 2 at 38 and 6 at 50. Right always takes the
                    ' last character, so the layout expects exactly six characters.
                    .Cells(23 + i + 64 * (a - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                    .Cells(23 + i + 64 * (a - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(23 + i + 64 * (a - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(23 + i + 64 * (a - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(23 + i + 64 * (a - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    .Cells(23 + i + 64 * (a - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    ' Cells(3) is right-aligned in the four boxes at 53, 56, 59 and 62, so "930"
                    ' blanks 53 and puts 9, 3, 0 at 56, 59, 62. Lengths other than 2, 3 or 4 write
                    ' none of these boxes and leave whatever the sheet already holds.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                        .Cells(23 + i + 64 * (a - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + 64 * (a - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(23 + i + 64 * (a - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(23 + i + 64 * (a - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    ' These length checks are separate Ifs, but a value has only one length, so at
                    ' most one of them writes.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(23 + i + 64 * (a - 1), 53) = ""
                        .Cells(23 + i + 64 * (a - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + 64 * (a - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(23 + i + 64 * (a - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(23 + i + 64 * (a - 1), 53) = ""
                        .Cells(23 + i + 64 * (a - 1), 56) = ""
                        .Cells(23 + i + 64 * (a - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + 64 * (a - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' DBNull is tested before CStr, because CStr raises an error on DBNull.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                            .Cells(23 + i + 64 * (a - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                        ' A one-character value fills only column 68. Column 65 is not written in
                        ' this case and keeps its earlier content.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                            .Cells(23 + i + 64 * (a - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(23 + i + 64 * (a - 1), 65) = ""
                        .Cells(23 + i + 64 * (a - 1), 68) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = False Then
                        ' Cells(5) is right-aligned in six boxes from 71 to 86. With six
                        ' characters a leading "0" becomes a blank box, so "012345" gives 71 blank
                        ' and 1 to 5 in 74 to 86. The comparison with 0 converts the character to
                        ' a number, so a non-digit there raises a conversion error. IIf evaluates
                        ' both branches in every case.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                            .Cells(23 + i + 64 * (a - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(23 + i + 64 * (a - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + 64 * (a - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(23 + i + 64 * (a - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                            .Cells(23 + i + 64 * (a - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        ' Five characters blank the first box: "12345" gives 71 blank and 1, 2, 3,
                        ' 4, 5 in 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                            .Cells(23 + i + 64 * (a - 1), 71) = ""
                            .Cells(23 + i + 64 * (a - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + 64 * (a - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(23 + i + 64 * (a - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                            .Cells(23 + i + 64 * (a - 1), 71) = ""
                            .Cells(23 + i + 64 * (a - 1), 74) = ""
                            .Cells(23 + i + 64 * (a - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + 64 * (a - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                            .Cells(23 + i + 64 * (a - 1), 71) = ""
                            .Cells(23 + i + 64 * (a - 1), 74) = ""
                            .Cells(23 + i + 64 * (a - 1), 77) = ""
                            ' For three characters a leading zero is also blanked, so "050" gives
                            ' 80 blank, 83 "5" and 86 "0".
                            .Cells(23 + i + 64 * (a - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(23 + i + 64 * (a - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        ' Two characters fill only 83 and 86. A single character, or more than
                        ' six, writes none of the six boxes.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                            .Cells(23 + i + 64 * (a - 1), 71) = ""
                            .Cells(23 + i + 64 * (a - 1), 74) = ""
                            .Cells(23 + i + 64 * (a - 1), 77) = ""
                            .Cells(23 + i + 64 * (a - 1), 80) = ""
                            .Cells(23 + i + 64 * (a - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull amount clears all six boxes so no earlier digits remain.
                        .Cells(23 + i + 64 * (a - 1), 71) = ""
                        .Cells(23 + i + 64 * (a - 1), 74) = ""
                        .Cells(23 + i + 64 * (a - 1), 77) = ""
                        .Cells(23 + i + 64 * (a - 1), 80) = ""
                        .Cells(23 + i + 64 * (a - 1), 83) = ""
                        .Cells(23 + i + 64 * (a - 1), 86) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                        ' Cells(6) is right-aligned in 89 and 92, so "7" gives 89 blank and 92
                        ' "7".
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(23 + i + 64 * (a - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(23 + i + 64 * (a - 1), 89) = ""
                            .Cells(23 + i + 64 * (a - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(23 + i + 64 * (a - 1), 89) = ""
                        .Cells(23 + i + 64 * (a - 1), 92) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                        ' Cells(7) is right-aligned in five boxes from 95 to 107, so "250" gives
                        ' 95 and 98 blank, 101 "2", 104 "5" and 107 "0".
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(23 + i + 64 * (a - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(23 + i + 64 * (a - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(23 + i + 64 * (a - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(23 + i + 64 * (a - 1), 95) = ""
                            .Cells(23 + i + 64 * (a - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(23 + i + 64 * (a - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(23 + i + 64 * (a - 1), 95) = ""
                            .Cells(23 + i + 64 * (a - 1), 98) = ""
                            .Cells(23 + i + 64 * (a - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 64 * (a - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(23 + i + 64 * (a - 1), 95) = ""
                            .Cells(23 + i + 64 * (a - 1), 98) = ""
                            .Cells(23 + i + 64 * (a - 1), 101) = ""
                            .Cells(23 + i + 64 * (a - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 64 * (a - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(23 + i + 64 * (a - 1), 95) = ""
                            .Cells(23 + i + 64 * (a - 1), 98) = ""
                            .Cells(23 + i + 64 * (a - 1), 101) = ""
                            .Cells(23 + i + 64 * (a - 1), 104) = ""
                            ' A lone "0" leaves all five boxes blank instead of printing a zero.
                            ' Longer values keep every digit as given, zeros included.
                            .Cells(23 + i + 64 * (a - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(23 + i + 64 * (a - 1), 95) = ""
                        .Cells(23 + i + 64 * (a - 1), 98) = ""
                        .Cells(23 + i + 64 * (a - 1), 101) = ""
                        .Cells(23 + i + 64 * (a - 1), 104) = ""
                        .Cells(23 + i + 64 * (a - 1), 107) = ""
                    End If

                    ' A DBNull in Cells(10) is written as an empty string, so the cell is blank and
                    ' not left with a prior value.
                    .Cells(23 + i + 64 * (a - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                Next a


            Next i

        End With


        ''Excel保存                       
        objExcel.DisplayAlerts = False
        ' Version is returned as text such as "16.0" and is compared numerically. Version 12 is
        ' the first Excel that reads and writes .xlsx. Below it, the book is neither saved nor
        ' closed here, and the cursor is not reset.
        If objExcel.Version >= 12 Then
            ' The output name matches the name it was opened under, in the user's Documents folder.
            Sname = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With DisplayAlerts off, SaveAs replaces the existing file of the same name without
            ' asking for confirmation.
            objExcel.ActiveWorkbook.SaveAs(Sname)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more before closing, which only repeats the SaveAs just done.
            objExcel.ActiveWorkbook.Close(True)
        End If
        objExcel.DisplayAlerts = True

        'シートの後始末
        MRComObject(objSheet, False)
        ' Objects are handed to MRComObject from the innermost outward: worksheet, then the Sheets
        ' collection, then the workbook, then the Workbooks collection.
        MRComObject(objSheets, False)
        'ブックの後始末
        MRComObject(objBook, False)
        MRComObject(objBooks, False)
        'エクセルの後始末
        objExcel.Quit()
        ' The application object goes last, after Quit, once every object obtained from it has
        ' been handed over.
        MRComObject(objExcel, False)
    End Sub

End Module
