' Fills a per-user, per-month Excel form from one database row and saves it. 様式第五2 starts a hidden
' Excel instance and opens an existing workbook in the Documents folder, named from the name and
' month shown on the 提供サービス_実績フォロー form. It then queries the 様式第五 table in an Access database
' through Jet OLE DB for that month and 整理番号, and writes the first returned row into sheet 1. Most
' values are written twice, into two blocks whose rows are 61 apart, and numbers are split one
' digit per cell, right-aligned across fixed columns. The workbook is then saved to the same path,
' and the Finally block quits Excel whether or not an earlier step threw.
Imports Microsoft.VisualBasic.PowerPacks


Module 帳票サービス提供証明書7複数公費2作成

    ''' <summary>
    ''' Opens the workbook named after the user and month in Documents, fills sheet 1 and saves the
    ''' result back to the Documents folder under the same name.
    ''' </summary>
    Public Sub 様式第五2()
        Dim objCon As System.Data.OleDb.OleDbConnection
        Dim objDA As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim Excel As Microsoft.Office.Interop.Excel.Application
        Dim wb As Microsoft.Office.Interop.Excel.Workbook
        Dim wbs As Microsoft.Office.Interop.Excel.Workbooks

        'Excelファイル名
        Dim FileName As String
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet

        Dim wss As Microsoft.Office.Interop.Excel.Sheets
        Dim intRow名 As Integer
        Dim intRow保険 As Integer
        Dim intRow開始 As Integer
        Dim intRow終了 As Integer
        ' i through xi each serve as the counter of one two-pass loop below, one loop per printed
        ' field.
        Dim i As Integer
        Dim ii As Integer
        Dim iii As Integer
        Dim iv As Integer
        Dim v As Integer
        Dim vi As Integer
        Dim vii As Integer
        Dim viii As Integer
        Dim ix As Integer
        Dim x As Integer
        Dim xi As Integer
        Dim 計画単位数 As Integer
        Dim 限度額管理対象単位数 As Integer
        Dim 限度額管理対象外単位数 As Integer
        Dim 単位数単価 As String

        'エクセルの初期設定
        Dim clsid As New Guid("00024500-0000-0000-C000-000000000046")
        ' Starts a new, hidden Excel instance through COM from its ProgId. The only workbook
        ' this instance holds is the one opened below, so ActiveWorkbook refers to it when saving.
        Excel = CreateObject("Excel.Application")
        ' Everything from here on runs inside Try so that the Finally block quits this Excel
        ' instance even when opening the workbook, the query or a cell write throws; there is no
        ' Catch, so the exception still reaches the caller.
        Try
        ' The workbook opened below must already exist at the computed path. Its name joins the 氏名
        ' text and the cbo実施年月 text from the 提供サービス_実績フォロー form, and the save path is rebuilt
        ' later from the same two values, so they must not change while this runs.
        wbs = Excel.Workbooks()


        'Excelファイル名
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        '既存のExcelファイルを開く
        wb = wbs.Open(FileName, [ReadOnly]:=False)
        wss = wb.Worksheets
        ' Only the first worksheet is filled; Item uses Excel's 1-based sheet index.
        ws = wss.Item(1)

        Excel.Visible = False


        Excel.Visible = False
        'DBのパス
        objCon = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'DBを開く
        objCon.Open()
        'DBにデータの取りに行かせたいSQL文をつっこむ
        objDA = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), objCon)
        ' Jet OLE DB binds ? placeholders by position, not by the name given here, so this value
        ' fills the single ? for 実施年月. 整理番号 is not a parameter: Val turns the text box content
        ' into a number before it is joined into the SQL, so "12abc" becomes 12 and non-numeric
        ' text becomes 0.
        objDA.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'object型に落としたデータ達を格納す

        dt = New DataTable


        ' Fill loads every matching row, but only the first row, dt(0), is read below; with no
        ' row, the first access throws and control goes straight to Finally.
        objDA.Fill(dt)
        ' Each For ... To 2 loop writes the same values into two copies of the form. Pass 1 uses
        ' the base row and pass 2 the row 61 further down, e.g. row 20 and then row 81.
        For i = 1 To 2
            ws.Cells(20 + 61 * (i - 1), 21) = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString) = True, "", dt(0)("居宅サービス計画事業所名称").ToString)
            ' The 入所年月日 text is spread one character per cell. Characters 2, 3, 5, 6 and 8 and the
            ' last character go to columns 109, 113, 121, 125, 133 and 137, so for a
            ' nine-character text the characters at positions 1, 4 and 7 are not printed.
            If IsDBNull(dt(0)("入所年月日").ToString) = False Then
                ws.Cells(18 + 61 * (i - 1), 109) = Mid(dt(0)("入所年月日").ToString, 2, 1)
                ws.Cells(18 + 61 * (i - 1), 113) = Mid(dt(0)("入所年月日").ToString, 3, 1)
                ws.Cells(18 + 61 * (i - 1), 121) = Mid(dt(0)("入所年月日").ToString, 5, 1)
                ws.Cells(18 + 61 * (i - 1), 125) = Mid(dt(0)("入所年月日").ToString, 6, 1)
                ws.Cells(18 + 61 * (i - 1), 133) = Mid(dt(0)("入所年月日").ToString, 8, 1)
                ws.Cells(18 + 61 * (i - 1), 137) = Right(dt(0)("入所年月日").ToString, 1)
            End If
        Next

        For ii = 1 To 2
            ' Same character positions and columns as the admission date, one row lower.
            If IsDBNull(dt(0)("退所年月日").ToString) = False Then
                ws.Cells(19 + 61 * (ii - 1), 109) = Mid(dt(0)("退所年月日").ToString, 2, 1)
                ws.Cells(19 + 61 * (ii - 1), 113) = Mid(dt(0)("退所年月日").ToString, 3, 1)
                ws.Cells(19 + 61 * (ii - 1), 121) = Mid(dt(0)("退所年月日").ToString, 5, 1)
                ws.Cells(19 + 61 * (ii - 1), 125) = Mid(dt(0)("退所年月日").ToString, 6, 1)
                ws.Cells(19 + 61 * (ii - 1), 133) = Mid(dt(0)("退所年月日").ToString, 8, 1)
                ws.Cells(19 + 61 * (ii - 1), 137) = Right(dt(0)("退所年月日").ToString, 1)
            End If
        Next

        For iii = 1 To 2
            ' Prints up to two digits of the day count in columns 137 and 141: "15" gives 1 and 5,
            ' while "7" leaves the tens cell blank and puts 7 in column 141.
            If IsDBNull(dt(0)("短期入所実日数").ToString) = False Then
                ws.Cells(20 + 61 * (iii - 1), 137) = IIf(Len(dt(0)("短期入所実日数").ToString) = 2, Left(dt(0)("短期入所実日数").ToString, 1), "")
                ws.Cells(20 + 61 * (iii - 1), 141) = Right(dt(0)("短期入所実日数").ToString, 1)
            End If
        Next

        For iv = 1 To 2
            ' Splits the number into six right-aligned digit cells, columns 25 to 50 in steps of
            ' 5. Each cell chooses its digit from the text's length through nested IIf: "1234"
            ' (length 4) leaves columns 25 and 30 blank and puts 1, 2, 3, 4 in 35, 40, 45 and 50.
            ' Only lengths 2 to 6 are matched, so a seven-digit value would show only its last
            ' digit.
            If IsDBNull(dt(0)("計画単位数").ToString) = False Then
                ws.Cells(43 + 61 * (iv - 1), 25) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Left(dt(0)("計画単位数").ToString, 1), "")
                ws.Cells(43 + 61 * (iv - 1), 30) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Left(dt(0)("計画単位数").ToString, 1), ""))
                ws.Cells(43 + 61 * (iv - 1), 35) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Left(dt(0)("計画単位数").ToString, 1), "")))
                ws.Cells(43 + 61 * (iv - 1), 40) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Left(dt(0)("計画単位数").ToString, 1), ""))))
                ws.Cells(43 + 61 * (iv - 1), 45) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 5, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 2, Left(dt(0)("計画単位数").ToString, 1), "")))))
                ' Right takes the last character whatever the length, so a one-digit value such as
                ' "7" appears only in this cell.
                ws.Cells(43 + 61 * (iv - 1), 50) = Right(dt(0)("計画単位数").ToString, 1)
            End If
        Next

        For v = 1 To 2
            ' Same six-cell digit split as the planned units, on the next row.
            If IsDBNull(dt(0)("限度額管理対象単位数").ToString) = False Then
                ws.Cells(44 + 61 * (v - 1), 25) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")
                ws.Cells(44 + 61 * (v - 1), 30) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))
                ws.Cells(44 + 61 * (v - 1), 35) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))
                ws.Cells(44 + 61 * (v - 1), 40) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))))
                ws.Cells(44 + 61 * (v - 1), 45) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 2, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))))
                ws.Cells(44 + 61 * (v - 1), 50) = Right(dt(0)("限度額管理対象単位数").ToString, 1)
            End If
        Next

        For vi = 1 To 2
            ' Same six-cell digit split, on row 45.
            If IsDBNull(dt(0)("限度額管理対象外単位数").ToString) = False Then
                ws.Cells(45 + 61 * (vi - 1), 25) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")
                ws.Cells(45 + 61 * (vi - 1), 30) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))
                ws.Cells(45 + 61 * (vi - 1), 35) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))
                ws.Cells(45 + 61 * (vi - 1), 40) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))))
                ws.Cells(45 + 61 * (vi - 1), 45) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 2, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))))
                ws.Cells(45 + 61 * (vi - 1), 50) = Right(dt(0)("限度額管理対象外単位数").ToString, 1)
            End If
        Next

        For vii = 1 To 2
            ' Same six-cell digit split for the insurance share, on row 46.
            If IsDBNull(dt(0)("給付単位数保険分").ToString) = False Then
                ws.Cells(46 + 61 * (vii - 1), 25) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Left(dt(0)("給付単位数保険分").ToString, 1), "")
                ws.Cells(46 + 61 * (vii - 1), 30) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Left(dt(0)("給付単位数保険分").ToString, 1), ""))
                ws.Cells(46 + 61 * (vii - 1), 35) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Left(dt(0)("給付単位数保険分").ToString, 1), "")))
                ws.Cells(46 + 61 * (vii - 1), 40) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Left(dt(0)("給付単位数保険分").ToString, 1), ""))))
                ws.Cells(46 + 61 * (vii - 1), 45) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 2, Left(dt(0)("給付単位数保険分").ToString, 1), "")))))
                ws.Cells(46 + 61 * (vii - 1), 50) = Right(dt(0)("給付単位数保険分").ToString, 1)
            End If
        Next

        For viii = 1 To 2
            ' Same split for the public-expense share, placed in the second digit group of row 46,
            ' columns 55 to 80.
            If IsDBNull(dt(0)("給付単位数公費分").ToString) = False Then
                ws.Cells(46 + 61 * (viii - 1), 55) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Left(dt(0)("給付単位数公費分").ToString, 1), "")
                ws.Cells(46 + 61 * (viii - 1), 60) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Left(dt(0)("給付単位数公費分").ToString, 1), ""))
                ws.Cells(46 + 61 * (viii - 1), 65) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Left(dt(0)("給付単位数公費分").ToString, 1), "")))
                ws.Cells(46 + 61 * (viii - 1), 70) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Left(dt(0)("給付単位数公費分").ToString, 1), ""))))
                ws.Cells(46 + 61 * (viii - 1), 75) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 2, Left(dt(0)("給付単位数公費分").ToString, 1), "")))))
                ws.Cells(46 + 61 * (viii - 1), 80) = Right(dt(0)("給付単位数公費分").ToString, 1)
            End If
        Next

        ' 単位数単価 is printed as four digit cells. The first two characters go to columns 25 and 30.
        ' Column 35 takes the fourth character, skipping the third, or 0 when the text has length
        ' 2. Column 40 takes the last character, or 0 when the length is 4. Traced: "10.14" gives
        ' 1, 0, 1, 4; "10.9" gives 1, 0, 9, 0; "10" gives 1, 0, 0, 0.
        For ix = 1 To 2
            ws.Cells(47 + 61 * (ix - 1), 25) = Left(dt(0)("単位数単価").ToString, 1)
            ws.Cells(47 + 61 * (ix - 1), 30) = Mid(dt(0)("単位数単価").ToString, 2, 1)
            ws.Cells(47 + 61 * (ix - 1), 35) = IIf(Len(dt(0)("単位数単価").ToString) = 2, 0, Mid(dt(0)("単位数単価").ToString, 4, 1))
            ws.Cells(47 + 61 * (ix - 1), 40) = IIf(Len(dt(0)("単位数単価").ToString) = 4, 0, Right(dt(0)("単位数単価").ToString, 1))

        Next

        ' 保険給付率 is multiplied by 100 after VB converts its text to a number, so a stored 0.9
        ' becomes 90 and prints blank, 9, 0 in columns 25, 30 and 35, while 1 becomes 100 and
        ' prints 1, 0, 0.
        For x = 1 To 2
            ws.Cells(48 + 61 * (x - 1), 25) = IIf(dt(0)("保険給付率").ToString * 100 = 100, 1, "")
            ws.Cells(48 + 61 * (x - 1), 30) = IIf(dt(0)("保険給付率").ToString * 100 < 100, Left(dt(0)("保険給付率").ToString * 100, 1), 0)
            ws.Cells(48 + 61 * (x - 1), 35) = Right(dt(0)("保険給付率").ToString * 100, 1)
        Next

        ' Unlike 保険給付率, the public-expense rates are compared with 100 without scaling, so they
        ' are read as whole percentages: 90 prints blank, 9, 0 in columns 55, 60 and 65, and 100
        ' prints 1, 0, 0.
        For xi = 1 To 2
            If xi = 1 Then
                ' The first copy carries the 公費1 rate. It is written only when the 公費1
                ' recipient-number box on the 利用者登録 form is not empty and the column is not
                ' DBNull.
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    If IsDBNull(dt(0)("公費1給付率")) = False Then
                        ws.Cells(48 + 61 * (xi - 1), 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                        ws.Cells(48 + 61 * (xi - 1), 60) = IIf(dt(0)("公費1給付率").ToString < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                        ws.Cells(48 + 61 * (xi - 1), 65) = Right(dt(0)("公費1給付率").ToString, 1)

                    End If
                End If
            End If
            ' The second copy carries the 公費2 rate in the same cells, so the two blocks differ on
            ' this row. It has the same two conditions, checked against the 公費2 box.
            If xi = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    If IsDBNull(dt(0)("公費2給付率")) = False Then

                        ws.Cells(48 + 61 * (xi - 1), 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                        ws.Cells(48 + 61 * (xi - 1), 60) = IIf(dt(0)("公費2給付率").ToString < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                        ws.Cells(48 + 61 * (xi - 1), 65) = Right(dt(0)("公費2給付率").ToString, 1)
                    End If
                End If
            End If

        Next

        ' Same six-digit split for the insurance claim amount, on row 49.
        For Y = 1 To 2
            If IsDBNull(dt(0)("保険請求額保険分").ToString) = False Then


                ws.Cells(49 + 61 * (Y - 1), 25) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Left(dt(0)("保険請求額保険分").ToString, 1), "")
                ws.Cells(49 + 61 * (Y - 1), 30) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Left(dt(0)("保険請求額保険分").ToString, 1), ""))
                ws.Cells(49 + 61 * (Y - 1), 35) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Left(dt(0)("保険請求額保険分").ToString, 1), "")))
                ws.Cells(49 + 61 * (Y - 1), 40) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Left(dt(0)("保険請求額保険分").ToString, 1), ""))))
                ws.Cells(49 + 61 * (Y - 1), 45) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 2, Left(dt(0)("保険請求額保険分").ToString, 1), "")))))
                ws.Cells(49 + 61 * (Y - 1), 50) = Right(dt(0)("保険請求額保険分").ToString, 1)
            End If
        Next

        ' Same split for the public-expense claim amount, columns 55 to 80 of row 49.
        For 乙 = 1 To 2
            If IsDBNull(dt(0)("保険請求額公費分").ToString) = False Then

                ws.Cells(49 + 61 * (乙 - 1), 55) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Left(dt(0)("保険請求額公費分").ToString, 1), "")
                ws.Cells(49 + 61 * (乙 - 1), 60) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Left(dt(0)("保険請求額公費分").ToString, 1), ""))
                ws.Cells(49 + 61 * (乙 - 1), 65) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Left(dt(0)("保険請求額公費分").ToString, 1), "")))
                ws.Cells(49 + 61 * (乙 - 1), 70) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Left(dt(0)("保険請求額公費分").ToString, 1), ""))))
                ws.Cells(49 + 61 * (乙 - 1), 75) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 2, Left(dt(0)("保険請求額公費分").ToString, 1), "")))))
                ws.Cells(49 + 61 * (乙 - 1), 80) = Right(dt(0)("保険請求額公費分").ToString, 1)
            End If
        Next

        ' Same six-digit split for the user's insurance-side charge, on row 50.
        For i1 = 1 To 2
            If IsDBNull(dt(0)("利用者負担額保険分").ToString) = False Then


                ws.Cells(50 + 61 * (i1 - 1), 25) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Left(dt(0)("利用者負担額保険分").ToString, 1), "")
                ws.Cells(50 + 61 * (i1 - 1), 30) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Left(dt(0)("利用者負担額保険分").ToString, 1), ""))
                ws.Cells(50 + 61 * (i1 - 1), 35) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Left(dt(0)("利用者負担額保険分").ToString, 1), "")))
                ws.Cells(50 + 61 * (i1 - 1), 40) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 3, Left(dt(0)("利用者負担額保険分").ToString, 1), ""))))
                ws.Cells(50 + 61 * (i1 - 1), 45) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 3, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 2, Left(dt(0)("利用者負担額保険分").ToString, 1), "")))))
                ws.Cells(50 + 61 * (i1 - 1), 50) = Right(dt(0)("利用者負担額保険分").ToString, 1)
            End If
        Next

        ' Columns 55 to 80 of row 50 differ between the copies: the first shows the stored
        ' 利用者負担額公費分, the second a value computed in the next pass.
        For i2 = 1 To 2
            If i2 = 1 Then
                If IsDBNull(dt(0)("利用者負担額公費分").ToString) = False Then

                    ws.Cells(50 + 61 * (i2 - 1), 55) = IIf(Len(dt(0)("利用者負担額公費分").ToString) = 6, Left(dt(0)("利用者負担額公費分").ToString, 1), "")
                    ws.Cells(50 + 61 * (i2 - 1), 60) = IIf(Len(dt(0)("利用者負担額公費分").ToString) = 6, Mid(dt(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 5, Left(dt(0)("利用者負担額公費分").ToString, 1), ""))
                    ws.Cells(50 + 61 * (i2 - 1), 65) = IIf(Len(dt(0)("利用者負担額公費分").ToString) = 6, Mid(dt(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 5, Mid(dt(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 4, Left(dt(0)("利用者負担額公費分").ToString, 1), "")))
                    ws.Cells(50 + 61 * (i2 - 1), 70) = IIf(Len(dt(0)("利用者負担額公費分").ToString) = 6, Mid(dt(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 5, Mid(dt(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 4, Mid(dt(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 3, Left(dt(0)("利用者負担額公費分").ToString, 1), ""))))
                    ws.Cells(50 + 61 * (i2 - 1), 75) = IIf(Len(dt(0)("利用者負担額公費分").ToString) = 6, Mid(dt(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 5, Mid(dt(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 4, Mid(dt(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 3, Mid(dt(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費分").ToString) = 2, Left(dt(0)("利用者負担額公費分").ToString, 1), "")))))
                    ws.Cells(50 + 61 * (i2 - 1), 80) = Right(dt(0)("利用者負担額公費分").ToString, 1)
                End If
            End If
            If i2 = 2 Then
                ' Computed as 給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率 × 100) / 100, with Int dropping
                ' the fraction. Example: 1000 units at a price of 10, with 公費2給付率 100 and 保険給付率
                ' 0.9, gives 1000 × 10 × (100 − 90) / 100 = 1000.
                Dim 利用者負担公費 As Integer
                利用者負担公費 = Int(dt(0)("給付単位数公費分").ToString * dt(0)("単位数単価").ToString * (Val(dt(0)("公費2給付率").ToString) - Val(dt(0)("保険給付率").ToString * 100)) / 100) - 利用者負担公費
                If IsDBNull(dt(0)("保険請求額公費分").ToString) = False Then
                    ' CStr gives the digit count used to pick each cell, while Left, Mid and Right
                    ' turn the Integer into text themselves; 1000 leaves 55 and 60 blank and fills
                    ' 65 to 80 with 1, 0, 0, 0.
                    ws.Cells(50 + 61 * (i2 - 1), 55) = IIf(Len(CStr(利用者負担公費)) = 6, Left(利用者負担公費, 1), "")
                    ws.Cells(50 + 61 * (i2 - 1), 60) = IIf(Len(CStr(利用者負担公費)) = 6, Mid(利用者負担公費, 2, 1), IIf(Len(CStr(利用者負担公費)) = 5, Left(利用者負担公費, 1), ""))
                    ws.Cells(50 + 61 * (i2 - 1), 65) = IIf(Len(CStr(利用者負担公費)) = 6, Mid(利用者負担公費, 3, 1), IIf(Len(CStr(利用者負担公費)) = 5, Mid(利用者負担公費, 2, 1), IIf(Len(CStr(利用者負担公費)) = 4, Left(利用者負担公費, 1), "")))
                    ws.Cells(50 + 61 * (i2 - 1), 70) = IIf(Len(CStr(利用者負担公費)) = 6, Mid(利用者負担公費, 4, 1), IIf(Len(CStr(利用者負担公費)) = 5, Mid(利用者負担公費, 3, 1), IIf(Len(CStr(利用者負担公費)) = 4, Mid(利用者負担公費, 2, 1), IIf(Len(CStr(利用者負担公費)) = 3, Left(利用者負担公費, 1), ""))))
                    ws.Cells(50 + 61 * (i2 - 1), 75) = IIf(Len(CStr(利用者負担公費)) = 6, Mid(利用者負担公費, 5, 1), IIf(Len(CStr(利用者負担公費)) = 5, Mid(利用者負担公費, 4, 1), IIf(Len(CStr(利用者負担公費)) = 4, Mid(利用者負担公費, 3, 1), IIf(Len(CStr(利用者負担公費)) = 3, Mid(利用者負担公費, 2, 1), IIf(Len(CStr(利用者負担公費)) = 2, Left(利用者負担公費, 1), "")))))
                    ws.Cells(50 + 61 * (i2 - 1), 80) = Right(利用者負担公費, 1)
                End If
            End If
        Next i2


        ' サービス単位数合計 is split into six cells three columns apart, 71 to 86, with the same
        ' right-aligned length rule as the other amounts.
        For 甲 = 1 To 2
            ws.Cells(31 + 61 * (甲 - 1), 71) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Left(dt(0)("サービス単位数合計").ToString, 1), "")
            ws.Cells(31 + 61 * (甲 - 1), 74) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Left(dt(0)("サービス単位数合計").ToString, 1), ""))
            ws.Cells(31 + 61 * (甲 - 1), 77) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Left(dt(0)("サービス単位数合計").ToString, 1), "")))
            ws.Cells(31 + 61 * (甲 - 1), 80) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Left(dt(0)("サービス単位数合計").ToString, 1), ""))))
            ws.Cells(31 + 61 * (甲 - 1), 83) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 2, Left(dt(0)("サービス単位数合計").ToString, 1), "")))))
            ws.Cells(31 + 61 * (甲 - 1), 86) = Right(dt(0)("サービス単位数合計").ToString, 1)

        Next 甲
        ' 公費対象単位数合計 gets five cells, 95 to 107, so lengths 2 to 5 are matched: "1234" leaves 95
        ' blank and fills 98 to 107 with 1, 2, 3, 4.
        For 乙 = 1 To 2
            ws.Cells(31 + 61 * (乙 - 1), 95) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Left(dt(0)("公費対象単位数合計").ToString, 1), "")
            ws.Cells(31 + 61 * (乙 - 1), 98) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))
            ws.Cells(31 + 61 * (乙 - 1), 101) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Left(dt(0)("公費対象単位数合計").ToString, 1), "")))
            ws.Cells(31 + 61 * (乙 - 1), 104) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 2, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))))
            ws.Cells(31 + 61 * (乙 - 1), 107) = Right(dt(0)("公費対象単位数合計").ToString, 1)
            ' A total of zero would leave a lone 0 in column 107. Comparing the text with 0
            ' converts it to a number, and on a match all five cells are cleared so the box stays
            ' empty.
            If dt(0)("公費対象単位数合計").ToString = 0 Then
                ws.Cells(31 + 61 * (乙 - 1), 95) = ""
                ws.Cells(31 + 61 * (乙 - 1), 98) = ""
                ws.Cells(31 + 61 * (乙 - 1), 101) = ""
                ws.Cells(31 + 61 * (乙 - 1), 104) = ""
                ws.Cells(31 + 61 * (乙 - 1), 107) = ""
            End If
        Next 乙


        For i5 = 1 To 2
            ws.Cells(33 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("傷病名").ToString) = True, "", dt(0)("傷病名").ToString)
            ws.Cells(35 + 61 * (i5 - 1), 6) = IIf(IsDBNull(dt(0)("識別番号1").ToString) = True, "", dt(0)("識別番号1").ToString)
            ws.Cells(36 + 61 * (i5 - 1), 6) = IIf(IsDBNull(dt(0)("識別番号2").ToString) = True, "", dt(0)("識別番号2").ToString)
            ws.Cells(37 + 61 * (i5 - 1), 6) = IIf(IsDBNull(dt(0)("識別番号3").ToString) = True, "", dt(0)("識別番号3").ToString)
            ws.Cells(38 + 61 * (i5 - 1), 6) = IIf(IsDBNull(dt(0)("識別番号4").ToString) = True, "", dt(0)("識別番号4").ToString)
            ws.Cells(39 + 61 * (i5 - 1), 6) = IIf(IsDBNull(dt(0)("識別番号5").ToString) = True, "", dt(0)("識別番号5").ToString)

            ws.Cells(35 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("内容1").ToString) = True, "", dt(0)("内容1").ToString)
            ws.Cells(36 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("内容2").ToString) = True, "", dt(0)("内容2").ToString)
            ws.Cells(37 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("内容3").ToString) = True, "", dt(0)("内容3").ToString)
            ws.Cells(38 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("内容4").ToString) = True, "", dt(0)("内容4").ToString)
            ws.Cells(39 + 61 * (i5 - 1), 20) = IIf(IsDBNull(dt(0)("内容5").ToString) = True, "", dt(0)("内容5").ToString)

            ws.Cells(35 + 61 * (i5 - 1), 48) = IIf(IsDBNull(dt(0)("単位数1").ToString) = True, "", dt(0)("単位数1").ToString)
            ws.Cells(36 + 61 * (i5 - 1), 48) = IIf(IsDBNull(dt(0)("単位数2").ToString) = True, "", dt(0)("単位数2").ToString)
            ws.Cells(37 + 61 * (i5 - 1), 48) = IIf(IsDBNull(dt(0)("単位数3").ToString) = True, "", dt(0)("単位数3").ToString)
            ws.Cells(38 + 61 * (i5 - 1), 48) = IIf(IsDBNull(dt(0)("単位数4").ToString) = True, "", dt(0)("単位数4").ToString)
            ws.Cells(39 + 61 * (i5 - 1), 48) = IIf(IsDBNull(dt(0)("単位数5").ToString) = True, "", dt(0)("単位数5").ToString)
            ' Unit counts of zero are blanked after being written, so unused detail lines show no
            ' 0. 回数 has no such step and prints 0 as it is.
            If dt(0)("単位数1").ToString = 0 Then ws.Cells(35 + 61 * (i5 - 1), 48) = ""
            If dt(0)("単位数2").ToString = 0 Then ws.Cells(36 + 61 * (i5 - 1), 48) = ""
            If dt(0)("単位数3").ToString = 0 Then ws.Cells(37 + 61 * (i5 - 1), 48) = ""
            If dt(0)("単位数4").ToString = 0 Then ws.Cells(38 + 61 * (i5 - 1), 48) = ""
            If dt(0)("単位数5").ToString = 0 Then ws.Cells(39 + 61 * (i5 - 1), 48) = ""


            ws.Cells(35 + 61 * (i5 - 1), 56) = IIf(IsDBNull(dt(0)("回数1").ToString) = True, "", dt(0)("回数1").ToString)
            ws.Cells(36 + 61 * (i5 - 1), 56) = IIf(IsDBNull(dt(0)("回数2").ToString) = True, "", dt(0)("回数2").ToString)
            ws.Cells(37 + 61 * (i5 - 1), 56) = IIf(IsDBNull(dt(0)("回数3").ToString) = True, "", dt(0)("回数3").ToString)
            ws.Cells(38 + 61 * (i5 - 1), 56) = IIf(IsDBNull(dt(0)("回数4").ToString) = True, "", dt(0)("回数4").ToString)
            ws.Cells(39 + 61 * (i5 - 1), 56) = IIf(IsDBNull(dt(0)("回数5").ToString) = True, "", dt(0)("回数5").ToString)

            ws.Cells(35 + 61 * (i5 - 1), 62) = IIf(IsDBNull(dt(0)("保険分単位数1").ToString) = True, "", dt(0)("保険分単位数1").ToString)
            ws.Cells(36 + 61 * (i5 - 1), 62) = IIf(IsDBNull(dt(0)("保険分単位数2").ToString) = True, "", dt(0)("保険分単位数2").ToString)
            ws.Cells(37 + 61 * (i5 - 1), 62) = IIf(IsDBNull(dt(0)("保険分単位数3").ToString) = True, "", dt(0)("保険分単位数3").ToString)
            ws.Cells(38 + 61 * (i5 - 1), 62) = IIf(IsDBNull(dt(0)("保険分単位数4").ToString) = True, "", dt(0)("保険分単位数4").ToString)
            ws.Cells(39 + 61 * (i5 - 1), 62) = IIf(IsDBNull(dt(0)("保険分単位数5").ToString) = True, "", dt(0)("保険分単位数5").ToString)
            ' Same zero blanking for the insurance-share units in column 62.
            If dt(0)("保険分単位数1").ToString = 0 Then ws.Cells(35 + 61 * (i5 - 1), 62) = ""
            If dt(0)("保険分単位数2").ToString = 0 Then ws.Cells(36 + 61 * (i5 - 1), 62) = ""
            If dt(0)("保険分単位数3").ToString = 0 Then ws.Cells(37 + 61 * (i5 - 1), 62) = ""
            If dt(0)("保険分単位数4").ToString = 0 Then ws.Cells(38 + 61 * (i5 - 1), 62) = ""
            If dt(0)("保険分単位数5").ToString = 0 Then ws.Cells(39 + 61 * (i5 - 1), 62) = ""




        Next i5


        ' With alerts off, SaveAs to the path of the open workbook overwrites the file without
        ' asking, a prompt that would otherwise wait unseen in the hidden Excel.
        Excel.DisplayAlerts = False


        ' Version is a string such as "12.0", compared numerically with 12. On older versions
        ' nothing is saved, and the workbook is discarded when Excel quits.
        If Excel.Version >= 12 Then
            'バージョンがOffice 2007以降なら
            'Excelファイル名
            'ブックを保存します。

            FileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) + "\サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Saves back to the same file in the Documents folder.
            Excel.ActiveWorkbook.SaveAs(FileName)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' SaveAs has already written the file, so closing here only leaves Excel with no open
            ' workbook before it quits.
            Excel.ActiveWorkbook.Close(True)

        End If
        Excel.DisplayAlerts = True
        ' The Jet connection stays open from the query through all the cell writes and is closed
        ' here on the normal path.
        objCon.Close()
        Finally
            ' Finally runs on both paths. Alerts are switched off so that Quit does not stop on a
            ' save prompt for a workbook left open by an error. Excel then quits, and the
            ' application object is passed to MRComObject.
            Excel.DisplayAlerts = False
            Excel.Quit()
            MRComObject(Excel)
        End Try

    End Sub
End Module
