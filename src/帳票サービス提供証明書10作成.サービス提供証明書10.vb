' Fills one Excel sheet for a single 整理番号 and month. A hidden Excel instance opens the fixed
' template, one 様式第六 row is read from the Access file through Jet OLE DB, and its values are
' written into sheet 1, mostly one character per cell, so that each number lands in a row of
' printed boxes. Choices such as era, sex, care level and the before and after status codes are
' not written to cells; they are marked by unfilled ovals drawn at fixed point coordinates. Inputs
' also come from the default instances of two forms, 提供サービス_実績フォロー (name, month, 整理番号 and the
' DataGridView2 detail rows) and 利用者登録 (panel visibility and public-fund recipient numbers), so
' what those forms hold at the moment of the call decides the output. After the grid rows are
' written, the workbook is saved under the user's Documents folder and the Excel objects are
' released in order from the sheet up to the application, with Quit placed just before the
' application itself is released.
Imports Microsoft.Office.Core
Imports System.Data.OleDb

Partial Module 帳票サービス提供証明書10作成

    ''' <summary>
    ''' This fills sheet 1 of the template from the 様式第六 record that matches the selected month and
    ''' 整理番号, plus one sheet row per row of DataGridView2. It then saves the result as an .xlsx file
    ''' in the user's documents folder.
    ''' </summary>
    Public Sub サービス提供証明書10()

        ' A new Excel instance owned by this method. Every other Excel object below is reached
        ' through it, and it is the last object quit and released.
        Dim エクセルアプリケーション As Microsoft.Office.Interop.Excel.Application
        ' The workbook opened from the template. SaveAs later writes it to the Documents folder,
        ' and it is released after the sheet and the Worksheets collection but before Workbooks.
        Dim エクセルブック As Microsoft.Office.Interop.Excel.Workbook
        ' The Workbooks collection is kept in its own variable so it can be released on its own at
        ' the end, separately from the workbook it opened.
        Dim エクセルブックス As Microsoft.Office.Interop.Excel.Workbooks
        ' The first worksheet of the template. Every cell write goes to it through excelsheet, and
        ' every oval is added through its Shapes collection.
        Dim ブッククッス As Microsoft.Office.Interop.Excel.Worksheet
        ' The Worksheets collection of the opened workbook. It is used only to reach item 1 and is
        ' then kept until it is released at the end.
        Dim シートクッス As Microsoft.Office.Interop.Excel.Sheets
        ' The connection to the Access file. It is opened before the adapter fills the table.
        Dim cn As OleDb.OleDbConnection
        ' A second name for ブッククッス, used for every Cells write in this method.
        Dim excelsheet As Microsoft.Office.Interop.Excel.Worksheet
        ' The adapter runs a single SELECT with one positional parameter for the month and 整理番号
        ' joined into the SQL text.
        Dim OLEDA As System.Data.OleDb.OleDbDataAdapter
        ' This table receives the query result. Only its first row is ever read.
        Dim dtA As System.Data.DataTable
        ' Each AddShape call stores its new oval here, and only that oval's fill and outline are
        ' set through it right after. That is why one variable can serve every oval section in
        ' turn.
        Dim myshapes As Microsoft.Office.Interop.Excel.Shape
        ' This is reassigned from ブッククッス.Shapes before the 入所前 and 退所後 sections, but each time it
        ' is the same collection on the same sheet.
        Dim myshps As Microsoft.Office.Interop.Excel.Shapes
        ' Zero-based index into the DataGridView2 rows, also used as the offset from sheet row 24.
        ' Grid row 0 is written to sheet row 24, and grid row 3 to sheet row 27.
        Dim srno As Integer
        ' The output path. It is built only when the Excel version check passes, right before
        ' SaveAs.
        Dim strFilePath As String

        ' Full path of the template file opened by Workbooks.Open below.
        Dim sTARGET As String

        ' Any earlier output for the same name and month is removed first, so the SaveAs below
        ' does not meet an existing file. This path must match strFilePath exactly.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書10(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then

            'ファイル削除

            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書10(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'エクセルアプリケーションを開く
        '早期バインディング：Microsoft Excel 14.0 Object Library
        'エクセルアプリケーションオブジェクトの生成
        エクセルアプリケーション = New Microsoft.Office.Interop.Excel.Application
        'エクセルブックオブジェクトの生成
        エクセルブックス = エクセルアプリケーション.Workbooks

        ' The template path is fixed. The output goes to a different path through SaveAs, so the
        ' template file on disk is left as it is.
        sTARGET = "C:\介護給付費請求業務体験版\サービス提供証明書10.xltx"

        'EXCELを起動し、テンプレートを開く
        エクセルブック = エクセルブックス.Open(sTARGET)
        'エクセルシートオブジェクトの生成
        シートクッス = エクセルブック.Worksheets
        ブッククッス = シートクッス.Item(1)
        'EXCLE非表示
        エクセルアプリケーション.Visible = False


        ' The Jet 4.0 OLE DB provider is only available to 32-bit processes, so the program must
        ' run as x86.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly, so it is already open when Fill runs. A data
        ' adapter leaves an already open connection open instead of opening and closing it itself.
        cn.Open()

        ' Both names refer to the same sheet object. Clearing excelsheet later does not release
        ' it, because ブッククッス is released separately below.
        excelsheet = ブッククッス
        ' 整理番号 is placed into the SQL through Val, so it is always numeric. Val reads only the
        ' leading digits: "0123" gives 123, "12a" gives 12, and text with no leading digit gives
        ' 0. The Jet OLE DB provider binds "?" by position, so the name given in AddWithValue is
        ' ignored.
        OLEDA = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 実施年月=? AND 整理番号=" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' The combo box text is passed as it stands, with no trimming or reformatting. A row
        ' matches only when the stored 実施年月 compares equal to that text.
        OLEDA.SelectCommand.Parameters.AddWithValue("?", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new empty table is made on each call. Fill creates its columns from SELECT *, so every
        ' column name read below must exist in 様式第六, or the Item lookup throws.
        dtA = New System.Data.DataTable
        ' Everything after this point reads only dtA(0). If no row matches, the first access
        ' throws before anything is saved. If several rows match, only the first is used.
        OLEDA.Fill(dtA)

        ' Only characters 2, 3 and 5 and the last character are written. For a six-character value
        ' c1 to c6, the boxes get c2, c3, c5 and c6. A null column arrives as an empty string, so
        ' every box is written empty.
        excelsheet.Cells(3, 113) = IIf(IsDBNull(dtA(0).Item("実施年月").ToString) = True, "", Mid(dtA(0).Item("実施年月").ToString, 2, 1))
        ' Columns 113 and 117 form one pair of boxes and columns 129 and 133 another. The gap
        ' between the pairs is where characters 1 and 4 of the value would sit if they were
        ' written.
        excelsheet.Cells(3, 117) = IIf(IsDBNull(dtA(0).Item("実施年月").ToString) = True, "", Mid(dtA(0).Item("実施年月").ToString, 3, 1))
        ' Mid returns an empty string when its start position lies past the end of the value. A
        ' shorter value therefore leaves this box empty instead of throwing.
        excelsheet.Cells(3, 129) = IIf(IsDBNull(dtA(0).Item("実施年月").ToString) = True, "", Mid(dtA(0).Item("実施年月").ToString, 5, 1))
        ' Right counts from the end, not from position 6. A seven-character value puts its seventh
        ' character here, and its sixth character is never written.
        excelsheet.Cells(3, 133) = IIf(IsDBNull(dtA(0).Item("実施年月").ToString) = True, "", Right(dtA(0).Item("実施年月").ToString, 1))
        ' The eight boxes, five columns apart, assume exactly eight characters. Right() always
        ' fills the last box with the final character.
        excelsheet.Cells(3, 24) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Left(dtA(0).Item("公費1負担者番号").ToString, 1))
        ' Boxes run from column 24 to 59 in steps of 5 on row 3. Character n of the value goes to
        ' column 24 + 5 × (n − 1), except the last box, which always gets the final character.
        excelsheet.Cells(3, 29) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 2, 1))
        excelsheet.Cells(3, 34) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 3, 1))
        excelsheet.Cells(3, 39) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 4, 1))
        excelsheet.Cells(3, 44) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 5, 1))
        excelsheet.Cells(3, 49) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 6, 1))
        excelsheet.Cells(3, 54) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Mid(dtA(0).Item("公費1負担者番号").ToString, 7, 1))
        ' For a seven-character value, Mid(…, 7, 1) and Right(…, 1) both give character 7, so
        ' columns 54 and 59 show the same character.
        excelsheet.Cells(3, 59) = IIf(IsDBNull(dtA(0).Item("公費1負担者番号").ToString) = True, "", Right(dtA(0).Item("公費1負担者番号").ToString, 1))

        ' The 公費1受給者番号 boxes reuse columns 24 to 54 on row 4, but there are only seven of them. A
        ' seven-character value fills them in order.
        excelsheet.Cells(4, 24) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Left(dtA(0).Item("公費1受給者番号").ToString, 1))
        excelsheet.Cells(4, 29) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Mid(dtA(0).Item("公費1受給者番号").ToString, 2, 1))
        excelsheet.Cells(4, 34) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Mid(dtA(0).Item("公費1受給者番号").ToString, 3, 1))
        excelsheet.Cells(4, 39) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Mid(dtA(0).Item("公費1受給者番号").ToString, 4, 1))
        excelsheet.Cells(4, 44) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Mid(dtA(0).Item("公費1受給者番号").ToString, 5, 1))
        excelsheet.Cells(4, 49) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Mid(dtA(0).Item("公費1受給者番号").ToString, 6, 1))
        ' Because the last box uses Right, an eight-character value skips its seventh character:
        ' characters 1 to 6 go to columns 24 to 49 and character 8 goes to column 54.
        excelsheet.Cells(4, 54) = IIf(IsDBNull(dtA(0).Item("公費1受給者番号").ToString) = True, "", Right(dtA(0).Item("公費1受給者番号").ToString, 1))


        ' The six boxes, four columns apart, assume exactly six characters.
        excelsheet.Cells(5, 121) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Left(dtA(0).Item("保険者番号").ToString, 1))
        ' Six boxes on row 5, from column 121 to 141 in steps of 4. For an eight-character value,
        ' the boxes get characters 1 to 5 and then character 8, so characters 6 and 7 are not
        ' written.
        excelsheet.Cells(5, 125) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Mid(dtA(0).Item("保険者番号").ToString, 2, 1))
        excelsheet.Cells(5, 129) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Mid(dtA(0).Item("保険者番号").ToString, 3, 1))
        excelsheet.Cells(5, 133) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Mid(dtA(0).Item("保険者番号").ToString, 4, 1))
        excelsheet.Cells(5, 137) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Mid(dtA(0).Item("保険者番号").ToString, 5, 1))
        excelsheet.Cells(5, 141) = IIf(IsDBNull(dtA(0).Item("保険者番号").ToString) = True, "", Right(dtA(0).Item("保険者番号").ToString, 1))

        ' The ten boxes assume exactly ten characters.
        excelsheet.Cells(7, 21) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Left(dtA(0).Item("被保険者番号").ToString, 1))
        ' Ten boxes on row 7, from column 21 to 66 in steps of 5. The 請求事業者事業所番号 boxes further
        ' down share this row at columns 95 to 140.
        excelsheet.Cells(7, 26) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 2, 1))
        excelsheet.Cells(7, 31) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 3, 1))
        excelsheet.Cells(7, 36) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 4, 1))
        excelsheet.Cells(7, 41) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 5, 1))
        excelsheet.Cells(7, 46) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 6, 1))
        excelsheet.Cells(7, 51) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 7, 1))
        excelsheet.Cells(7, 56) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 8, 1))
        excelsheet.Cells(7, 61) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Mid(dtA(0).Item("被保険者番号").ToString, 9, 1))
        excelsheet.Cells(7, 66) = IIf(IsDBNull(dtA(0).Item("被保険者番号").ToString) = True, "", Right(dtA(0).Item("被保険者番号").ToString, 1))

        ' The reading and the name are each written whole into one cell, rows 9 and 10, with no
        ' splitting into boxes.
        excelsheet.Cells(9, 21) = IIf(IsDBNull(dtA(0).Item("フリガナ").ToString) = True, "", dtA(0).Item("フリガナ").ToString)
        excelsheet.Cells(10, 21) = IIf(IsDBNull(dtA(0).Item("氏名").ToString) = True, "", dtA(0).Item("氏名").ToString)

        '性別の設定
        myshps = ブッククッス.Shapes
        ' The era is taken from the first character of 生年月日. Only M, T and S draw an oval, and any
        ' other letter leaves this section unmarked.
        If Left(dtA(0).Item("生年月日").ToString, 1) = "M" Then '明治
            ' Ovals are placed by absolute point coordinates on the sheet, not by cell. If the
            ' template's rows or columns are moved, every coordinate in this method must move with
            ' them.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 76.75, 160.5, 12, 12)
            ' With the fill turned off, only the outline is drawn, so the printed label under the
            ' oval stays readable.
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            ' The outline color is set through a scheme-color index rather than an RGB value.
            ' Every oval in this method uses the same index and the same weight, so all marks look
            ' alike.
            myshapes.Line.ForeColor.SchemeColor = 0
            ' Line weight is given in points.
            myshapes.Line.Weight = 0.75
        End If

        If Left(dtA(0).Item("生年月日").ToString, 1) = "T" Then '大正
            ' The 大正 oval sits on the same y as 明治, 32 points to the right. 昭和 is a further 33
            ' points right, at 141.75.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 108.75, 160.5, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If Left(dtA(0).Item("生年月日").ToString, 1) = "S" Then '昭和
            ' These are separate If blocks, but one first character can match only one of M, T and
            ' S, so at most one era oval is drawn.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 141.75, 160.5, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        ' The value must equal "男" or "女" exactly. Anything else draws no oval.
        If dtA(0).Item("性別").ToString() = "男" Then '男
            ' The sex ovals sit at y 168.0, 7.5 points below the era row. 男 is at x 198.0 and 女 at
            ' 228.75, 30.75 points apart.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 198.0, 168.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("性別").ToString() = "女" Then '女
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 168.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        '要支援・要介護の設定
        If dtA(0).Item("要介護状態区分").ToString() = "要支援1" Then '要支援１
            ' The label row is rewritten so the same five x positions serve both 要支援 and 要介護. That
            ' is why levels 1 and 2 share coordinates 137.75 and 156.75 in both groups.
            excelsheet.Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
            ' The comparison is with the exact text, including the half-width digit, so a value
            ' written with a full-width digit draws nothing and leaves row 14 as the template has
            ' it.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 137.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要支援2" Then '要支援２
            excelsheet.Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要介護1" Then '要介護１
            ' If 要介護状態区分 equals none of the seven strings tested here, row 14 keeps the template's
            ' own text and no care-level oval is drawn.
            excelsheet.Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 137.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要介護2" Then '要介護２
            excelsheet.Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要介護3" Then '要介護３
            excelsheet.Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
            ' The five x positions used across both groups are 137.75, 156.75, 177.75, 198.75 and
            ' 219.75. The gaps are 19 points, then 21, 21 and 21.
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要介護4" Then '要介護４
            excelsheet.Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If

        If dtA(0).Item("要介護状態区分").ToString() = "要介護5" Then '要介護５
            excelsheet.Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
            myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 219.75, 195.0, 12, 12)
            myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
            myshapes.Line.ForeColor.SchemeColor = 0
            myshapes.Line.Weight = 0.75
        End If


        ' Characters 1, 4 and 7 are never written. For a nine-character value, the six boxes
        ' receive characters 2, 3, 5, 6, 8 and 9.
        excelsheet.Cells(15, 28) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtA(0).Item("認定有効期間開始").ToString, 2, 1))
        ' The boxes come in pairs 4 columns apart (28/32, 40/44, 52/56), with 8 columns between
        ' pairs. That is where the unwritten characters 4 and 7 would fall.
        excelsheet.Cells(15, 32) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtA(0).Item("認定有効期間開始").ToString, 3, 1))
        excelsheet.Cells(15, 40) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtA(0).Item("認定有効期間開始").ToString, 5, 1))
        excelsheet.Cells(15, 44) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtA(0).Item("認定有効期間開始").ToString, 6, 1))
        excelsheet.Cells(15, 52) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtA(0).Item("認定有効期間開始").ToString, 8, 1))
        excelsheet.Cells(15, 56) = IIf(IsDBNull(dtA(0).Item("認定有効期間開始").ToString) = True, "", Right(dtA(0).Item("認定有効期間開始").ToString, 1))

        ' The end date uses exactly the same columns as the start date, one row lower, so a change
        ' to one layout must be made to both.
        excelsheet.Cells(16, 28) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtA(0).Item("認定有効期間終了").ToString, 2, 1))
        excelsheet.Cells(16, 32) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtA(0).Item("認定有効期間終了").ToString, 3, 1))
        excelsheet.Cells(16, 40) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtA(0).Item("認定有効期間終了").ToString, 5, 1))
        excelsheet.Cells(16, 44) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtA(0).Item("認定有効期間終了").ToString, 6, 1))
        excelsheet.Cells(16, 52) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtA(0).Item("認定有効期間終了").ToString, 8, 1))
        excelsheet.Cells(16, 56) = IIf(IsDBNull(dtA(0).Item("認定有効期間終了").ToString) = True, "", Right(dtA(0).Item("認定有効期間終了").ToString, 1))

        ' The ten boxes, five columns apart, assume exactly ten characters.
        excelsheet.Cells(7, 95) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dtA(0).Item("請求事業者事業所番号").ToString, 1))
        ' Ten boxes on row 7, from column 95 to 140 in steps of 5. For a ten-character value,
        ' character n goes to column 95 + 5 × (n − 1).
        excelsheet.Cells(7, 100) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 2, 1))
        excelsheet.Cells(7, 105) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 3, 1))
        excelsheet.Cells(7, 110) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 4, 1))
        excelsheet.Cells(7, 115) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 5, 1))
        excelsheet.Cells(7, 120) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 6, 1))
        excelsheet.Cells(7, 125) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 7, 1))
        excelsheet.Cells(7, 130) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 8, 1))
        excelsheet.Cells(7, 135) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者事業所番号").ToString, 9, 1))
        excelsheet.Cells(7, 140) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dtA(0).Item("請求事業者事業所番号").ToString, 1))

        ' The office name is written whole into one cell, as are the address and contact values
        ' further down.
        excelsheet.Cells(9, 95) = IIf(IsDBNull(dtA(0).Item("請求事業者事業所名称").ToString) = True, "", dtA(0).Item("請求事業者事業所名称").ToString)
        ' There is a wider column gap between the third and fourth boxes. The stored "123-4567"
        ' gives characters 1–3 and 5–8; the hyphen takes no box.
        excelsheet.Cells(11, 99) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Left(dtA(0).Item("請求事業者郵便番号").ToString, 1))
        excelsheet.Cells(11, 103) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者郵便番号").ToString, 2, 1))
        excelsheet.Cells(11, 107) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者郵便番号").ToString, 3, 1))
        ' This box reads character 5, not 4. A value stored without a hyphen, such as "1234567",
        ' therefore fills the boxes as 1, 2, 3 and then 5, 6, 7, 7, because Mid(…, 7, 1) and
        ' Right(…, 1) both give the seventh digit.
        excelsheet.Cells(11, 115) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者郵便番号").ToString, 5, 1))
        excelsheet.Cells(11, 119) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者郵便番号").ToString, 6, 1))
        excelsheet.Cells(11, 123) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtA(0).Item("請求事業者郵便番号").ToString, 7, 1))
        excelsheet.Cells(11, 127) = IIf(IsDBNull(dtA(0).Item("請求事業者郵便番号").ToString) = True, "", Right(dtA(0).Item("請求事業者郵便番号").ToString, 1))

        ' The address goes whole into row 12, and the contact value goes whole into row 15 at
        ' column 108.
        excelsheet.Cells(12, 95) = IIf(IsDBNull(dtA(0).Item("請求事業者所在地").ToString) = True, "", dtA(0).Item("請求事業者所在地").ToString)
        excelsheet.Cells(15, 108) = IIf(IsDBNull(dtA(0).Item("請求事業者連絡先").ToString) = True, "", dtA(0).Item("請求事業者連絡先").ToString)

        ' This block runs for every record. A null date arrives as an empty string and writes
        ' empty boxes.
        If IsDBNull(dtA(0).Item("入所年月日").ToString) = False Then
            ' The same character positions as the certification dates (2, 3, 5, 6, 8 and last) go
            ' into pairs of boxes at columns 14/18, 26/30 and 38/42 on row 18.
            excelsheet.Cells(18, 14) = Mid(dtA(0).Item("入所年月日").ToString, 2, 1)
            excelsheet.Cells(18, 18) = Mid(dtA(0).Item("入所年月日").ToString, 3, 1)
            excelsheet.Cells(18, 26) = Mid(dtA(0).Item("入所年月日").ToString, 5, 1)
            excelsheet.Cells(18, 30) = Mid(dtA(0).Item("入所年月日").ToString, 6, 1)
            excelsheet.Cells(18, 38) = Mid(dtA(0).Item("入所年月日").ToString, 8, 1)
            excelsheet.Cells(18, 42) = Right(dtA(0).Item("入所年月日").ToString, 1)
        End If

        If IsDBNull(dtA(0).Item("退所年月日").ToString) = False Then
            ' The 退所 boxes repeat the 入所 layout shifted exactly 49 columns right, so 14 becomes
            ' 63, 26 becomes 75 and 42 becomes 91.
            excelsheet.Cells(18, 63) = Mid(dtA(0).Item("退所年月日").ToString, 2, 1)
            excelsheet.Cells(18, 67) = Mid(dtA(0).Item("退所年月日").ToString, 3, 1)
            excelsheet.Cells(18, 75) = Mid(dtA(0).Item("退所年月日").ToString, 5, 1)
            excelsheet.Cells(18, 79) = Mid(dtA(0).Item("退所年月日").ToString, 6, 1)
            excelsheet.Cells(18, 87) = Mid(dtA(0).Item("退所年月日").ToString, 8, 1)
            excelsheet.Cells(18, 91) = Right(dtA(0).Item("退所年月日").ToString, 1)
        End If

        ' Only a positive count is written. Two digits fill both boxes and one digit leaves the
        ' tens box blank, so 15 gives 1, 5 and 7 gives blank, 7. An empty or zero value writes
        ' nothing.
        If IsDBNull(dtA(0).Item("入所実日数").ToString) = False Then
            ' Val reads the numeric value while Len below reads the text length, so "03" passes
            ' this check (Val gives 3) and, having two characters, fills the boxes as 0 and 3.
            If Val(dtA(0).Item("入所実日数").ToString) > 0 Then
                ' The tens box is filled only when the text has exactly two characters. A
                ' three-character value writes nothing here and only its last character in column
                ' 111.
                excelsheet.Cells(18, 107) = IIf(Len(dtA(0).Item("入所実日数").ToString) = 2, Left(dtA(0).Item("入所実日数").ToString, 1), "")
                excelsheet.Cells(18, 111) = Right(dtA(0).Item("入所実日数").ToString, 1)
            End If
        End If

        ' The overnight-stay count has its own two boxes, to the right of the actual-days count.
        If IsDBNull(dtA(0).Item("外泊日数").ToString) = False Then
            ' The same rules as the actual-days count, using columns 125 and 129. A value of "0"
            ' gives Val 0, so neither box is written.
            If Val(dtA(0).Item("外泊日数").ToString) > 0 Then
                excelsheet.Cells(18, 125) = IIf(Len(dtA(0).Item("外泊日数").ToString) = 2, Left(dtA(0).Item("外泊日数").ToString, 1), "")
                excelsheet.Cells(18, 129) = Right(dtA(0).Item("外泊日数").ToString, 1)
            End If
        End If

        '入所前の状況
        myshps = ブッククッス.Shapes
        ' This reads the default instance of the 利用者登録 form, so the panel state on that form
        ' decides whether any oval is drawn for this section.
        If My.Forms.利用者登録.pnl入所前の状況.Visible = True Then
            ' Codes 1 to 6 sit on the first row at y 279.0, and codes 7 and 8 sit on the second
            ' row at y 289.5. Any other value draws nothing.
            If dtA(0).Item("入所前の状況").ToString = "1" Then
                ' The code is compared as text, so a column value whose string form is "01" or "
                ' 1" matches none of the eight cases and draws no oval.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 94.5, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "2" Then
                ' First-row x positions for codes 1 to 6 are 94.5, 123.0, 168.0, 246.0, 321.75 and
                ' 408.0. The gaps are uneven because they follow the printed labels.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 123.0, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "3" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 168.0, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "4" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 246.0, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "5" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 321.75, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "6" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 408.0, 279.0, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "7" Then
                ' Code 7 is on the second row, at x 197.25 and 10.5 points below the first row.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 197.25, 289.5, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("入所前の状況").ToString = "8" Then
                ' Code 8 uses the same x as code 1 (94.5), so its oval sits directly below code
                ' 1's oval, at the start of the second row.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 94.5, 289.5, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

        End If

        '退所後の状況
        myshps = ブッククッス.Shapes
        ' Ovals exist only for codes 1 and 3 to 8. Code 2, or any other value, leaves this section
        ' unmarked.
        If My.Forms.利用者登録.pnl退所後の状況.Visible = True Then
            If dtA(0).Item("退所後の状況").ToString = "1" Then
                ' All 退所後 ovals share y 311.25, 32.25 points below the first 入所前 row. Code 1
                ' starts at x 91.5, 3 points left of the 入所前 code 1.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 91.5, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "3" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 118.5, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "4" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 181.5, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "5" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 207.75, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "6" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 243.0, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "7" Then
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 337.5, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

            If dtA(0).Item("退所後の状況").ToString = "8" Then
                ' Code 8 is the rightmost mark in this section, at x 430.5. From code 1 the x
                ' positions run 91.5, 118.5, 181.5, 207.75, 243.0, 337.5 and 430.5.
                myshapes = myshps.AddShape(MsoAutoShapeType.msoShapeOval, 430.5, 311.25, 12, 12)
                myshapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                myshapes.Line.ForeColor.SchemeColor = 0
                myshapes.Line.Weight = 0.75

            End If

        End If


        '単位数の設定
        If IsDBNull(dtA(0).Item("単位数合計保険分").ToString) = False Then
            ' The number is right-aligned across six boxes, and unused leading boxes are left
            ' blank. For example, "1234" gives blank, blank, 1, 2, 3, 4. A value longer than six
            ' characters leaves the first five boxes blank and keeps only its last character.
            excelsheet.Cells(39, 25) = IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 6, Left(dtA(0).Item("単位数合計保険分").ToString, 1), "")
            ' IIf evaluates every argument before choosing one, so all the Mid and Left calls run
            ' even on branches that are not taken. Mid and Left return an empty string on a short
            ' value instead of throwing.
            excelsheet.Cells(39, 30) = IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 6, Mid(dtA(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 5, Left(dtA(0).Item("単位数合計保険分").ToString, 1), ""))
            ' Tracing "98765" (length 5): column 25 is blank, column 30 gets 9 from Left, this box
            ' gets 8, then 7 and 6 follow, and Right puts 5 in column 50.
            excelsheet.Cells(39, 35) = IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 6, Mid(dtA(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 5, Mid(dtA(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 4, Left(dtA(0).Item("単位数合計保険分").ToString, 1), "")))
            excelsheet.Cells(39, 40) = IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 6, Mid(dtA(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 5, Mid(dtA(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 4, Mid(dtA(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 3, Left(dtA(0).Item("単位数合計保険分").ToString, 1), ""))))
            excelsheet.Cells(39, 45) = IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 6, Mid(dtA(0).Item("単位数合計保険分").ToString, 5, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 5, Mid(dtA(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 4, Mid(dtA(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 3, Mid(dtA(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計保険分").ToString) = 2, Left(dtA(0).Item("単位数合計保険分").ToString, 1), "")))))
            ' Right always fills the last box, so "0" gives five blank boxes followed by 0.
            excelsheet.Cells(39, 50) = Right(dtA(0).Item("単位数合計保険分").ToString, 1)


        End If
        ' Same right-aligned six-box layout as the insurance total, 30 columns to the right (55 to
        ' 80) on row 39.
        If IsDBNull(dtA(0).Item("単位数合計公費1分").ToString) = False Then
            excelsheet.Cells(39, 55) = IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 6, Left(dtA(0).Item("単位数合計公費1分").ToString, 1), "")
            excelsheet.Cells(39, 60) = IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 6, Mid(dtA(0).Item("単位数合計公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 5, Left(dtA(0).Item("単位数合計公費1分").ToString, 1), ""))
            excelsheet.Cells(39, 65) = IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 6, Mid(dtA(0).Item("単位数合計公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 5, Mid(dtA(0).Item("単位数合計公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 4, Left(dtA(0).Item("単位数合計公費1分").ToString, 1), "")))
            excelsheet.Cells(39, 70) = IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 6, Mid(dtA(0).Item("単位数合計公費1分").ToString, 4, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 5, Mid(dtA(0).Item("単位数合計公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 4, Mid(dtA(0).Item("単位数合計公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 3, Left(dtA(0).Item("単位数合計公費1分").ToString, 1), ""))))
            excelsheet.Cells(39, 75) = IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 6, Mid(dtA(0).Item("単位数合計公費1分").ToString, 5, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 5, Mid(dtA(0).Item("単位数合計公費1分").ToString, 4, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 4, Mid(dtA(0).Item("単位数合計公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 3, Mid(dtA(0).Item("単位数合計公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("単位数合計公費1分").ToString) = 2, Left(dtA(0).Item("単位数合計公費1分").ToString, 1), "")))))
            ' A single-character value such as "5" fails every length test above, so columns 55 to
            ' 75 are blank and only 5 appears here.
            excelsheet.Cells(39, 80) = Right(dtA(0).Item("単位数合計公費1分").ToString, 1)



        End If

        ' This assumes two integer digits followed by a separator at position 3. "10.14" gives 1,
        ' 0, 1, 4. "10" gives 1, 0, 0, 0, and "10.1" gives 1, 0, 1, 0.
        excelsheet.Cells(40, 25) = Left(dtA(0).Item("単位数単価保険分").ToString, 1)
        ' The second box takes Mid(…, 2, 1) without checking, so a value with one integer digit
        ' puts its separator here. For example, "9.5" gives 9, ".", blank, 5.
        excelsheet.Cells(40, 30) = Mid(dtA(0).Item("単位数単価保険分").ToString, 2, 1)
        ' Only a length of exactly 2 writes the 0 here. Any other length takes character 4, which
        ' is empty when the value is shorter than 4.
        excelsheet.Cells(40, 35) = IIf(Len(dtA(0).Item("単位数単価保険分").ToString) = 2, 0, Mid(dtA(0).Item("単位数単価保険分").ToString, 4, 1))
        ' Only a length of exactly 4 writes 0 here. Otherwise Right gives the final character, so
        ' "10.14" ends with 4.
        excelsheet.Cells(40, 40) = IIf(Len(dtA(0).Item("単位数単価保険分").ToString) = 4, 0, Right(dtA(0).Item("単位数単価保険分").ToString, 1))

        ' The rate is held as a percentage, as the 様式第六 builders write it. For example, 90 fills
        ' the boxes as blank, 9, 0, and 100 fills them as 1, 0, 0. A value that does not convert
        ' to a number throws.
        excelsheet.Cells(41, 25) = IIf(dtA(0).Item("保険給付率").ToString = 100, 1, "")
        ' The string is converted to a number for the comparison with 100. A single-digit rate
        ' such as "5" fills the boxes as blank, 5, 5, because Left and Right of "5" both give 5.
        excelsheet.Cells(41, 30) = IIf(dtA(0).Item("保険給付率").ToString < 100, Left(dtA(0).Item("保険給付率").ToString, 1), 0)
        ' For any rate, this box gets the last character of its text, for example 0 for both "90"
        ' and "100".
        excelsheet.Cells(41, 35) = Right(dtA(0).Item("保険給付率").ToString, 1)

        ' A public-fund rate is written only when the matching 受給者番号 box on the 利用者登録 form is not
        ' empty.
        If My.Forms.利用者登録.txt公費1受給者番号.Text <> "" Then
            ' Unlike the checks above, IsDBNull is applied to the raw column value here, not to
            ' its string form, so a null rate does skip this block.
            If IsDBNull(dtA(0).Item("公費1給付率")) = False Then
                ' Unlike the insurance rate, this rate is compared with 100 directly, so it is
                ' expected as a whole percentage. For example, "90" fills the boxes as blank, 9,
                ' 0.
                excelsheet.Cells(41, 55) = IIf(dtA(0).Item("公費1給付率").ToString = 100, 1, "")
                excelsheet.Cells(41, 60) = IIf(dtA(0).Item("公費1給付率").ToString < 100, Left(dtA(0).Item("公費1給付率").ToString, 1), 0)
                excelsheet.Cells(41, 65) = Right(dtA(0).Item("公費1給付率").ToString, 1)
            End If
        End If

        ' The three public-fund blocks share cells (41,55) to (41,65). Whichever is the last to
        ' pass its checks stays on the sheet, in the order 1, 2, 3.
        If My.Forms.利用者登録.txt公費2受給者番号.Text <> "" Then
            ' Whether this block runs depends on the 利用者登録 form's text box, not on the record, so
            ' the 公費2 rate column is read only when that box holds text.
            If IsDBNull(dtA(0).Item("公費2給付率")) = False Then
                excelsheet.Cells(41, 55) = IIf(dtA(0).Item("公費2給付率").ToString = 100, 1, "")
                excelsheet.Cells(41, 60) = IIf(dtA(0).Item("公費2給付率").ToString < 100, Left(dtA(0).Item("公費2給付率").ToString, 1), 0)
                excelsheet.Cells(41, 65) = Right(dtA(0).Item("公費2給付率").ToString, 1)
            End If
        End If

        ' When 公費3 also passes, its rate replaces whatever 公費1 or 公費2 wrote in the same three
        ' boxes.
        If My.Forms.利用者登録.txt公費3受給者番号.Text <> "" Then
            If IsDBNull(dtA(0).Item("公費3給付率")) = False Then
                excelsheet.Cells(41, 55) = IIf(dtA(0).Item("公費3給付率").ToString = 100, 1, "")
                excelsheet.Cells(41, 60) = IIf(dtA(0).Item("公費3給付率").ToString < 100, Left(dtA(0).Item("公費3給付率").ToString, 1), 0)
                excelsheet.Cells(41, 65) = Right(dtA(0).Item("公費3給付率").ToString, 1)
            End If
        End If

        ' The billed insurance amount uses the same six-box right alignment on row 42, columns 25
        ' to 50. For example, "123456" fills all six boxes with 1 to 6.
        If IsDBNull(dtA(0).Item("請求額保険分").ToString) = False Then
            excelsheet.Cells(42, 25) = IIf(Len(dtA(0).Item("請求額保険分").ToString) = 6, Left(dtA(0).Item("請求額保険分").ToString, 1), "")
            excelsheet.Cells(42, 30) = IIf(Len(dtA(0).Item("請求額保険分").ToString) = 6, Mid(dtA(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 5, Left(dtA(0).Item("請求額保険分").ToString, 1), ""))
            excelsheet.Cells(42, 35) = IIf(Len(dtA(0).Item("請求額保険分").ToString) = 6, Mid(dtA(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 5, Mid(dtA(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 4, Left(dtA(0).Item("請求額保険分").ToString, 1), "")))
            excelsheet.Cells(42, 40) = IIf(Len(dtA(0).Item("請求額保険分").ToString) = 6, Mid(dtA(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 5, Mid(dtA(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 4, Mid(dtA(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 3, Left(dtA(0).Item("請求額保険分").ToString, 1), ""))))
            excelsheet.Cells(42, 45) = IIf(Len(dtA(0).Item("請求額保険分").ToString) = 6, Mid(dtA(0).Item("請求額保険分").ToString, 5, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 5, Mid(dtA(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 4, Mid(dtA(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 3, Mid(dtA(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額保険分").ToString) = 2, Left(dtA(0).Item("請求額保険分").ToString, 1), "")))))
            excelsheet.Cells(42, 50) = Right(dtA(0).Item("請求額保険分").ToString, 1)

        End If

        ' The billed public-fund amount mirrors the insurance amount, 30 columns to the right (55
        ' to 80) on row 42.
        If IsDBNull(dtA(0).Item("請求額公費1分").ToString) = False Then
            excelsheet.Cells(42, 55) = IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 6, Left(dtA(0).Item("請求額公費1分").ToString, 1), "")
            excelsheet.Cells(42, 60) = IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 6, Mid(dtA(0).Item("請求額公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 5, Left(dtA(0).Item("請求額公費1分").ToString, 1), ""))
            excelsheet.Cells(42, 65) = IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 6, Mid(dtA(0).Item("請求額公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 5, Mid(dtA(0).Item("請求額公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 4, Left(dtA(0).Item("請求額公費1分").ToString, 1), "")))
            excelsheet.Cells(42, 70) = IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 6, Mid(dtA(0).Item("請求額公費1分").ToString, 4, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 5, Mid(dtA(0).Item("請求額公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 4, Mid(dtA(0).Item("請求額公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 3, Left(dtA(0).Item("請求額公費1分").ToString, 1), ""))))
            excelsheet.Cells(42, 75) = IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 6, Mid(dtA(0).Item("請求額公費1分").ToString, 5, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 5, Mid(dtA(0).Item("請求額公費1分").ToString, 4, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 4, Mid(dtA(0).Item("請求額公費1分").ToString, 3, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 3, Mid(dtA(0).Item("請求額公費1分").ToString, 2, 1), IIf(Len(dtA(0).Item("請求額公費1分").ToString) = 2, Left(dtA(0).Item("請求額公費1分").ToString, 1), "")))))
            excelsheet.Cells(42, 80) = Right(dtA(0).Item("請求額公費1分").ToString, 1)

        End If

        ' The user's insurance share follows the same layout on row 43, columns 25 to 50.
        If IsDBNull(dtA(0).Item("利用者負担額保険分").ToString) = False Then
            excelsheet.Cells(43, 25) = IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 6, Left(dtA(0).Item("利用者負担額保険分").ToString, 1), "")
            excelsheet.Cells(43, 30) = IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtA(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 5, Left(dtA(0).Item("利用者負担額保険分").ToString, 1), ""))
            excelsheet.Cells(43, 35) = IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtA(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtA(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 4, Left(dtA(0).Item("利用者負担額保険分").ToString, 1), "")))
            excelsheet.Cells(43, 40) = IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtA(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtA(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtA(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 3, Left(dtA(0).Item("利用者負担額保険分").ToString, 1), ""))))
            excelsheet.Cells(43, 45) = IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtA(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtA(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtA(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 3, Mid(dtA(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額保険分").ToString) = 2, Left(dtA(0).Item("利用者負担額保険分").ToString, 1), "")))))
            excelsheet.Cells(43, 50) = Right(dtA(0).Item("利用者負担額保険分").ToString, 1)

        End If

        ' The user's public-fund share follows the same layout on row 43, columns 55 to 80.
        If IsDBNull(dtA(0).Item("利用者負担額公費分").ToString) = False Then
            excelsheet.Cells(43, 55) = IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 6, Left(dtA(0).Item("利用者負担額公費分").ToString, 1), "")
            excelsheet.Cells(43, 60) = IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtA(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 5, Left(dtA(0).Item("利用者負担額公費分").ToString, 1), ""))
            excelsheet.Cells(43, 65) = IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtA(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtA(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 4, Left(dtA(0).Item("利用者負担額公費分").ToString, 1), "")))
            excelsheet.Cells(43, 70) = IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtA(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtA(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtA(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 3, Left(dtA(0).Item("利用者負担額公費分").ToString, 1), ""))))
            excelsheet.Cells(43, 75) = IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtA(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtA(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtA(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 3, Mid(dtA(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtA(0).Item("利用者負担額公費分").ToString) = 2, Left(dtA(0).Item("利用者負担額公費分").ToString, 1), "")))))
            excelsheet.Cells(43, 80) = Right(dtA(0).Item("利用者負担額公費分").ToString, 1)

        End If

        ' This is not guarded like the totals above. The six boxes are three columns apart and
        ' right-aligned in the same way.
        excelsheet.Cells(36, 71) = IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 6, Left(dtA(0).Item("サービス単位数合計").ToString, 1), "")
        ' These boxes are 3 columns apart (71 to 86). A seven-character value such as "1234567"
        ' matches no length test, so the first five boxes are blank and only 7 appears in column
        ' 86.
        excelsheet.Cells(36, 74) = IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 6, Mid(dtA(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 5, Left(dtA(0).Item("サービス単位数合計").ToString, 1), ""))
        excelsheet.Cells(36, 77) = IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 6, Mid(dtA(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 5, Mid(dtA(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 4, Left(dtA(0).Item("サービス単位数合計").ToString, 1), "")))
        excelsheet.Cells(36, 80) = IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 6, Mid(dtA(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 5, Mid(dtA(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 4, Mid(dtA(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 3, Left(dtA(0).Item("サービス単位数合計").ToString, 1), ""))))
        excelsheet.Cells(36, 83) = IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 6, Mid(dtA(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 5, Mid(dtA(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 4, Mid(dtA(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 3, Mid(dtA(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("サービス単位数合計").ToString) = 2, Left(dtA(0).Item("サービス単位数合計").ToString, 1), "")))))
        excelsheet.Cells(36, 86) = Right(dtA(0).Item("サービス単位数合計").ToString, 1)

        ' There are five boxes here instead of six. For example, "320" gives blank, blank, 3, 2,
        ' 0.
        excelsheet.Cells(36, 95) = IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 5, Left(dtA(0).Item("公費対象単位数合計").ToString, 1), "")
        ' Right alignment across five boxes: a length of 5 starts at column 95, and each shorter
        ' length starts one box further right.
        excelsheet.Cells(36, 98) = IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtA(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 4, Left(dtA(0).Item("公費対象単位数合計").ToString, 1), ""))
        excelsheet.Cells(36, 101) = IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtA(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtA(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 3, Left(dtA(0).Item("公費対象単位数合計").ToString, 1), "")))
        excelsheet.Cells(36, 104) = IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtA(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtA(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 3, Mid(dtA(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtA(0).Item("公費対象単位数合計").ToString) = 2, Left(dtA(0).Item("公費対象単位数合計").ToString, 1), ""))))
        excelsheet.Cells(36, 107) = Right(dtA(0).Item("公費対象単位数合計").ToString, 1)

        ' A total of zero is printed as blank boxes. The comparison converts the string to a
        ' number, so a null column, which arrives here as an empty string, throws.
        If dtA(0).Item("公費対象単位数合計").ToString = 0 Then
            ' These clears run after the five writes above, so they also remove the single 0 that
            ' Right put in column 107 for "0". If the order is swapped, that 0 would print.
            excelsheet.Cells(36, 95) = ""
            excelsheet.Cells(36, 98) = ""
            excelsheet.Cells(36, 101) = ""
            excelsheet.Cells(36, 104) = ""
            excelsheet.Cells(36, 107) = ""
        End If

        ' Each grid row goes to sheet row 24 plus its index. The loop runs after the totals in row
        ' 36 are written, so a grid with 13 or more rows would write its thirteenth row (index 12)
        ' over those totals.
        For srno = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.RowCount - 1

            ' Cells(1) is written as is, with no splitting into boxes.
            excelsheet.Cells(24 + srno, 6) = My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(1).Value
            ' The code in Cells(2) is split into six boxes, three columns apart, and six
            ' characters are expected.
            excelsheet.Cells(24 + srno, 35) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 1)
            ' The service code boxes run from column 35 to 50 in steps of 3. For a six-character
            ' code, character n goes to column 35 + 3 × (n − 1).
            excelsheet.Cells(24 + srno, 38) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 2, 1)
            excelsheet.Cells(24 + srno, 41) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 3, 1)
            excelsheet.Cells(24 + srno, 44) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 4, 1)
            excelsheet.Cells(24 + srno, 47) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 5, 1)
            excelsheet.Cells(24 + srno, 50) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(2).Value, 1)

            ' The units value is right-aligned in four boxes, for example "850" gives blank, 8, 5,
            ' 0. A length outside 2 to 4 writes none of these boxes.
            If Len(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value) = 4 Then
                ' Four boxes, columns 53 to 62 in steps of 3. A four-character value such as
                ' "1234" fills them as 1, 2, 3, 4.
                excelsheet.Cells(24 + srno, 53) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
                excelsheet.Cells(24 + srno, 56) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 2, 1)
                excelsheet.Cells(24 + srno, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 3, 1)
                excelsheet.Cells(24 + srno, 62) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
            End If


            ' CStr turns the cell value into text before its length is taken, so a number stored
            ' in the cell is measured by its digits.
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value)) = 3 Then
                excelsheet.Cells(24 + srno, 53) = ""
                excelsheet.Cells(24 + srno, 56) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
                excelsheet.Cells(24 + srno, 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 2, 1)
                excelsheet.Cells(24 + srno, 62) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
            End If

            ' A two-character value such as "85" gives blank, blank, 8, 5. The three length tests
            ' are separate Ifs, but only one of them can match a given value.
            If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value)) = 2 Then
                excelsheet.Cells(24 + srno, 53) = ""
                excelsheet.Cells(24 + srno, 56) = ""
                excelsheet.Cells(24 + srno, 59) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
                excelsheet.Cells(24 + srno, 62) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(3).Value, 1)
            End If

            ' A null grid value blanks both boxes. Values of other lengths leave whatever the
            ' template already holds.
            If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value) = False Then
                ' Two boxes at columns 65 and 68. A value of "12" fills them as 1 and 2.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value)) = 2 Then
                    excelsheet.Cells(24 + srno, 65) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value, 1)
                    excelsheet.Cells(24 + srno, 68) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value, 1)
                End If

                ' A single character writes only column 68. Column 65 is not touched in this case,
                ' unlike the matching case for Cells(6), which blanks its tens box.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value)) = 1 Then
                    excelsheet.Cells(24 + srno, 68) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(4).Value, 1)
                End If

            Else

                ' A null value clears both boxes explicitly, so no template text remains in them.
                excelsheet.Cells(24 + srno, 65) = ""
                excelsheet.Cells(24 + srno, 68) = ""

            End If

            ' Cells(5) is right-aligned across six boxes, columns 71 to 86 in steps of 3. Values
            ' of length 1 or above 6 write none of them.
            If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value) = False Then
                ' For six characters, "012345" gives blank, 1, 2, 3, 4, 5. The leading-zero test
                ' compares the first character with 0 as a number, so a first character that is
                ' not a digit throws.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value)) = 6 Then
                    ' A leading zero in the six-digit case is printed as a blank box.
                    excelsheet.Cells(24 + srno, 71) = IIf(Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1) = 0, "", Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1))
                    excelsheet.Cells(24 + srno, 74) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 3, 1)
                    excelsheet.Cells(24 + srno, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 4, 1)
                    excelsheet.Cells(24 + srno, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 5, 1)
                    excelsheet.Cells(24 + srno, 86) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)

                End If

                ' The five-character case has no leading-zero test, so "01234" prints 0 in column
                ' 74.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value)) = 5 Then
                    excelsheet.Cells(24 + srno, 71) = ""
                    excelsheet.Cells(24 + srno, 74) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                    excelsheet.Cells(24 + srno, 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 3, 1)
                    excelsheet.Cells(24 + srno, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 4, 1)
                    excelsheet.Cells(24 + srno, 86) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                End If

                ' A four-character value such as "2500" gives blank, blank, 2, 5, 0, 0.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value)) = 4 Then
                    excelsheet.Cells(24 + srno, 71) = ""
                    excelsheet.Cells(24 + srno, 74) = ""
                    excelsheet.Cells(24 + srno, 77) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                    excelsheet.Cells(24 + srno, 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 3, 1)
                    excelsheet.Cells(24 + srno, 86) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                End If

                ' The three-character case again blanks a leading 0, so "045" gives three blanks,
                ' then blank, 4, 5.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value)) = 3 Then
                    excelsheet.Cells(24 + srno, 71) = ""
                    excelsheet.Cells(24 + srno, 74) = ""
                    excelsheet.Cells(24 + srno, 77) = ""
                    excelsheet.Cells(24 + srno, 80) = IIf(Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1) = 0, "", Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1))
                    excelsheet.Cells(24 + srno, 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 86) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                End If

                ' A two-character value fills only the last two boxes, for example "30" gives four
                ' blanks, then 3, 0.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value)) = 2 Then
                    excelsheet.Cells(24 + srno, 71) = ""
                    excelsheet.Cells(24 + srno, 74) = ""
                    excelsheet.Cells(24 + srno, 77) = ""
                    excelsheet.Cells(24 + srno, 80) = ""
                    excelsheet.Cells(24 + srno, 83) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                    excelsheet.Cells(24 + srno, 86) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(5).Value, 1)
                End If

            Else

                ' A null value clears all six boxes, so no template text remains.
                excelsheet.Cells(24 + srno, 71) = ""
                excelsheet.Cells(24 + srno, 74) = ""
                excelsheet.Cells(24 + srno, 77) = ""
                excelsheet.Cells(24 + srno, 80) = ""
                excelsheet.Cells(24 + srno, 83) = ""
                excelsheet.Cells(24 + srno, 86) = ""

            End If

            ' A null value blanks both boxes, and a single digit leaves the tens box blank.
            If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value) = False Then
                ' Two boxes at columns 89 and 92. For example, "12" gives 1, 2.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value)) = 2 Then
                    excelsheet.Cells(24 + srno, 89) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value, 1)
                    excelsheet.Cells(24 + srno, 92) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value, 1)
                End If

                ' A single character such as "7" gives blank, 7. Here the tens box is blanked
                ' explicitly.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value)) = 1 Then
                    excelsheet.Cells(24 + srno, 89) = ""
                    excelsheet.Cells(24 + srno, 92) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(6).Value, 1)
                End If

            Else

                ' A null value clears both boxes.
                excelsheet.Cells(24 + srno, 89) = ""
                excelsheet.Cells(24 + srno, 92) = ""
            End If


            ' The value is right-aligned in five boxes, so "42" gives blank, blank, blank, 4, 2. A
            ' single 0 prints as a blank box.
            If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value) = False Then
                ' Five boxes at columns 95 to 107 in steps of 3. A five-character value fills them
                ' in order, for example "12345" gives 1 to 5.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value)) = 5 Then
                    excelsheet.Cells(24 + srno, 95) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                    excelsheet.Cells(24 + srno, 98) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 3, 1)
                    excelsheet.Cells(24 + srno, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 4, 1)
                    excelsheet.Cells(24 + srno, 107) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                End If

                ' A four-character value starts one box further right, so "1234" gives blank, 1,
                ' 2, 3, 4.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value)) = 4 Then
                    excelsheet.Cells(24 + srno, 95) = ""
                    excelsheet.Cells(24 + srno, 98) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                    excelsheet.Cells(24 + srno, 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 3, 1)
                    excelsheet.Cells(24 + srno, 107) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                End If

                ' Three characters start at column 101, so "123" gives blank, blank, 1, 2, 3.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value)) = 3 Then
                    excelsheet.Cells(24 + srno, 95) = ""
                    excelsheet.Cells(24 + srno, 98) = ""
                    excelsheet.Cells(24 + srno, 101) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                    excelsheet.Cells(24 + srno, 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 2, 1)
                    excelsheet.Cells(24 + srno, 107) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                End If

                ' Two characters fill columns 104 and 107 only.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value)) = 2 Then
                    excelsheet.Cells(24 + srno, 95) = ""
                    excelsheet.Cells(24 + srno, 98) = ""
                    excelsheet.Cells(24 + srno, 101) = ""
                    excelsheet.Cells(24 + srno, 104) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                    excelsheet.Cells(24 + srno, 107) = Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1)
                End If

                ' A single 0 prints as a blank box, and any other single digit prints as itself.
                ' The test compares the character with 0 as a number, so a non-digit character
                ' throws.
                If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value)) = 1 Then
                    excelsheet.Cells(24 + srno, 95) = ""
                    excelsheet.Cells(24 + srno, 98) = ""
                    excelsheet.Cells(24 + srno, 101) = ""
                    excelsheet.Cells(24 + srno, 104) = ""
                    excelsheet.Cells(24 + srno, 107) = IIf(Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1) = 0, "", Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(7).Value, 1))
                End If

            Else

                ' A null value clears all five boxes. Lengths above 5 write nothing, so the
                ' template's content stays.
                excelsheet.Cells(24 + srno, 95) = ""
                excelsheet.Cells(24 + srno, 98) = ""
                excelsheet.Cells(24 + srno, 101) = ""
                excelsheet.Cells(24 + srno, 104) = ""
                excelsheet.Cells(24 + srno, 107) = ""


            End If

            ' Cells(10) is written as text, and a null value gives an empty cell.
            excelsheet.Cells(24 + srno, 110) = IIf(IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(10).Value) = True, "", My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(srno).Cells(10).Value)



        Next

        ' The same value 1 is written to row 49, column 119 on every run, whatever the record or
        ' the grid holds.
        excelsheet.Cells(49, 119) = 1
        ' A second fixed 1, at column 132 of the same row. These are the last cell writes before
        ' the sheet reference is cleared and the workbook is saved.
        excelsheet.Cells(49, 132) = 1
        'エクセルシートのクローズ処理
        excelsheet = Nothing

        エクセルアプリケーション.DisplayAlerts = False
        ' Version is a string that is compared numerically here. The .xlsx format requires Excel
        ' 12 or later. On an older version nothing is saved, but Excel is still closed and
        ' released.
        If エクセルアプリケーション.Version >= 12 Then

            ' The file name is built from the form's 氏名 and month text. A character that is not
            ' allowed in a file name makes SaveAs throw.
            strFilePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書10(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            エクセルアプリケーション.ActiveWorkbook.SaveAs(strFilePath)
            ' The cursor is reset only when the workbook is saved.
            My.Forms.提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            'エクセルブックを閉じる
            エクセルアプリケーション.ActiveWorkbook.Close(True)
        End If

        エクセルアプリケーション.DisplayAlerts = True
        'エクセルシートオブジェクトの開放（*Preserve Comでの警告を回避）
        MRComObject(ブッククッス, False)
        'エクセルシートオブジェクトの開放（*Preserve Comでの警告を回避）
        MRComObject(シートクッス, False)
        'エクセルブックオブジェクトの解放（*Preserve Comでの警告を回避）
        MRComObject(エクセルブック, False)
        'エクセルブックスオブジェクトの解放（*Preserve Comでの警告を回避）
        MRComObject(エクセルブックス, False)
        'エクセルを終了する
        エクセルアプリケーション.Quit()
        ' Quit has to run before this final release, because it needs the application reference
        ' that is released here.
        MRComObject(エクセルアプリケーション, False)


    End Sub


End Module
