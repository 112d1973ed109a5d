' Fills in a three-page Excel form for one person and one service month. It reopens a workbook
' already stored in the user's documents folder, named after the person and the month, and writes
' rows from DataGridView2 on 提供サービス_実績フォロー into single-character boxes on the first worksheet. A
' Jet database query, filtered by month and reference number, is read only for its first row
' inside the public-funding block. Rows 23 onward get public-funding counts and amounts, rows 87
' onward get codes, units, counts and totals, and page markers are written last. The workbook is
' saved back under the same name, Excel is quit, and each COM object is handed to MRComObject.
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書5複数公費3作成

    Public Sub 様式第四6()

        Dim Formy As New Guid("00024500-0000-0000-C000-000000000046")
        ' Each COM object in the chain (application, workbook collection, workbook, sheets, sheet)
        ' is kept in its own variable, so that each one can be passed to MRComObject at the end
        ' instead of being left as an unnamed intermediate.
        Dim ExcelApp As Excel.Application
        Dim ExcelBooks As Excel.Workbooks
        Dim ExcelBook As Excel.Workbook
        Dim xlsPath As String

        '   COMオブジェクト生成 
        ExcelApp = CreateObject("Excel.Application")

        ' The workbook collection is taken from the application once and reused; it is released
        ' separately near the end.
        ExcelBooks = ExcelApp.Workbooks
        ' The name is built from the person's name and the selected month, for example
        ' "サービス提供証明書5複数公費1(name_month).xlsx" in the Personal folder. The file must already exist
        ' there, because it is opened rather than created; if it is missing, Open throws.
        xlsPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The second argument (UpdateLinks) is skipped, and the third (ReadOnly) is False, so the
        ' book opens writable and SaveAs can later overwrite the same file.
        ExcelBook = ExcelBooks.Open(xlsPath, , False)

        Dim ExcelSheets As Excel.Sheets
        Dim ExcelSheet1 As Excel.Worksheet

        '   Sheet(1)をExcelSheetに格納する
        ExcelSheets = ExcelBook.Worksheets
        ' Index 1 picks the first worksheet by position, not by name, so moving sheets in the
        ' workbook changes which sheet is filled.
        ExcelSheet1 = ExcelSheets(1)

        ' Excel stays hidden for the whole run; every cell write below happens without any visible
        ' window.
        ExcelApp.Visible = False
        ExcelApp.Visible = False

        Dim daS26 As OleDbDataAdapter
        Dim dtS26 As DataTable

        Dim cn As OleDbConnection
        ' The Jet OLE DB provider opens an .mdb file at a fixed absolute path, so the database
        ' must be at exactly that location on the machine.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' OleDb binds "?" placeholders by position, not by name. The two AddWithValue calls must
        ' therefore stay in the same order as the placeholders: month first, then reference
        ' number.
        daS26 = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cn)
        daS26.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the textbox text into a number: "00123" becomes 123, and text with no leading
        ' digits becomes 0. The query therefore compares 整理番号 against a numeric value.
        daS26.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dtS26 = New DataTable
        ' Fill loads every matching row, but the loop below reads only row 0, the first one
        ' returned, for the 公費分回数 and 摘要 checks.
        daS26.Fill(dtS26)

        Dim 給付欄回数 As Integer

        Dim i As Integer

        With ExcelSheet1

            ' Grid row i is written to sheet row 23 + i. Grid row 0 goes to sheet row 23, row 1 to
            ' sheet row 24, and so on. This block writes only columns 89 to 110 of those rows.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' The first two characters of the first public funder number pick the branch. The
                ' Select is on a String, so each Integer case is turned into text ("10") and compared
                ' as text: "10" matches Case 10, and an empty or non-numeric prefix goes to Case Else.
                Dim 公費負担者番号 As String = Left(利用者登録.txt公費1負担者番号.Text, 2)

                ' The prefix comes from a 利用者登録 textbox, not from the grid, so every row of one
                ' run takes the same branch. Cases 10, 86, 25 and 12 run identical code.
                Select Case 公費負担者番号
                    Case 10

                        ' When this check passes, the count from grid column 6 is split into boxes
                        ' 89 and 92. Otherwise both boxes are cleared.
                        If Not IsDBNull(dtS26(0)("公費分回数").ToString()) Then
                            ' The count in grid column 6 is split into a tens box (89) and a ones
                            ' box (92), e.g. 12 → "1","2" and 7 → "","7". IIf evaluates both
                            ' arguments, so Left runs even when the length is not 2.
                            .Cells(23 + i, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1), "")
                            .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        Else
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        ' This check runs after the split above and overrides it. A count of 0
                        ' would have put "0" in box 92 through Right, but here it blanks both
                        ' boxes instead.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value = 0 Then
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        ' The amount is the truncated product of grid column 3 and grid column 6.
                        ' For example, 1234 × 5 = 6170; a result of 7.9 would become 7 through
                        ' Int. CInt throws if the product exceeds the Integer range.
                        Dim kokubun As Integer = CInt(Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)))

                        If Not IsDBNull(kokubun) Then

                            ' The amount is right-aligned into five boxes, three columns apart (95
                            ' to 107). For 6170 (four digits), box 95 is blanked and 98..107 get
                            ' "6","1","7","0". Results of one, two or six or more digits match no
                            ' branch, so those five cells keep whatever the sheet already held.
                            If Len(CStr(kokubun)) = 5 Then
                                .Cells(23 + i, 95) = Left(kokubun, 1)
                                .Cells(23 + i, 98) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 4, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 4 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = Left(kokubun, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 3 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = ""
                                .Cells(23 + i, 101) = Left(kokubun, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                        Else
                            .Cells(23 + i, 95) = ""
                            .Cells(23 + i, 98) = ""
                            .Cells(23 + i, 101) = ""
                            .Cells(23 + i, 104) = ""
                            .Cells(23 + i, 107) = ""
                        End If

                        ' The note box (110) in this block takes grid column 10 (摘要).
                        .Cells(23 + i, 110) = IIf(IsDBNull(dtS26(0)("摘要").ToString()), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                    ' This block is identical to the Case 10 block. Any change made to one of the
                    ' four funder branches has to be repeated in the other three to keep them
                    ' consistent.
                    Case 86

                        If Not IsDBNull(dtS26(0)("公費分回数").ToString()) Then
                            .Cells(23 + i, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1), "")
                            .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        Else
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        If 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value = 0 Then
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        Dim kokubun As Integer = CInt(Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)))

                        If Not IsDBNull(kokubun) Then

                            If Len(CStr(kokubun)) = 5 Then
                                .Cells(23 + i, 95) = Left(kokubun, 1)
                                .Cells(23 + i, 98) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 4, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 4 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = Left(kokubun, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 3 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = ""
                                .Cells(23 + i, 101) = Left(kokubun, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                        Else
                            .Cells(23 + i, 95) = ""
                            .Cells(23 + i, 98) = ""
                            .Cells(23 + i, 101) = ""
                            .Cells(23 + i, 104) = ""
                            .Cells(23 + i, 107) = ""
                        End If

                        .Cells(23 + i, 110) = IIf(IsDBNull(dtS26(0)("摘要").ToString()), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                    ' Same steps as Case 10: split the count into boxes 89/92, right-align the
                    ' computed amount into boxes 95..107, then copy the note into box 110.
                    Case 25

                        If Not IsDBNull(dtS26(0)("公費分回数").ToString()) Then
                            .Cells(23 + i, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1), "")
                            .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        Else
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        If 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value = 0 Then
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        Dim kokubun As Integer = CInt(Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)))

                        If Not IsDBNull(kokubun) Then

                            If Len(CStr(kokubun)) = 5 Then
                                .Cells(23 + i, 95) = Left(kokubun, 1)
                                .Cells(23 + i, 98) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 4, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 4 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = Left(kokubun, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 3 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = ""
                                .Cells(23 + i, 101) = Left(kokubun, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                        Else
                            .Cells(23 + i, 95) = ""
                            .Cells(23 + i, 98) = ""
                            .Cells(23 + i, 101) = ""
                            .Cells(23 + i, 104) = ""
                            .Cells(23 + i, 107) = ""
                        End If

                        .Cells(23 + i, 110) = IIf(IsDBNull(dtS26(0)("摘要").ToString()), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)


                    ' Same steps as Case 10. Its tens-box IIf also evaluates Left even when the
                    ' count is a single digit.
                    Case 12

                        If Not IsDBNull(dtS26(0)("公費分回数").ToString()) Then
                            .Cells(23 + i, 89) = IIf(Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2, Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1), "")
                            .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        Else
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        If 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value = 0 Then
                            .Cells(23 + i, 89) = ""
                            .Cells(23 + i, 92) = ""
                        End If

                        Dim kokubun As Integer = CInt(Int(Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)))

                        If Not IsDBNull(kokubun) Then

                            If Len(CStr(kokubun)) = 5 Then
                                .Cells(23 + i, 95) = Left(kokubun, 1)
                                .Cells(23 + i, 98) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 4, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 4 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = Left(kokubun, 1)
                                .Cells(23 + i, 101) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 3, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                            If Len(CStr(kokubun)) = 3 Then
                                .Cells(23 + i, 95) = ""
                                .Cells(23 + i, 98) = ""
                                .Cells(23 + i, 101) = Left(kokubun, 1)
                                .Cells(23 + i, 104) = Mid(kokubun, 2, 1)
                                .Cells(23 + i, 107) = Right(kokubun, 1)
                            End If
                        Else
                            .Cells(23 + i, 95) = ""
                            .Cells(23 + i, 98) = ""
                            .Cells(23 + i, 101) = ""
                            .Cells(23 + i, 104) = ""
                            .Cells(23 + i, 107) = ""
                        End If

                        .Cells(23 + i, 110) = IIf(IsDBNull(dtS26(0)("摘要").ToString()), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                    ' Any other prefix, including an empty or non-numeric one, blanks all eight
                    ' boxes (89 to 110) of the row, so no public-funding figures appear on it.
                    Case Else

                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = ""
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        .Cells(23 + i, 107) = ""
                        .Cells(23 + i, 110) = ""

                End Select

            Next

            ' The second block starts at sheet row 87 (row 87 + i for grid row i) and fills the
            ' full row: text, code boxes, unit boxes, cleared boxes, count, total and note.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid column 1 is copied unchanged into the wide box at column 6.
                .Cells(87 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                ' Grid column 2 is spread over six boxes, three columns apart (35 to 50). "123456"
                ' gives "1".."6". For "12345", Mid(…, 5, 1) and Right both yield "5", so boxes 47
                ' and 50 both show "5".
                .Cells(87 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(87 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(87 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(87 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(87 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(87 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(87 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' A three-character value is right-aligned into the last three of the four boxes.
                ' "850" gives "", "8", "5", "0" in columns 53, 56, 59, 62. A two-character value,
                ' handled next, fills only 59 and 62.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(87 + i, 53) = ""
                    .Cells(87 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(87 + i, 53) = ""
                    .Cells(87 + i, 56) = ""
                    .Cells(87 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                ' The eight boxes from column 65 to column 86 are blanked on every row, whatever
                ' the grid holds.
                .Cells(87 + i, 65) = ""
                .Cells(87 + i, 68) = ""
                .Cells(87 + i, 71) = ""
                .Cells(87 + i, 74) = ""
                .Cells(87 + i, 77) = ""
                .Cells(87 + i, 80) = ""
                .Cells(87 + i, 83) = ""
                .Cells(87 + i, 86) = ""

                ' The count in grid column 6 is right-aligned into two boxes. "12" gives "1","2",
                ' and "7" gives "","7". Other lengths match no branch and leave boxes 89 and 92
                ' unchanged.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(87 + i, 89) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                        .Cells(87 + i, 92) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(87 + i, 89) = ""
                        .Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                Else
                    .Cells(87 + i, 89) = ""
                    .Cells(87 + i, 92) = ""
                End If

                ' The total in grid column 7 is right-aligned into five boxes, from one to five
                ' characters long. "4560" gives "", "4", "5", "6", "0" in columns 95 to 107.
                ' DBNull blanks all five.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(87 + i, 95) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 98) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 101) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 4, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 101) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = ""
                        .Cells(87 + i, 104) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = ""
                        .Cells(87 + i, 104) = ""
                        ' A single character is compared with 0 after numeric conversion, so "0"
                        ' leaves box 107 empty while "5" is written as "5". IIf evaluates both
                        ' Right calls in either case.
                        .Cells(87 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(87 + i, 95) = ""
                    .Cells(87 + i, 98) = ""
                    .Cells(87 + i, 101) = ""
                    .Cells(87 + i, 104) = ""
                    .Cells(87 + i, 107) = ""
                End If

                ' The note box (110) in this block takes grid column 10; DBNull becomes empty.
                .Cells(87 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(87 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                .Cells(87 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(87 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(87 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(87 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(87 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(87 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(87 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(87 + i, 53) = ""
                    .Cells(87 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(87 + i, 53) = ""
                    .Cells(87 + i, 56) = ""
                    .Cells(87 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(87 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If

                .Cells(87 + i, 65) = ""
                .Cells(87 + i, 68) = ""
                .Cells(87 + i, 71) = ""
                .Cells(87 + i, 74) = ""
                .Cells(87 + i, 77) = ""
                .Cells(87 + i, 80) = ""
                .Cells(87 + i, 83) = ""
                .Cells(87 + i, 86) = ""

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(87 + i, 89) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                        .Cells(87 + i, 92) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(87 + i, 89) = ""
                        .Cells(87 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                Else
                    .Cells(87 + i, 89) = ""
                    .Cells(87 + i, 92) = ""
                End If

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(87 + i, 95) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 98) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 101) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 4, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 101) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 3, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 104) = Mid((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 2, 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = ""
                        .Cells(87 + i, 104) = Left((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                        .Cells(87 + i, 107) = Right((提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value), 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(87 + i, 95) = ""
                        .Cells(87 + i, 98) = ""
                        .Cells(87 + i, 101) = ""
                        .Cells(87 + i, 104) = ""
                        .Cells(87 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(87 + i, 95) = ""
                    .Cells(87 + i, 98) = ""
                    .Cells(87 + i, 101) = ""
                    .Cells(87 + i, 104) = ""
                    .Cells(87 + i, 107) = ""
                End If

                .Cells(87 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next


            ' Each page of the form is 64 rows tall, so the markers sit at rows 64, 128 and 192.
            ' Column 115 holds the total page count (3), and column 130 holds that page's number.
            .Cells(64, 115) = 3 'ページ数指定
            .Cells(64, 130) = 1 'ページ

            .Cells(128, 115) = 3 'ページ数指定
            .Cells(128, 130) = 2 'ページ

            .Cells(192, 115) = 3 'ページ数指定
            .Cells(192, 130) = 3 'ページ

        End With

        '既存ブック警告メッセージ表示オフ
        ExcelApp.DisplayAlerts = False

        ' Version is a string such as "16.0". Here it is compared as a number, 16 ≥ 12. Only when
        ' this test passes is the book saved and closed; otherwise the code goes straight to
        ' restoring alerts and quitting.
        If ExcelApp.Version >= 12 Then

            ' MyDocuments and Personal name the same special folder, so this path is the file
            ' opened at the start. SaveAs overwrites it in place, and DisplayAlerts was turned off
            ' just before so the overwrite prompt does not stop the hidden Excel.
            Dim myPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is used here rather than ExcelBook; it is also the book that is
            ' closed next with Close(True).
            ExcelApp.ActiveWorkbook.SaveAs(myPath)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            'ブック閉じる
            ExcelApp.ActiveWorkbook.Close(True)

        End If

        ' Alerts are switched back on before Quit, so the application-level setting is restored
        ' before Excel is told to exit.
        ExcelApp.DisplayAlerts = True

        'エクセル解放
        MRComObject(ExcelSheet1, False)
        ' Objects go to MRComObject in the reverse of the order they were obtained: sheet, sheets,
        ' workbook, workbooks.
        MRComObject(ExcelSheets, False)
        MRComObject(ExcelBook, False)
        MRComObject(ExcelBooks, False)
        ' Quit is called while ExcelApp is still referenced. Only afterward is the application
        ' object itself passed to MRComObject.
        ExcelApp.Quit()
        MRComObject(ExcelApp, False)

    End Sub

End Module
