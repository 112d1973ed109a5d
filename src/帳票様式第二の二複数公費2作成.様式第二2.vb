' Fills a statement workbook already in the user's Documents folder with one row of the 様式第二
' table, read from an Access database by the month and number shown on 提供サービス_実績フォロー. The row is
' loaded into a DataTable, and the connection is closed before any cell is written. Each value is
' then split into single characters and placed in fixed cells of the first worksheet, once per
' copy. Circled choices are drawn as ovals at fixed point positions, taken from an option button
' on 利用者登録 and from the stop reason. The workbook is saved back under its own name, and Finally
' quits the hidden Excel instance.
Option Explicit On

Imports System.Data.OleDb

Partial Module 帳票様式第二の二複数公費2作成

    ''' <summary>
    ''' Fills the workbook already created for the recipient and month chosen on 提供サービス_実績フォロー. It
    ''' writes both copies of the statement from the first matching 様式第二 row, then saves the result
    ''' under the same name in Documents.
    ''' </summary>
    Public Sub 様式第二2()

        ' cn, da2 and dt2 serve a single query. Once dt2 is filled and cn is closed, everything
        ' that follows reads from the in-memory table, so the database connection is not held open
        ' during the Excel writes.
        Dim cn As OleDbConnection
        Dim da2 As OleDbDataAdapter
        Dim dt2 As DataTable


        ' app is the Excel instance this sub starts itself, and wbs, wb, xlSheets and xlWS are
        ' reached from it in that order. The save near the end goes through app.ActiveWorkbook,
        ' which depends on wb being the only workbook this instance has opened.
        Dim app As Microsoft.Office.Interop.Excel.Application
        Dim wb As Microsoft.Office.Interop.Excel.Workbook
        Dim wbs As Microsoft.Office.Interop.Excel.Workbooks
        ' s is used only to open the workbook. The save path is built again from the same two form
        ' fields, so both point at the same file as long as those fields do not change while the
        ' sub runs.
        Dim s As String
        Dim xlWS As Microsoft.Office.Interop.Excel.Worksheet
        ' xlSheets comes from wb.Worksheets rather than wb.Sheets, so chart sheets in the template
        ' are not counted when the first sheet is picked by position.
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets

        ' objShapes is taken from the worksheet once and reused for every oval. objShape is
        ' overwritten by each AddShape call and is only needed while that oval's fill and line are
        ' set.
        Dim objShape As Microsoft.Office.Interop.Excel.Shape
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes


        ' Excel is started before the Try. If it cannot be created, the exception leaves the sub
        ' without reaching Finally, and there is no instance to quit. Once it exists, any later
        ' failure still reaches the Quit in Finally.
        app = New Microsoft.Office.Interop.Excel.Application()
        Try
        ' wbs is the workbook collection of this new instance. It holds nothing until the Open
        ' below adds the statement file to it.
        wbs = app.Workbooks

        ' The name is built from the recipient name and month text exactly as the form shows them.
        ' Both must match the file the first step saved in Documents, and the save path at the end
        ' follows the same pattern.
        s = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly, so False opens the workbook for editing.
        wb = wbs.Open(s, , False)

        ' Excel collections are indexed from 1, so xlSheets(1) picks the first worksheet by its
        ' position in the tab order, not by its name. Reordering the template's sheets changes
        ' which sheet gets filled.
        xlSheets = wb.Worksheets
        ' Only the first worksheet is filled. Both copies sit on it, the second starting 62 rows
        ' below the first.
        xlWS = xlSheets(1)
        ' Keeping Excel hidden means the user sees no window while cells and ovals are written.
        ' The instance can be reached only through app, and Finally shuts it down.
        app.Visible = False

        app.Visible = False

        ' The Jet 4.0 OLE DB provider loads only into 32-bit processes, so the program must run as
        ' 32-bit for this connection to open. The database path is absolute and fixed, so the file
        ' has to sit in that folder on every machine that runs this.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" + _
        "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly, so Fill leaves it open afterwards and the Close
        ' below is what releases it. A Fill on a closed connection would open and close it by
        ' itself.
        cn.Open()
        ' Jet binds ? markers by position, not by name. The two parameters must be added in the
        ' same order as the markers in the WHERE clause.
        da2 = New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE " + _
                               "実施年月=? AND 整理番号 =?", cn)
        ' The month is passed exactly as the combo's text. The stored 実施年月 must use the same text
        ' form for any row to match, and a different format returns no rows.
        da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the number text into a Double, and text that does not start with digits
        ' becomes 0.
        da2.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' Columns are looked up below by name through the row indexer, so every name used, such as
        ' 計画単位数3, must exist in 様式第二. An unknown name throws part way through, and the cells
        ' written so far are not saved, because the save comes only after the With block.
        dt2 = New DataTable()
        ' Everything below reads only dt2(0). If no row matches the month and number, the first
        ' access to it fails before any cell is written.
        da2.Fill(dt2)
        ' Closing here, right after Fill, leaves the DataTable as a disconnected copy. Nothing
        ' below reads from cn again.
        cn.Close()

        ' Cells are addressed by the template's fixed row and column numbers. Copy i goes to row +
        ' 62 * (i - 1), so for i = 2 row 16 becomes 78. Inserting or deleting rows or columns in
        ' the template breaks every address here.
        With xlWS

            '２．認定有効期間
            Dim i As Integer

            ' The text is read at positions 2-3, 5-6 and 8, plus the last character, and positions
            ' 1, 4 and 7 are skipped. It must be nine characters: one leading character, then
            ' three two-digit groups split by single separators. With a longer text the last cell
            ' still gets the final character, not position 9.
            For i = 1 To 2
                ' For example, a stored value of A12-34-56 puts 1 and 2 into columns 28 and 32, 3
                ' and 4 into columns 40 and 44, and 5 and 6 into columns 52 and 56 of row 16. The
                ' same digits go into row 78 for the second copy.
                .Cells(16 + 62 * (i - 1), 28) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Mid(dt2(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 62 * (i - 1), 32) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Mid(dt2(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 62 * (i - 1), 40) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Mid(dt2(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 62 * (i - 1), 44) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Mid(dt2(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 62 * (i - 1), 52) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Mid(dt2(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 62 * (i - 1), 56) = IIf(IsDBNull(dt2(0)("認定有効期間終了").ToString), "", Right(dt2(0)("認定有効期間終了").ToString, 1))
            Next

            ' The ten digit cells are five columns apart, 95 to 140. Right always fills the last
            ' cell, so a nine-character value puts its last digit in both column 135 and column
            ' 140.
            For i = 1 To 2
                ' ２　居宅介護支援事業所
                .Cells(7 + 62 * (i - 1), 95) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Left(dt2(0)("請求事業者事業所番号").ToString, 1))
                ' For example, 1234567890 places one digit per cell, from 1 in column 95 to 0 in
                ' column 140. A null field reads as empty text through ToString, so all ten cells
                ' receive empty strings and any template text in them is replaced.
                .Cells(7 + 62 * (i - 1), 100) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 62 * (i - 1), 105) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 62 * (i - 1), 110) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 62 * (i - 1), 115) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 62 * (i - 1), 120) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 62 * (i - 1), 125) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 62 * (i - 1), 130) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 62 * (i - 1), 135) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 62 * (i - 1), 140) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Right(dt2(0)("請求事業者事業所番号").ToString, 1))
            Next


            ' Rows 7, 9, 11, 12 and 15 of each copy hold the office number, name, postal code,
            ' address and contact, all from the same row. Only the number and the postal code are
            ' split into single characters.
            For i = 1 To 2
                ' The name goes whole into one cell and nothing is trimmed, so the template has to
                ' give it room.
                .Cells(9 + 62 * (i - 1), 95) = IIf(IsDBNull(dt2(0)("請求事業者事業所名称").ToString), "", dt2(0)("請求事業者事業所名称").ToString)
            Next

            For i = 1 To 2
                ' Position 4 is skipped, so the value must be eight characters with a separator
                ' after the third digit. For example, "123-4567" puts 1, 2 and 3 into columns 99,
                ' 103 and 107, and 4 to 7 into columns 115 to 127. A value stored as seven bare
                ' digits loses its fourth digit and repeats its last.
                .Cells(11 + 62 * (i - 1), 99) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Left(dt2(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 62 * (i - 1), 103) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Mid(dt2(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 62 * (i - 1), 107) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Mid(dt2(0)("請求事業者郵便番号").ToString, 3, 1))
                ' Between columns 107 and 115 the step is eight instead of four. This matches the
                ' one character skipped between Mid(…, 3, 1) and Mid(…, 5, 1).
                .Cells(11 + 62 * (i - 1), 115) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Mid(dt2(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 62 * (i - 1), 119) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Mid(dt2(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 62 * (i - 1), 123) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Mid(dt2(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 62 * (i - 1), 127) = IIf(IsDBNull(dt2(0)("請求事業者郵便番号").ToString), "", Right(dt2(0)("請求事業者郵便番号").ToString, 1))
            Next

            For i = 1 To 2
                ' The address is written whole into column 95, like the name on row 9, so its
                ' length and layout are whatever is stored.
                .Cells(12 + 62 * (i - 1), 95) = IIf(IsDBNull(dt2(0)("請求事業者所在地").ToString), "", dt2(0)("請求事業者所在地").ToString)
            Next

            For i = 1 To 2
                ' The contact text goes to column 108 on row 15, further right than the other
                ' office fields, which start at column 95.
                .Cells(15 + 62 * (i - 1), 108) = IIf(IsDBNull(dt2(0)("請求事業者連絡先").ToString), "", dt2(0)("請求事業者連絡先").ToString)
            Next

            ' Options are marked by drawing ovals over the sheet rather than by writing cells.
            ' Positions are in points from the sheet's top-left corner, so they do not follow
            ' changes to cell sizes in the template. The second copy's oval sits 821.25 points
            ' lower, the vertical counterpart of the 62-row step (top 230.25 becomes 1051.5).
            objShapes = xlWS.Shapes
            ' The sheet must carry no ovals from an earlier fill. AddShape appends, and nothing
            ' here deletes existing shapes, so filling the same saved file a second time marks
            ' each choice twice.
            For i = 1 To 2
                ' Unchecked circles the option at 83.25 points and checked circles the one at
                ' 211.5. Exactly one of the two is marked on each copy.
                If 利用者登録.opt介護予防支援事業所作成.Checked = False Then
                    ' The oval is 12 by 12 points with its fill hidden, so the printed text inside
                    ' stays visible. The same three settings are repeated for every oval below.
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.25 + 821.25 * (i - 1), 12, 12)
                    With objShape
                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                Else
                    ' The choice is read from the option button on 利用者登録 as it stands when this
                    ' sub runs, not from dt2, so the mark reflects that form's current state
                    ' rather than the stored row. Checked moves the oval 128.25 points to the
                    ' right, from 83.25 to 211.5.
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.25 + 821.25 * (i - 1), 12, 12)
                    With objShape
                        .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
            Next


            ' 利用者等、１～３のセットは全項目
            For i = 1 To 2
                ' The same office number appears a second time on the form, here with digit cells
                ' four columns apart (37 to 73). The Right rule for short values applies as above.
                .Cells(19 + 62 * (i - 1), 37) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Left(dt2(0)("請求事業者事業所番号").ToString, 1))
                ' For example, 1234567890 puts 1 in column 37, 2 in column 41 and so on, up to 0
                ' in column 73. This is done on row 19 and again on row 81 for the second copy.
                .Cells(19 + 62 * (i - 1), 41) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 62 * (i - 1), 45) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 62 * (i - 1), 49) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 62 * (i - 1), 53) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 62 * (i - 1), 57) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 62 * (i - 1), 61) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 62 * (i - 1), 65) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 62 * (i - 1), 69) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Mid(dt2(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 62 * (i - 1), 73) = IIf(IsDBNull(dt2(0)("請求事業者事業所番号").ToString), "", Right(dt2(0)("請求事業者事業所番号").ToString, 1))
            Next

            ' 23　計画作成者事業所
            ' 利用者等、１～３のセットは全項目
            For i = 1 To 2
                ' The plan office name shares row 19 with the digit cells just written. It starts
                ' at column 96, well after the last digit cell at column 73.
                .Cells(19 + 62 * (i - 1), 96) = IIf(IsDBNull(dt2(0)("居宅サービス計画事業所名称").ToString), "", dt2(0)("居宅サービス計画事業所名称").ToString)
            Next

            ' 受給開始日
            For i = 1 To 2
                ' This uses the same nine-character layout as the certification end date:
                ' positions 2-3, 5-6, 8 and the last character. The digit cells here are six
                ' columns apart.
                .Cells(22 + 62 * (i - 1), 19) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Mid(dt2(0)("受給開始日").ToString, 2, 1))
                ' The step from column 25 to 37 is twelve, not six, matching the separator at
                ' position 4 that is skipped in the text. The same gap appears between 43 and 55
                ' for position 7.
                .Cells(22 + 62 * (i - 1), 25) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Mid(dt2(0)("受給開始日").ToString, 3, 1))

                .Cells(22 + 62 * (i - 1), 37) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Mid(dt2(0)("受給開始日").ToString, 5, 1))
                .Cells(22 + 62 * (i - 1), 43) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Mid(dt2(0)("受給開始日").ToString, 6, 1))
                .Cells(22 + 62 * (i - 1), 55) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Mid(dt2(0)("受給開始日").ToString, 8, 1))
                .Cells(22 + 62 * (i - 1), 61) = IIf(IsDBNull(dt2(0)("受給開始日").ToString), "", Right(dt2(0)("受給開始日").ToString, 1))
            Next

            ' 受給中止日
            For i = 1 To 2
                ' The layout rule is the same as for 受給開始日.
                .Cells(22 + 62 * (i - 1), 91) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Mid(dt2(0)("受給中止日").ToString, 2, 1))
                .Cells(22 + 62 * (i - 1), 97) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Mid(dt2(0)("受給中止日").ToString, 3, 1))
                .Cells(22 + 62 * (i - 1), 109) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Mid(dt2(0)("受給中止日").ToString, 5, 1))
                .Cells(22 + 62 * (i - 1), 115) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Mid(dt2(0)("受給中止日").ToString, 6, 1))
                .Cells(22 + 62 * (i - 1), 127) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Mid(dt2(0)("受給中止日").ToString, 8, 1))
                .Cells(22 + 62 * (i - 1), 133) = IIf(IsDBNull(dt2(0)("受給中止日").ToString), "", Right(dt2(0)("受給中止日").ToString, 1))
            Next

            ' 中止理由
            Dim Kubun As String
            ' Each reason code has its own horizontal oval position on the line at 296.25 points,
            ' or 1117.5 on the second copy. Codes other than 1 and 3 to 8, including "2" and
            ' empty, draw nothing.
            For i = 1 To 2
                ' Kubun is read again for each copy, so both copies get the oval for the same
                ' code. For example, 4 draws an oval at 151.5 points across on the 296.25 line of
                ' copy 1, and at the same x on the 1117.5 line of copy 2.
                If Not IsDBNull(dt2(0)("中止理由").ToString) Then
                    Kubun = dt2(0)("中止理由").ToString
                    ' The comparison is on exact text, so "01" or " 1" draws no oval.
                    If Kubun = "1" Then
                        ' The x positions rise with the code: 45 for 1, then 85.5, 151.5, 183.75,
                        ' 225, 324 and 423 for 3 to 8. Only the x value differs between branches,
                        ' so moving one option on the template means changing just that branch's
                        ' first number.
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With

                    ElseIf Kubun = "3" Then
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    ElseIf Kubun = "4" Then
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    ElseIf Kubun = "5" Then
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    ElseIf Kubun = "6" Then
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    ElseIf Kubun = "7" Then
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    ElseIf Kubun = "8" Then
                        ' ElseIf makes the branches exclusive, so a code draws at most one oval
                        ' per copy. Supporting another code means adding a branch with its own x
                        ' position.
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + 821.25 * (i - 1), 12, 12)
                        With objShape
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                End If
            Next

            'サービス種類
            For i = 1 To 2
                ' For two-character codes the first character goes to column 25 and the last to
                ' column 29. A one-character value appears in both cells, because Left and Right
                ' then return the same character.
                If Not IsDBNull(dt2(0)("サービス種類1").ToString) Then
                    ' For example, 12 puts 1 in column 25 and 2 in column 29 on row 41, or on row
                    ' 103 for the second copy. A value of three or more characters writes only its
                    ' first and last characters.
                    .Cells(41 + 62 * (i - 1), 25) = Left(dt2(0)("サービス種類1").ToString, 1)
                    .Cells(41 + 62 * (i - 1), 29) = Right(dt2(0)("サービス種類1").ToString, 1)
                Else
                    .Cells(41 + 62 * (i - 1), 25) = ""
                    .Cells(41 + 62 * (i - 1), 29) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス種類2").ToString) Then
                    ' The four service kinds sit in blocks 24 columns apart, starting at columns
                    ' 25, 49, 73 and 97. Each block's second character is four columns to the
                    ' right.
                    .Cells(41 + 62 * (i - 1), 49) = Left(dt2(0)("サービス種類2").ToString, 1)
                    ' Left and Right work on the whole text, so a code stored with a trailing
                    ' space writes that space to column 53 instead of its second character.
                    .Cells(41 + 62 * (i - 1), 53) = Right(dt2(0)("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + 62 * (i - 1), 49) = ""
                    .Cells(41 + 62 * (i - 1), 53) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス種類3").ToString) Then
                    .Cells(41 + 62 * (i - 1), 73) = Left(dt2(0)("サービス種類3").ToString, 1)
                    .Cells(41 + 62 * (i - 1), 77) = Right(dt2(0)("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + 62 * (i - 1), 73) = ""
                    .Cells(41 + 62 * (i - 1), 77) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス種類4").ToString) Then
                    .Cells(41 + 62 * (i - 1), 97) = Left(dt2(0)("サービス種類4").ToString, 1)
                    .Cells(41 + 62 * (i - 1), 101) = Right(dt2(0)("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + 62 * (i - 1), 97) = ""
                    .Cells(41 + 62 * (i - 1), 101) = ""
                End If
            Next

            '名称
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("名称1").ToString) Then
                    ' Each name lands four columns after its code's second cell, at columns 33,
                    ' 57, 81 and 105. Name n therefore sits between service kind n and service
                    ' kind n + 1 on row 41.
                    .Cells(41 + 62 * (i - 1), 33) = dt2(0)("名称1").ToString
                Else
                    .Cells(41 + 62 * (i - 1), 33) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("名称2").ToString) Then
                    .Cells(41 + 62 * (i - 1), 57) = dt2(0)("名称2").ToString
                Else
                    .Cells(41 + 62 * (i - 1), 57) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("名称3").ToString) Then
                    .Cells(41 + 62 * (i - 1), 81) = dt2(0)("名称3").ToString
                Else
                    .Cells(41 + 62 * (i - 1), 81) = ""
                End If
            Next

            '名称
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("名称4").ToString) Then
                    .Cells(41 + 62 * (i - 1), 105) = dt2(0)("名称4").ToString
                Else
                    .Cells(41 + 62 * (i - 1), 105) = ""
                End If
            Next

            'サービス日数
            For i = 1 To 2
                ' This is split into a tens cell and a units cell, so a one-digit count such as
                ' "5" leaves the tens cell blank.
                If Not IsDBNull(dt2(0)("サービス実日数1").ToString) Then
                    ' For example, 15 writes 1 to column 25 and 5 to column 29. Only a length of
                    ' exactly 2 fills the tens cell, so a value of three or more characters leaves
                    ' it blank and keeps only its last character.
                    .Cells(42 + 62 * (i - 1), 25) = IIf(Len(dt2(0)("サービス実日数1").ToString) = 2, Left(dt2(0)("サービス実日数1").ToString, 1), "")
                    .Cells(42 + 62 * (i - 1), 29) = Right(dt2(0)("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + 62 * (i - 1), 25) = ""
                    .Cells(42 + 62 * (i - 1), 29) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス実日数2").ToString) Then
                    ' Day counts two to four follow the first column's rule in blocks starting at
                    ' columns 49, 73 and 97. Each units cell is four columns to the right of its
                    ' tens cell.
                    .Cells(42 + 62 * (i - 1), 49) = IIf(Len(dt2(0)("サービス実日数2").ToString) = 2, Left(dt2(0)("サービス実日数2").ToString, 1), "")
                    .Cells(42 + 62 * (i - 1), 53) = Right(dt2(0)("サービス実日数2").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス実日数3").ToString) Then
                    .Cells(42 + 62 * (i - 1), 73) = IIf(Len(dt2(0)("サービス実日数3").ToString) = 2, Left(dt2(0)("サービス実日数3").ToString, 1), "")
                    .Cells(42 + 62 * (i - 1), 77) = Right(dt2(0)("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + 62 * (i - 1), 73) = ""
                    .Cells(42 + 62 * (i - 1), 77) = ""
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("サービス実日数4").ToString) Then
                    ' For example, 8 leaves column 97 blank and puts 8 in column 101, on row 42 or
                    ' on row 104 for the second copy.
                    .Cells(42 + 62 * (i - 1), 97) = IIf(Len(dt2(0)("サービス実日数4").ToString) = 2, Left(dt2(0)("サービス実日数4").ToString, 1), "")
                    .Cells(42 + 62 * (i - 1), 101) = Right(dt2(0)("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + 62 * (i - 1), 97) = ""
                    .Cells(42 + 62 * (i - 1), 101) = ""
                End If
            Next

            '計画単位数
            Dim moji_len As Integer
            ' Units are right-aligned in six digit cells four columns apart (25 to 45), and unused
            ' leading cells are blanked. For example, "12345" leaves column 25 blank and puts 1,
            ' 2, 3, 4 and 5 into columns 29 to 45. Lengths 1 to 6 are handled here. A value of
            ' more than 6 characters leaves these cells as the template has them.
            For i = 1 To 2
                ' Row 43 holds planned units for the four services, in blocks starting at columns
                ' 25, 49, 73 and 97. This first block chooses its layout from separate length
                ' tests, unlike the nested IIf form used by the other three.
                If Not IsDBNull(dt2(0)("計画単位数1").ToString) Then
                    ' This is the text length, so any separators or spaces in the stored value are
                    ' counted as digits.
                    moji_len = Len(dt2(0)("計画単位数1").ToString)
                    ' The tests are separate If statements rather than ElseIf, but their lengths
                    ' exclude each other, so at most one block writes the cells.
                    If moji_len = 6 Then
                        .Cells(43 + 62 * (i - 1), 25) = Left(dt2(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (i - 1), 29) = Mid(dt2(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (i - 1), 33) = Mid(dt2(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (i - 1), 37) = Mid(dt2(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 62 * (i - 1), 41) = Mid(dt2(0)("計画単位数1").ToString, 5, 1)
                        .Cells(43 + 62 * (i - 1), 45) = Right(dt2(0)("計画単位数1").ToString, 1)
                    End If
                    If moji_len = 5 Then
                        .Cells(43 + 62 * (i - 1), 25) = ""
                        .Cells(43 + 62 * (i - 1), 29) = Left(dt2(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (i - 1), 33) = Mid(dt2(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (i - 1), 37) = Mid(dt2(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (i - 1), 41) = Mid(dt2(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 62 * (i - 1), 45) = Right(dt2(0)("計画単位数1").ToString, 1)
                    End If
                    ' For example, 1234 blanks columns 25 and 29 and puts 1, 2, 3 and 4 into
                    ' columns 33, 37, 41 and 45.
                    If moji_len = 4 Then
                        .Cells(43 + 62 * (i - 1), 25) = ""
                        .Cells(43 + 62 * (i - 1), 29) = ""
                        .Cells(43 + 62 * (i - 1), 33) = Left(dt2(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (i - 1), 37) = Mid(dt2(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (i - 1), 41) = Mid(dt2(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (i - 1), 45) = Right(dt2(0)("計画単位数1").ToString, 1)
                    End If
                    ' For example, 250 blanks columns 25 to 33 and puts 2, 5 and 0 into columns
                    ' 37, 41 and 45.
                    If moji_len = 3 Then
                        .Cells(43 + 62 * (i - 1), 25) = ""
                        .Cells(43 + 62 * (i - 1), 29) = ""
                        .Cells(43 + 62 * (i - 1), 33) = ""
                        .Cells(43 + 62 * (i - 1), 37) = Left(dt2(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (i - 1), 41) = Mid(dt2(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (i - 1), 45) = Right(dt2(0)("計画単位数1").ToString, 1)
                    End If
                    ' This block also covers lengths 2, 1 and 0. For example, 45 blanks columns 25
                    ' to 37 and writes 4 to column 41 and 5 to column 45. Empty text blanks all
                    ' six cells, because Right of empty text is empty.
                    If moji_len < 3 Then
                        .Cells(43 + 62 * (i - 1), 25) = ""
                        .Cells(43 + 62 * (i - 1), 29) = ""
                        .Cells(43 + 62 * (i - 1), 33) = ""
                        .Cells(43 + 62 * (i - 1), 37) = ""
                        ' IIf evaluates Left even when the length is 1. This does no harm, because
                        ' Left of a one-character text returns that character.
                        .Cells(43 + 62 * (i - 1), 41) = IIf(moji_len = 2, Left(dt2(0)("計画単位数1").ToString, 1), "")
                        .Cells(43 + 62 * (i - 1), 45) = Right(dt2(0)("計画単位数1").ToString, 1)
                    End If
                End If
            Next

            ' The same right alignment is written as a nested IIf per cell: a cell gets a digit
            ' only when the length puts one there, otherwise a blank. IIf evaluates every
            ' argument, which works only because Left and Mid return empty text rather than
            ' failing when the position is past the end. Lengths 1 and 2 are covered too: "45"
            ' blanks columns 49 to 61 and puts 4 in column 65 and 5 in column 69. A value longer
            ' than 6 blanks the first five cells and writes only its last digit.
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("計画単位数2").ToString) Then
                    ' For example, 123 has length 3, so columns 49, 53 and 57 fall through every
                    ' test and are blanked. Column 61 takes Left, which is 1, column 65 takes
                    ' Mid(…, 2, 1), which is 2, and column 69 takes the last character, 3.
                    .Cells(43 + 62 * (i - 1), 49) = IIf(Len(dt2(0)("計画単位数2").ToString) = 6, Left(dt2(0)("計画単位数2").ToString, 1), "")
                    .Cells(43 + 62 * (i - 1), 53) = IIf(Len(dt2(0)("計画単位数2").ToString) = 6, Mid(dt2(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数2").ToString) = 5, Left(dt2(0)("計画単位数2").ToString, 1), ""))
                    .Cells(43 + 62 * (i - 1), 57) = IIf(Len(dt2(0)("計画単位数2").ToString) = 6, Mid(dt2(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt2(0)("計画単位数2").ToString) = 5, Mid(dt2(0)("計画単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数2").ToString) = 4, Left(dt2(0)("計画単位数2").ToString, 1), "")))
                    .Cells(43 + 62 * (i - 1), 61) = IIf(Len(dt2(0)("計画単位数2").ToString) = 6, Mid(dt2(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt2(0)("計画単位数2").ToString) = 5, Mid(dt2(0)("計画単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数2").ToString) = 4, Mid(dt2(0)("計画単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数2").ToString) = 3, Left(dt2(0)("計画単位数2").ToString, 1), ""))))
                    .Cells(43 + 62 * (i - 1), 65) = IIf(Len(dt2(0)("計画単位数2").ToString) = 6, Mid(dt2(0)("計画単位数2").ToString, 5, 1), IIf(Len(dt2(0)("計画単位数2").ToString) = 5, Mid(dt2(0)("計画単位数2").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("計画単位数2").ToString) = 4, Mid(dt2(0)("計画単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数2").ToString) = 3, Mid(dt2(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数2").ToString) = 2, Left(dt2(0)("計画単位数2").ToString, 1), "")))))
                    ' The last cell is written for every length. This is how a one-character value
                    ' still appears, in column 69 alone.
                    .Cells(43 + 62 * (i - 1), 69) = Right(dt2(0)("計画単位数2").ToString, 1)
                End If
            Next

            ' This uses the same IIf alignment as 計画単位数2, in columns 73 to 93.
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("計画単位数3").ToString) Then
                    ' For example, 1234 leaves columns 73 and 77 blank and puts 1, 2, 3 and 4 into
                    ' columns 81, 85, 89 and 93.
                    .Cells(43 + 62 * (i - 1), 73) = IIf(Len(dt2(0)("計画単位数3").ToString) = 6, Left(dt2(0)("計画単位数3").ToString, 1), "")
                    .Cells(43 + 62 * (i - 1), 77) = IIf(Len(dt2(0)("計画単位数3").ToString) = 6, Mid(dt2(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数3").ToString) = 5, Left(dt2(0)("計画単位数3").ToString, 1), ""))
                    .Cells(43 + 62 * (i - 1), 81) = IIf(Len(dt2(0)("計画単位数3").ToString) = 6, Mid(dt2(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt2(0)("計画単位数3").ToString) = 5, Mid(dt2(0)("計画単位数3").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数3").ToString) = 4, Left(dt2(0)("計画単位数3").ToString, 1), "")))
                    .Cells(43 + 62 * (i - 1), 85) = IIf(Len(dt2(0)("計画単位数3").ToString) = 6, Mid(dt2(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt2(0)("計画単位数3").ToString) = 5, Mid(dt2(0)("計画単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数3").ToString) = 4, Mid(dt2(0)("計画単位数3").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数3").ToString) = 3, Left(dt2(0)("計画単位数3").ToString, 1), ""))))
                    .Cells(43 + 62 * (i - 1), 89) = IIf(Len(dt2(0)("計画単位数3").ToString) = 6, Mid(dt2(0)("計画単位数3").ToString, 5, 1), IIf(Len(dt2(0)("計画単位数3").ToString) = 5, Mid(dt2(0)("計画単位数3").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("計画単位数3").ToString) = 4, Mid(dt2(0)("計画単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数3").ToString) = 3, Mid(dt2(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数3").ToString) = 2, Left(dt2(0)("計画単位数3").ToString, 1), "")))))
                    .Cells(43 + 62 * (i - 1), 93) = Right(dt2(0)("計画単位数3").ToString, 1)
                End If
            Next

            ' This uses the same IIf alignment as 計画単位数2, in columns 97 to 117.
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("計画単位数4").ToString) Then
                    ' For example, 100000 has length 6, so column 97 takes 1 and columns 101 to
                    ' 117 take the five zeros. If the column holds a number, ToString gives its
                    ' digits without leading zeros, and that digit count picks the layout.
                    .Cells(43 + 62 * (i - 1), 97) = IIf(Len(dt2(0)("計画単位数4").ToString) = 6, Left(dt2(0)("計画単位数4").ToString, 1), "")
                    .Cells(43 + 62 * (i - 1), 101) = IIf(Len(dt2(0)("計画単位数4").ToString) = 6, Mid(dt2(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数4").ToString) = 5, Left(dt2(0)("計画単位数4").ToString, 1), ""))
                    .Cells(43 + 62 * (i - 1), 105) = IIf(Len(dt2(0)("計画単位数4").ToString) = 6, Mid(dt2(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt2(0)("計画単位数4").ToString) = 5, Mid(dt2(0)("計画単位数4").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数4").ToString) = 4, Left(dt2(0)("計画単位数4").ToString, 1), "")))
                    .Cells(43 + 62 * (i - 1), 109) = IIf(Len(dt2(0)("計画単位数4").ToString) = 6, Mid(dt2(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt2(0)("計画単位数4").ToString) = 5, Mid(dt2(0)("計画単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数4").ToString) = 4, Mid(dt2(0)("計画単位数4").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("計画単位数4").ToString) = 3, Left(dt2(0)("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + 62 * (i - 1), 113) = IIf(Len(dt2(0)("計画単位数4").ToString) = 6, Mid(dt2(0)("計画単位数4").ToString, 5, 1), IIf(Len(dt2(0)("計画単位数4").ToString) = 5, Mid(dt2(0)("計画単位数4").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("計画単位数4").ToString) = 4, Mid(dt2(0)("計画単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("計画単位数4").ToString) = 3, Mid(dt2(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt2(0)("計画単位数4").ToString) = 2, Left(dt2(0)("計画単位数4").ToString, 1), "")))))
                    .Cells(43 + 62 * (i - 1), 117) = Right(dt2(0)("計画単位数4").ToString, 1)
                End If
            Next

            '' 限度額管理対象単位数
            For i = 1 To 2
                ' This uses the same length-keyed blocks as 計画単位数1, for lengths 1 to 6.
                If Not IsDBNull(dt2(0)("限度額管理対象単位数1").ToString) Then

                    ' The length is worked out again in each test instead of being kept in a
                    ' variable as moji_len is for 計画単位数1, and the outcome is the same. For
                    ' example, 12345 blanks column 25 and puts 1 to 5 into columns 29 to 45 of row
                    ' 44.
                    If Len(dt2(0)("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + 62 * (i - 1), 25) = Left(dt2(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (i - 1), 29) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (i - 1), 33) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (i - 1), 37) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 62 * (i - 1), 41) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + 62 * (i - 1), 45) = Right(dt2(0)("限度額管理対象単位数1").ToString, 1)
                    End If

                    If Len(dt2(0)("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + 62 * (i - 1), 25) = ""
                        .Cells(44 + 62 * (i - 1), 29) = Left(dt2(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (i - 1), 33) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (i - 1), 37) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (i - 1), 41) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 62 * (i - 1), 45) = Right(dt2(0)("限度額管理対象単位数1").ToString, 1)
                    End If

                    If Len(dt2(0)("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + 62 * (i - 1), 25) = ""
                        .Cells(44 + 62 * (i - 1), 29) = ""
                        .Cells(44 + 62 * (i - 1), 33) = Left(dt2(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (i - 1), 37) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (i - 1), 41) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (i - 1), 45) = Right(dt2(0)("限度額管理対象単位数1").ToString, 1)
                    End If

                    If Len(dt2(0)("限度額管理対象単位数1").ToString) = 3 Then
                        .Cells(44 + 62 * (i - 1), 25) = ""
                        .Cells(44 + 62 * (i - 1), 29) = ""
                        .Cells(44 + 62 * (i - 1), 33) = ""
                        .Cells(44 + 62 * (i - 1), 37) = Left(dt2(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (i - 1), 41) = Mid(dt2(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (i - 1), 45) = Right(dt2(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt2(0)("限度額管理対象単位数1").ToString) < 3 Then
                        .Cells(44 + 62 * (i - 1), 25) = ""
                        .Cells(44 + 62 * (i - 1), 29) = ""
                        .Cells(44 + 62 * (i - 1), 33) = ""
                        .Cells(44 + 62 * (i - 1), 37) = ""
                        ' For example, 30 blanks columns 25 to 37 and puts 3 in column 41 and 0 in
                        ' column 45 of row 44.
                        .Cells(44 + 62 * (i - 1), 41) = IIf(Len(dt2(0)("限度額管理対象単位数1").ToString) = 2, Left(dt2(0)("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + 62 * (i - 1), 45) = Right(dt2(0)("限度額管理対象単位数1").ToString, 1)
                    End If

                End If
            Next

            ' This uses the same IIf alignment as 計画単位数2, on row 44.
            For i = 1 To 2
                If Not IsDBNull(dt2(0)("限度額管理対象単位数2").ToString) Then

                    ' For example, 7 has length 1, so columns 49 to 65 are blanked and only column
                    ' 69 receives 7.
                    .Cells(44 + 62 * (i - 1), 49) = IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 6, Left(dt2(0)("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + 62 * (i - 1), 53) = IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 5, Left(dt2(0)("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + 62 * (i - 1), 57) = IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 4, Left(dt2(0)("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + 62 * (i - 1), 61) = IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 3, Left(dt2(0)("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + 62 * (i - 1), 65) = IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数2").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 3, Mid(dt2(0)("限度額管理対象単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数2").ToString) = 2, Left(dt2(0)("限度額管理対象単位数2").ToString, 1), "")))))
                    ' Right is written whatever the length, so column 69 receives the last
                    ' character of every non-empty value.
                    .Cells(44 + 62 * (i - 1), 69) = Right(dt2(0)("限度額管理対象単位数2").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("限度額管理対象単位数3").ToString) Then

                    ' For example, 98765 leaves column 73 blank and puts 9, 8, 7, 6 and 5 into
                    ' columns 77 to 93 of row 44.
                    .Cells(44 + 62 * (i - 1), 73) = IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 6, Left(dt2(0)("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + 62 * (i - 1), 77) = IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 5, Left(dt2(0)("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + 62 * (i - 1), 81) = IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数3").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 4, Left(dt2(0)("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + 62 * (i - 1), 85) = IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 3, Left(dt2(0)("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + 62 * (i - 1), 89) = IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数3").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 3, Mid(dt2(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数3").ToString) = 2, Left(dt2(0)("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + 62 * (i - 1), 93) = Right(dt2(0)("限度額管理対象単位数3").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("限度額管理対象単位数4").ToString) Then

                    ' This is the last limit-managed block, at columns 97 to 117. The row 44
                    ' blocks are 24 columns apart, like those on row 43.
                    .Cells(44 + 62 * (i - 1), 97) = IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 6, Left(dt2(0)("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + 62 * (i - 1), 101) = IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 5, Left(dt2(0)("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + 62 * (i - 1), 105) = IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数4").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 4, Left(dt2(0)("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + 62 * (i - 1), 109) = IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 3, Left(dt2(0)("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + 62 * (i - 1), 113) = IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt2(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt2(0)("限度額管理対象単位数4").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt2(0)("限度額管理対象単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 3, Mid(dt2(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt2(0)("限度額管理対象単位数4").ToString) = 2, Left(dt2(0)("限度額管理対象単位数4").ToString, 1), "")))))
                    .Cells(44 + 62 * (i - 1), 117) = Right(dt2(0)("限度額管理対象単位数4").ToString, 1)
                End If
            Next

            '給付単位

            For i = 1 To 2
                ' Unlike the first column of planned and limit-managed units, this column uses the
                ' IIf form, so one- and two-character values are written too.
                If Not IsDBNull(dt2(0)("給付単位数1").ToString) Then

                    ' For example, 123456 puts 1 in column 25 and 2 to 6 in columns 29 to 45 of
                    ' row 48, or of row 110 for the second copy.
                    .Cells(48 + 62 * (i - 1), 25) = IIf(Len(dt2(0)("給付単位数1").ToString) = 6, Left(dt2(0)("給付単位数1").ToString, 1), "")
                    .Cells(48 + 62 * (i - 1), 29) = IIf(Len(dt2(0)("給付単位数1").ToString) = 6, Mid(dt2(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数1").ToString) = 5, Left(dt2(0)("給付単位数1").ToString, 1), ""))
                    .Cells(48 + 62 * (i - 1), 33) = IIf(Len(dt2(0)("給付単位数1").ToString) = 6, Mid(dt2(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt2(0)("給付単位数1").ToString) = 5, Mid(dt2(0)("給付単位数1").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数1").ToString) = 4, Left(dt2(0)("給付単位数1").ToString, 1), "")))
                    .Cells(48 + 62 * (i - 1), 37) = IIf(Len(dt2(0)("給付単位数1").ToString) = 6, Mid(dt2(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt2(0)("給付単位数1").ToString) = 5, Mid(dt2(0)("給付単位数1").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数1").ToString) = 4, Mid(dt2(0)("給付単位数1").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数1").ToString) = 3, Left(dt2(0)("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + 62 * (i - 1), 41) = IIf(Len(dt2(0)("給付単位数1").ToString) = 6, Mid(dt2(0)("給付単位数1").ToString, 5, 1), IIf(Len(dt2(0)("給付単位数1").ToString) = 5, Mid(dt2(0)("給付単位数1").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("給付単位数1").ToString) = 4, Mid(dt2(0)("給付単位数1").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数1").ToString) = 3, Mid(dt2(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数1").ToString) = 2, Left(dt2(0)("給付単位数1").ToString, 1), "")))))
                    ' Column 45 takes the last character for every length, the same column as the
                    ' last planned-units and limit-managed cells on rows 43 and 44.
                    .Cells(48 + 62 * (i - 1), 45) = Right(dt2(0)("給付単位数1").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("給付単位数2").ToString) Then

                    ' Row 48 uses the same four-block spacing as rows 43 and 44, so each service's
                    ' benefit units occupy the same columns as its planned and limit-managed
                    ' figures.
                    .Cells(48 + 62 * (i - 1), 49) = IIf(Len(dt2(0)("給付単位数2").ToString) = 6, Left(dt2(0)("給付単位数2").ToString, 1), "")
                    .Cells(48 + 62 * (i - 1), 53) = IIf(Len(dt2(0)("給付単位数2").ToString) = 6, Mid(dt2(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数2").ToString) = 5, Left(dt2(0)("給付単位数2").ToString, 1), ""))
                    .Cells(48 + 62 * (i - 1), 57) = IIf(Len(dt2(0)("給付単位数2").ToString) = 6, Mid(dt2(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt2(0)("給付単位数2").ToString) = 5, Mid(dt2(0)("給付単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数2").ToString) = 4, Left(dt2(0)("給付単位数2").ToString, 1), "")))
                    .Cells(48 + 62 * (i - 1), 61) = IIf(Len(dt2(0)("給付単位数2").ToString) = 6, Mid(dt2(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt2(0)("給付単位数2").ToString) = 5, Mid(dt2(0)("給付単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数2").ToString) = 4, Mid(dt2(0)("給付単位数2").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数2").ToString) = 3, Left(dt2(0)("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + 62 * (i - 1), 65) = IIf(Len(dt2(0)("給付単位数2").ToString) = 6, Mid(dt2(0)("給付単位数2").ToString, 5, 1), IIf(Len(dt2(0)("給付単位数2").ToString) = 5, Mid(dt2(0)("給付単位数2").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("給付単位数2").ToString) = 4, Mid(dt2(0)("給付単位数2").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数2").ToString) = 3, Mid(dt2(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数2").ToString) = 2, Left(dt2(0)("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + 62 * (i - 1), 69) = Right(dt2(0)("給付単位数2").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("給付単位数3").ToString) Then

                    .Cells(48 + 62 * (i - 1), 73) = IIf(Len(dt2(0)("給付単位数3").ToString) = 6, Left(dt2(0)("給付単位数3").ToString, 1), "")
                    .Cells(48 + 62 * (i - 1), 77) = IIf(Len(dt2(0)("給付単位数3").ToString) = 6, Mid(dt2(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 5, Left(dt2(0)("給付単位数3").ToString, 1), ""))
                    .Cells(48 + 62 * (i - 1), 81) = IIf(Len(dt2(0)("給付単位数3").ToString) = 6, Mid(dt2(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 5, Mid(dt2(0)("給付単位数3").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数3").ToString) = 4, Left(dt2(0)("給付単位数3").ToString, 1), "")))
                    .Cells(48 + 62 * (i - 1), 85) = IIf(Len(dt2(0)("給付単位数3").ToString) = 6, Mid(dt2(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 5, Mid(dt2(0)("給付単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数3").ToString) = 4, Mid(dt2(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 3, Left(dt2(0)("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + 62 * (i - 1), 89) = IIf(Len(dt2(0)("給付単位数3").ToString) = 6, Mid(dt2(0)("給付単位数3").ToString, 5, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 5, Mid(dt2(0)("給付単位数3").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("給付単位数3").ToString) = 4, Mid(dt2(0)("給付単位数3").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数3").ToString) = 3, Mid(dt2(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数3").ToString) = 2, Left(dt2(0)("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + 62 * (i - 1), 93) = Right(dt2(0)("給付単位数3").ToString, 1)
                End If
            Next

            For i = 1 To 2
                If Not IsDBNull(dt2(0)("給付単位数4").ToString) Then

                    ' For example, 50 blanks columns 97 to 109 and writes 5 to column 113 and 0 to
                    ' column 117.
                    .Cells(48 + 62 * (i - 1), 97) = IIf(Len(dt2(0)("給付単位数4").ToString) = 6, Left(dt2(0)("給付単位数4").ToString, 1), "")
                    .Cells(48 + 62 * (i - 1), 101) = IIf(Len(dt2(0)("給付単位数4").ToString) = 6, Mid(dt2(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 5, Left(dt2(0)("給付単位数4").ToString, 1), ""))
                    .Cells(48 + 62 * (i - 1), 105) = IIf(Len(dt2(0)("給付単位数4").ToString) = 6, Mid(dt2(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 5, Mid(dt2(0)("給付単位数4").ToString, 2, 1), _
                                                        IIf(Len(dt2(0)("給付単位数4").ToString) = 4, Left(dt2(0)("給付単位数4").ToString, 1), "")))
                    .Cells(48 + 62 * (i - 1), 109) = IIf(Len(dt2(0)("給付単位数4").ToString) = 6, Mid(dt2(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 5, Mid(dt2(0)("給付単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数4").ToString) = 4, Mid(dt2(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 3, Left(dt2(0)("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + 62 * (i - 1), 113) = IIf(Len(dt2(0)("給付単位数4").ToString) = 6, Mid(dt2(0)("給付単位数4").ToString, 5, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 5, Mid(dt2(0)("給付単位数4").ToString, 4, 1), _
                                                        IIf(Len(dt2(0)("給付単位数4").ToString) = 4, Mid(dt2(0)("給付単位数4").ToString, 3, 1), _
                                                        IIf(Len(dt2(0)("給付単位数4").ToString) = 3, Mid(dt2(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt2(0)("給付単位数4").ToString) = 2, Left(dt2(0)("給付単位数4").ToString, 1), "")))))
                    ' This is the last cell written. After it the With block ends, and nothing
                    ' more is read from dt2.
                    .Cells(48 + 62 * (i - 1), 117) = Right(dt2(0)("給付単位数4").ToString, 1)
                End If
            Next

        End With


        ' This suppresses Excel's overwrite prompt, so an existing file of the same name in
        ' Documents is replaced without asking.
        app.DisplayAlerts = False

        ' Below version 12 the workbook is not saved to Documents.
        If app.Version >= 12.0 Then
            ' Personal is the user's Documents folder. The filled workbook is saved back there.
            Dim name As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the one opened above because this Excel instance was created here
            ' and opened no other workbook.
            app.ActiveWorkbook.SaveAs(name)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the workbook is bound to the Documents path, so saving on close writes
            ' there again.
            app.ActiveWorkbook.Close(True)
        End If

        ' Alerts are switched back on once the save has finished on the normal path. Finally turns
        ' them off again before Quit.
        app.DisplayAlerts = True
        Finally
            ' With alerts off, Quit closes any workbook still open without asking to save. When
            ' filling fails part way, the file in Documents keeps its earlier content and the
            ' partly filled sheet is dropped.
            app.DisplayAlerts = False
            ' Quit is reached on both the normal path and the failing path, and it closes the
            ' hidden instance started above the Try.
            app.Quit()
            ' app is passed to MRComObject only after Quit, when nothing below still needs the
            ' instance.
            MRComObject(app)
        End Try

    End Sub
End Module
