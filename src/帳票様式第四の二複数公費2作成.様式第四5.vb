' Fills the per-row billing grid of an existing Excel copy of the 様式第四の二複数公費 statement from the
' rows of DataGridView2 on the form 提供サービス_実績フォロー, then saves it back over itself. The method
' opens the client's workbook by automating Excel through COM, opens an OLE DB connection to a Jet
' database and fills a DataTable from the 様式第四 table. The sheet is filled only from the grid, one
' digit per box. Each grid row is written twice, 64 sheet rows apart. A Finally block closes the
' connection, passes each COM object to MRComObject and quits Excel.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Partial Module 帳票様式第四の二複数公費2作成

    ''' <summary>
    ''' Expects the form 提供サービス_実績フォロー to have 氏名, cbo実施年月, txt整理番号 and DataGridView2 filled in
    ''' before it is called, because they set both the workbook name and the rows written.
    ''' </summary>
    Sub 様式第四5()

        Dim cn As OleDbConnection             'データベース接続
        Dim da As OleDbDataAdapter            'コマンドオブジェクト
        Dim dt As DataTable                   '選択レコード

        ' The application object is created from a ProgId looked up in the registry. The result
        ' must cast to Excel.Application, or this line throws.
        Dim neko As New System.Guid("00024500-0000-0000-C000-000000000046")
        ' Created before the Try, so if CreateObject fails the exception leaves the method and the
        ' Finally cleanup does not run.
        Dim xlsAppObj As Microsoft.Office.Interop.Excel.Application = _
                        CreateObject("Excel.Application")
        Dim xlsBookObj As Microsoft.Office.Interop.Excel.Workbook
        Dim xlsShtObj As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlsShts As Microsoft.Office.Interop.Excel.Sheets
        Dim xlsWkBooks As Microsoft.Office.Interop.Excel.Workbooks
        ' Everything from here on is covered by the Finally block, which shuts Excel down and
        ' closes the database connection even when filling or saving throws.
        Try

        Dim pass As String

        ' Held in its own variable so the Finally block can pass it to MRComObject along with the
        ' sheet and book references.
        xlsWkBooks = xlsAppObj.Workbooks
        ' The source workbook must already exist in Documents under the client's name and
        ' service month. The third argument opens it read-write.
        xlsBookObj = xlsWkBooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" _
                                     & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        xlsShts = xlsBookObj.Worksheets
        ' Excel sheet indexes are 1-based, so this takes the first worksheet by position, whatever
        ' its name.
        xlsShtObj = xlsShts(1)

        ' Keeps the Excel instance hidden while cells are written, so no window shows during the
        ' fill.
        xlsAppObj.Visible = False
        xlsAppObj.Visible = False

        ' The connection is only assigned here, so an exception while opening the workbook leaves
        ' cn as Nothing, which the Finally block checks for.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                                 "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' OLE DB binds the ? placeholders by position, not by name, so the two AddWithValue calls
        ' must stay in the same order as the placeholders in the SQL.
        da = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text box and gives 0 for text that does not start
        ' with a digit.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable()

        da.Fill(dt)

        Dim ksbnc1 As Integer = 0
        ' Upper loop bound is RowCount - 1, so indices 0 to RowCount - 1 are visited, and a grid
        ' with no rows writes nothing.
        Dim ksbnc2 As Integer = 提供サービス_実績フォロー.DataGridView2.RowCount - 1
        Dim ksbnc3 As Integer

        With xlsShtObj

            For ksbnc1 = 0 To ksbnc2

                ' Two passes put the same grid row into two blocks of the sheet: ksbnc3 = 1 writes
                ' sheet row 23 + index, and ksbnc3 = 2 writes 64 rows lower. For example, grid
                ' index 2 goes to rows 25 and 89.
                For ksbnc3 = 1 To 2

                    ' Column 6 takes grid cell 1 whole, while the later fields are spread one
                    ' character per box across columns three apart.
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(1).Value
                    ' Grid cell 2 is cut into six single characters for boxes at columns 35, 38,
                    ' 41, 44, 47 and 50. The first and last come from Left and Right, and the
                    ' middle four come from Mid at positions 2 to 5.
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 1)
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 2, 1)
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 3, 1)
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 4, 1)
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 5, 1)
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(2).Value, 1)

                    '総単位数
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value) = 4 Then

                        ' Total units are right-aligned into four boxes (columns 53, 56, 59, 62).
                        ' A 4-character value fills all of them, and the 3- and 2-character
                        ' branches below blank the unused leading boxes. Any other length leaves
                        ' these boxes as they were in the opened file.
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 2, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 3, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)

                    End If

                    ' Example: 350 has length 3, so column 53 is blanked and 3, 5, 0 go to columns
                    ' 56, 59 and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value)) = 3 Then
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 53) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 2, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value)) = 2 Then
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 53) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 56) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(3).Value, 1)

                    End If


                    '金額
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value) Then

                        ' Amount uses two boxes, columns 65 and 68. A 2-character value fills
                        ' both.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value)) = 2 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value, 1)
                        End If

                        ' A single character goes only to column 68, and column 65 is left as the
                        ' workbook already had it.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value)) = 1 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(4).Value, 1)
                        End If

                    Else
                        ' A DBNull amount blanks both boxes.
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 65) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 68) = ""

                    End If

                    '保険請求額
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value) Then

                        ' Insurance claim is right-aligned over six boxes, columns 71 to 86 in
                        ' steps of 3. In the 6-character case a leading "0" is shown as an empty
                        ' box instead of a zero.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value)) = 6 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1))
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 3, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 4, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 5, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                        End If

                        ' Example: 12345 has length 5, so column 71 is blanked and 1, 2, 3, 4, 5
                        ' go to columns 74, 77, 80, 83 and 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value)) = 5 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 3, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 4, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value)) = 4 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 3, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value)) = 3 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = ""
                            ' In the 3-character case the leading character lands in column 80,
                            ' and a "0" there is again printed as blank.
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1))
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                        End If

                        ' Two characters fill only columns 83 and 86. Lengths of 1 or above 6
                        ' match no branch and leave the six boxes unchanged.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value)) = 2 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(5).Value, 1)
                        End If

                    Else
                        ' A DBNull insurance claim clears all six boxes so no digits from the
                        ' opened file remain.
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 71) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 74) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 77) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 80) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 83) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 86) = ""

                    End If

                    '公費請求額
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value) Then

                        ' Public-expense claim uses two boxes, columns 89 and 92, filled the same
                        ' way as the amount field.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value)) = 2 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value, 1)
                        End If

                        ' Unlike the amount field, the single-character case blanks the leading
                        ' box (column 89) as well.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value)) = 1 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 89) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(6).Value, 1)
                        End If

                    Else
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 89) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 92) = ""

                    End If

                    '公費負担分
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value) Then

                        ' Public-expense share is right-aligned over five boxes, columns 95 to
                        ' 107, with one branch for each length from 5 down to 1.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value)) = 5 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 3, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 4, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value)) = 4 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 3, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                        End If


                        ' Example: 480 has length 3, so columns 95 and 98 are blanked and 4, 8, 0
                        ' go to columns 101, 104 and 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value)) = 3 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 2, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value)) = 2 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value)) = 1 Then
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = ""
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = ""
                            ' A single-digit share of 0 is printed as an empty box, so a zero
                            ' share leaves the whole field blank.
                            .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(7).Value, 1))
                        End If

                    Else
                        ' A DBNull share clears all five boxes.
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 95) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 98) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 101) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 104) = ""
                        .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 107) = ""


                    End If


                    '利用者負担額
                    .Cells(23 + ksbnc1 + 64 * (ksbnc3 - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(ksbnc1).Cells(10).Value)


                Next

            Next

        End With


        ''excelの場合はバージョン１２以降の保存にする
        xlsAppObj.DisplayAlerts = False
        ' Saving only happens when Excel reports version 12 or later. Otherwise the changes are
        ' not saved by this method, and the workbook stays open until Quit in the Finally block.
        If xlsAppObj.Version >= 12 Then
            pass = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            ' Saves to the same Documents path the workbook was opened from. DisplayAlerts was set
            ' to False just before, so Excel overwrites the existing file without asking.
            xlsAppObj.ActiveWorkbook.SaveAs(pass & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" _
                     & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            提供サービス_実績フォロー.Cursor = Cursors.Default
            xlsAppObj.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Turns alerts back on after the save, but the Finally block switches them off again
        ' before quitting.
        xlsAppObj.DisplayAlerts = True

        Finally
        ' cn is still Nothing if the failure happened before the connection was created, so the
        ' check avoids calling Close on Nothing.
        If cn IsNot Nothing Then cn.Close()
        ' References are handed to MRComObject from the innermost outward: sheet, sheets
        ' collection, workbook, then workbooks collection.
        MRComObject(xlsShtObj, False)
        MRComObject(xlsShts, False)
        MRComObject(xlsBookObj, False)
        MRComObject(xlsWkBooks, False)
        ' With alerts off, Quit does not stop to ask about unsaved changes, which covers the
        ' pre-12 path and any exception thrown mid-fill.
        xlsAppObj.DisplayAlerts = False
        xlsAppObj.Quit()
        ' The application object is passed to MRComObject only after Quit has been called on it.
        MRComObject(xlsAppObj, False)
        End Try

    End Sub
End Module
