' Fills the digit boxes of an existing certificate workbook for one client and month from a single
' database row, then saves it. 様式第五の二3 reads the client name, month and reference number from the
' 提供サービス_実績フォロー form and opens the matching .xlsx in the Documents folder in a hidden Excel
' instance. It then loads the 様式第五 row for that month and number from a Jet database file through
' OLE DB. Each amount is split into single characters and placed right-aligned across a fixed run
' of cells. The same values are written into two blocks 62 rows apart on the first worksheet.
' Excel is quit in a Finally block whether the fill succeeds or throws.
Partial Module 帳票サービス提供証明書8複数公費2作成

    ''' <summary>
    ''' Does the whole job in one call: open the workbook, query, write the cells, save and quit. It
    ''' takes no arguments. Every input comes from the form's controls, so the form must be loaded
    ''' and its 氏名, cbo実施年月 and txt整理番号 fields filled before this runs.
    ''' </summary>
    Public Sub 様式第五の二3()

        Dim cnSeikyu As System.Data.OleDb.OleDbConnection
        Dim daSeikyu As System.Data.OleDb.OleDbDataAdapter
        ' Holds the query result. Every read below uses only Rows(0), so at least one matching row
        ' is needed. With no row, the first Rows(0) access throws, the remaining writes are
        ' skipped, and control goes to the Finally block.
        Dim dtSeikyu As DataTable

        '***** エクセル用
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim objExcel As Microsoft.Office.Interop.Excel.Application

        ' Excel is started before Try so that the Finally block has an instance to quit. If this
        ' constructor throws, the Try is never entered and there is nothing to clean up.
        objExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        '---------------------------------------------------------------
        'ブックを開く
        '---------------------------------------------------------------

        objBooks = objExcel.Workbooks
        ' The workbook must already exist in Documents with the client name and month in its name.
        ' The same name and month text builds the saved file's name, so the two must stay in step.
        Dim FileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" 'エクセルファイル名
        ' The third argument is ReadOnly, and False opens the workbook for writing. It is saved back
        ' to the same path before it is closed.
        objBook = objBooks.Open(FileName, , False)

        objSheets = objBook.Worksheets
        ' Item(1) is the first worksheet by position, not by name. Every row and column number
        ' below is a fixed box position on that sheet's template, so moving the layout to another
        ' sheet or shifting its boxes means changing these numbers.
        objSheet = objSheets.Item(1)

        ' The instance stays hidden throughout, so the user never sees the workbook while it is
        ' being filled, and the alerts switch set later is the only thing that governs prompts.
        objExcel.Visible = False

        objExcel.Visible = False                      '非表示

        '******* DBオープン(共通項目)

        cnSeikyu = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is fixed, so the file must exist at exactly this location for Open to
        ' succeed. A failure here throws before any cell is written, and the Finally block still
        ' quits Excel.
        cnSeikyu.Open()

        '***** クエリの実行

        daSeikyu = New System.Data.OleDb.OleDbDataAdapter( _
          "SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", cnSeikyu)
        ' OLE DB binds the ? placeholders by position, not by the names given here. These two
        ' AddWithValue calls must therefore stay in the same order as 実施年月 and 整理番号 in the WHERE
        ' clause.
        daSeikyu.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading numeric part of the text and returns 0 when there is none, so a
        ' blank or non-numeric reference number queries 整理番号 = 0. The month goes in as the combo
        ' box text unchanged, so it must match the stored 実施年月 text exactly.
        daSeikyu.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        dtSeikyu = New DataTable
        ' Fill copies the matching rows into the table. The connection is already open, so Fill
        ' leaves it open, and the table stays usable after the connection is closed.
        daSeikyu.Fill(dtSeikyu)

        ' All writes below go through .Cells(row, column) with numeric indexes. A column's
        ' ToString form is read again for each cell, so the value on the sheet is the column's
        ' default string form with no formatting applied.
        With objSheet

            '*****************************************************************************
            '<保険>

            '<保険１>

            For intGyo As Integer = 1 To 2


                ' Each pass of this loop writes the same values, only moved down by 62 * (intGyo -
                ' 1) rows. Pass 1 writes row 53 and pass 2 writes row 115, filling two copies of
                ' the form on the one sheet. A null column leaves that row's cells as they are in
                ' the template.
                If IsDBNull(dtSeikyu.Rows(0)("保険分1")) = False Then
                    ' Cells 91, 94, 97, 100, 103 and 106 hold one character each, right-aligned.
                    ' Each nested IIf picks the character whose distance from the end matches the
                    ' cell. For 保険分1 = 12345 (length 5), cell 91 gets empty, 94 gets 1, 97 gets 2,
                    ' 100 gets 3, 103 gets 4 and 106 gets 5.
                    .Cells(53 + 62 * (intGyo - 1), 91) = IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分1").ToString, 1), "")                       '1行　空白
                    '1行　枚数
                    .Cells(53 + 62 * (intGyo - 1), 94) = IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分1").ToString, 1), ""))
                    ' IIf evaluates every branch before choosing, so each Mid and Left here runs
                    ' even when its length test is false. Left and Mid return the shorter or empty
                    ' text rather than failing when the string is shorter than asked.
                    .Cells(53 + 62 * (intGyo - 1), 97) = IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分1").ToString, 1), "")))
                    .Cells(53 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分1").ToString, 1), ""))))
                    ' A value of seven or more characters matches none of the length tests. Cells
                    ' 91 to 103 are then left empty and only its last character reaches cell 106.
                    .Cells(53 + 62 * (intGyo - 1), 103) = IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分1").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分1").ToString, 1), ""))))) '2行　枚数
                    ' The last cell is left empty when the value is zero. With a length of 1, the
                    ' first five cells are already empty, so a 0 amount shows no digits at all.
                    ' CDbl needs numeric text and throws otherwise.
                    .Cells(53 + 62 * (intGyo - 1), 106) = IIf(CDbl(dtSeikyu.Rows(0)("保険分1").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分1").ToString, 1))
                End If

                ' Rows 54, 55 and 56 repeat the row-53 scheme for 保険分2, 保険分3 and 保険分4 in the same
                ' columns. For 保険分2 = 300, cells 91 to 97 are empty and 100, 103 and 106 get 3, 0
                ' and 0.
                If IsDBNull(dtSeikyu.Rows(0)("保険分2")) = False Then
                    .Cells(54 + 62 * (intGyo - 1), 91) = IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分2").ToString, 1), "")                       '1行　空白
                    '1行　枚数
                    .Cells(54 + 62 * (intGyo - 1), 94) = IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分2").ToString, 1), ""))
                    .Cells(54 + 62 * (intGyo - 1), 97) = IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分2").ToString, 1), "")))
                    .Cells(54 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分2").ToString, 1), "")))) '2行　枚数
                    .Cells(54 + 62 * (intGyo - 1), 103) = IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分2").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分2").ToString, 1), ""))))) '2行　枚数
                    .Cells(54 + 62 * (intGyo - 1), 106) = IIf(CDbl(dtSeikyu.Rows(0)("保険分2").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分2").ToString, 1))
                End If

                '<保険3>
                If IsDBNull(dtSeikyu.Rows(0)("保険分3")) = False Then
                    ' Same six-cell layout for 保険分3 on row 55. Only the source column and the row
                    ' number differ from the rows above.
                    .Cells(55 + 62 * (intGyo - 1), 91) = IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分3").ToString, 1), "")                       '1行　空白
                    '1行　枚数
                    .Cells(55 + 62 * (intGyo - 1), 94) = IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分3").ToString, 1), ""))
                    .Cells(55 + 62 * (intGyo - 1), 97) = IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分3").ToString, 1), "")))
                    .Cells(55 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分3").ToString, 1), "")))) '2行　枚数
                    .Cells(55 + 62 * (intGyo - 1), 103) = IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分3").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分3").ToString, 1), ""))))) '2行　枚数
                    .Cells(55 + 62 * (intGyo - 1), 106) = IIf(CDbl(dtSeikyu.Rows(0)("保険分3").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分3").ToString, 1))
                End If

                '<保険4>
                If IsDBNull(dtSeikyu.Rows(0)("保険分4")) = False Then
                    ' Same layout for 保険分4 on row 56, the last of the four count rows inside this
                    ' loop.
                    .Cells(56 + 62 * (intGyo - 1), 91) = IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分4").ToString, 1), "")                       '1行　空白
                    '1行　枚数
                    .Cells(56 + 62 * (intGyo - 1), 94) = IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分4").ToString, 1), ""))
                    .Cells(56 + 62 * (intGyo - 1), 97) = IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分4").ToString, 1), "")))
                    .Cells(56 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分4").ToString, 1), "")))) '2行　枚数
                    .Cells(56 + 62 * (intGyo - 1), 103) = IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分4").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分4").ToString, 1), ""))))) '2行　枚数
                    .Cells(56 + 62 * (intGyo - 1), 106) = IIf(CDbl(dtSeikyu.Rows(0)("保険分4").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分4").ToString, 1))

                End If

                ' This pass runs after all four rows are written and blanks any row whose value
                ' starts with 0. Left returns text, and comparing it with the number 0 converts
                ' that text to a number, so "0" matches. A first character that is not numeric,
                ' such as a minus sign, makes that conversion throw. For 保険分1 = 0 the row is
                ' already empty from the first pass and stays empty.
                If Not IsDBNull(dtSeikyu.Rows(0)("保険分1")) AndAlso Left(dtSeikyu.Rows(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(53 + 62 * (intGyo - 1), 91) = "" '1行　空白
                    .Cells(53 + 62 * (intGyo - 1), 94) = ""
                    .Cells(53 + 62 * (intGyo - 1), 97) = ""
                    .Cells(53 + 62 * (intGyo - 1), 100) = ""
                    .Cells(53 + 62 * (intGyo - 1), 103) = ""
                    .Cells(53 + 62 * (intGyo - 1), 106) = "" '2行　枚数
                End If

                ' The same leading-zero check and blanking, applied to 保険分2 on row 54. The checks
                ' for rows 55 and 56 below follow.
                If Not IsDBNull(dtSeikyu.Rows(0)("保険分2")) AndAlso Left(dtSeikyu.Rows(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(54 + 62 * (intGyo - 1), 91) = "" '1行　空白
                    .Cells(54 + 62 * (intGyo - 1), 94) = ""
                    .Cells(54 + 62 * (intGyo - 1), 97) = ""
                    .Cells(54 + 62 * (intGyo - 1), 100) = ""
                    .Cells(54 + 62 * (intGyo - 1), 103) = ""
                    .Cells(54 + 62 * (intGyo - 1), 106) = "" '2行　枚数
                End If

                ' The same leading-zero check for 保険分3 on row 55.
                If Not IsDBNull(dtSeikyu.Rows(0)("保険分3")) AndAlso Left(dtSeikyu.Rows(0)("保険分3").ToString, 1) = 0 Then
                    .Cells(55 + 62 * (intGyo - 1), 91) = "" '1行　空白
                    .Cells(55 + 62 * (intGyo - 1), 94) = ""
                    .Cells(55 + 62 * (intGyo - 1), 97) = ""
                    .Cells(55 + 62 * (intGyo - 1), 100) = ""
                    .Cells(55 + 62 * (intGyo - 1), 103) = ""
                    .Cells(55 + 62 * (intGyo - 1), 106) = "" '2行　枚数
                End If

                ' The same leading-zero check for 保険分4 on row 56. The blanking always comes after
                ' the digit writes for its row, so reordering the two would let the digits
                ' overwrite the blanks.
                If Not IsDBNull(dtSeikyu.Rows(0)("保険分4")) AndAlso Left(dtSeikyu.Rows(0)("保険分4").ToString, 1) = 0 Then
                    .Cells(56 + 62 * (intGyo - 1), 91) = "" '1行　空白
                    .Cells(56 + 62 * (intGyo - 1), 94) = ""
                    .Cells(56 + 62 * (intGyo - 1), 97) = ""
                    .Cells(56 + 62 * (intGyo - 1), 100) = ""
                    .Cells(56 + 62 * (intGyo - 1), 103) = ""
                    .Cells(56 + 62 * (intGyo - 1), 106) = "" '2行　枚数
                End If

            Next

            ' This second loop fills the remaining boxes in both copies, with the same 62-row
            ' offset per pass. None of its cells overlap the cells written by the first loop, so
            ' the two loops do not depend on each other's order.
            For intGyo As Integer = 1 To 2
                '<保険 特定治療給付単位数　年月日>
                If IsDBNull(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = False Then
                    ' The null test above is applied to the ToString result, which is a String and
                    ' never DBNull, so this block runs for every row. A null column becomes an
                    ' empty string, every length test fails, and all six cells are written empty.
                    ' These rows step five columns, 85 to 110. The last cell takes Right(s, 1)
                    ' with no zero test, so 0 appears as 0.
                    .Cells(46 + 62 * (intGyo - 1), 85) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1), "")
                    '【1】行　上記以外
                    .Cells(46 + 62 * (intGyo - 1), 90) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1), ""))
                    '【1】行　下2桁
                    .Cells(46 + 62 * (intGyo - 1), 95) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1), "")))
                    '【1】行　上２桁
                    .Cells(46 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                    '【１】行　上２桁
                    .Cells(46 + 62 * (intGyo - 1), 105) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1), "")))))
                    '【１】行　上２桁
                    .Cells(46 + 62 * (intGyo - 1), 110) = Right(dtSeikyu.Rows(0)("保険分特定治療給付単位数").ToString, 1)
                End If

                '<保険　特定治療給付率>
                If IsDBNull(dtSeikyu.Rows(0)("保険分特定治療給付率")) = False Then
                    ' The rate fills three cells. For 100 they get 1, 0 and 0: the middle cell
                    ' falls to the literal 0 because 100 is not below 100, and the last cell is
                    ' Right("100", 1). For 90 they get empty, 9 and 0. For 0 all three are empty.
                    .Cells(48 + 62 * (intGyo - 1), 85) = IIf(CDbl(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + 62 * (intGyo - 1), 90) = IIf(CDbl(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString) = 0, "", IIf(CDbl(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString) < 100, Left(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString, 1), 0))
                    '【2】行　特定治療給付率　下２桁

                    .Cells(48 + 62 * (intGyo - 1), 95) = IIf(CDbl(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分特定治療給付率").ToString, 1))

                End If

                '<保険　特定治療請求額>
                If IsDBNull(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = False Then
                    ' This uses the same six-cell layout as the unit count on row 46, written to
                    ' row 49. As there, the null test looks at the string form, so a null amount
                    ' writes empty cells and a zero amount writes 0 in cell 110.
                    .Cells(49 + 62 * (intGyo - 1), 85) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 62 * (intGyo - 1), 90) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 62 * (intGyo - 1), 95) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 62 * (intGyo - 1), 105) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 62 * (intGyo - 1), 110) = Right(dtSeikyu.Rows(0)("保険分特定治療請求額").ToString, 1)
                End If

                '<保険　特定治療利用者負担額>
                '２　「特定治療利用者負担額」と「保険分(件数)」の記載場所。
                'フォーマットには、上記項目を記入する欄が１５項目しかない為、以下の方法にてそれぞれの項目についてのデータを記載できます。

                If IsDBNull(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = False Then
                    ' This fills row 50 in the same layout. The 保険 block of rows 46 to 50 uses
                    ' columns 85 to 110, and the 公費 block below reuses the same rows in columns
                    ' 115 to 140.
                    .Cells(50 + 62 * (intGyo - 1), 85) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 62 * (intGyo - 1), 90) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 62 * (intGyo - 1), 95) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 62 * (intGyo - 1), 105) = IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 62 * (intGyo - 1), 110) = Right(dtSeikyu.Rows(0)("保険分特定治療利用者負担額").ToString, 1)
                End If

                '<公費 特定治療給付単位数　年月日>
                '１　"公費の給付単位数等の記入ではなく、保険分を引いた公費からの給付単位数等を記入する。
                '２　フォーマットでは、公費1,2,3,4（保険外）にそれぞれ記入する為のスペースがあるが、1部分に全て備考に記載
                '３　エクセル様のスペースにデータがはみ出した場合は、１つ下の枠にはみ出しのデータを記載する。

                '<公費1特定治療給付単位数　年月日>
                If IsDBNull(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = False Then
                    ' The 公費 columns 115 to 140 use the same right-aligned layout as the 保険
                    ' columns. For 公費分特定治療給付単位数 = 850, cells 115 to 125 are empty and cells 130,
                    ' 135 and 140 get 8, 5 and 0. A null value writes all six cells empty, because
                    ' this test is also on the string form.
                    .Cells(46 + 62 * (intGyo - 1), 115) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 6, Left(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + 62 * (intGyo - 1), 120) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 5, Left(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + 62 * (intGyo - 1), 125) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 4, Left(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 3, Left(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1), "")))) '2行　年月日
                    .Cells(46 + 62 * (intGyo - 1), 135) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 3, Mid(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString) = 2, Left(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1), ""))))) '2行　年月日
                    .Cells(46 + 62 * (intGyo - 1), 140) = Right(dtSeikyu.Rows(0)("公費分特定治療給付単位数").ToString, 1)
                End If

                '<公費1特定治療給付率>
                If IsDBNull(dtSeikyu.Rows(0)("公費分特定治療給付率")) = False Then
                    ' Unlike the 保険 rate row, this one tests for 100 first in the middle cell and
                    ' does not blank a zero rate. 100 gives 1, 0 and 0; 90 gives empty, 9 and 0. A
                    ' rate of 0 gives empty, 0 and 0, because 0 is below 100 and the last cell has
                    ' no zero test.
                    .Cells(48 + 62 * (intGyo - 1), 115) = IIf(CDbl(dtSeikyu.Rows(0)("公費分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + 62 * (intGyo - 1), 120) = IIf(CDbl(dtSeikyu.Rows(0)("公費分特定治療給付率").ToString) = 100, 0, IIf(CDbl(dtSeikyu.Rows(0)("公費分特定治療給付率").ToString) < 100, Left(dtSeikyu.Rows(0)("公費分特定治療給付率").ToString, 1), ""))
                    .Cells(48 + 62 * (intGyo - 1), 125) = Right(dtSeikyu.Rows(0)("公費分特定治療給付率").ToString, 1)
                End If

                '<公費1単位数　請求額>
                '１　保険との同一票の場合、本来は保険と公費の合計額を記載した方が望ましいです。しかし、当該記載場所には、保険分を
                '控除した公費求額を記載する為、保険の折半額（0）と公費分の請求額（端数があるの時）を足してください。

                If IsDBNull(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = False Then
                    ' This is the 公費 claim amount on row 49, right-aligned over columns 115 to
                    ' 140. For 4321, cells 115 and 120 are empty and cells 125 to 140 get 4, 3, 2
                    ' and 1.
                    .Cells(49 + 62 * (intGyo - 1), 115) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 6, Left(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 62 * (intGyo - 1), 120) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 5, Left(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 62 * (intGyo - 1), 125) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 4, Left(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 3, Left(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 62 * (intGyo - 1), 135) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 3, Mid(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString) = 2, Left(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 62 * (intGyo - 1), 140) = Right(dtSeikyu.Rows(0)("公費分特定治療請求額").ToString, 1)
                End If

                '<公費1　特定治療利用者負担額>
                If IsDBNull(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = False Then
                    ' This is the 公費 user charge on row 50, in the same six columns. As with every
                    ' block in this loop, a value longer than six characters keeps only its last
                    ' character.
                    .Cells(50 + 62 * (intGyo - 1), 115) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Left(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 62 * (intGyo - 1), 120) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Left(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 62 * (intGyo - 1), 125) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Left(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 3, Left(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 62 * (intGyo - 1), 135) = IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString) = 2, Left(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 62 * (intGyo - 1), 140) = Right(dtSeikyu.Rows(0)("公費分特定治療利用者負担額").ToString, 1)
                End If

                '<利用者負担額1>
                If IsDBNull(dtSeikyu.Rows(0)("利用者負担額1")) = False Then
                    ' These amounts use five cells, 130 to 142 in steps of three, so at most five
                    ' digits are placed. For 利用者負担額1 = 1200, cell 130 is empty and cells 133, 136,
                    ' 139 and 142 get 1, 2, 0 and 0. A zero amount leaves all five empty. No
                    ' leading-zero pass follows these rows.
                    .Cells(53 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 5, Left(dtSeikyu.Rows(0)("利用者負担額1").ToString, 1), "")
                    .Cells(53 + 62 * (intGyo - 1), 133) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 4, Left(dtSeikyu.Rows(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(53 + 62 * (intGyo - 1), 136) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 3, Left(dtSeikyu.Rows(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(53 + 62 * (intGyo - 1), 139) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 3, Mid(dtSeikyu.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 2, Left(dtSeikyu.Rows(0)("利用者負担額1").ToString, 1), ""))))
                    .Cells(53 + 62 * (intGyo - 1), 142) = IIf(CDbl(dtSeikyu.Rows(0)("利用者負担額1").ToString) = 0, "", Right(dtSeikyu.Rows(0)("利用者負担額1").ToString, 1))
                End If

                '<利用者負担額2>
                If IsDBNull(dtSeikyu.Rows(0)("利用者負担額2")) = False Then
                    ' Rows 54, 55 and 56 repeat the five-cell scheme for 利用者負担額2, 3 and 4 in the
                    ' same columns.
                    .Cells(54 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 5, Left(dtSeikyu.Rows(0)("利用者負担額2").ToString, 1), "")
                    .Cells(54 + 62 * (intGyo - 1), 133) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 4, Left(dtSeikyu.Rows(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(54 + 62 * (intGyo - 1), 136) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 3, Left(dtSeikyu.Rows(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(54 + 62 * (intGyo - 1), 139) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 3, Mid(dtSeikyu.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 2, Left(dtSeikyu.Rows(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(54 + 62 * (intGyo - 1), 142) = IIf(CDbl(dtSeikyu.Rows(0)("利用者負担額2").ToString) = 0, "", Right(dtSeikyu.Rows(0)("利用者負担額2").ToString, 1))
                End If

                '<利用者負担額3>
                If IsDBNull(dtSeikyu.Rows(0)("利用者負担額3")) = False Then
                    ' 利用者負担額3 goes on row 55. A null column leaves that row's template cells
                    ' untouched.
                    .Cells(55 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 5, Left(dtSeikyu.Rows(0)("利用者負担額3").ToString, 1), "")
                    .Cells(55 + 62 * (intGyo - 1), 133) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 4, Left(dtSeikyu.Rows(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(55 + 62 * (intGyo - 1), 136) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 3, Left(dtSeikyu.Rows(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(55 + 62 * (intGyo - 1), 139) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 3, Mid(dtSeikyu.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 2, Left(dtSeikyu.Rows(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(55 + 62 * (intGyo - 1), 142) = IIf(CDbl(dtSeikyu.Rows(0)("利用者負担額3").ToString) = 0, "", Right(dtSeikyu.Rows(0)("利用者負担額3").ToString, 1))
                End If

                '<利用者負担額4>
                If IsDBNull(dtSeikyu.Rows(0)("利用者負担額4")) = False Then
                    ' 利用者負担額4 goes on row 56, the last of the four charge rows. The charge total
                    ' below goes on row 57 in the same columns.
                    .Cells(56 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 5, Left(dtSeikyu.Rows(0)("利用者負担額4").ToString, 1), "")
                    .Cells(56 + 62 * (intGyo - 1), 133) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 4, Left(dtSeikyu.Rows(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(56 + 62 * (intGyo - 1), 136) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 3, Left(dtSeikyu.Rows(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(56 + 62 * (intGyo - 1), 139) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 3, Mid(dtSeikyu.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 2, Left(dtSeikyu.Rows(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(56 + 62 * (intGyo - 1), 142) = IIf(CDbl(dtSeikyu.Rows(0)("利用者負担額4").ToString) = 0, "", Right(dtSeikyu.Rows(0)("利用者負担額4").ToString, 1))
                End If

                '***費用額
                If IsDBNull(dtSeikyu.Rows(0)("費用額合計")) = False Then
                    ' The cost total goes on row 57 across six cells, 73 to 88 in steps of three,
                    ' right-aligned as above. For 98765, cell 73 is empty and cells 76 to 88 get
                    ' 9, 8, 7, 6 and 5.
                    .Cells(57 + 62 * (intGyo - 1), 73) = IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 6, Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1), "")
                    .Cells(57 + 62 * (intGyo - 1), 76) = IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 6, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 5, Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1), ""))
                    .Cells(57 + 62 * (intGyo - 1), 79) = IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 6, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 4, Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1), "")))
                    .Cells(57 + 62 * (intGyo - 1), 82) = IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 6, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 4, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 3, Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1), "")))) '5行　年月日
                    .Cells(57 + 62 * (intGyo - 1), 85) = IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 6, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 4, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 3, Mid(dtSeikyu.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("費用額合計").ToString) = 2, Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1), ""))))) '5行　年月日
                    .Cells(57 + 62 * (intGyo - 1), 88) = IIf(CDbl(dtSeikyu.Rows(0)("費用額合計").ToString) = 0, "", Right(dtSeikyu.Rows(0)("費用額合計").ToString, 1))
                End If


                ' This blanks the cost-total row when its text starts with 0, just like the count
                ' rows. It must stay after the digit writes, or the digits would replace the
                ' blanks.
                If Not IsDBNull(dtSeikyu.Rows(0)("費用額合計")) AndAlso Left(dtSeikyu.Rows(0)("費用額合計").ToString, 1) = 0 Then
                    .Cells(57 + 62 * (intGyo - 1), 73) = "" '1行　空白
                    .Cells(57 + 62 * (intGyo - 1), 76) = ""
                    .Cells(57 + 62 * (intGyo - 1), 79) = ""
                    .Cells(57 + 62 * (intGyo - 1), 82) = "" '2行　枚数
                    .Cells(57 + 62 * (intGyo - 1), 85) = ""
                    .Cells(57 + 62 * (intGyo - 1), 88) = "" '2行　枚数
                End If

                '*****利用者負担額合計
                If IsDBNull(dtSeikyu.Rows(0)("利用者負担額合計")) = False Then
                    ' The charge total shares row 57 with the cost total but sits in columns 130
                    ' to 142. Like the charge rows, it places at most five digits, and a zero
                    ' total leaves all five cells empty.
                    .Cells(57 + 62 * (intGyo - 1), 130) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 5, Left(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(57 + 62 * (intGyo - 1), 133) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 4, Left(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(57 + 62 * (intGyo - 1), 136) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 3, Left(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(57 + 62 * (intGyo - 1), 139) = IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 3, Mid(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 2, Left(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(57 + 62 * (intGyo - 1), 142) = IIf(CDbl(dtSeikyu.Rows(0)("利用者負担額合計").ToString) = 0, "", Right(dtSeikyu.Rows(0)("利用者負担額合計").ToString, 1))
                End If
                ''********************ここまで**********************

                '<被保険者請求額>
                If IsDBNull(dtSeikyu.Rows(0)("保険分請求額")) = False Then
                    ' The claim amount goes on row 58 in the same columns, 91 to 106, as the count
                    ' rows 53 to 56. For 120000 (length 6), the six cells get 1, 2, 0, 0, 0 and 0.
                    .Cells(58 + 62 * (intGyo - 1), 91) = IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 6, Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1), "")                       '1行　空白
                    '1行　枚数
                    .Cells(58 + 62 * (intGyo - 1), 94) = IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 5, Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1), ""))
                    .Cells(58 + 62 * (intGyo - 1), 97) = IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 4, Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1), "")))
                    .Cells(58 + 62 * (intGyo - 1), 100) = IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 3, Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1), "")))) '2行　枚数
                    .Cells(58 + 62 * (intGyo - 1), 103) = IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 6, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 5, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 5, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 4, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 3, Mid(dtSeikyu.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtSeikyu.Rows(0)("保険分請求額").ToString) = 2, Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1), ""))))) '2行　枚数
                    .Cells(58 + 62 * (intGyo - 1), 106) = IIf(CDbl(dtSeikyu.Rows(0)("保険分請求額").ToString) = 0, "", Right(dtSeikyu.Rows(0)("保険分請求額").ToString, 1))
                End If

                ' This blanks row 58 when the claim amount's text starts with 0. It is the last
                ' write in each pass, so it is the final state of those cells.
                If Not IsDBNull(dtSeikyu.Rows(0)("保険分請求額")) AndAlso Left(dtSeikyu.Rows(0)("保険分請求額").ToString, 1) = 0 Then
                    .Cells(58 + 62 * (intGyo - 1), 91) = "" '1行　空白
                    .Cells(58 + 62 * (intGyo - 1), 94) = ""
                    .Cells(58 + 62 * (intGyo - 1), 97) = ""
                    .Cells(58 + 62 * (intGyo - 1), 100) = ""
                    .Cells(58 + 62 * (intGyo - 1), 103) = ""
                    .Cells(58 + 62 * (intGyo - 1), 106) = "" '2行　枚数
                End If


            Next

        End With
        ' Alerts are turned off before SaveAs so that Excel does not ask whether to replace the
        ' existing file. The save target is the same path the workbook was opened from.
        objExcel.DisplayAlerts = False                 'これで聞いてこない
        ' Version is Excel's version text, and comparing it with 12 converts that text to a
        ' number. When the check fails, this method saves nothing and leaves the cursor as it was.
        If objExcel.Version >= 12 Then '2007以上の場合
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enumeration value.
            ' This name is therefore built exactly like FileName and points to the same file.
            Dim FileName2 As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書8複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' In this new Excel instance the workbook opened above is the active one. After SaveAs
            ' it refers to the same file in Documents.
            objExcel.ActiveWorkbook.SaveAs(FileName2)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' True saves changes on close. SaveAs has already written the workbook, so the save goes
            ' to the Documents file again.
            objExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored here only when every write and save succeeded. The Finally block
        ' turns them off again before quitting either way.
        objExcel.DisplayAlerts = True
        ' The connection is closed only after the save. Closing it earlier would not affect the
        ' writes, because the data table already holds the row.
        cnSeikyu.Close()
        Finally
            ' This runs on success and on any exception from opening, querying or writing. With
            ' alerts off, Quit does not stop to ask about unsaved changes, which matters when the
            ' save was skipped or the fill threw partway.
            objExcel.DisplayAlerts = False
            objExcel.Quit()
            ' The application reference is passed to MRComObject only after Quit has been called
            ' on it.
            MRComObject(objExcel)
        End Try
    End Sub


End Module
