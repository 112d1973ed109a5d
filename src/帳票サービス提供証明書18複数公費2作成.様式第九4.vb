' Fills an existing Excel workbook in the user's Documents folder with the contract rows shown in
' a form's grid, then saves it under the same name and closes Excel. The workbook is found by a
' name built from the form's person name and month fields, and it must already exist, because
' Workbooks.Open does not create files. A query on the Jet database uses the same month and the
' form's 整理番号. Each grid row is written twice onto the first sheet, in two blocks 61 rows apart,
' and fixed values are stamped on each block. Numeric fields are split one character per cell,
' three columns apart, and right-aligned, so shorter values leave their leading boxes blank.
Imports Microsoft.Office.Interop
Partial Module 帳票サービス提供証明書18複数公費2作成

    Public Sub 様式第九4()


        Dim xlApp As Excel.Application
        Dim xlBooks As Excel.Workbooks
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        Dim strFileName As String
        xlApp = New Excel.Application
        xlBooks = xlApp.Workbooks
        ' For a name X and month Y, the path ends in "サービス提供証明書18複数公費(X_Y).xlsx". The save step
        ' later builds this same string, so the file that is opened is the file that gets
        ' replaced.
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"      '---Excelファイル名・パス
        ' The second argument (UpdateLinks) is omitted, and the third argument (ReadOnly) is
        ' False. The book therefore opens for writing, which the later SaveAs over the same path
        ' needs.
        xlBook = xlBooks.Open(strFileName, , False)      'Excelファイルを開く
        xlSheets = xlBook.Worksheets            'すべてのシートの取得
        ' Worksheets is 1-based, so index 1 is the first sheet in tab order. Every cell write
        ' below goes to that sheet, whatever its name is.
        xlSheet = xlSheets(1)                 'コーディングするシートを指定
        '====================================================================================================================================================

        xlApp.Visible = False                   'Excel表示

        ' Excel stays hidden for the whole run, so the user sees only the saved file.
        xlApp.Visible = False                   'Excel表示

        'データベースのオープン
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection string is a fixed path to a Jet .mdb file. Open fails if that file or the
        ' Jet provider is missing.
        cn.Open()
        ' 整理番号 is concatenated as a number through Val, which reads leading digits only. For
        ' example, "12ab" becomes 12, and empty or non-numeric text becomes 0.
        Dim sql As String = "SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dtb As System.Data.DataTable
        da = New System.Data.OleDb.OleDbDataAdapter(sql, cn)
        ' Jet binds "?" placeholders by position, not by name, so this value fills the 実施年月
        ' placeholder, which is the only parameter in the query.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtb = New System.Data.DataTable()
        da.Fill(dtb)

        'テキストボックスに値を代入
        Dim 明細行 As Integer
        ' All reads below come from DataGridView2 on the form. Cells(n) indexes are fixed grid
        ' column positions, so reordering the grid's columns changes what lands in each box.
        With xlSheet


            ' With an empty grid the loop body never runs, and only the fixed cells after the loop
            ' are written.
            For 明細行 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' 繰り返し 1 writes to row 23+明細行, and 繰り返し 2 writes 61 rows lower. For example, grid
                ' row 3 lands on sheet rows 26 and 87. The first copy stays above row 61 only
                ' while the grid has at most 38 rows.
                For 繰り返し = 1 To 2
                    ' Column 6 takes the whole value. Every later field is split into
                    ' single-character boxes.
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(1).Value '書類番号
                    ' Cells(2) is spread over columns 35, 38, 41, 44, 47 and 50: Left takes the
                    ' first character, Mid takes characters 2 to 5, and Right takes the last. For
                    ' example, "123456" puts 1 through 6 in those six columns. There is no length
                    ' check, so the six-box layout matches a six-character value.
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 1) '契約日
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 2, 1)
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 3, 1)
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 4, 1)
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 5, 1)
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(2).Value, 1)
                    ' Cells(3) is right-aligned across columns 53, 56, 59 and 62. Length 4 fills
                    ' all four columns, length 3 blanks column 53, and length 2 blanks columns 53
                    ' and 56. Any other length writes nothing, so those boxes keep whatever the
                    ' workbook already held.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value) = 4 Then
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1) '契約年月日
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 2, 1)
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 3, 1)
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value)) = 3 Then
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 53) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1)
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 2, 1)
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1)
                    End If
                    ' For example, "45" leaves columns 53 and 56 empty and puts 4 in column 59 and
                    ' 5 in column 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value)) = 2 Then
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 53) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 56) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1)
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(3).Value, 1)
                    End If
                    ' Cells(4) uses the two boxes at columns 65 and 68. A DBNull value clears both
                    ' boxes.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value)) = 2 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value, 1) '契約期間始期
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value, 1)
                        End If
                        ' In the one-character case only column 68 is written. Column 65 is left
                        ' untouched rather than cleared, so "7" puts 7 in column 68 and leaves
                        ' column 65 as it was.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value)) = 1 Then

                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 65) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 68) = ""
                    End If
                    ' Cells(5) fills six boxes, columns 71 to 86, right-aligned. Lengths 2 to 6
                    ' are handled; any other non-null length writes nothing.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value)) = 6 Then
                            ' A zero in the first digit is printed as a blank box. For
                            ' example, "012340" leaves column 71 empty and fills 74 to 86
                            ' with 1, 2, 3, 4, 0.
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)) '契約期間終期
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 3, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 4, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 5, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                        End If
                        ' For example, "12345" leaves column 71 empty and puts 1, 2, 3, 4 and 5 in
                        ' columns 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value)) = 5 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 3, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 4, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value)) = 4 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 3, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value)) = 3 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = ""
                            ' For a three-digit value, a zero in the first digit prints as
                            ' blank. For example, "305" gives 3 in column 80, 0 in column 83 and 5
                            ' in column 86.
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1))
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                        End If
                        ' For example, "42" blanks columns 71 to 80 and puts 4 in column 83 and 5…
                        ' rather, 2 in column 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value)) = 2 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull in Cells(5) blanks all six boxes, so no earlier content
                        ' survives in them.
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 71) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 74) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 77) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 80) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 83) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 86) = ""
                    End If
                    ' Cells(6) uses two boxes, at columns 89 and 92. Unlike Cells(4), the
                    ' one-character case here also clears column 89.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value)) = 2 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value, 1) '契約期間始期
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value)) = 1 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 89) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 89) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 92) = ""
                    End If

                    ' Cells(7) fills five boxes, columns 95 to 107, right-aligned for lengths 1 to
                    ' 5. Each shorter length blanks one more leading box.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value)) = 5 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1) '契約期間終期
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 3, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 4, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value)) = 4 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 3, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value)) = 3 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 2, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value)) = 2 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value)) = 1 Then
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = ""
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = ""
                            ' A single-character value of zero prints as five empty boxes. For
                            ' example, "0" leaves columns 95 to 107 all blank, and "7" puts 7 in
                            ' column 107.
                            .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 95) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 98) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 101) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 104) = ""
                        .Cells(23 + 明細行 + 61 * (繰り返し - 1), 107) = ""
                    End If
                    ' Column 110 takes Cells(10) whole, with DBNull shown as blank. IIf evaluates
                    ' both branches, which is harmless here because both only read the value.
                    .Cells(23 + 明細行 + 61 * (繰り返し - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(明細行).Cells(10).Value) '契約サービス分類
                Next 繰り返し
            Next 明細行

                ' These run once, after the loop, so they do not depend on the grid's row count.
                ' Rows 61 and 122 are 61 apart, the same offset as the two detail copies. Column
                ' 115 gets 2 in both blocks, while column 130 gets 1 in the first block and 2 in
                ' the second.
                .Cells(61, 115) = 2
                .Cells(61, 130) = 1
                .Cells(122, 115) = 2
                .Cells(122, 130) = 2

            End With

        '====================================================================================================================================================
        xlApp.DisplayAlerts = False             'メッセージOFF
        ' Version is a string, and comparing it with 12.0 converts it to a number. When the
        ' version is below 12, neither the save nor the close below runs.
        If xlApp.Version >= 12.0 Then           'バージョン12.0以降(Excel2007以降)の場合
            Dim strNewFileName As String        '  xlsx形式の場合的なファイル名
            ' The output keeps the name it was opened under and is saved back in the user's
            ' Documents folder.
            strNewFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"        ' 保存するファイル名
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enumeration value,
            ' so this path equals strFileName and SaveAs overwrites the opened file. DisplayAlerts
            ' was turned off above, which stops Excel from asking before it overwrites.
            xlApp.ActiveWorkbook.SaveAs(strNewFileName)     'ファイル保存
            提供サービス_実績フォロー.Cursor = Cursors.Default              'カーソルをビジー→オリジナルへ
            ' Because the book was just saved to this path, Close(True) saves it again to the same
            ' file.
            xlApp.ActiveWorkbook.Close(True)                 'Excel終了 Trueは変更を保存する。Falseは保存せずに閉じる。
        End If

        ' Alerts are turned back on before cleanup, so the Excel instance is not left with its
        ' prompts disabled.
        xlApp.DisplayAlerts = True              'メッセージON
        ' The COM wrappers go to MRComObject from the innermost to the outermost: sheet, sheets,
        ' book, then books. The application object is passed last, after Quit, because Quit is
        ' called through it.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)
        xlApp.Quit()                            'Excelアプリケーションの終了
        MRComObject(xlApp, False)
    End Sub


End Module
