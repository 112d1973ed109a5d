' Builds the multi-fund claim statement workbook for one client and service month. It removes any
' earlier output with the same name, opens a template in a hidden Excel instance, and reads one
' record from table 様式第四 in the Jet database. The fields of row 0 of that result go into three
' stacked copies of the form on the first worksheet. Numbers are split one character per cell with
' Left, Mid and Right at fixed positions, and choice fields are marked by unfilled ovals at fixed
' point coordinates. The lookup key, the output name and the fund checks come from text boxes on
' two forms. After the .xlsx is saved to Documents, the Finally block closes the connection,
' releases the COM objects child-first and quits Excel.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票様式第四の二複数公費3作成

    ''' <summary>
    ''' Fills one copy of the multi-fund claim statement for the client and service month on the
    ''' follow-up form, and saves it to Documents under a name built from that client and month. The
    ''' same record is written into three stacked copies of the form, selected by i. Cell rows step
    ''' by 64 per copy and shape tops step by 801.75 points per copy.
    ''' </summary>
    Public Sub 様式第四の二1()


        ' Assigned inside the Try, so the Finally block closes it only when it is not Nothing, for
        ' example when Excel setup succeeded but the query was never reached.
        Dim 接続 As OleDbConnection
        ' Its SQL mixes a positional parameter for the month with the record number, which is
        ' concatenated into the command text after Val. The number part is therefore always
        ' numeric text, and non-numeric input in the text box becomes 0.
        Dim 帳票パターン帳票パターンテーブルアダプタ As OleDbDataAdapter
        ' Every later read uses row 0 only, so extra matching rows are ignored. An empty result
        ' makes the first DataTable(0) access throw, and control passes to the Finally block,
        ' which quits Excel without saving.
        Dim 帳票パターン帳票パターンDataTable As DataTable

        ' These locals hold the Excel, workbook, sheet and shape objects used throughout the
        ' method.
        Dim objXlApp As Excel.Application  'Excel操作用
        ' Workbook created from the template. The save step reaches it through ActiveWorkbook,
        ' which works because the shown code opens no other book in this Excel instance.
        Dim objXlBook As Excel.Workbook    'ブック操作用
        ' Held in its own variable so the Finally block can release the Workbooks collection
        ' separately from the book.
        Dim objXlBooks As Excel.Workbooks  '全てのブック
        ' Fixed template location. The template is only read, and the filled result is written to
        ' Documents under a different name and extension.
        Dim strPath As String              '読み込むExcelファイル

        ' Output path. It is built only when Excel reports version 12 or later, together with the
        ' save.
        Dim strFileName As String   '新規Excel名

        '上書き保存時は、一度Excelファイルを削除
        If IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx") = True Then
            ' The deleted path must stay identical to the one built for strFileName before SaveAs,
            ' because both take the client name and month from the same two controls on the
            ' follow-up form. Kill raises an error if the file is locked, for example while it is
            ' still open in another Excel window. This runs before Excel is started, so nothing
            ' needs releasing if it fails.
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx")
        End If

        'Excelアプリケーションオブジェクトを作成する（Excel起動）
        objXlApp = New Excel.Application

        ' The Workbooks collection is kept in its own variable and used to open the template.
        objXlBooks = objXlApp.Workbooks

        'Excelファイルを開く
        strPath = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第四の二複数公費1）.xltx"

        ' Opening a template this way creates a new workbook based on it, so the .xltx file itself
        ' is not overwritten by the save below.
        objXlBook = objXlBooks.Open(Filename:=strPath, ReadOnly:=False)

        'オブジェクトを設定する
        Dim objShtSheet As Excel.Worksheet 'Sheet操作用
        ' Sheets collection kept in its own variable so the Finally block can release it after the
        ' sheet itself.
        Dim objShtSheets As Excel.Sheets   '全てのSheets

        ' All writes go to the first worksheet of the template.
        objShtSheets = objXlBook.Worksheets
        ' Item(1) is the first worksheet by position. The cell writes below reach the same sheet
        ' through objXlBook.Worksheets(1), while the shapes use this variable, so reordering
        ' sheets in the template moves both together.
        objShtSheet = objShtSheets.Item(1)

        'オブジェクトを設定する
        Dim objShape As Excel.Shape     '図形描画用
        ' Reassigned from objShtSheet.Shapes before each group of circles. Every oval in this
        ' method is added through this collection.
        Dim objShapes As Excel.Shapes   '全てのShapes
        ' Everything from here to the save runs under Try, so Excel is quit and the connection is
        ' closed even when a database read or a cell write throws. The exception still reaches the
        ' caller after the Finally block runs.
        Try

        '非表示
        objXlApp.Visible = False

        '帳票レイアウト定義の呼び出し
        接続 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        接続.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        帳票パターン帳票パターンテーブルアダプタ = New OleDbDataAdapter("SELECT * FROM 様式第四 " & _
                                   "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), 接続)
        帳票パターン帳票パターンテーブルアダプタ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        帳票パターン帳票パターンDataTable = New DataTable
        帳票パターン帳票パターンテーブルアダプタ.Fill(帳票パターン帳票パターンDataTable)

        ' Row 3 for copy 1, 67 for copy 2, 131 for copy 3. Positions 2, 3, 5 and the last
        ' character are used and positions 1 and 4 are skipped. A value shaped like "H27/04"
        ' therefore gives 2, 7, 0, 4. Right works as the second month digit only when the value is
        ' six characters long.
        For i As Integer = 1 To 3

            '実施年月
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 113) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("実施年月").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("実施年月").ToString, 2, 1))
            ' IsDBNull is given the ToString result, which is a String, so the test is False and
            ' the Mid branch is taken. A DBNull column turns into an empty string through
            ' ToString, and Mid of an empty string is empty, so the cell ends up blank in either
            ' case. The same pattern recurs in the guards further down.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 117) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("実施年月").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("実施年月").ToString, 3, 1))
            ' Twelve columns separate the year boxes (113, 117) from the month boxes (129, 133).
            ' Position 4 is never read, so any separator character there is ignored.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 129) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("実施年月").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("実施年月").ToString, 5, 1))
            ' For a five-character value such as H27/4, Mid position 5 and Right both return 4, so
            ' the two month boxes show the same digit.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 133) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("実施年月").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("実施年月").ToString, 1))

        Next
        ' Fund n is written only to copy n, so each of the three copies shows a different public
        ' fund's burden number. Eight boxes are used, from Left through Mid 2 to 7 and then Right.
        ' Right takes the last character, so a longer value still puts its final digit in the
        ' eighth box.
        For i As Integer = 1 To 3
            ' Only one of the three If blocks matches on each pass, so burden number n lands on
            ' copy n. The blocks differ only in the column name they read.
            If i = 1 Then
                ' Row i*64-61 is the header row shared with the service month: 3, 67 and 131. The
                ' eight boxes run from column 24 to column 59 in steps of five.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 4, 1))
                ' Mid with a start beyond the end of the string returns an empty string, so a
                ' short number leaves its trailing middle boxes blank instead of failing.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 6, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 7, 1))
                ' For a seven-character value such as 1234567, Mid position 7 and Right both
                ' return 7, so columns 54 and 59 show the same digit.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 59) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費1負担者番号").ToString, 1))
            End If
            ' Copy 2, header row 67. It reads the 公費2 columns with the same eight-box layout.
            If i = 2 Then
                ' Row 2*64-61 = 67, one full form height below copy 1.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 4, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 6, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 7, 1))
                ' Same Right rule as for fund 1: the last character always reaches column 59.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 59) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費2負担者番号").ToString, 1))
            End If
            ' Copy 3, header row 131, reading the 公費3 columns.
            If i = 3 Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 4, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 6, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 7, 1))
                ' Right supplies the eighth box for the third fund as well.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 61, 59) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費3負担者番号").ToString, 1))
            End If
        Next
        ' Recipient numbers use seven boxes and follow the same rule as burden numbers: fund n
        ' goes only to copy n.
        For i As Integer = 1 To 3
            ' Recipient numbers sit one row below the burden numbers: rows 4, 68 and 132.
            If i = 1 Then
                ' The columns match the burden number boxes from 24 to 54, so the two numbers line
                ' up vertically on each copy.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 4, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 6, 1))
                ' Column 54 holds the seventh box. For a six-character value, Mid position 6 and
                ' Right both return the sixth character.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費1受給者番号").ToString, 1))
            End If
            ' Second copy, row 68, reading the 公費2 recipient number.
            If i = 2 Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 4, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 6, 1))
                ' Right fills column 54 for the second fund in the same way.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費2受給者番号").ToString, 1))
            End If
            ' Third copy, row 132, reading the 公費3 recipient number.
            If i = 3 Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 2, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 34) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 3, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 4, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 5, 1))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 6, 1))
                ' The last box of the third copy is filled by Right, as for the other two funds.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 60, 54) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("公費3受給者番号").ToString, 1))
            End If
        Next
        '保険者番号
        For i As Integer = 1 To 3
            ' Six boxes, four columns apart. Characters past the sixth are dropped except the
            ' last, which Right always puts in the final box.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 121) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 1))
            ' Insurer number boxes sit on rows 5, 69 and 133, two rows below the service month, in
            ' the right-hand block. Unlike the fund numbers, the same value is written to all
            ' three copies.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 125) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 129) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 133) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 4, 1))
            ' Mid position 5 feeds column 137. For a five-character value it is also the character
            ' that Right returns for column 141.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 137) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 5, 1))
            ' For a six-character number each of columns 121 to 141 gets exactly one digit.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 59, 141) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("保険者番号").ToString, 1))
        Next

        '被保険者番号
        For i As Integer = 1 To 3
            ' Ten boxes, five columns apart, the last filled by Right.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 1))
            ' Insured number rows are 7, 71 and 135. The first box is at column 21, and the rest
            ' follow five columns apart.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 26) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 31) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 36) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 4, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 41) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 5, 1))
            ' Positions 2 to 9 go to columns 26 to 61. Each Mid call stands alone, so the boxes do
            ' not depend on one another.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 46) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 51) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 7, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 56) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 8, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 61) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 9, 1))
            ' For a nine-character value, Mid position 9 and Right both return the ninth
            ' character, so columns 61 and 66 repeat it.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 66) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("被保険者番号").ToString, 1))
        Next

        ' Reading and name are written whole, one cell each, on rows 9 and 10 of each copy
        ' (i*64-55 and i*64-54). Any wrapping or truncation is left to the template's cell format.
        For i As Integer = 1 To 3
            'フリガナ
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 55, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("フリガナ").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("フリガナ").ToString)
            '氏名
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 54, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("氏名").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("氏名").ToString)

        Next
        ' The shape collection of the first sheet receives every option circle drawn below.
        objShapes = objShtSheet.Shapes


        ' Era circles are drawn only for the first two copies. The x position picks the option: M
        ' at 75, T at 108, S at 141. Any other first letter draws no circle.
        For i As Integer = 1 To 2
            '生年月日MTS
            If Left(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 1) = "M" Then
                ' Shapes are positioned in points, not cells, so the top is shifted by 801.75 per
                ' copy to land on the matching row of the next form.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                ' Every oval gets the same styling: no fill, so the printed option under it shows
                ' through, and an outline in scheme colour 0.
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                ' Weight is in points, and all ovals in this method use 0.75.
                objShape.Line.Weight = 0.75
            End If
            '生年月日MTS
            If Left(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 1) = "T" Then
                ' T sits 33 points to the right of M. All three era ovals share one top: 126.75
                ' for copy 1 and 928.5 for copy 2.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '生年月日MTS
            If Left(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 1) = "S" Then
                ' S is another 33 points further, at 141. All three If blocks test the same first
                ' character, so at most one era oval is drawn per copy.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 126.75 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If

        Next
        ' Runs for all three copies, so the date digits appear on copy 3 even though no era oval
        ' is drawn there.
        For i As Integer = 1 To 3

            ' Birth date digits come from positions 2-3, 5-6 and 8 plus the last character.
            ' Position 1 is the era letter, which is circled separately, and positions 4 and 7 are
            ' skipped. The last box is right only for a nine-character value.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 2, 1))
            ' For a nine-character value such as S12/03/05, the boxes at columns 21, 24, 30, 33,
            ' 39 and 42 receive 1, 2, 0, 3, 0 and 5.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 24) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 30) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 5, 1))
            ' Year, month and day pairs are three columns apart inside a pair, and six columns
            ' separate one pair from the next.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 33) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 39) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 8, 1))
            ' If the day has one digit, the value is eight characters long. Mid position 8 and
            ' Right then return the same character, so columns 39 and 42 match.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 51, 42) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("生年月日").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("生年月日").ToString, 1))
        Next
        ' Gender ovals are drawn on all three copies, unlike the era and care-level ovals, which
        ' stop at copy 2.
        For i As Integer = 1 To 3
            ' Refreshed from objShtSheet on each pass, so the ovals always go onto the first
            ' worksheet.
            objShapes = objShtSheet.Shapes

            '性別用
            '性別MF
            If 帳票パターン帳票パターンDataTable(0)("性別").ToString = "男" Then
                ' The comparison is an exact match with 男. Tops are 132.75, 934.5 and 1736.25 for
                ' copies 1 to 3, six points below the era ovals.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                ' Styled the same as the era ovals.
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75

            End If
            '性別MF
            If 帳票パターン帳票パターンDataTable(0)("性別").ToString = "女" Then
                ' The female option sits 30.75 points to the right of the male one, at 228.75. A
                ' value that matches neither character draws no oval.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198 + 30.75, 132.75 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
        Next
        ' Reassigned from the same first sheet before the care-level loop.
        objShapes = objShtSheet.Shapes
        ' Care level circles are drawn only for the first two copies. The label text goes to
        ' row 14, column 21 of each of those copies. The label switches between the support
        ' and care prefixes, and the circle then marks the digit.
        For i As Integer = 1 To 2
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要支援1" Then
                ' The label goes to rows 14 and 78 (i*64-50). The circle top is 158.25 for copy 1
                ' and 960 for copy 2, expressed as 144 + 14.25 plus one form height per copy.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要支援" & "　１　・　２　・　３　・　４　・　５"
                ' Level 1 of either kind sits at x 135.75. Level 2 adds 20.25, level 3 adds 42,
                ' level 4 adds 63 and level 5 adds 84. Support level 2 and care level 2 share the
                ' same position. A value matching none of the seven strings draws no circle and
                ' leaves the label as the template has it.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                ' Outline colour and weight match every other oval in the method.
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75

            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要支援2" Then
                ' 要支援2 writes the same label as 要支援1, and only the oval moves, from 135.75 to 156.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要支援" & "　１　・　２　・　３　・　４　・　５"
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要支援" & "　１　・　２　・　３　・　４　・　５"
                ' x = 144 - 8.25 + 20.25 = 156, the second digit of the label.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25 + 20.25, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要介護1" Then
                ' 要介護1 uses the 要介護 label and draws its oval at 135.75, the same place as 要支援1.
                ' Only the label text tells the two apart.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要介護2" Then
                ' Writing the same label more than once leaves the cell unchanged. The label is
                ' the same for every 要介護 level.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"
                ' Level 2 oval at 156.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25 + 20.25, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要介護3" Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"
                ' Level 3 oval at 135.75 + 42 = 177.75.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25 + 42, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要介護4" Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"

                ' Level 4 oval at 198.75. The steps between levels are 20.25, 21.75, 21 and 21
                ' points, so the x for a new option cannot be worked out from a single step.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25 + 63, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
            '要介護状態区分
            If 帳票パターン帳票パターンDataTable(0)("要介護状態区分").ToString = "要介護5" Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 50, 21) = "要介護" & "　１　・　２　・　３　・　４　・　５"

                ' Level 5 oval at 219.75, the last digit on the label.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 144 - 8.25 + 84, 144 + 14.25 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
        Next
        ' The certification start date uses the date position layout on rows 15, 79 and 143: year
        ' in columns 28 and 32, month in 40 and 44, day in 52 and 56. Position 1 is skipped, and
        ' no era oval is drawn for this date.
        For i As Integer = 1 To 3
            '認定有効期間開始
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 28) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 2, 1))
            ' Mid position 3 gives the second year digit. For a value like H27/04/01 it is 7.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 32) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 40) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 5, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 52) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 8, 1))
            ' As with the birth date, a one-digit day makes Mid position 8 and Right return the
            ' same character.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 56) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("認定有効期間開始").ToString, 1))
        Next
        ' The end date uses the same columns one row lower: rows 16, 80 and 144.
        For i As Integer = 1 To 3
            '認定有効期間終了
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 28) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 32) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 40) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 5, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 44) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 52) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 8, 1))
            ' Right always fills column 56, whatever the length of the value.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 48, 56) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("認定有効期間終了").ToString, 1))
        Next
        ' Rows 7, 71 and 135 match the insured number row, but these boxes are in the right-hand
        ' block, five columns apart from 95 to 140.
        For i As Integer = 1 To 3
            ' The provider number fills ten boxes in the claimant block at column 95.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 95) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 100) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 105) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 110) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 4, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 115) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 5, 1))
            ' Positions 2 to 9 go to columns 100 to 135. Any characters past the ninth are
            ' skipped, except the last one.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 120) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 125) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 7, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 130) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 8, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 135) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 9, 1))
            ' For a ten-character number each box gets one digit. Right always supplies column
            ' 140.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 57, 140) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 1))
        Next
        ' The provider name is written whole on rows 9, 73 and 137, beside the client's name row.
        For i As Integer = 1 To 3
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 55, 95) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所名称").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("請求事業者事業所名称").ToString)

        Next
        ' The postal code boxes sit on rows 11, 75 and 139, four columns apart.
        For i As Integer = 1 To 3
            ' The postal code is stored as "123-4567"; characters 1–3 and 5–8 fill the boxes.
            ' The column gap after the third box (107 to 115) is the printed hyphen.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 99) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 103) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 107) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 3, 1))
            ' Position 4, the hyphen, is never written. Column 115 takes position 5, the first
            ' digit after it.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 115) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 5, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 119) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 123) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 7, 1))
            ' For 123-4567, Mid position 7 gives 6 to column 123, and Right gives 7 to column 127.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 53, 127) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("請求事業者郵便番号").ToString, 1))
        Next
        ' The address is written whole on rows 12, 76 and 140.
        For i As Integer = 1 To 3
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 52, 95) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者所在地").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("請求事業者所在地").ToString)
        Next
        For i As Integer = 1 To 3
            ' The contact is written on rows 15, 79 and 143 at column 108, the same row as the
            ' certification start but further right.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 49, 108) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者連絡先").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("請求事業者連絡先").ToString)
        Next
        ' Shapes are taken from the same first sheet as the cells written above.
        objShapes = objShtSheet.Shapes

        For i As Integer = 1 To 3
            ' Either plan-creator value circles the option at x 58.5. Every other value, including
            ' an empty one, circles the option at x 15.75, so each copy always gets exactly one
            ' circle here.
            If 帳票パターン帳票パターンDataTable(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or 帳票パターン帳票パターンDataTable(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                ' Oval tops for this option are 211.5, 1013.25 and 1815 for copies 1 to 3.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 211.5 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            Else
                ' Fallback oval at 15.75. The Or tests two exact strings, so a value with extra
                ' spaces or different wording also lands here.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 15.75, 211.5 + (i - 1) * 801.75, 12, 12)
                '線に関する知識
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse 'True=塗りつぶし
                objShape.Line.ForeColor.SchemeColor = 0 'ColorIndexと同じ使い方：-4,105(白黒反転),0-56(白-黒)
                objShape.Line.Weight = 0.75
            End If
        Next
        ' Rows 19, 83 and 147 (i*64-45). These boxes are four columns apart, from 21 to 57.
        For i As Integer = 1 To 3
            ' The same provider number is written again, in narrower four-column boxes, into the
            ' care plan block of each copy.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Left(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 25) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 2, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 29) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 3, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 33) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 4, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 37) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 5, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 41) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 6, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 45) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 7, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 49) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 8, 1))
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 53) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 9, 1))
            ' Right fills column 57 with the last character, as in the ten-box copy above.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 57) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString) = True, "", Right(帳票パターン帳票パターンDataTable(0)("請求事業者事業所番号").ToString, 1))
        Next
        For i As Integer = 1 To 3
            ' The plan office name is written whole one row below its number: rows 20, 84 and 148.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 44, 21) = IIf(IsDBNull(帳票パターン帳票パターンDataTable(0)("居宅サービス計画事業所名称").ToString) = True, "", 帳票パターン帳票パターンDataTable(0)("居宅サービス計画事業所名称").ToString)
        Next

        ' Runs for all three copies, with no check on the service type.
        For i As Integer = 1 To 3
            ' Admission and discharge dates use the same position layout as the birth date: year
            ' 2-3, month 5-6, day 8 and the last character.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString) = False Then
                ' Admission date on rows 18, 82 and 146: year in columns 109 and 113, month in 121
                ' and 125, day in 133 and 137. The guard is applied to the ToString result, so
                ' these cells are written on every pass, and a null date leaves them empty.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 109) = Mid(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 2, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 113) = Mid(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 3, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 121) = Mid(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 5, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 125) = Mid(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 6, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 133) = Mid(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 8, 1)
                ' Right gives the last day digit, which is correct only when the day is stored
                ' with two characters.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 46, 137) = Right(帳票パターン帳票パターンDataTable(0)("入所年月日").ToString, 1)
            End If
        Next

        For i As Integer = 1 To 3
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString) = False Then
                ' The discharge date uses the same columns one row lower: rows 19, 83 and 147.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 109) = Mid(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 2, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 113) = Mid(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 3, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 121) = Mid(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 5, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 125) = Mid(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 6, 1)
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 133) = Mid(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 8, 1)
                ' Same Right rule as the admission date.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 45, 137) = Right(帳票パターン帳票パターンDataTable(0)("退所年月日").ToString, 1)
            End If
        Next
        For i As Integer = 1 To 3
            ' Rows 20, 84 and 148, two boxes at columns 137 and 141.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("短期入所実日数").ToString) = False Then
                ' Two boxes, right-aligned. A one-digit count leaves the tens box blank. Three or
                ' more digits also leave it blank and keep only the last digit.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 44, 137) = IIf(Len(帳票パターン帳票パターンDataTable(0)("短期入所実日数").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("短期入所実日数").ToString, 1), "")
                ' For example, 7 gives blank and 7, and 15 gives 1 and 5.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 44, 141) = Right(帳票パターン帳票パターンDataTable(0)("短期入所実日数").ToString, 1)
            End If
        Next
        For i As Integer = 1 To 3
            ' The planned units go on rows 46, 110 and 174 (i*64-18), in the lower summary block.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = False Then

                ' Right-aligned split into six boxes, columns 25 to 50. For example "1234" leaves
                ' columns 25 and 30 blank and puts 1, 2, 3, 4 in columns 35 to 50. A value longer
                ' than six characters matches no branch, so only its last character is written.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 25) = IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1), "")
                ' Each nested IIf picks a character by length. VB evaluates every argument of IIf
                ' first, so Left and Mid run whatever the length. This raises no error, because
                ' Mid past the end returns an empty string.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 30) = IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1), ""))
                ' Worked case for 12345: column 25 is blank, and columns 30, 35, 40 and 45 get 1,
                ' 2, 3 and 4. Column 50 gets 5 from Right.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1), ""))))
                ' Column 45 holds the tens digit. Every length from 2 to 6 has its own branch
                ' here.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 45) = IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1), "")))))
                ' The units box always takes the last character, so a one-digit value fills only
                ' this cell.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 18, 50) = Right(帳票パターン帳票パターンDataTable(0)("計画単位数").ToString, 1)
            End If
        Next

        For i As Integer = 1 To 3
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = False Then

                ' Same six-box, right-aligned rule as the planned units, one row lower: rows 47,
                ' 111 and 175.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 25) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1), "")
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 30) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1), ""))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1), ""))))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 45) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1), "")))))
                ' The units digit again comes from Right.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 17, 50) = Right(帳票パターン帳票パターンDataTable(0)("限度額管理対象単位数").ToString, 1)
            End If
        Next
        For i As Integer = 1 To 3
            ' Rows 48, 112 and 176 hold the units outside the limit, with the same split.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = False Then

                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 25) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1), "")
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 30) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1), ""))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1), ""))))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 45) = IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1), "")))))
                ' The last character goes to column 50, as in the rows above.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 16, 50) = Right(帳票パターン帳票パターンDataTable(0)("限度額管理対象外単位数").ToString, 1)
            End If
        Next
        For i As Integer = 1 To 3
            ' The insurance share of benefit units goes on rows 49, 113 and 177.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = False Then

                '保険
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 25) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1), "")
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 30) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1), ""))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1), ""))))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 45) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1), "")))))
                ' The last digit of the insurance share goes to column 50.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 50) = Right(帳票パターン帳票パターンDataTable(0)("給付単位数保険分").ToString, 1)
            End If
        Next
        For i As Integer = 1 To 3
            ' The public fund unit share goes on the same row as the insurance share, 30 columns
            ' to the right, with the same right-aligned rule.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = False Then

                '公費
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 55) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1), "")
                ' The public share uses boxes at 55 to 80, the insurance layout moved by exactly
                ' 30 columns.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 60) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1), ""))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 65) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 70) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1), ""))))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 75) = IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1), "")))))
                ' Column 80 takes the units digit, 30 columns to the right of the insurance
                ' share's column 50.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 15, 80) = Right(帳票パターン帳票パターンDataTable(0)("給付単位数公費分").ToString, 1)
            End If
        Next

        For i As Integer = 1 To 3
            ' Unit price on rows 50, 114 and 178. Left and Mid position 2 give the two integer
            ' digits, so the layout assumes a price with exactly two digits before the separator.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 14, 25) = Left(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString, 1)
            ' The second integer digit of the price goes here.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 14, 30) = Mid(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString, 2, 1)
            ' Fixed two-decimal layout. "10.84" gives 1, 0, 8, 4. "10.9" (length 4) gives 1, 0, 9,
            ' 0. "10" (length 2) gives 1, 0, 0, 0, because Right then returns the second "0".
            ' Position 3 is skipped as the separator.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 14, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString) = 2, 0, Mid(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString, 4, 1))
            ' The literal 0 is written as a number, while the other boxes receive one-character
            ' strings. The cell format decides whether the two look the same.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 14, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString) = 4, 0, Right(帳票パターン帳票パターンDataTable(0)("単位数単価").ToString, 1))

        Next
        For i As Integer = 1 To 3
            ' The insurance rate is stored as a percentage and split as it is. "90"
            ' gives blank, 9, 0. "100" gives 1, 0, 0, since Right of
            ' "100" is "0".
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 25) = IIf(帳票パターン帳票パターンDataTable(0)("保険給付率").ToString = 100, 1, "")
            ' The comparisons with 100 convert the string to a number under Option Strict Off, so
            ' the column must hold a number. An empty value makes that conversion throw, and
            ' control goes to the Finally block. For 90, the test 90 < 100 picks Left, giving 9.
            ' For 100 it writes the literal 0.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 30) = IIf(帳票パターン帳票パターンDataTable(0)("保険給付率").ToString < 100, Left(帳票パターン帳票パターンDataTable(0)("保険給付率").ToString, 1), 0)
            ' Right gives the last digit of the rate, the 0 in 90.
            objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 35) = Right(帳票パターン帳票パターンDataTable(0)("保険給付率").ToString, 1)
        Next


        For i As Integer = 1 To 3

            ' Whether a fund rate is printed depends on the recipient number boxes of the
            ' registration form, not on the fetched record.
            If i = 1 AndAlso Not 利用者登録.txt公費1受給者番号.Text = "" Then
                ' This IsDBNull checks the raw field, not its ToString result, so a null rate
                ' really skips the three cells and leaves the template content. The rate cells are
                ' rows 51, 115 and 179 at columns 55, 60 and 65.
                If IsDBNull(帳票パターン帳票パターンDataTable(0)("公費1給付率")) = False Then
                    ' Public fund rates are compared with 100 directly, so they are expected as
                    ' whole percentages, not fractions. "90" gives blank, 9, 0 and "100" gives 1,
                    ' 0, 0.
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 55) = IIf(帳票パターン帳票パターンDataTable(0)("公費1給付率").ToString = 100, 1, "")
                    ' For 100, the tens box gets the literal 0 and column 55 gets 1, giving 1, 0,
                    ' 0 across the three boxes.
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 60) = IIf(帳票パターン帳票パターンDataTable(0)("公費1給付率").ToString < 100, Left(帳票パターン帳票パターンDataTable(0)("公費1給付率").ToString, 1), 0)
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 65) = Right(帳票パターン帳票パターンDataTable(0)("公費1給付率").ToString, 1)
                End If
            End If

            ' Fund n's rate goes only to copy n, beside that copy's burden number.
            If i = 2 AndAlso Not 利用者登録.txt公費2受給者番号.Text = "" Then
                ' Copy 2's row 115 gets fund 2's rate, but only when the registration form's
                ' second recipient number box is not empty.
                If IsDBNull(帳票パターン帳票パターンDataTable(0)("公費2給付率")) = False Then
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 55) = IIf(帳票パターン帳票パターンDataTable(0)("公費2給付率").ToString = 100, 1, "")
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 60) = IIf(帳票パターン帳票パターンDataTable(0)("公費2給付率").ToString < 100, Left(帳票パターン帳票パターンDataTable(0)("公費2給付率").ToString, 1), 0)
                    ' The last digit again comes from Right.
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 65) = Right(帳票パターン帳票パターンDataTable(0)("公費2給付率").ToString, 1)
                End If
            End If


            ' Copy 3, row 179, gated by the third recipient number box on the registration form.
            If i = 3 AndAlso Not 利用者登録.txt公費3受給者番号.Text = "" Then
                If IsDBNull(帳票パターン帳票パターンDataTable(0)("公費3給付率")) = False Then
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 55) = IIf(帳票パターン帳票パターンDataTable(0)("公費3給付率").ToString = 100, 1, "")
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 60) = IIf(帳票パターン帳票パターンDataTable(0)("公費3給付率").ToString < 100, Left(帳票パターン帳票パターンDataTable(0)("公費3給付率").ToString, 1), 0)
                    ' Same three-box layout as the other funds.
                    objXlBook.Worksheets(1).Cells(((i)) * 64 - 13, 65) = Right(帳票パターン帳票パターンDataTable(0)("公費3給付率").ToString, 1)
                End If
            End If

        Next
        ' Claim amounts use the same six-box right-aligned split as the unit counts.
        For i As Integer = 1 To 3
            ' The insurance claim share goes on rows 52, 116 and 180.
            If IsDBNull(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = False Then
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 25) = IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 6, Left(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1), "")
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 30) = IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 5, Left(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1), ""))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 35) = IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 4, Left(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1), "")))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 40) = IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 3, Left(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1), ""))))
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 45) = IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 6, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 5, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 4, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 3, Mid(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString) = 2, Left(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1), "")))))
                ' Column 50 always receives the last character, so a one-digit claim fills only
                ' this box.
                objXlBook.Worksheets(1).Cells(((i)) * 64 - 12, 50) = Right(帳票パターン帳票パターンDataTable(0)("保険請求額保険分").ToString, 1)
            End If

        Next

        'アクティブシートの解除
        objShtSheet = Nothing

        ' Alerts are off so that SaveAs and Close do not stop at a prompt from the hidden Excel
        ' instance. They are turned back on afterwards.
        objXlApp.DisplayAlerts = False

        'Excel2007以降（Excel2007を含む）用
        If CDbl(objXlApp.Version) >= 12 Then

            ' Built the same way as the path deleted before Excel starts. Keeping the two
            ' expressions identical ensures that SaveAs writes a new file rather than replacing
            ' one silently with alerts off.
            strFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

            'Excelファイルを保存する
            objXlApp.ActiveWorkbook.SaveAs(Filename:=strFileName)

            'マウスポインタを元に戻す
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' The book was just saved under strFileName, so saving again on close writes to that
            ' same file.
            objXlApp.ActiveWorkbook.Close(SaveChanges:=True)


        End If

        ' Reached only when nothing has thrown. On the error path, the Finally block turns alerts
        ' off before Quit instead.
        objXlApp.DisplayAlerts = True
        Finally
            ' Closes the database connection whether or not the filling succeeded.
            If 接続 IsNot Nothing Then 接続.Close()
            ' References are released child-first: shape, shapes, sheet, sheets, book and books.
            ' The application follows after Quit.
            MRComObject(objShape)
            MRComObject(objShapes)
            ' On the normal path objShtSheet was set to Nothing before saving, so here it receives
            ' Nothing. It still holds the sheet only if an exception happened earlier.
            MRComObject(objShtSheet)
            MRComObject(objShtSheets)
            MRComObject(objXlBook)
            MRComObject(objXlBooks)
            ' With alerts off, Quit closes an unsaved workbook without asking, which is the case
            ' when an error stopped the fill before the save.
            objXlApp.DisplayAlerts = False
            ' Ends the hidden Excel instance started by New Excel.Application, with or without a
            ' saved file.
            objXlApp.Quit()
            ' The application object is released last, after Quit, mirroring the order used for
            ' its children.
            MRComObject(objXlApp)
        End Try
    End Sub

End Module
