' Writes one record into an existing Excel form. It opens the workbook named after the person and
' month chosen on 提供サービス_実績フォロー, and reads matching rows of the 様式第三 table from an Access database
' through OLE DB. It then copies fields from the first row into worksheet cells, mostly one
' character per cell. Numbers are right-aligned into fixed runs of digit cells, and dates and
' codes are split by character position. An oval drawn at one of two positions marks the 居宅サービス計画
' value. Excel is started before the Try, so the Finally quits it on every path, and the workbook
' is saved back under the same name only after all cells are written.
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core

Partial Module 帳票様式第三複数公費2作成

    ''' <summary>
    ''' Fills both 56-row pages of the Excel workbook from the first row of the 様式第三 table for the
    ''' selected 整理番号 and 実施年月, then saves it back to Documents. The workbook must already exist in
    ''' Documents under the user's name and month. Every loop runs twice: pass 1 writes page 1 and
    ''' pass 2 writes the same cell shifted down 56 rows, onto page 2. サービス提供証明書3 has the same
    ''' layout and is filled under its own name (帳票名).
    ''' </summary>
    Public Sub 様式第三2(Optional ByVal 帳票名 As String = "居宅サービス介護給付費明細書（様式第三複数公費）")

        ' The connection is used for the single query and closed before any cell is written, so
        ' the database is not held open while Excel works.
        Dim con As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        ' ds holds a DataTable rather than a DataSet. All fields below are read from its first
        ' row, and any further matching rows are ignored.
        Dim ds As System.Data.DataTable

        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim oBook_Name As String

        Dim SK As Microsoft.Office.Interop.Excel.Worksheet
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim Shapes As Microsoft.Office.Interop.Excel.Shapes
        Dim clsShape As Microsoft.Office.Interop.Excel.Shape

        ' Each loop below has its own counter. A counter value of 2 adds 56 to the row, so for
        ' example row 15 becomes row 71 and row 41 becomes row 97.
        Dim i0 As Integer
        Dim i1 As Integer
        Dim j1 As Integer
        Dim k1 As Integer
        Dim l1 As Integer
        Dim m As Integer
        Dim m1 As Integer
        Dim n As Integer
        Dim o As Integer
        Dim n1 As Integer
        Dim a As Integer
        Dim x As Integer
        Dim y As Integer
        Dim u As Integer
        Dim l As Integer
        Dim s As Integer
        Dim k As Integer
        Dim e As Integer
        Dim f As Integer
        Dim g As Integer
        Dim h As Integer
        Dim i As Integer
        Dim j As Integer
        Dim n2 As Integer
        Dim o1 As Integer
        Dim p1 As Integer
        Dim p2 As Integer
        Dim q1 As Integer
        Dim t As Integer
        Dim q2 As Integer
        Dim r1 As Integer
        '***ADD-S 2015/03/06
        Dim w As Integer
        '***ADD-E 2015/03/06

        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        ' The Try begins right after Excel is started. A failure at Open, for example when the
        ' workbook is not in Documents, or a failure in the query, still reaches the Finally that
        ' quits the hidden Excel instance.
        Try
        oBooks = xlApp.Workbooks

        ' The path has the form Documents\帳票名(氏名_実施年月).xlsx, built from the text of the two form
        ' controls exactly as typed. Characters that a file name cannot hold therefore make Open
        ' throw.
        oBook_Name = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, passed as False so that the same file can be replaced by
        ' SaveAs at the end.
        oBook = oBooks.Open(oBook_Name, , False)

        oSheets = oBook.Worksheets
        ' Only the first worksheet is written; both copies of the form sit on it, the second
        ' starting 56 rows below the first.
        SK = oSheets.Item(1)

        Dim mySheet As Integer
        Dim tm As Integer
        Dim tp As Date

        ' The instance stays hidden for the whole run, and nothing here asks the user for input.
        xlApp.Visible = False
        xlApp.Visible = False

        ' The Jet 4.0 OLE DB provider reads .mdb files and is available only to 32-bit processes,
        ' so the application must run as 32-bit for Open to succeed.
        con = New System.Data.OleDb.OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        con.Open()
        ' 整理番号 goes into the SQL text as the number Val returns. Val reads only leading digits:
        ' "0012" gives 12, "12a" gives 12, and text with no leading digit gives 0.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =" _
                                                    & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        ' OleDb binds parameters to the "?" markers by position, not by name, so the name here is
        ' only a label. 実施年月 is matched against the combo box text as shown.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)


        ds = New System.Data.DataTable
        ' Fill copies all matching rows into memory, which is why the connection can be closed on
        ' the next line.
        da.Fill(ds)
        con.Close()
        ' With no row, the workbook is closed without saving, Excel is quit, the cursor is reset
        ' and the method leaves. Exit Sub inside the Try still runs the Finally, which calls Quit
        ' and MRComObject.
        If ds.Rows.Count = 0 Then
            oBook.Close(False)
            xlApp.Quit()
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Inside this With, .Cells(row, column) refers to SK with 1-based indexes, and assigning
        ' to it sets the cell's value.
        With SK
            For i0 = 1 To 2
                ' A date field is split by position. Characters 2, 3, 5, 6 and 8 and the last
                ' character go to six cells from column 28 to 56, and characters 1, 4 and 7 are
                ' not printed. For example, "A12B34C56" fills the cells with 1, 2, 3, 4, 5, 6. A
                ' null field gives "" from ToString, so Mid and Right return "" and the cells stay
                ' blank.
                .Cells(15 + 56 * (i0 - 1), 28) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Mid(ds(0).Item("認定有効期間開始").ToString, 2, 1)) '認定有効期間開始西暦
                .Cells(15 + 56 * (i0 - 1), 32) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Mid(ds(0).Item("認定有効期間開始").ToString, 3, 1)) '認定有効期間開始西暦
                .Cells(15 + 56 * (i0 - 1), 40) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Mid(ds(0).Item("認定有効期間開始").ToString, 5, 1)) '認定有効期間開始月
                .Cells(15 + 56 * (i0 - 1), 44) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Mid(ds(0).Item("認定有効期間開始").ToString, 6, 1)) '認定有効期間開始月
                .Cells(15 + 56 * (i0 - 1), 52) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Mid(ds(0).Item("認定有効期間開始").ToString, 8, 1)) '認定有効期間開始日
                .Cells(15 + 56 * (i0 - 1), 56) = IIf(IsDBNull(ds(0).Item("認定有効期間開始").ToString), "", Right(ds(0).Item("認定有効期間開始").ToString, 1)) '認定有効期間開始日
            Next

            For i1 = 1 To 2
                ' The end date uses the same split on row 16, directly under the start date.
                .Cells(16 + 56 * (i1 - 1), 28) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Mid(ds(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 56 * (i1 - 1), 32) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Mid(ds(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 56 * (i1 - 1), 40) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Mid(ds(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 56 * (i1 - 1), 44) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Mid(ds(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 56 * (i1 - 1), 52) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Mid(ds(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 56 * (i1 - 1), 56) = IIf(IsDBNull(ds(0).Item("認定有効期間終了").ToString), "", Right(ds(0).Item("認定有効期間終了").ToString, 1))
            Next

            For j1 = 1 To 2
                ' The 事業所番号 is written one character per cell across columns 95 to 140 in steps of
                ' 5. A shorter value leaves the middle cells blank, while the last cell still
                ' takes the final character through Right. For example, "12345" fills the first
                ' five cells, leaves cells six to nine empty and puts 5 in column 140.
                .Cells(7 + 56 * (j1 - 1), 95) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Left(ds(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 56 * (j1 - 1), 100) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 56 * (j1 - 1), 105) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 56 * (j1 - 1), 110) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 56 * (j1 - 1), 115) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 56 * (j1 - 1), 120) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 56 * (j1 - 1), 125) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 56 * (j1 - 1), 130) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 56 * (j1 - 1), 135) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 56 * (j1 - 1), 140) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Right(ds(0).Item("請求事業者事業所番号").ToString, 1))

            Next

            For k1 = 1 To 2
                ' The whole name goes into one cell with no truncation, so fitting a long name
                ' depends on the template's cell formatting.
                .Cells(9 + 56 * (k1 - 1), 95) = IIf(IsDBNull(ds(0).Item("請求事業者事業所名称").ToString), "", ds(0).Item("請求事業者事業所名称").ToString)
            Next

            For l1 = 1 To 2
                ' Characters 1 to 3 and 5 to the end go into seven cells, and the fourth character
                ' is skipped. For example, "123-4567" prints 1, 2, 3 in columns 99 to 107 and 4,
                ' 5, 6, 7 in columns 115 to 127.
                .Cells(11 + 56 * (l1 - 1), 99) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Left(ds(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 56 * (l1 - 1), 103) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Mid(ds(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 56 * (l1 - 1), 107) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Mid(ds(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 56 * (l1 - 1), 115) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Mid(ds(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 56 * (l1 - 1), 119) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Mid(ds(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 56 * (l1 - 1), 123) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Mid(ds(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 56 * (l1 - 1), 127) = IIf(IsDBNull(ds(0).Item("請求事業者郵便番号").ToString), "", Right(ds(0).Item("請求事業者郵便番号").ToString, 1))
            Next

            For m1 = 1 To 2
                ' The address is written whole into a single cell on row 12.
                .Cells(12 + 56 * (m1 - 1), 95) = IIf(IsDBNull(ds(0).Item("請求事業者所在地").ToString), "", ds(0).Item("請求事業者所在地").ToString)
            Next

            For n1 = 1 To 2
                ' The 連絡先 value goes whole into one cell on row 15, the same row as the
                ' certification start date but further right.
                .Cells(15 + 56 * (n1 - 1), 108) = IIf(IsDBNull(ds(0).Item("請求事業者連絡先").ToString), "", ds(0).Item("請求事業者連絡先").ToString) ''20141009
            Next

            ' AddShape takes left, top, width and height in points, so each oval is 12 by 12
            ' points.
            Shapes = SK.Shapes
            For o1 = 1 To 2
                ' Only the exact string "1" puts the oval at left 156.75; any other value,
                ' including an empty one, puts it at 177.75. One oval is therefore drawn on each
                ' pass. On the second pass the top moves from 183 to 975.25 points.
                If ds(0).Item("居宅サービス計画").ToString = "1" Then
                    clsShape = Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 183 + 792.25 * (o1 - 1), 12, 12)
                    ' With the fill hidden, only the outline is drawn, so the cell contents under
                    ' the oval stay visible.
                    clsShape.Fill.Visible = MsoTriState.msoFalse
                    clsShape.Line.ForeColor.SchemeColor = 0
                    clsShape.Line.Weight = 0.75
                Else
                    clsShape = Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 183 + 792.25 * (o1 - 1), 12, 12)
                    clsShape.Fill.Visible = MsoTriState.msoFalse
                    clsShape.Line.ForeColor.SchemeColor = 0
                    clsShape.Line.Weight = 0.75
                End If

            Next

            For p1 = 1 To 2
                ' The same 事業所番号 is printed a second time, here on row 19 across columns 21 to 57
                ' in steps of 4, using the same Left/Mid/Right split as the row 7 block.
                .Cells(19 + 56 * (p1 - 1), 21) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Left(ds(0).Item("請求事業者事業所番号").ToString, 1)) 'インデックス対応
                .Cells(19 + 56 * (p1 - 1), 25) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 56 * (p1 - 1), 29) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 56 * (p1 - 1), 33) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 56 * (p1 - 1), 37) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 56 * (p1 - 1), 41) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 56 * (p1 - 1), 45) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 56 * (p1 - 1), 49) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 56 * (p1 - 1), 53) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Mid(ds(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 56 * (p1 - 1), 57) = IIf(IsDBNull(ds(0).Item("請求事業者事業所番号").ToString), "", Right(ds(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            For p2 = 1 To 2
                ' The plan office name goes whole into one cell on row 20, under the office number
                ' written by the previous loop.
                .Cells(20 + 56 * (p2 - 1), 21) = IIf(IsDBNull(ds(0).Item("居宅サービス計画事業所名称").ToString), "", ds(0).Item("居宅サービス計画事業所名称").ToString) 'インデックス対応
            Next

            For q1 = 1 To 2
                ' 入所年月日 uses the same positional split as the certification dates and fills row 18
                ' at columns 109, 113, 121, 125, 133 and 137.
                If Not IsDBNull(ds(0).Item("入所年月日").ToString) Then
                    .Cells(18 + 56 * (q1 - 1), 109) = Mid(ds(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + 56 * (q1 - 1), 113) = Mid(ds(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + 56 * (q1 - 1), 121) = Mid(ds(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + 56 * (q1 - 1), 125) = Mid(ds(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + 56 * (q1 - 1), 133) = Mid(ds(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + 56 * (q1 - 1), 137) = Right(ds(0).Item("入所年月日").ToString, 1)
                End If
            Next

            For q2 = 1 To 2
                ' 退所年月日 is split the same way and fills row 19, directly under the 入所年月日 cells.
                If Not IsDBNull(ds(0).Item("退所年月日").ToString) Then
                    .Cells(19 + 56 * (q2 - 1), 109) = Mid(ds(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + 56 * (q2 - 1), 113) = Mid(ds(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + 56 * (q2 - 1), 121) = Mid(ds(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + 56 * (q2 - 1), 125) = Mid(ds(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + 56 * (q2 - 1), 133) = Mid(ds(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + 56 * (q2 - 1), 137) = Right(ds(0).Item("退所年月日").ToString, 1)
                End If
            Next

            '***ADD-S 2015/03/06
            For w = 1 To 2
                ' The day count gets two digit cells. "15" prints 1 and 5, "7" prints a blank and
                ' 7, and an empty value leaves both cells blank. Any length other than 2 fills
                ' only the right-hand cell with the last character.
                .Cells(20 + 56 * (w - 1), 137) = IIf(Len(ds(0).Item("短期入所実日数").ToString) = 2, Left(ds(0).Item("短期入所実日数").ToString, 1), "")
                .Cells(20 + 56 * (w - 1), 141) = Right(ds(0).Item("短期入所実日数").ToString, 1)
            Next
            '***ADD-E 2015/03/06

            For m = 1 To 2

                ' The number is right-aligned into six cells at columns 25 to 50 in steps of 5,
                ' and the nested IIf picks each cell's character by the string's length. For
                ' example, "1234" has length 4 and gives blank, blank, 1, 2, 3, 4. A value longer
                ' than six characters matches no branch, so only its last character appears, in
                ' column 50.
                If Not IsDBNull(ds(0).Item("計画単位数").ToString) Then
                    .Cells(35 + 56 * (m - 1), 25) = IIf(Len(ds(0).Item("計画単位数").ToString) = 6, Left(ds(0).Item("計画単位数").ToString, 1), "")
                    .Cells(35 + 56 * (m - 1), 30) = IIf(Len(ds(0).Item("計画単位数").ToString) = 6, Mid(ds(0).Item("計画単位数").ToString, 2, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 5, Left(ds(0).Item("計画単位数").ToString, 1), ""))
                    .Cells(35 + 56 * (m - 1), 35) = IIf(Len(ds(0).Item("計画単位数").ToString) = 6, Mid(ds(0).Item("計画単位数").ToString, 3, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 5, Mid(ds(0).Item("計画単位数").ToString, 2, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 4, Left(ds(0).Item("計画単位数").ToString, 1), "")))
                    .Cells(35 + 56 * (m - 1), 40) = IIf(Len(ds(0).Item("計画単位数").ToString) = 6, Mid(ds(0).Item("計画単位数").ToString, 4, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 5, Mid(ds(0).Item("計画単位数").ToString, 3, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 4, Mid(ds(0).Item("計画単位数").ToString, 2, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 3, Left(ds(0).Item("計画単位数").ToString, 1), ""))))
                    .Cells(35 + 56 * (m - 1), 45) = IIf(Len(ds(0).Item("計画単位数").ToString) = 6, Mid(ds(0).Item("計画単位数").ToString, 5, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 5, Mid(ds(0).Item("計画単位数").ToString, 4, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 4, Mid(ds(0).Item("計画単位数").ToString, 3, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 3, Mid(ds(0).Item("計画単位数").ToString, 2, 1), IIf(Len(ds(0).Item("計画単位数").ToString) = 2, Left(ds(0).Item("計画単位数").ToString, 1), "")))))
                    ' Right fills the units cell for any non-empty length, so a stored "0" prints
                    ' a single 0 in column 50.
                    .Cells(35 + 56 * (m - 1), 50) = Right(ds(0).Item("計画単位数").ToString, 1)
                End If
            Next

            For n = 1 To 2

                ' 限度額管理対象単位数 uses the same six-cell right-aligned layout on row 36.
                If Not IsDBNull(ds(0).Item("限度額管理対象単位数").ToString) Then
                    .Cells(36 + 56 * (n - 1), 25) = IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 6, Left(ds(0).Item("限度額管理対象単位数").ToString, 1), "")
                    .Cells(36 + 56 * (n - 1), 30) = IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 5, Left(ds(0).Item("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(36 + 56 * (n - 1), 35) = IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 4, Left(ds(0).Item("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + 56 * (n - 1), 40) = IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 4, Mid(ds(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 3, Left(ds(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + 56 * (n - 1), 45) = IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 4, Mid(ds(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 3, Mid(ds(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象単位数").ToString) = 2, Left(ds(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + 56 * (n - 1), 50) = Right(ds(0).Item("限度額管理対象単位数").ToString, 1)
                End If
            Next

            For o = 1 To 2

                ' 限度額管理対象外単位数 uses the same layout on row 37.
                If Not IsDBNull(ds(0).Item("限度額管理対象外単位数").ToString) Then
                    .Cells(37 + 56 * (o - 1), 25) = IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 6, Left(ds(0).Item("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(37 + 56 * (o - 1), 30) = IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 5, Left(ds(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(37 + 56 * (o - 1), 35) = IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 4, Left(ds(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + 56 * (o - 1), 40) = IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 3, Left(ds(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + 56 * (o - 1), 45) = IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(ds(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(ds(0).Item("限度額管理対象外単位数").ToString) = 2, Left(ds(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + 56 * (o - 1), 50) = Right(ds(0).Item("限度額管理対象外単位数").ToString, 1)
                End If
            Next

            For x = 1 To 2

                ' 給付単位数保険分 fills the left six cells of row 38. Its numeric value is also used in
                ' the amount computed for the second page further down.
                If Not IsDBNull(ds(0).Item("給付単位数保険分").ToString) Then
                    .Cells(38 + 56 * (x - 1), 25) = IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 6, Left(ds(0).Item("給付単位数保険分").ToString, 1), "")
                    .Cells(38 + 56 * (x - 1), 30) = IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 6, Mid(ds(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 5, Left(ds(0).Item("給付単位数保険分").ToString, 1), ""))
                    .Cells(38 + 56 * (x - 1), 35) = IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 6, Mid(ds(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 5, Mid(ds(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 4, Left(ds(0).Item("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + 56 * (x - 1), 40) = IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 6, Mid(ds(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 5, Mid(ds(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 4, Mid(ds(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 3, Left(ds(0).Item("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + 56 * (x - 1), 45) = IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 6, Mid(ds(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 5, Mid(ds(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 4, Mid(ds(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 3, Mid(ds(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数保険分").ToString) = 2, Left(ds(0).Item("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + 56 * (x - 1), 50) = Right(ds(0).Item("給付単位数保険分").ToString, 1)
                End If

                ' 給付単位数公費分 uses the same right-aligned rule on the same row, shifted 30 columns
                ' right to columns 55 to 80.
                If Not IsDBNull(ds(0).Item("給付単位数公費分").ToString) Then
                    .Cells(38 + 56 * (x - 1), 55) = IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 6, Left(ds(0).Item("給付単位数公費分").ToString, 1), "")
                    .Cells(38 + 56 * (x - 1), 60) = IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 6, Mid(ds(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 5, Left(ds(0).Item("給付単位数公費分").ToString, 1), ""))
                    .Cells(38 + 56 * (x - 1), 65) = IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 6, Mid(ds(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 5, Mid(ds(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 4, Left(ds(0).Item("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + 56 * (x - 1), 70) = IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 6, Mid(ds(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 5, Mid(ds(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 4, Mid(ds(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 3, Left(ds(0).Item("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + 56 * (x - 1), 75) = IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 6, Mid(ds(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 5, Mid(ds(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 4, Mid(ds(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 3, Mid(ds(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(ds(0).Item("給付単位数公費分").ToString) = 2, Left(ds(0).Item("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + 56 * (x - 1), 80) = Right(ds(0).Item("給付単位数公費分").ToString, 1)
                End If
            Next

            For y = 1 To 2
                ' The unit price fills four cells from characters 1, 2 and 4 and the last
                ' character, skipping the third. "10" gives 1, 0, 0, 0, "10.9" gives 1, 0, 9, 0,
                ' and "10.84" gives 1, 0, 8, 4. The zeros are written as numbers where the string
                ' is too short.
                .Cells(39 + 56 * (y - 1), 25) = Left(ds(0).Item("単位数単価").ToString, 1)
                .Cells(39 + 56 * (y - 1), 30) = Mid(ds(0).Item("単位数単価").ToString, 2, 1)
                .Cells(39 + 56 * (y - 1), 35) = IIf(Len(ds(0).Item("単位数単価").ToString) = 2, 0, Mid(ds(0).Item("単位数単価").ToString, 4, 1))
                .Cells(39 + 56 * (y - 1), 40) = IIf(Len(ds(0).Item("単位数単価").ToString) = 4, 0, Right(ds(0).Item("単位数単価").ToString, 1))

            Next

            For a = 1 To 2
                ' The insurance rate is stored as a fraction and scaled to a percent after Val
                ' converts the string to a number. 1 becomes 100 and prints 1, 0, 0. 0.9
                ' becomes 90 and prints a blank, 9, 0.
                .Cells(40 + 56 * (a - 1), 25) = IIf(Val(ds(0).Item("保険給付率").ToString) * 100 = 100, 1, "")
                .Cells(40 + 56 * (a - 1), 30) = IIf(Val(ds(0).Item("保険給付率").ToString) * 100 < 100, Left(Val(ds(0).Item("保険給付率").ToString) * 100, 1), 0)
                .Cells(40 + 56 * (a - 1), 35) = Right(Val(ds(0).Item("保険給付率").ToString) * 100, 1)

                ' Unlike the insurance rate, which repeats on both pages, the public-funding rate
                ' differs by page: page 1 shows 公費1給付率 and page 2 shows 公費2給付率 in the same
                ' columns. A null rate leaves the template's cells as they were.
                If a = 1 Then
                    If Not IsDBNull(ds(0).Item("公費1給付率")) Then
                        ' The rate is compared with 100 as a percent, with no scaling, and VB
                        ' converts the string to a number for the comparison. "100" prints 1, 0,
                        ' 0, and "90" prints a blank, 9, 0.
                        .Cells(40 + 56 * (a - 1), 55) = IIf(ds(0).Item("公費1給付率").ToString = 100, 1, "")
                        .Cells(40 + 56 * (a - 1), 60) = IIf(ds(0).Item("公費1給付率").ToString < 100, Left(ds(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(40 + 56 * (a - 1), 65) = Right(ds(0).Item("公費1給付率").ToString, 1)
                    End If
                End If

                If a = 2 Then
                    If Not IsDBNull(ds(0).Item("公費2給付率")) Then
                        .Cells(40 + 56 * (a - 1), 55) = IIf(ds(0).Item("公費2給付率").ToString = 100, 1, "")
                        .Cells(40 + 56 * (a - 1), 60) = IIf(ds(0).Item("公費2給付率").ToString < 100, Left(ds(0).Item("公費2給付率").ToString, 1), 0)
                        .Cells(40 + 56 * (a - 1), 65) = Right(ds(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
            Next

            For e = 1 To 2

                ' 保険請求額保険分 fills row 41 at columns 25 to 50 on both pages, using the six-cell
                ' right-aligned layout.
                If Not IsDBNull(ds(0).Item("保険請求額保険分").ToString) Then
                    .Cells(41 + 56 * (e - 1), 25) = IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 6, Left(ds(0).Item("保険請求額保険分").ToString, 1), "")
                    .Cells(41 + 56 * (e - 1), 30) = IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 6, Mid(ds(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 5, Left(ds(0).Item("保険請求額保険分").ToString, 1), ""))
                    .Cells(41 + 56 * (e - 1), 35) = IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 6, Mid(ds(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 5, Mid(ds(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 4, Left(ds(0).Item("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + 56 * (e - 1), 40) = IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 6, Mid(ds(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 5, Mid(ds(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 4, Mid(ds(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 3, Left(ds(0).Item("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + 56 * (e - 1), 45) = IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 6, Mid(ds(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 5, Mid(ds(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 4, Mid(ds(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 3, Mid(ds(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額保険分").ToString) = 2, Left(ds(0).Item("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + 56 * (e - 1), 50) = Right(ds(0).Item("保険請求額保険分").ToString, 1)

                End If

                ' On page 1, the right half of row 41 comes from the stored 保険請求額公費分 column.
                If e = 1 Then

                    If Not IsDBNull(ds(0).Item("保険請求額公費分").ToString) Then
                        .Cells(41 + 56 * (e - 1), 55) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")
                        .Cells(41 + 56 * (e - 1), 60) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Left(ds(0).Item("保険請求額公費分").ToString, 1), ""))
                        .Cells(41 + 56 * (e - 1), 65) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")))
                        .Cells(41 + 56 * (e - 1), 70) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 3, Left(ds(0).Item("保険請求額公費分").ToString, 1), ""))))
                        .Cells(41 + 56 * (e - 1), 75) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 3, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 2, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")))))
                        .Cells(41 + 56 * (e - 1), 80) = Right(ds(0).Item("保険請求額公費分").ToString, 1)
                    End If
                End If

                If e = 2 Then

                    ' For page 2, the value is worked out from other fields: units × unit price ×
                    ' (100 − rate × 100) / 100, truncated by Int, minus 利用者負担額公費分. For example,
                    ' 1000 units at a price of 10 with a rate of 0.9 gives 1000 × 10 × 10 / 100 =
                    ' 1000, and subtracting 200 leaves f = 800.
                    f = Int(Val(ds(0).Item("給付単位数保険分").ToString) * Val(ds(0).Item("単位数単価").ToString) * (100 - Val(ds(0).Item("保険給付率").ToString) * 100) / 100) - Val(ds(0).Item("利用者負担額公費分").ToString)
                    ' f is printed with the same right-aligned rule, using the length of CStr(f).
                    ' For example, 800 has length 3 and fills columns 70, 75 and 80 with 8, 0, 0.
                    ' For a negative result the minus sign counts toward the length, so -5 puts
                    ' "-" in column 75 and 5 in column 80.
                    .Cells(41 + 56 * (e - 1), 55) = IIf(Len(CStr(f)) = 6, Left(f, 1), "")
                    .Cells(41 + 56 * (e - 1), 60) = IIf(Len(CStr(f)) = 6, Mid(f, 2, 1), IIf(Len(CStr(f)) = 5, Left(f, 1), ""))
                    .Cells(41 + 56 * (e - 1), 65) = IIf(Len(CStr(f)) = 6, Mid(f, 3, 1), IIf(Len(CStr(f)) = 5, Mid(f, 2, 1), IIf(Len(CStr(f)) = 4, Left(f, 1), "")))
                    .Cells(41 + 56 * (e - 1), 70) = IIf(Len(CStr(f)) = 6, Mid(f, 4, 1), IIf(Len(CStr(f)) = 5, Mid(f, 3, 1), IIf(Len(CStr(f)) = 4, Mid(f, 2, 1), IIf(Len(CStr(f)) = 3, Left(f, 1), ""))))
                    .Cells(41 + 56 * (e - 1), 75) = IIf(Len(CStr(f)) = 6, Mid(f, 5, 1), IIf(Len(CStr(f)) = 5, Mid(f, 4, 1), IIf(Len(CStr(f)) = 4, Mid(f, 3, 1), IIf(Len(CStr(f)) = 3, Mid(f, 2, 1), IIf(Len(CStr(f)) = 2, Left(f, 1), "")))))
                    .Cells(41 + 56 * (e - 1), 80) = Right(f, 1)

                End If

                ' Row 97 is page 2's row 41 (41 + 56), so these writes hit the same cells as the e
                ' = 2 block. They run on both passes, and on the second pass they come after the
                ' computed value.
                If Not IsDBNull(ds(0).Item("保険請求額公費分").ToString) Then
                    .Cells(97, 55) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")
                    .Cells(97, 60) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Left(ds(0).Item("保険請求額公費分").ToString, 1), ""))
                    .Cells(97, 65) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")))
                    .Cells(97, 70) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 3, Left(ds(0).Item("保険請求額公費分").ToString, 1), ""))))
                    .Cells(97, 75) = IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 6, Mid(ds(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 5, Mid(ds(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 4, Mid(ds(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 3, Mid(ds(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("保険請求額公費分").ToString) = 2, Left(ds(0).Item("保険請求額公費分").ToString, 1), "")))))
                    .Cells(97, 80) = Right(ds(0).Item("保険請求額公費分").ToString, 1)
                End If
            Next

            For i = 1 To 2

                ' 利用者負担額保険分 fills row 42 at columns 25 to 50 on both pages.
                If Not IsDBNull(ds(0).Item("利用者負担額保険分").ToString) Then
                    .Cells(42 + 56 * (i - 1), 25) = IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 6, Left(ds(0).Item("利用者負担額保険分").ToString, 1), "")
                    .Cells(42 + 56 * (i - 1), 30) = IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 6, Mid(ds(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 5, Left(ds(0).Item("利用者負担額保険分").ToString, 1), ""))
                    .Cells(42 + 56 * (i - 1), 35) = IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 6, Mid(ds(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 5, Mid(ds(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 4, Left(ds(0).Item("利用者負担額保険分").ToString, 1), "")))
                    .Cells(42 + 56 * (i - 1), 40) = IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 6, Mid(ds(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 5, Mid(ds(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 4, Mid(ds(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 3, Left(ds(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(42 + 56 * (i - 1), 45) = IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 6, Mid(ds(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 5, Mid(ds(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 4, Mid(ds(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 3, Mid(ds(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額保険分").ToString) = 2, Left(ds(0).Item("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(42 + 56 * (i - 1), 50) = Right(ds(0).Item("利用者負担額保険分").ToString, 1)
                End If

                ' 利用者負担額公費分 fills the right half of row 42 at columns 55 to 80. The same field is
                ' subtracted in the page 2 computation above.
                If Not IsDBNull(ds(0).Item("利用者負担額公費分").ToString) Then
                    .Cells(42 + 56 * (i - 1), 55) = IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 6, Left(ds(0).Item("利用者負担額公費分").ToString, 1), "")
                    .Cells(42 + 56 * (i - 1), 60) = IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 6, Mid(ds(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 5, Left(ds(0).Item("利用者負担額公費分").ToString, 1), ""))
                    .Cells(42 + 56 * (i - 1), 65) = IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 6, Mid(ds(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 5, Mid(ds(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 4, Left(ds(0).Item("利用者負担額公費分").ToString, 1), "")))
                    .Cells(42 + 56 * (i - 1), 70) = IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 6, Mid(ds(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 5, Mid(ds(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 4, Mid(ds(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 3, Left(ds(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(42 + 56 * (i - 1), 75) = IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 6, Mid(ds(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 5, Mid(ds(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 4, Mid(ds(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 3, Mid(ds(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds(0).Item("利用者負担額公費分").ToString) = 2, Left(ds(0).Item("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(42 + 56 * (i - 1), 80) = Right(ds(0).Item("利用者負担額公費分").ToString, 1)
                End If

            Next

            For j = 1 To 2
                ' The service unit total is right-aligned into six cells on row 32 at columns 71
                ' to 86, in steps of 3 rather than 5.
                .Cells(32 + 56 * (j - 1), 71) = IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 6, Left(ds(0).Item("サービス単位数合計").ToString, 1), "")
                .Cells(32 + 56 * (j - 1), 74) = IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 6, Mid(ds(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 5, Left(ds(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(32 + 56 * (j - 1), 77) = IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 6, Mid(ds(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 5, Mid(ds(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 4, Left(ds(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(32 + 56 * (j - 1), 80) = IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 6, Mid(ds(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 5, Mid(ds(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 4, Mid(ds(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 3, Left(ds(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(32 + 56 * (j - 1), 83) = IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 6, Mid(ds(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 5, Mid(ds(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 4, Mid(ds(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 3, Mid(ds(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("サービス単位数合計").ToString) = 2, Left(ds(0).Item("サービス単位数合計").ToString, 1), "")))))
                .Cells(32 + 56 * (j - 1), 86) = Right(ds(0).Item("サービス単位数合計").ToString, 1)
            Next

            For k = 1 To 2
                ' The public-funded total has only five cells, at columns 95 to 107, so at most
                ' five characters are placed; a longer value shows just its last character.
                .Cells(32 + 56 * (k - 1), 95) = IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 5, Left(ds(0).Item("公費対象単位数合計").ToString, 1), "")
                .Cells(32 + 56 * (k - 1), 98) = IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 5, Mid(ds(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 4, Left(ds(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(32 + 56 * (k - 1), 101) = IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 5, Mid(ds(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 4, Mid(ds(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 3, Left(ds(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(32 + 56 * (k - 1), 104) = IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 5, Mid(ds(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 4, Mid(ds(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 3, Mid(ds(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds(0).Item("公費対象単位数合計").ToString) = 2, Left(ds(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(32 + 56 * (k - 1), 107) = Right(ds(0).Item("公費対象単位数合計").ToString, 1)
                ' A value whose Val is 0 blanks all five cells, so "0", an empty value or
                ' non-numeric text prints nothing instead of a lone 0 in column 107.
                If Val(ds(0).Item("公費対象単位数合計").ToString) = 0 Then
                    .Cells(32 + 56 * (k - 1), 95) = ""
                    .Cells(32 + 56 * (k - 1), 98) = ""
                    .Cells(32 + 56 * (k - 1), 101) = ""
                    .Cells(32 + 56 * (k - 1), 104) = ""
                    .Cells(32 + 56 * (k - 1), 107) = ""
                End If
            Next

        End With

        ' Alerts are turned off so that SaveAs over the existing file does not stop on an
        ' overwrite prompt in the hidden instance.
        xlApp.DisplayAlerts = False

        ' Saving happens only on Excel version 12 or later, which writes the .xlsx format. On
        ' older versions the workbook is not saved.
        If xlApp.Version >= 12 Then
            ' In .NET, SpecialFolder.MyDocuments and Personal name the same folder, so this path
            ' equals the one opened above and SaveAs replaces that file.
            oBook_Name = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is used here; in this newly started instance, the workbook opened at
            ' the start is the active one.
            xlApp.ActiveWorkbook.SaveAs(oBook_Name)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) asks Excel to save changes, but the workbook has just been saved, so
            ' nothing further is written.
            xlApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on after saving, and the Finally turns them off again right
        ' before Quit.
        xlApp.DisplayAlerts = True
        Finally
            ' With alerts off, Quit discards any unsaved workbook without prompting. This happens
            ' when the version check skips saving or when an exception stops the fill, and in both
            ' cases the file on disk is left unchanged.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' After Quit, the Application object is passed to MRComObject as the last step, on
            ' every path out of the method.
            MRComObject(xlApp)
        End Try

    End Sub

End Module
