' Fills a prepared Excel statement form with one record from the Access table 様式第五 and saves it
' back under the same name. 様式第五2 opens the workbook named from the client name and month on the
' 提供サービス_実績フォロー form. It queries the row for that month and 整理番号, then writes the fields into the
' first worksheet, most numbers one character per cell and right-aligned by length. Each field
' goes to two copies of the form, 61 rows apart. In the second copy the 公費 rate comes from 公費2,
' and the row 50 公費 amount is computed rather than read. The Finally block disposes the
' connection, releases each COM object through MRComObject, and quits Excel, whether or not the
' fill succeeded.
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Partial Module 帳票様式第五複数公費2作成

    ''' <summary>
    ''' Reads its inputs from the open forms 提供サービス_実績フォロー (氏名, cbo実施年月, txt整理番号) and 利用者登録 (the two
    ''' 公費 受給者番号 boxes), so both must be loaded with the current client. The query result is read
    ''' only through dtb(0), so exactly the first matching row is printed, and the code expects at
    ''' least one row to exist. There is no Catch, so any failure reaches the caller after the
    ''' Finally cleanup has run.
    ''' </summary>
    Public Sub 様式第五2()

        ' Created in the Try block and disposed in Finally; it stays Nothing if Excel fails to
        ' start or the workbook fails to open, which is why Finally tests it before disposing.
        Dim cnn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable

        ' Each Excel object, including the intermediate Workbooks and Sheets collections, is held
        ' in its own variable so that Finally can pass every one of them to MRComObject.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        ' Holds the open path first and is then reassigned to the save path, which resolves to the
        ' same file.
        Dim xlFileName As String
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets

        ' Try with only Finally: the Excel instance is quit and the connection disposed on every
        ' exit path, but exceptions are not caught here.
        Try
        'Excelオブジェクトの作成
        xlApp = New Excel.Application
        ' Workbooks is taken into xlBooks rather than used inline so the collection can be
        ' released on its own in Finally.
        xlBooks = xlApp.Workbooks
        ' The workbook is opened from Documents under the client name and service month. That
        ' file must already exist there before this runs. It is written back to Documents under
        ' the same name.
        xlFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook is opened with read-only False and SaveAs writes it back to the same path.
        xlBook = xlBooks.Open(xlFileName, , False)
        ' All cell writes below go to xlSheet, the first worksheet by index; Excel collections
        ' start at 1, so the form layout must be on the first sheet of the book.
        xlSheets = xlBook.Worksheets
        xlSheet = xlSheets.Item(1)

        ' Keeps the new Excel instance hidden while the cells are written and saved, so the user
        ' never sees the window.
        xlApp.Visible = False
        xlApp.Visible = False

        ' The Jet 4.0 OLE DB provider and a fixed .mdb path are used; the Jet 4.0 provider exists
        ' only for 32-bit processes, so the application must run as 32-bit for Open to succeed.
        cnn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn.Open()
        ' 整理番号 is inlined as a number through Val, which reads leading digits and gives 0 for text
        ' with none, so "12a" queries 12 and an empty box queries 0. 実施年月 goes through the
        ' positional ? placeholder instead.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' OleDb binds ? placeholders by position, not by name; the name "実施年月" is only a label,
        ' and this single parameter fills the single ? above.
        da.SelectCommand.Parameters.AddWithValue("実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        dtb = New DataTable
        ' Fill loads every matching row, but only the first row is ever printed.
        da.Fill(dtb)

        ' Row numbers below have the form base + 61 * (i - 1): for i = 1 the base row is written,
        ' for i = 2 the same field goes 61 rows lower, e.g. row 20 and row 81, filling the second
        ' copy of the form.
        With xlSheet
            ' Every For i = 1 To 2 loop in this block writes one field into both copies; the same
            ' value lands in both unless the loop body tests i.
            For i = 1 To 2 Step 1
                ' The 居宅サービス計画事業所名称 text goes whole into one cell, column 21 of row 20 (and 81).
                .Cells(20 + (61 * (i - 1)), 21) = IIf(IsDBNull(dtb(0).Item("居宅サービス計画事業所名称").ToString), "", dtb(0).Item("居宅サービス計画事業所名称").ToString) '居宅サービス計画事業所名称
                If Not IsDBNull(dtb(0).Item("入所年月日").ToString) Then
                    ' The stored value is split by character position into six cells, columns 109
                    ' to 137: characters 2, 3, 5, 6, 8 and the last one. Positions 1, 4 and 7 are
                    ' never printed, so for a value like "012345678" the cells get 1, 2, 4, 5, 7
                    ' and 8.
                    .Cells(18 + (61 * (i - 1)), 109) = Mid(dtb(0).Item("入所年月日").ToString, 2, 1) '入所年月日
                    .Cells(18 + (61 * (i - 1)), 113) = Mid(dtb(0).Item("入所年月日").ToString, 3, 1) '入所年月日
                    .Cells(18 + (61 * (i - 1)), 121) = Mid(dtb(0).Item("入所年月日").ToString, 5, 1) '入所年月日
                    .Cells(18 + (61 * (i - 1)), 125) = Mid(dtb(0).Item("入所年月日").ToString, 6, 1) '入所年月日
                    .Cells(18 + (61 * (i - 1)), 133) = Mid(dtb(0).Item("入所年月日").ToString, 8, 1) '入所年月日
                    .Cells(18 + (61 * (i - 1)), 137) = Microsoft.VisualBasic.Right(dtb(0).Item("入所年月日").ToString, 1) '入所年月日
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("退所年月日").ToString) Then
                    ' Same character-position split as 入所年月日, one row lower (row 19 and 80).
                    .Cells(19 + (61 * (i - 1)), 109) = Mid(dtb(0).Item("退所年月日").ToString, 2, 1) '退所年月日
                    .Cells(19 + (61 * (i - 1)), 113) = Mid(dtb(0).Item("退所年月日").ToString, 3, 1) '退所年月日
                    .Cells(19 + (61 * (i - 1)), 121) = Mid(dtb(0).Item("退所年月日").ToString, 5, 1) '退所年月日
                    .Cells(19 + (61 * (i - 1)), 125) = Mid(dtb(0).Item("退所年月日").ToString, 6, 1) '退所年月日
                    .Cells(19 + (61 * (i - 1)), 133) = Mid(dtb(0).Item("退所年月日").ToString, 8, 1) '退所年月日
                    .Cells(19 + (61 * (i - 1)), 137) = Microsoft.VisualBasic.Right(dtb(0).Item("退所年月日").ToString, 1) '退所年月日
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("短期入所実日数").ToString) Then
                    ' Two cells hold the day count right-aligned: a two-character value such as
                    ' "15" gives "1" and "5", while "7" gives a blank tens cell and "7". Any other
                    ' length leaves the tens cell blank and prints only the last character.
                    .Cells(20 + (61 * (i - 1)), 137) = IIf(Len(dtb(0).Item("短期入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("短期入所実日数").ToString, 1), "") '短期入所実日数
                    .Cells(20 + (61 * (i - 1)), 141) = Microsoft.VisualBasic.Right(dtb(0).Item("短期入所実日数").ToString, 1) '短期入所実日数
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("計画単位数").ToString) Then
                    ' Six digit cells at columns 25, 30, 35, 40, 45 and 50 hold the number
                    ' right-aligned: a value of length n fills the last n cells. For "1234" the
                    ' cells get "", "", "1", "2", "3", "4". A value longer than six characters
                    ' matches no length test, so only its last character in column 50 is printed.
                    .Cells(43 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("計画単位数").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("計画単位数").ToString, 1), "") '計画単位数
                    .Cells(43 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("計画単位数").ToString) = 6, Mid(dtb(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("計画単位数").ToString, 1), "")) '計画単位数
                    .Cells(43 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("計画単位数").ToString) = 6, Mid(dtb(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 5, Mid(dtb(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("計画単位数").ToString, 1), ""))) '計画単位数
                    .Cells(43 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("計画単位数").ToString) = 6, Mid(dtb(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 5, Mid(dtb(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 4, Mid(dtb(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("計画単位数").ToString, 1), "")))) '計画単位数
                    .Cells(43 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("計画単位数").ToString) = 6, Mid(dtb(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 5, Mid(dtb(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 4, Mid(dtb(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 3, Mid(dtb(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("計画単位数").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("計画単位数").ToString, 1), ""))))) '計画単位数
                    .Cells(43 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("計画単位数").ToString, 1) '計画単位数
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("限度額管理対象単位数").ToString) Then
                    ' Same six-cell right-aligned split as 計画単位数, on row 44 (and 105).
                    .Cells(44 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象単位数").ToString, 1), "") '限度額管理対象単位数
                    .Cells(44 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象単位数").ToString, 1), "")) '限度額管理対象単位数
                    .Cells(44 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象単位数").ToString, 1), ""))) '限度額管理対象単位数
                    .Cells(44 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象単位数").ToString, 1), "")))) '限度額管理対象単位数
                    .Cells(44 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dtb(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象単位数").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象単位数").ToString, 1), ""))))) '限度額管理対象単位数
                    .Cells(44 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("限度額管理対象単位数").ToString, 1) '限度額管理対象単位数
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("限度額管理対象外単位数").ToString) Then
                    ' Same six-cell right-aligned split, on row 45 (and 106).
                    .Cells(45 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象外単位数").ToString, 1), "") '限度額管理対象外単位数
                    .Cells(45 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象外単位数").ToString, 1), "")) '限度額管理対象外単位数
                    .Cells(45 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象外単位数").ToString, 1), ""))) '限度額管理対象外単位数
                    .Cells(45 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象外単位数").ToString, 1), "")))) '限度額管理対象外単位数
                    .Cells(45 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dtb(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtb(0).Item("限度額管理対象外単位数").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("限度額管理対象外単位数").ToString, 1), ""))))) '限度額管理対象外単位数
                    .Cells(45 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("限度額管理対象外単位数").ToString, 1) '限度額管理対象外単位数
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("給付単位数保険分").ToString) Then
                    ' Same six-cell right-aligned split, on row 46 (and 107), columns 25 to 50.
                    .Cells(46 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数保険分").ToString, 1), "") '給付単位数保険分
                    .Cells(46 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 6, Mid(dtb(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数保険分").ToString, 1), "")) '給付単位数保険分
                    .Cells(46 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 6, Mid(dtb(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 5, Mid(dtb(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数保険分").ToString, 1), ""))) '給付単位数保険分
                    .Cells(46 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 6, Mid(dtb(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 5, Mid(dtb(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 4, Mid(dtb(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数保険分").ToString, 1), "")))) '給付単位数保険分
                    .Cells(46 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 6, Mid(dtb(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 5, Mid(dtb(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 4, Mid(dtb(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 3, Mid(dtb(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数保険分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数保険分").ToString, 1), ""))))) '給付単位数保険分
                    .Cells(46 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("給付単位数保険分").ToString, 1) '給付単位数保険分
                End If
            Next i

            For i = 1 To 2 Step 1
                If Not IsDBNull(dtb(0).Item("給付単位数公費分").ToString) Then
                    ' The 公費 half of row 46 uses the same six-cell split shifted to columns 55,
                    ' 60, 65, 70, 75 and 80, beside the 保険 half in columns 25 to 50.
                    .Cells(46 + (61 * (i - 1)), 55) = IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数公費分").ToString, 1), "") '給付単位数公費分
                    .Cells(46 + (61 * (i - 1)), 60) = IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 6, Mid(dtb(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数公費分").ToString, 1), "")) '給付単位数公費分
                    .Cells(46 + (61 * (i - 1)), 65) = IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 6, Mid(dtb(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 5, Mid(dtb(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数公費分").ToString, 1), ""))) '給付単位数公費分
                    .Cells(46 + (61 * (i - 1)), 70) = IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 6, Mid(dtb(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 5, Mid(dtb(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 4, Mid(dtb(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数公費分").ToString, 1), "")))) '給付単位数公費分
                    .Cells(46 + (61 * (i - 1)), 75) = IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 6, Mid(dtb(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 5, Mid(dtb(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 4, Mid(dtb(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 3, Mid(dtb(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("給付単位数公費分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("給付単位数公費分").ToString, 1), ""))))) '給付単位数公費分
                    .Cells(46 + (61 * (i - 1)), 80) = Microsoft.VisualBasic.Right(dtb(0).Item("給付単位数公費分").ToString, 1) '給付単位数公費分
                End If
            Next i

            For i = 1 To 2 Step 1
                ' Four cells take characters 1, 2 and 4 and the last one, skipping character 3. A
                ' two-character value is padded with zeros: "12.34" gives 1, 2, 3, 4; "12.3" gives
                ' 1, 2, 3, 0; "12" gives 1, 2, 0 and, from Right, 2.
                .Cells(47 + (61 * (i - 1)), 25) = Microsoft.VisualBasic.Left(dtb(0).Item("単位数単価").ToString, 1) '単位数単価
                .Cells(47 + (61 * (i - 1)), 30) = Mid(dtb(0).Item("単位数単価").ToString, 2, 1) '単位数単価
                .Cells(47 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("単位数単価").ToString) = 2, 0, Mid(dtb(0).Item("単位数単価").ToString, 4, 1)) '単位数単価
                .Cells(47 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("単位数単価").ToString) = 4, 0, Microsoft.VisualBasic.Right(dtb(0).Item("単位数単価").ToString, 1)) '単位数単価
            Next i

            For i = 1 To 2 Step 1
                ' The stored rate is a fraction and is scaled by 100 through implicit
                ' string-to-number conversion, so a non-numeric value throws here. "1" becomes 100
                ' and prints 1, 0, 0; "0.9" becomes 90 and prints blank, 9, 0.
                .Cells(48 + (61 * (i - 1)), 25) = IIf(dtb(0).Item("保険給付率").ToString * 100 = 100, 1, "") '保険給付率
                .Cells(48 + (61 * (i - 1)), 30) = IIf(dtb(0).Item("保険給付率").ToString * 100 < 100, Microsoft.VisualBasic.Left(dtb(0).Item("保険給付率").ToString * 100, 1), 0)
                '保険給付率
                .Cells(48 + (61 * (i - 1)), 35) = Microsoft.VisualBasic.Right(dtb(0).Item("保険給付率").ToString * 100, 1) '保険給付率
            Next i

            ' Unlike 保険給付率, the 公費 rates are compared with 100 without scaling, so they are stored
            ' as whole percentages: "100" prints 1, 0, 0 and "90" prints blank, 9, 0.
            For i = 1 To 2 Step 1
                If i = 1 Then
                    ' The first copy prints 公費1給付率 only when the 利用者登録 form has a 公費1 受給者番号 and
                    ' the stored rate is not DBNull; otherwise row 48 columns 55 to 65 keep
                    ' whatever the template holds.
                    If My.Forms.利用者登録.txt公費1受給者番号.Text <> "" Then
                        If Not IsDBNull(dtb(0).Item("公費1給付率")) Then
                            .Cells(48 + (61 * (i - 1)), 55) = IIf(dtb(0).Item("公費1給付率").ToString = 100, 1, "") '公費1給付率
                            .Cells(48 + (61 * (i - 1)), 60) = IIf(dtb(0).Item("公費1給付率").ToString < 100, Microsoft.VisualBasic.Left(dtb(0).Item("公費1給付率").ToString, 1), 0) '公費1給付率
                            .Cells(48 + (61 * (i - 1)), 65) = Microsoft.VisualBasic.Right(dtb(0).Item("公費1給付率").ToString, 1) '公費1給付率
                        End If
                    End If
                End If
                ' The second copy (row 109) takes its rate from 公費2給付率 instead, gated in the same
                ' way by the 公費2 受給者番号 box.
                If i = 2 Then
                    If My.Forms.利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(dtb(0).Item("公費2給付率")) Then
                            .Cells(48 + (61 * (i - 1)), 55) = IIf(dtb(0).Item("公費2給付率").ToString = 100, 1, "") '公費2給付率
                            .Cells(48 + (61 * (i - 1)), 60) = IIf(dtb(0).Item("公費2給付率").ToString < 100, Microsoft.VisualBasic.Left(dtb(0).Item("公費2給付率").ToString, 1), 0) '公費2給付率
                            .Cells(48 + (61 * (i - 1)), 65) = Microsoft.VisualBasic.Right(dtb(0).Item("公費2給付率").ToString, 1) '公費2給付率
                        End If
                    End If
                End If
            Next i

            For i = 1 To 2 Step 1
                ' Row 49 (and 110) 保険 half, columns 25 to 50, same six-cell right-aligned split.
                If Not IsDBNull(dtb(0).Item("保険請求額保険分").ToString) Then
                    .Cells(49 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額保険分").ToString, 1), "") '保険請求額保険分
                    .Cells(49 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 6, Mid(dtb(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額保険分").ToString, 1), "")) '保険請求額保険分
                    .Cells(49 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 6, Mid(dtb(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 5, Mid(dtb(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額保険分").ToString, 1), ""))) '保険請求額保険分
                    .Cells(49 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 6, Mid(dtb(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 5, Mid(dtb(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 4, Mid(dtb(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額保険分").ToString, 1), "")))) '保険請求額保険分
                    .Cells(49 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 6, Mid(dtb(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 5, Mid(dtb(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 4, Mid(dtb(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 3, Mid(dtb(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額保険分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額保険分").ToString, 1), ""))))) '保険請求額保険分
                    .Cells(49 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("保険請求額保険分").ToString, 1) '保険請求額保険分
                End If
            Next i

            For i = 1 To 2 Step 1
                ' Row 49 (and 110) 公費 half, columns 55 to 80, same six-cell right-aligned split.
                If Not IsDBNull(dtb(0).Item("保険請求額公費分").ToString) Then
                    .Cells(49 + (61 * (i - 1)), 55) = IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額公費分").ToString, 1), "") '保険請求額公費分
                    .Cells(49 + (61 * (i - 1)), 60) = IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 6, Mid(dtb(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額公費分").ToString, 1), "")) '保険請求額公費分
                    .Cells(49 + (61 * (i - 1)), 65) = IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 6, Mid(dtb(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 5, Mid(dtb(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額公費分").ToString, 1), ""))) '保険請求額公費分
                    .Cells(49 + (61 * (i - 1)), 70) = IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 6, Mid(dtb(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 5, Mid(dtb(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 4, Mid(dtb(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額公費分").ToString, 1), "")))) '保険請求額公費分
                    .Cells(49 + (61 * (i - 1)), 75) = IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 6, Mid(dtb(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 5, Mid(dtb(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 4, Mid(dtb(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 3, Mid(dtb(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("保険請求額公費分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("保険請求額公費分").ToString, 1), ""))))) '保険請求額公費分
                    .Cells(49 + (61 * (i - 1)), 80) = Microsoft.VisualBasic.Right(dtb(0).Item("保険請求額公費分").ToString, 1) '保険請求額公費分
                End If
            Next i

            For i = 1 To 2 Step 1
                ' Row 50 (and 111) 保険 half, columns 25 to 50, same six-cell right-aligned split.
                If Not IsDBNull(dtb(0).Item("利用者負担額保険分").ToString) Then
                    .Cells(50 + (61 * (i - 1)), 25) = IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額保険分").ToString, 1), "") '利用者負担額保険分
                    .Cells(50 + (61 * (i - 1)), 30) = IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtb(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額保険分").ToString, 1), "")) '利用者負担額保険分
                    .Cells(50 + (61 * (i - 1)), 35) = IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtb(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtb(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額保険分").ToString, 1), ""))) '利用者負担額保険分
                    .Cells(50 + (61 * (i - 1)), 40) = IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtb(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtb(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtb(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額保険分").ToString, 1), "")))) '利用者負担額保険分
                    .Cells(50 + (61 * (i - 1)), 45) = IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtb(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtb(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtb(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 3, Mid(dtb(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額保険分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額保険分").ToString, 1), ""))))) '利用者負担額保険分
                    .Cells(50 + (61 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dtb(0).Item("利用者負担額保険分").ToString, 1) '利用者負担額保険分
                End If
            Next i

            For i = 1 To 2 Step 1
                If i = 1 Then
                    ' Only the first copy prints the stored 利用者負担額公費分; the second copy computes
                    ' its value in the i = 2 branch below.
                    If Not IsDBNull(dtb(0).Item("利用者負担額公費分").ToString) Then
                        .Cells(50 + (61 * (i - 1)), 55) = IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額公費分").ToString, 1), "") '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 60) = IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtb(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額公費分").ToString, 1), "")) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 65) = IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtb(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtb(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額公費分").ToString, 1), ""))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 70) = IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtb(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtb(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtb(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額公費分").ToString, 1), "")))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 75) = IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtb(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtb(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtb(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 3, Mid(dtb(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtb(0).Item("利用者負担額公費分").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("利用者負担額公費分").ToString, 1), ""))))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 80) = Microsoft.VisualBasic.Right(dtb(0).Item("利用者負担額公費分").ToString, 1) '利用者負担額公費分
                    End If
                End If
                If i = 2 Then
                    ' Declared inside the i = 2 branch, which runs once, so the variable is still
                    ' 0 when the expression below subtracts it.
                    Dim dbl保険請求額公費分 As Integer
                    ' Computes 給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率 × 100) / 100, truncated by Int.
                    ' Example: 1000 units, price "10.5", 公費2 rate "100" and insurance rate "0.9"
                    ' give 1000 × 10.5 × (100 − 90) / 100 = 1050. A non-numeric or DBNull
                    ' 給付単位数公費分, 単位数単価 or 保険給付率 makes this line throw.
                    dbl保険請求額公費分 = Int(dtb(0).Item("給付単位数公費分").ToString * dtb(0).Item("単位数単価").ToString * (Val(dtb(0).Item("公費2給付率").ToString) - Val((dtb(0).Item("保険給付率").ToString * 100))) / 100) - dbl保険請求額公費分
                    If Not IsDBNull(dtb(0).Item("保険請求額公費分").ToString) Then
                        ' Left, Mid and Right take the Integer through its string form, so 1050 is
                        ' split like "1050": cells 65 to 80 get 1, 0, 5, 0 and cells 55 and 60
                        ' stay blank. A negative result keeps its minus sign, which uses one cell.
                        .Cells(50 + (61 * (i - 1)), 55) = IIf(Len(CStr(dbl保険請求額公費分)) = 6, Microsoft.VisualBasic.Left(dbl保険請求額公費分, 1), "") '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 60) = IIf(Len(CStr(dbl保険請求額公費分)) = 6, Mid(dbl保険請求額公費分, 2, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 5, Microsoft.VisualBasic.Left(dbl保険請求額公費分, 1), "")) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 65) = IIf(Len(CStr(dbl保険請求額公費分)) = 6, Mid(dbl保険請求額公費分, 3, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 5, Mid(dbl保険請求額公費分, 2, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 4, Microsoft.VisualBasic.Left(dbl保険請求額公費分, 1), ""))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 70) = IIf(Len(CStr(dbl保険請求額公費分)) = 6, Mid(dbl保険請求額公費分, 4, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 5, Mid(dbl保険請求額公費分, 3, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 4, Mid(dbl保険請求額公費分, 2, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 3, Microsoft.VisualBasic.Left(dbl保険請求額公費分, 1), "")))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 75) = IIf(Len(CStr(dbl保険請求額公費分)) = 6, Mid(dbl保険請求額公費分, 5, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 5, Mid(dbl保険請求額公費分, 4, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 4, Mid(dbl保険請求額公費分, 3, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 3, Mid(dbl保険請求額公費分, 2, 1), IIf(Len(CStr(dbl保険請求額公費分)) = 2, Microsoft.VisualBasic.Left(dbl保険請求額公費分, 1), ""))))) '利用者負担額公費分
                        .Cells(50 + (61 * (i - 1)), 80) = Microsoft.VisualBasic.Right(dbl保険請求額公費分, 1) '利用者負担額公費分
                    End If
                End If
            Next i

            For i = 1 To 2 Step 1
                ' Row 31 (and 92) holds this total in six cells three columns apart, 71 to 86,
                ' with the same right-aligned split as the six-cell fields above.
                .Cells(31 + (61 * (i - 1)), 71) = IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(dtb(0).Item("サービス単位数合計").ToString, 1), "") 'サービス単位数合計
                .Cells(31 + (61 * (i - 1)), 74) = IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 6, Mid(dtb(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("サービス単位数合計").ToString, 1), "")) 'サービス単位数合計
                .Cells(31 + (61 * (i - 1)), 77) = IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 6, Mid(dtb(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 5, Mid(dtb(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("サービス単位数合計").ToString, 1), ""))) 'サービス単位数合計
                .Cells(31 + (61 * (i - 1)), 80) = IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 6, Mid(dtb(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 5, Mid(dtb(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 4, Mid(dtb(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("サービス単位数合計").ToString, 1), "")))) 'サービス単位数合計
                .Cells(31 + (61 * (i - 1)), 83) = IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 6, Mid(dtb(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 5, Mid(dtb(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 4, Mid(dtb(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 3, Mid(dtb(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("サービス単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("サービス単位数合計").ToString, 1), ""))))) 'サービス単位数合計
                .Cells(31 + (61 * (i - 1)), 86) = Microsoft.VisualBasic.Right(dtb(0).Item("サービス単位数合計").ToString, 1) 'サービス単位数合計
            Next i

            For i = 1 To 2 Step 1
                ' Five cells, columns 95 to 107, so only up to five characters are right-aligned:
                ' "1234" gives blank, 1, 2, 3, 4.
                .Cells(31 + (61 * (i - 1)), 95) = IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dtb(0).Item("公費対象単位数合計").ToString, 1), "") '公費対象単位数合計
                .Cells(31 + (61 * (i - 1)), 98) = IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtb(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dtb(0).Item("公費対象単位数合計").ToString, 1), "")) '公費対象単位数合計
                .Cells(31 + (61 * (i - 1)), 101) = IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtb(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtb(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dtb(0).Item("公費対象単位数合計").ToString, 1), ""))) '公費対象単位数合計
                .Cells(31 + (61 * (i - 1)), 104) = IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtb(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtb(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 3, Mid(dtb(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtb(0).Item("公費対象単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dtb(0).Item("公費対象単位数合計").ToString, 1), "")))) '公費対象単位数合計
                .Cells(31 + (61 * (i - 1)), 107) = Microsoft.VisualBasic.Right(dtb(0).Item("公費対象単位数合計").ToString, 1) '公費対象単位数合計
                ' The string is compared with 0 numerically, so "0" blanks all five cells just
                ' written. The total then prints as empty rather than as a lone 0; the blanking
                ' must stay after the writes to take effect.
                If dtb(0).Item("公費対象単位数合計").ToString = 0 Then
                    .Cells(31 + (61 * (i - 1)), 95) = ""
                    .Cells(31 + (61 * (i - 1)), 98) = ""
                    .Cells(31 + (61 * (i - 1)), 101) = ""
                    .Cells(31 + (61 * (i - 1)), 104) = ""
                    .Cells(31 + (61 * (i - 1)), 107) = ""
                End If
            Next i

            For i = 1 To 2 Step 1
                ' 傷病名 goes whole into row 33 column 20. The five detail lines follow on rows 35 to
                ' 39 (96 to 100 in the second copy), one row per index 1 to 5, with fixed columns
                ' per field: 6, 20, 48, 56 and 62.
                .Cells(33 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("傷病名").ToString), "", dtb(0).Item("傷病名").ToString) '傷病名
                .Cells(35 + (61 * (i - 1)), 6) = IIf(IsDBNull(dtb(0).Item("識別番号1").ToString), "", dtb(0).Item("識別番号1").ToString) '識別番号1
                .Cells(36 + (61 * (i - 1)), 6) = IIf(IsDBNull(dtb(0).Item("識別番号2").ToString), "", dtb(0).Item("識別番号2").ToString) '識別番号2
                .Cells(37 + (61 * (i - 1)), 6) = IIf(IsDBNull(dtb(0).Item("識別番号3").ToString), "", dtb(0).Item("識別番号3").ToString) '識別番号3
                .Cells(38 + (61 * (i - 1)), 6) = IIf(IsDBNull(dtb(0).Item("識別番号4").ToString), "", dtb(0).Item("識別番号4").ToString) '識別番号4
                .Cells(39 + (61 * (i - 1)), 6) = IIf(IsDBNull(dtb(0).Item("識別番号5").ToString), "", dtb(0).Item("識別番号5").ToString) '識別番号5
                .Cells(35 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("内容1").ToString), "", dtb(0).Item("内容1").ToString) '内容1
                .Cells(36 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("内容2").ToString), "", dtb(0).Item("内容2").ToString) '内容2
                .Cells(37 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("内容3").ToString), "", dtb(0).Item("内容3").ToString) '内容3
                .Cells(38 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("内容4").ToString), "", dtb(0).Item("内容4").ToString) '内容4
                .Cells(39 + (61 * (i - 1)), 20) = IIf(IsDBNull(dtb(0).Item("内容5").ToString), "", dtb(0).Item("内容5").ToString) '内容5
                ' 単位数1 to 5 go to column 48; a zero is blanked again just below.
                .Cells(35 + (61 * (i - 1)), 48) = IIf(IsDBNull(dtb(0).Item("単位数1").ToString), "", dtb(0).Item("単位数1").ToString) '単位数1
                .Cells(36 + (61 * (i - 1)), 48) = IIf(IsDBNull(dtb(0).Item("単位数2").ToString), "", dtb(0).Item("単位数2").ToString) '単位数2
                .Cells(37 + (61 * (i - 1)), 48) = IIf(IsDBNull(dtb(0).Item("単位数3").ToString), "", dtb(0).Item("単位数3").ToString) '単位数3
                .Cells(38 + (61 * (i - 1)), 48) = IIf(IsDBNull(dtb(0).Item("単位数4").ToString), "", dtb(0).Item("単位数4").ToString) '単位数4
                .Cells(39 + (61 * (i - 1)), 48) = IIf(IsDBNull(dtb(0).Item("単位数5").ToString), "", dtb(0).Item("単位数5").ToString) '単位数5
                ' These zero checks run after the cells are written and replace a printed 0 with a
                ' blank. Moving them before the writes would undo the blanking. Val makes an
                ' empty (null) 単位数 field count as 0.
                If Val(dtb(0).Item("単位数1").ToString) = 0 Then .Cells(35 + (61 * (i - 1)), 48) = "" '単位数1がゼロ時白紙作成
                If Val(dtb(0).Item("単位数2").ToString) = 0 Then .Cells(36 + (61 * (i - 1)), 48) = "" '単位数2がゼロ時白紙作成
                If Val(dtb(0).Item("単位数3").ToString) = 0 Then .Cells(37 + (61 * (i - 1)), 48) = "" '単位数3がゼロ時白紙作成
                If Val(dtb(0).Item("単位数4").ToString) = 0 Then .Cells(38 + (61 * (i - 1)), 48) = "" '単位数4がゼロ時白紙作成
                If Val(dtb(0).Item("単位数5").ToString) = 0 Then .Cells(39 + (61 * (i - 1)), 48) = "" '単位数5がゼロ時白紙作成
                ' 回数 in column 56 has no zero blanking, so a stored 0 prints as 0.
                .Cells(35 + (61 * (i - 1)), 56) = IIf(IsDBNull(dtb(0).Item("回数1").ToString), "", dtb(0).Item("回数1").ToString) '回数1
                .Cells(36 + (61 * (i - 1)), 56) = IIf(IsDBNull(dtb(0).Item("回数2").ToString), "", dtb(0).Item("回数2").ToString) '回数2
                .Cells(37 + (61 * (i - 1)), 56) = IIf(IsDBNull(dtb(0).Item("回数3").ToString), "", dtb(0).Item("回数3").ToString) '回数3
                .Cells(38 + (61 * (i - 1)), 56) = IIf(IsDBNull(dtb(0).Item("回数4").ToString), "", dtb(0).Item("回数4").ToString) '回数4
                .Cells(39 + (61 * (i - 1)), 56) = IIf(IsDBNull(dtb(0).Item("回数5").ToString), "", dtb(0).Item("回数5").ToString) '回数5
                ' 保険分単位数 goes to column 62.
                .Cells(35 + (61 * (i - 1)), 62) = IIf(IsDBNull(dtb(0).Item("保険分単位数1").ToString), "", dtb(0).Item("保険分単位数1").ToString) '保険分単位数1
                .Cells(36 + (61 * (i - 1)), 62) = IIf(IsDBNull(dtb(0).Item("保険分単位数2").ToString), "", dtb(0).Item("保険分単位数2").ToString) '保険分単位数2
                .Cells(37 + (61 * (i - 1)), 62) = IIf(IsDBNull(dtb(0).Item("保険分単位数3").ToString), "", dtb(0).Item("保険分単位数3").ToString) '保険分単位数3
                .Cells(38 + (61 * (i - 1)), 62) = IIf(IsDBNull(dtb(0).Item("保険分単位数4").ToString), "", dtb(0).Item("保険分単位数4").ToString) '保険分単位数4
                .Cells(39 + (61 * (i - 1)), 62) = IIf(IsDBNull(dtb(0).Item("保険分単位数5").ToString), "", dtb(0).Item("保険分単位数5").ToString) '保険分単位数5
                ' The same after-the-write zero blanking as for 単位数, applied to column 62.
                If Val(dtb(0).Item("保険分単位数1").ToString) = 0 Then .Cells(35 + (61 * (i - 1)), 62) = "" '保険分単位数1がゼロ時白紙作成
                If Val(dtb(0).Item("保険分単位数2").ToString) = 0 Then .Cells(36 + (61 * (i - 1)), 62) = "" '保険分単位数2がゼロ時白紙作成
                If Val(dtb(0).Item("保険分単位数3").ToString) = 0 Then .Cells(37 + (61 * (i - 1)), 62) = "" '保険分単位数3がゼロ時白紙作成
                If Val(dtb(0).Item("保険分単位数4").ToString) = 0 Then .Cells(38 + (61 * (i - 1)), 62) = "" '保険分単位数4がゼロ時白紙作成
                If Val(dtb(0).Item("保険分単位数5").ToString) = 0 Then .Cells(39 + (61 * (i - 1)), 62) = "" '保険分単位数5がゼロ時白紙作成
            Next i

        End With

        ' With alerts off, SaveAs over the existing file does not raise an overwrite prompt, which
        ' would otherwise wait on the hidden Excel window with no user able to answer it.
        xlApp.DisplayAlerts = False

        ' Version is a string such as "16.0" and is compared numerically; 12 is the first Excel
        ' version that writes .xlsx. Below that nothing is saved, and the Quit in Finally, with
        ' alerts off, drops the filled cells.
        If xlApp.Version >= 12 Then
            ' Personal and MyDocuments are the same .NET special folder, so this is the same path
            ' the workbook was opened from and SaveAs overwrites it.
            xlFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs acts on ActiveWorkbook; in this newly created hidden instance, that is the
            ' workbook opened above.
            xlApp.ActiveWorkbook.SaveAs(xlFileName)
            ' The form's cursor is reset only on this save path; when the version test fails, it
            ' is left as it was.
            My.Forms.提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves any remaining changes; after the SaveAs just above, it closes the
            ' book without a prompt.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Restored after the save; Finally turns alerts off again before Quit.
        xlApp.DisplayAlerts = True
        Finally
            ' cnn is Nothing when the failure happened before the connection was created, so it is
            ' disposed only when set.
            If cnn IsNot Nothing Then cnn.Dispose()
            ' Released in child-to-parent order, sheet, sheets, book, books, and then the
            ' application last, so no COM reference to a child outlives its parent.
            MRComObject(xlSheet)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' xlApp is Nothing if creating Excel failed; otherwise it is always quit here, even
            ' when filling or saving threw.
            If xlApp IsNot Nothing Then
                ' Alerts are turned off so that Quit discards any unsaved book, such as when the
                ' version test skipped the save, instead of showing a save prompt in a hidden
                ' window.
                xlApp.DisplayAlerts = False
                xlApp.Quit()
                ' The application object is released last, after Quit, once every object taken
                ' from it has been released above.
                MRComObject(xlApp)
            End If
        End Try
    End Sub
End Module
