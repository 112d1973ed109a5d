' Fills an existing Excel workbook in the user's Documents folder with one 様式第三 record read from
' an Access database, then saves it back under the same name. A hidden Excel instance opens the
' workbook. The record matching the month and 整理番号 on 提供サービス_実績フォロー is read and written into three
' stacked page blocks of the first sheet, mostly one character per cell. The steps run in a fixed
' order: open the workbook, query, stop early if no row matches, fill cells and draw ovals, then
' save and close. Once Excel has started, the Finally block quits it on every path out.
Option Explicit On

Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Partial Module 帳票様式第三複数公費3作成
    ''' <summary>
    ''' Fills the workbook for the person and month shown on 提供サービス_実績フォロー. One 様式第三 record is
    ''' written into three page blocks stacked down one sheet. Most values repeat in every block;
    ''' the 公費 rates and claim cells differ per block. Every row number in the loops below is a
    ''' block-1 row. サービス提供証明書3 has the same layout and is filled under its own name (帳票名).
    ''' </summary>
    Public Sub 様式第三2(Optional ByVal 帳票名 As String = "居宅サービス介護給付費明細書（様式第三複数公費1）")
        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        Dim objExcelBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim objExcelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim strWorkSheet As String

        Dim objExcelSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objExcelSheet As Microsoft.Office.Interop.Excel.Worksheet

        ' Excel starts before the Try, so a failure here never reaches Finally. From the Try
        ' onward, every way out of the procedure, including Exit Sub and exceptions, passes
        ' through Finally, which quits this instance.
        objExcel = New Microsoft.Office.Interop.Excel.Application()
        Try
        objExcelBooks = objExcel.Workbooks

        ' The workbook must already exist at Documents\帳票名(氏名_実施年月).xlsx, built from the two form
        ' texts. If 氏名 is N and the month text is M, the name is 帳票名(N_M).xlsx. The save step
        ' builds the same string, so any change here must be mirrored there or the filled form
        ' goes to another file.
        strWorkSheet = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly. False lets the workbook be saved over itself later. A
        ' missing file makes Open throw, and Finally then quits Excel.
        objExcelBook = objExcelBooks.Open(strWorkSheet, , False)
        objExcelSheets = objExcelBook.Worksheets
        ' Only the first worksheet is filled. Any other sheets in the workbook are left as they
        ' are.
        objExcelSheet = CType(objExcelSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' The instance stays hidden for the whole fill, so the user never sees the cells being
        ' written.
        objExcel.Visible = False
        'Excelワークシートの処理
        '***** Excelの表示 *****

        objExcel.Visible = False

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim tbl As DataTable
        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so the program must
        ' run as 32-bit to open this fixed database path.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        ' OleDb binds ? placeholders by position, not by name. The two parameters below must stay
        ' in the same order as 実施年月 and 整理番号 in the WHERE clause.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text and returns a Double. Non-numeric text gives
        ' 0, and "12a" gives 12. A 整理番号 box that is empty or holds letters therefore queries for
        ' 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        tbl = New DataTable
        ' Everything below reads Rows(0). If no row matches, the workbook is closed unsaved and
        ' Excel quits before any cell is written. If several rows match, only the first one the
        ' database returns is used.
        da.Fill(tbl)
        ' The record is now held in tbl, so the connection is closed before any of the slow cell
        ' writes.
        cn.Close()
        If tbl.Rows.Count = 0 Then
            ' Close(False) discards the workbook without saving, so the file on disk is unchanged
            ' when no record exists. Exit Sub still runs the Finally block, which turns alerts off
            ' and calls Quit again.
            objExcelBook.Close(False)
            objExcel.Quit()
            提供サービス_実績フォロー.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Every .Cells row below is a block-1 row plus xlExcel8 × (x − 1). For x = 1, 2, 3 the
        ' same field lands at rows r, r + xlExcel8 and r + 2 × xlExcel8.
        With objExcelSheet

            ' Characters 2, 3, 5, 6, 8 and the last are written into six cells; characters 1, 4
            ' and 7 are skipped. A value shaped like a12-34-56 fills the cells with 1, 2, 3, 4, 5,
            ' 6. DBNull.ToString returns an empty string, so a null field reaches Mid and Right as
            ' "" and every cell is cleared.
            For x = 1 To 3
                .Cells(15 + xlExcel8 * (x - 1), 28) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + xlExcel8 * (x - 1), 32) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + xlExcel8 * (x - 1), 40) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + xlExcel8 * (x - 1), 44) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + xlExcel8 * (x - 1), 52) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + xlExcel8 * (x - 1), 56) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間開始").ToString) = True, "", Right(tbl.Rows(0)("認定有効期間開始").ToString, 1))
            Next
            ' The end date uses the same character positions as the start date, one row lower.
            For x = 1 To 3
                .Cells(16 + xlExcel8 * (x - 1), 28) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + xlExcel8 * (x - 1), 32) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + xlExcel8 * (x - 1), 40) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + xlExcel8 * (x - 1), 44) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + xlExcel8 * (x - 1), 52) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Mid(tbl.Rows(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + xlExcel8 * (x - 1), 56) = IIf(IsDBNull(tbl.Rows(0)("認定有効期間終了").ToString) = True, "", Right(tbl.Rows(0)("認定有効期間終了").ToString, 1))
            Next

            ' The office number is written one character per cell across ten cells, columns 95 to
            ' 140 in steps of 5. The last cell takes Right(…, 1), so it always holds the final
            ' character of the value.
            For x = 1 To 3
                .Cells(7 + xlExcel8 * (x - 1), 95) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Left(tbl.Rows(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + xlExcel8 * (x - 1), 100) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + xlExcel8 * (x - 1), 105) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + xlExcel8 * (x - 1), 110) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + xlExcel8 * (x - 1), 115) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + xlExcel8 * (x - 1), 120) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + xlExcel8 * (x - 1), 125) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + xlExcel8 * (x - 1), 130) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + xlExcel8 * (x - 1), 135) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + xlExcel8 * (x - 1), 140) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Right(tbl.Rows(0)("請求事業者事業所番号").ToString, 1))
            Next
            For x = 1 To 3
                ' The office name is written whole into one cell, with no splitting.
                .Cells(9 + xlExcel8 * (x - 1), 95) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所名称").ToString) = True, "", tbl.Rows(0)("請求事業者事業所名称").ToString)
            Next
            For x = 1 To 3
                ' The postal code is split into seven cells and character 4 is skipped. 123-4567
                ' gives 1, 2, 3 in columns 99 to 107, then 4, 5, 6, 7 in columns 115 to 127. The
                ' wider gap between columns 107 and 115 leaves room for the form's printed
                ' separator.
                .Cells(11 + xlExcel8 * (x - 1), 99) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Left(tbl.Rows(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + xlExcel8 * (x - 1), 103) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + xlExcel8 * (x - 1), 107) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + xlExcel8 * (x - 1), 115) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + xlExcel8 * (x - 1), 119) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + xlExcel8 * (x - 1), 123) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + xlExcel8 * (x - 1), 127) = IIf(IsDBNull(tbl.Rows(0)("請求事業者郵便番号").ToString) = True, "", Right(tbl.Rows(0)("請求事業者郵便番号").ToString, 1))
            Next
            For x = 1 To 3
                ' The address and, below it, the contact field each go whole into a single cell
                ' per block.
                .Cells(12 + xlExcel8 * (x - 1), 95) = IIf(IsDBNull(tbl.Rows(0)("請求事業者所在地").ToString) = True, "", tbl.Rows(0)("請求事業者所在地").ToString)
            Next
            For x = 1 To 3
                .Cells(15 + xlExcel8 * (x - 1), 108) = IIf(IsDBNull(tbl.Rows(0)("請求事業者連絡先").ToString) = True, "", tbl.Rows(0)("請求事業者連絡先").ToString)
            Next
            Dim cs As Microsoft.Office.Interop.Excel.Shape
            Dim shp As Microsoft.Office.Interop.Excel.Shapes
            ' Ovals are floating shapes, not cell values. They are placed in points from the
            ' sheet's top-left, so the xlExcel8 row offset does not move them.
            shp = .Shapes
            For x = 1 To 3
                ' The oval's left edge selects the printed choice. When 居宅サービス計画 equals exactly
                ' one of these two strings, it sits at 156.75 points; any other value, including
                ' empty, puts it at 177.75. The top is 183 points in block 1, 975.25 in block 2
                ' (183 + 792.25) and 1767.5 in block 3 (183 + 2 × 792.25). If row heights change,
                ' 792.25 must be changed by hand.
                If tbl.Rows(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or tbl.Rows(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    ' Each oval is 12 × 12 points. Turning the fill off leaves only the outline,
                    ' so the printed text under it stays visible.
                    cs = shp.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 183 + 792.25 * (x - 1), 12, 12)
                    cs.Fill.Visible = MsoTriState.msoFalse
                    cs.Line.ForeColor.SchemeColor = 0
                    cs.Line.Weight = 0.75
                Else
                    cs = shp.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 183 + 792.25 * (x - 1), 12, 12)
                    cs.Fill.Visible = MsoTriState.msoFalse
                    cs.Line.ForeColor.SchemeColor = 0
                    cs.Line.Weight = 0.75
                End If
            Next

            For x = 1 To 3
                ' The same ten-character office number is repeated here with a narrower layout:
                ' row 19, columns 21 to 57 in steps of 4.
                .Cells(19 + xlExcel8 * (x - 1), 21) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Left(tbl.Rows(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + xlExcel8 * (x - 1), 25) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + xlExcel8 * (x - 1), 29) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + xlExcel8 * (x - 1), 33) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + xlExcel8 * (x - 1), 37) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + xlExcel8 * (x - 1), 41) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + xlExcel8 * (x - 1), 45) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + xlExcel8 * (x - 1), 49) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + xlExcel8 * (x - 1), 53) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Mid(tbl.Rows(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + xlExcel8 * (x - 1), 57) = IIf(IsDBNull(tbl.Rows(0)("請求事業者事業所番号").ToString) = True, "", Right(tbl.Rows(0)("請求事業者事業所番号").ToString, 1))
            Next

            For x = 1 To 3
                .Cells(20 + xlExcel8 * (x - 1), 21) = IIf(IsDBNull(tbl.Rows(0)("居宅サービス計画事業所名称").ToString) = True, "", tbl.Rows(0)("居宅サービス計画事業所名称").ToString)
            Next
            For x = 1 To 3

                If IsDBNull(tbl.Rows(0)("入所年月日").ToString) = False Then
                    ' The admission date uses the same character picks as the certification dates:
                    ' characters 2, 3, 5, 6, 8 and the last go to six cells on row 18.
                    .Cells(18 + xlExcel8 * (x - 1), 109) = Mid(tbl.Rows(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + xlExcel8 * (x - 1), 113) = Mid(tbl.Rows(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + xlExcel8 * (x - 1), 121) = Mid(tbl.Rows(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + xlExcel8 * (x - 1), 125) = Mid(tbl.Rows(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + xlExcel8 * (x - 1), 133) = Mid(tbl.Rows(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + xlExcel8 * (x - 1), 137) = Right(tbl.Rows(0)("入所年月日").ToString, 1)
                End If

            Next
            For x = 1 To 3
                If IsDBNull(tbl.Rows(0)("退所年月日").ToString) = False Then
                    ' The discharge date uses the same picks, one row below the admission date.
                    .Cells(19 + xlExcel8 * (x - 1), 109) = Mid(tbl.Rows(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + xlExcel8 * (x - 1), 113) = Mid(tbl.Rows(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + xlExcel8 * (x - 1), 121) = Mid(tbl.Rows(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + xlExcel8 * (x - 1), 125) = Mid(tbl.Rows(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + xlExcel8 * (x - 1), 133) = Mid(tbl.Rows(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + xlExcel8 * (x - 1), 137) = Right(tbl.Rows(0)("退所年月日").ToString, 1)
                End If

            Next
            For x = 1 To 3
                ' The day count fills two cells. "15" gives 1 and 5, and "7" gives an empty tens
                ' cell and 7. A value longer than two characters shows only its last digit,
                ' because the tens cell is filled only when the length is exactly 2.
                .Cells(20 + xlExcel8 * (x - 1), 137) = IIf(Len(tbl.Rows(0)("短期入所実日数").ToString) = 2, Left(tbl.Rows(0)("短期入所実日数").ToString, 1), "")
                .Cells(20 + xlExcel8 * (x - 1), 141) = Right(tbl.Rows(0)("短期入所実日数").ToString, 1)
            Next

            For x = 1 To 3
                ' Unit counts are right-aligned into six cells, columns 25 to 50 in steps of 5.
                ' The text length chooses which character each cell gets. For "12345" (length 5)
                ' the cells are empty, 1, 2, 3, 4, 5. For "12" they are four empties, then 1 and
                ' 2. A value of seven or more characters matches no length, so only the last cell
                ' is filled, with its final digit.
                If IsDBNull(tbl.Rows(0)("計画単位数").ToString) = False Then
                    .Cells(35 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 6, Left(tbl.Rows(0)("計画単位数").ToString, 1), "")
                    .Cells(35 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 6, Mid(tbl.Rows(0)("計画単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 5, Left(tbl.Rows(0)("計画単位数").ToString, 1), ""))
                    .Cells(35 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 6, Mid(tbl.Rows(0)("計画単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 5, Mid(tbl.Rows(0)("計画単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 4, Left(tbl.Rows(0)("計画単位数").ToString, 1), "")))
                    .Cells(35 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 6, Mid(tbl.Rows(0)("計画単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 5, Mid(tbl.Rows(0)("計画単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 4, Mid(tbl.Rows(0)("計画単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 3, Left(tbl.Rows(0)("計画単位数").ToString, 1), ""))))
                    .Cells(35 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 6, Mid(tbl.Rows(0)("計画単位数").ToString, 5, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 5, Mid(tbl.Rows(0)("計画単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 4, Mid(tbl.Rows(0)("計画単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 3, Mid(tbl.Rows(0)("計画単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("計画単位数").ToString) = 2, Left(tbl.Rows(0)("計画単位数").ToString, 1), "")))))
                    .Cells(35 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("計画単位数").ToString, 1)
                End If
            Next
            For x = 1 To 3
                ' The limit-managed unit count uses the same six-cell right alignment on row 36.
                If IsDBNull(tbl.Rows(0)("限度額管理対象単位数").ToString) = False Then
                    .Cells(36 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 6, Left(tbl.Rows(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(36 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 5, Left(tbl.Rows(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(36 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 4, Left(tbl.Rows(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 4, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 3, Left(tbl.Rows(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 4, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 3, Mid(tbl.Rows(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象単位数").ToString) = 2, Left(tbl.Rows(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("限度額管理対象単位数").ToString, 1)
                End If
            Next
            For x = 1 To 3
                ' The count outside limit management uses the same six-cell right alignment on row
                ' 37.
                If IsDBNull(tbl.Rows(0)("限度額管理対象外単位数").ToString) = False Then


                    .Cells(37 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 6, Left(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(37 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 5, Left(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(37 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 4, Left(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 4, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 3, Left(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 6, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 5, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 4, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 3, Mid(tbl.Rows(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbl.Rows(0)("限度額管理対象外単位数").ToString) = 2, Left(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("限度額管理対象外単位数").ToString, 1)


                End If
            Next
            For x = 1 To 3
                ' Insurance units go into columns 25 to 50 and 公費 units into columns 55 to 80 of
                ' the same row. Both use the six-cell right alignment, and the same values repeat
                ' in all three blocks.
                If IsDBNull(tbl.Rows(0)("給付単位数保険分").ToString) = False Then
                    .Cells(38 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 6, Left(tbl.Rows(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(38 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 5, Left(tbl.Rows(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(38 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 4, Left(tbl.Rows(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 4, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 3, Left(tbl.Rows(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 4, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 3, Mid(tbl.Rows(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数保険分").ToString) = 2, Left(tbl.Rows(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("給付単位数保険分").ToString, 1)
                End If
                If IsDBNull(tbl.Rows(0)("給付単位数公費分").ToString) = False Then
                    .Cells(38 + xlExcel8 * (x - 1), 55) = IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 6, Left(tbl.Rows(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(38 + xlExcel8 * (x - 1), 60) = IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 5, Left(tbl.Rows(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(38 + xlExcel8 * (x - 1), 65) = IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 4, Left(tbl.Rows(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + xlExcel8 * (x - 1), 70) = IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 4, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 3, Left(tbl.Rows(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + xlExcel8 * (x - 1), 75) = IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 6, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 5, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 4, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 3, Mid(tbl.Rows(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("給付単位数公費分").ToString) = 2, Left(tbl.Rows(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + xlExcel8 * (x - 1), 80) = Right(tbl.Rows(0)("給付単位数公費分").ToString, 1)
                End If
            Next


            For x = 1 To 3
                ' The unit price is split around its third character, which is skipped. "10.9"
                ' (length 4) gives 1, 0, 9, 0 and "10.72" gives 1, 0, 7, 2. "10" (length 2) gives
                ' 1, 0, 0, then Right of "10", which is 0. The constant 0 in the last two cells
                ' fills the decimal places when the text is short.
                .Cells(39 + xlExcel8 * (x - 1), 25) = Left(tbl.Rows(0)("単位数単価").ToString, 1)
                .Cells(39 + xlExcel8 * (x - 1), 30) = Mid(tbl.Rows(0)("単位数単価").ToString, 2, 1)
                .Cells(39 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("単位数単価").ToString) = 2, 0, Mid(tbl.Rows(0)("単位数単価").ToString, 4, 1))
                .Cells(39 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("単位数単価").ToString) = 4, 0, Right(tbl.Rows(0)("単位数単価").ToString, 1))
            Next


            For x = 1 To 3
                ' 保険給付率 is held as a fraction and scaled by 100 here, after Val converts the text
                ' to a number (an empty value gives 0). 0.9 gives 90, written as empty, 9, 0. 1
                ' gives 100, written as 1, 0, 0.
                .Cells(40 + xlExcel8 * (x - 1), 25) = IIf(Val(tbl.Rows(0)("保険給付率").ToString) * 100 = 100, 1, "")
                .Cells(40 + xlExcel8 * (x - 1), 30) = IIf(Val(tbl.Rows(0)("保険給付率").ToString) * 100 < 100, Left(Val(tbl.Rows(0)("保険給付率").ToString) * 100, 1), 0)
                .Cells(40 + xlExcel8 * (x - 1), 35) = Right(Val(tbl.Rows(0)("保険給付率").ToString) * 100, 1)

                ' Each block shows a different 公費 rate: block 1 uses 公費1給付率, block 2 uses 公費2給付率
                ' and block 3 uses 公費3給付率. Unlike 保険給付率, these are used as stored, with no × 100,
                ' and are compared to 100 after implicit conversion of the text. "90" gives empty,
                ' 9, 0 and "100" gives 1, 0, 0. The null test here is on the raw field, so a null
                ' rate writes nothing and the three cells keep their template content.
                If x = 1 Then
                    If IsDBNull(tbl.Rows(0)("公費1給付率")) = False Then
                        .Cells(40 + xlExcel8 * (x - 1), 55) = IIf(tbl.Rows(0)("公費1給付率").ToString = 100, 1, "")
                        .Cells(40 + xlExcel8 * (x - 1), 60) = IIf(tbl.Rows(0)("公費1給付率").ToString < 100, Left(tbl.Rows(0)("公費1給付率").ToString, 1), 0)
                        .Cells(40 + xlExcel8 * (x - 1), 65) = Right(tbl.Rows(0)("公費1給付率").ToString, 1)
                    End If
                ElseIf x = 2 Then
                    If IsDBNull(tbl.Rows(0)("公費2給付率")) = False Then
                        .Cells(40 + xlExcel8 * (x - 1), 55) = IIf(tbl.Rows(0)("公費2給付率").ToString = 100, 1, "")
                        .Cells(40 + xlExcel8 * (x - 1), 60) = IIf(tbl.Rows(0)("公費2給付率").ToString < 100, Left(tbl.Rows(0)("公費2給付率").ToString, 1), 0)
                        .Cells(40 + xlExcel8 * (x - 1), 65) = Right(tbl.Rows(0)("公費2給付率").ToString, 1)
                    End If
                ElseIf x = 3 Then
                    If IsDBNull(tbl.Rows(0)("公費3給付率")) = False Then
                        .Cells(40 + xlExcel8 * (x - 1), 55) = IIf(tbl.Rows(0)("公費3給付率").ToString = 100, 1, "")
                        .Cells(40 + xlExcel8 * (x - 1), 60) = IIf(tbl.Rows(0)("公費3給付率").ToString < 100, Left(tbl.Rows(0)("公費3給付率").ToString, 1), 0)
                        .Cells(40 + xlExcel8 * (x - 1), 65) = Right(tbl.Rows(0)("公費3給付率").ToString, 1)
                    End If
                End If
            Next
            For x = 1 To 3
                ' The insurance claim is written in every block with the same six-cell right
                ' alignment in columns 25 to 50.
                If IsDBNull(tbl.Rows(0)("保険請求額保険分").ToString) = False Then
                    .Cells(41 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 6, Left(tbl.Rows(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(41 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 5, Left(tbl.Rows(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(41 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 4, Left(tbl.Rows(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 3, Left(tbl.Rows(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 3, Mid(tbl.Rows(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額保険分").ToString) = 2, Left(tbl.Rows(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("保険請求額保険分").ToString, 1)

                End If
                ' The 公費 claim cells in columns 55 to 80 differ by block. Block 1 shows the stored
                ' 保険請求額公費分 and block 2 shows a computed amount. Block 3 gets nothing in these
                ' cells from this loop.
                If x = 1 Then
                    If IsDBNull(tbl.Rows(0)("保険請求額公費分").ToString) = False Then
                        .Cells(41 + xlExcel8 * (x - 1), 55) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")
                        .Cells(41 + xlExcel8 * (x - 1), 60) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), ""))
                        .Cells(41 + xlExcel8 * (x - 1), 65) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")))
                        .Cells(41 + xlExcel8 * (x - 1), 70) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 3, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), ""))))
                        .Cells(41 + xlExcel8 * (x - 1), 75) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 3, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 2, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")))))
                        .Cells(41 + xlExcel8 * (x - 1), 80) = Right(tbl.Rows(0)("保険請求額公費分").ToString, 1)
                    End If
                ElseIf x = 2 Then
                    Dim seikyuu As Integer
                    ' Block 2 claim: insurance units times unit price times the share not covered
                    ' by insurance, truncated by Int, minus the stored 公費 user charge. For 1000
                    ' units, price 10.9 and rate 0.9: 1000 × 10.9 × (100 − 90) / 100 = 1090, minus
                    ' a charge of 0 gives 1090. A product such as 1090.7 is cut to 1090 before the
                    ' subtraction. A negative result keeps its minus sign, which then takes one of
                    ' the six cells. Val reads an empty field as 0, and the result must fit an
                    ' Integer.
                    seikyuu = Int(Val(tbl.Rows(0)("給付単位数保険分").ToString) * Val(tbl.Rows(0)("単位数単価").ToString) * (100 - Val(tbl.Rows(0)("保険給付率").ToString) * 100) / 100) - Val(tbl.Rows(0)("利用者負担額公費分").ToString)

                    ' The computed claim is right-aligned into the same six cells, based on the
                    ' length of its text. For 1090 the cells read empty, empty, 1, 0, 9, 0.
                    .Cells(41 + xlExcel8 * (x - 1), 55) = IIf(Len(CStr(seikyuu)) = 6, Left(seikyuu, 1), "")
                    .Cells(41 + xlExcel8 * (x - 1), 60) = IIf(Len(CStr(seikyuu)) = 6, Mid(seikyuu, 2, 1), IIf(Len(CStr(seikyuu)) = 5, Left(seikyuu, 1), ""))
                    .Cells(41 + xlExcel8 * (x - 1), 65) = IIf(Len(CStr(seikyuu)) = 6, Mid(seikyuu, 3, 1), IIf(Len(CStr(seikyuu)) = 5, Mid(seikyuu, 2, 1), IIf(Len(CStr(seikyuu)) = 4, Left(seikyuu, 1), "")))
                    .Cells(41 + xlExcel8 * (x - 1), 70) = IIf(Len(CStr(seikyuu)) = 6, Mid(seikyuu, 4, 1), IIf(Len(CStr(seikyuu)) = 5, Mid(seikyuu, 3, 1), IIf(Len(CStr(seikyuu)) = 4, Mid(seikyuu, 2, 1), IIf(Len(CStr(seikyuu)) = 3, Left(seikyuu, 1), ""))))
                    .Cells(41 + xlExcel8 * (x - 1), 75) = IIf(Len(CStr(seikyuu)) = 6, Mid(seikyuu, 5, 1), IIf(Len(CStr(seikyuu)) = 5, Mid(seikyuu, 4, 1), IIf(Len(CStr(seikyuu)) = 4, Mid(seikyuu, 3, 1), IIf(Len(CStr(seikyuu)) = 3, Mid(seikyuu, 2, 1), IIf(Len(CStr(seikyuu)) = 2, Left(seikyuu, 1), "")))))
                    .Cells(41 + xlExcel8 * (x - 1), 80) = Right(seikyuu, 1)
                End If

            Next
            ' This write uses the fixed row 97, not a row derived from x. It runs after the loop,
            ' so it replaces any value the loop left in those six cells. The stored 公費 claim is
            ' split with the usual six-cell right alignment.
            If IsDBNull(tbl.Rows(0)("保険請求額公費分").ToString) = False Then
                .Cells(97, 55) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")
                .Cells(97, 60) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), ""))
                .Cells(97, 65) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")))
                .Cells(97, 70) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 3, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), ""))))
                .Cells(97, 75) = IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 6, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 5, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 4, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 3, Mid(tbl.Rows(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("保険請求額公費分").ToString) = 2, Left(tbl.Rows(0)("保険請求額公費分").ToString, 1), "")))))
                .Cells(97, 80) = Right(tbl.Rows(0)("保険請求額公費分").ToString, 1)
            End If
            For x = 1 To 3
                ' The user charges follow the claim layout: the insurance share goes in columns 25
                ' to 50 and the 公費 share in columns 55 to 80 on row 42, repeated in all three
                ' blocks.
                If IsDBNull(tbl.Rows(0)("利用者負担額保険分").ToString) = False Then
                    .Cells(42 + xlExcel8 * (x - 1), 25) = IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 6, Left(tbl.Rows(0)("利用者負担額保険分").ToString, 1), "")
                    .Cells(42 + xlExcel8 * (x - 1), 30) = IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 5, Left(tbl.Rows(0)("利用者負担額保険分").ToString, 1), ""))
                    .Cells(42 + xlExcel8 * (x - 1), 35) = IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 4, Left(tbl.Rows(0)("利用者負担額保険分").ToString, 1), "")))
                    .Cells(42 + xlExcel8 * (x - 1), 40) = IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 4, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 3, Left(tbl.Rows(0)("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(42 + xlExcel8 * (x - 1), 45) = IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 4, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 3, Mid(tbl.Rows(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額保険分").ToString) = 2, Left(tbl.Rows(0)("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(42 + xlExcel8 * (x - 1), 50) = Right(tbl.Rows(0)("利用者負担額保険分").ToString, 1)
                End If
                If IsDBNull(tbl.Rows(0)("利用者負担額公費分").ToString) = False Then
                    .Cells(42 + xlExcel8 * (x - 1), 55) = IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 6, Left(tbl.Rows(0)("利用者負担額公費分").ToString, 1), "")
                    .Cells(42 + xlExcel8 * (x - 1), 60) = IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 5, Left(tbl.Rows(0)("利用者負担額公費分").ToString, 1), ""))
                    .Cells(42 + xlExcel8 * (x - 1), 65) = IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 4, Left(tbl.Rows(0)("利用者負担額公費分").ToString, 1), "")))
                    .Cells(42 + xlExcel8 * (x - 1), 70) = IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 4, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 3, Left(tbl.Rows(0)("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(42 + xlExcel8 * (x - 1), 75) = IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 6, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 5, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 4, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 3, Mid(tbl.Rows(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbl.Rows(0)("利用者負担額公費分").ToString) = 2, Left(tbl.Rows(0)("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(42 + xlExcel8 * (x - 1), 80) = Right(tbl.Rows(0)("利用者負担額公費分").ToString, 1)
                End If
            Next
            For x = 1 To 3
                ' The service unit total uses six cells with a step of 3, columns 71 to 86, but
                ' the same length-based right alignment. "4321" gives empty, empty, 4, 3, 2, 1.
                .Cells(32 + xlExcel8 * (x - 1), 71) = IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 6, Left(tbl.Rows(0)("サービス単位数合計").ToString, 1), "")
                .Cells(32 + xlExcel8 * (x - 1), 74) = IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 6, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 5, Left(tbl.Rows(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(32 + xlExcel8 * (x - 1), 77) = IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 6, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 5, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 4, Left(tbl.Rows(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(32 + xlExcel8 * (x - 1), 80) = IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 6, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 5, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 4, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 3, Left(tbl.Rows(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(32 + xlExcel8 * (x - 1), 83) = IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 6, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 5, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 4, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 3, Mid(tbl.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("サービス単位数合計").ToString) = 2, Left(tbl.Rows(0)("サービス単位数合計").ToString, 1), "")))))
                .Cells(32 + xlExcel8 * (x - 1), 86) = Right(tbl.Rows(0)("サービス単位数合計").ToString, 1)
            Next
            For x = 1 To 3
                ' The 公費 target total has five cells, columns 95 to 107 in steps of 3, so its
                ' length test tops out at 5. "1234" gives empty, 1, 2, 3, 4. Six or more
                ' characters leave only the last cell filled.
                .Cells(32 + xlExcel8 * (x - 1), 95) = IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 5, Left(tbl.Rows(0)("公費対象単位数合計").ToString, 1), "")
                .Cells(32 + xlExcel8 * (x - 1), 98) = IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 4, Left(tbl.Rows(0)("公費対象単位数合計").ToString, 1), ""))
                .Cells(32 + xlExcel8 * (x - 1), 101) = IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 4, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 3, Left(tbl.Rows(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(32 + xlExcel8 * (x - 1), 104) = IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 4, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 3, Mid(tbl.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbl.Rows(0)("公費対象単位数合計").ToString) = 2, Left(tbl.Rows(0)("公費対象単位数合計").ToString, 1), ""))))
                .Cells(32 + xlExcel8 * (x - 1), 107) = Right(tbl.Rows(0)("公費対象単位数合計").ToString, 1)
                ' A total of 0 blanks the five cells instead of showing a lone 0. This step must
                ' stay after the digit writes, because it overwrites them. Val reads an empty field
                ' as 0, so it is blanked too.
                If Val(tbl.Rows(0)("公費対象単位数合計").ToString) = 0 Then
                    .Cells(32 + xlExcel8 * (x - 1), 95) = ""
                    .Cells(32 + xlExcel8 * (x - 1), 98) = ""
                    .Cells(32 + xlExcel8 * (x - 1), 101) = ""
                    .Cells(32 + xlExcel8 * (x - 1), 104) = ""
                    .Cells(32 + xlExcel8 * (x - 1), 107) = ""
                End If
            Next

        End With
        ' EXCELワークシートの保存処理
        objExcel.DisplayAlerts = False
        ' Alerts are off, so SaveAs replaces an existing file of the same name in Documents
        ' without asking. Saving needs Excel 12 or later, the first version with the .xlsx format.
        ' On older Excel this block is skipped, so nothing is saved.
        If CDbl(objExcel.Version) >= 12 Then
            Dim strFolder As String
            ' Same file name as the opened workbook, in the user's Documents folder, so the opened
            ' file itself is saved back in place.
            strFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is the workbook opened above, the only one this procedure opened in
            ' its own instance.
            objExcel.ActiveWorkbook.SaveAs(strFolder)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook was just saved, so Close(True) closes it with nothing left unsaved. The
            ' cursor is reset before closing, on this save path only.
            objExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on here, but Finally turns them off again before Quit.
        objExcel.DisplayAlerts = True
        Finally
            ' With alerts off, Quit closes any workbook still open without a save prompt and drops
            ' its unsaved edits. This is the case after an exception partway through the fill, or
            ' when Excel is older than 12 and the save step was skipped.
            objExcel.DisplayAlerts = False
            objExcel.Quit()
            ' objExcel is handed to MRComObject after Quit.
            MRComObject(objExcel)
        End Try

    End Sub
End Module
