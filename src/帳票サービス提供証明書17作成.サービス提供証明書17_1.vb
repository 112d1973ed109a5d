' Fills one printed certificate in an Excel template for the resident and month chosen on
' 提供サービス_実績フォロー, then saves it as an .xlsx file in the user's Documents folder. The single method
' runs in a fixed order: it removes an earlier output file, starts a hidden Excel and opens the
' template, opens one Jet connection and fills three DataTables, writes characters into cells and
' draws circles on the first sheet, and then saves and closes the workbook. Values come from the
' first row of each query result, from text boxes on 利用者登録 and 提供サービス_実績フォロー, and from column 5 of
' DataGridView2, which is summed four separate times. A Finally block closes the connection and
' releases the Excel objects through MRComObject on every exit path, and any exception still
' reaches the caller because nothing catches it.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core

Partial Module 帳票サービス提供証明書17作成
    ''' <summary>
    ''' This method fills form 17 for the resident and month selected on 提供サービス_実績フォロー, reading both
    ''' that form and 利用者登録. It needs one matching row in each of 様式第八, 介護記録マスタ and, for payer
    ''' numbers starting with "12", 公費給付.
    ''' </summary>
    Public Sub サービス提供証明書17_1(Optional ByVal 帳票名 As String = "サービス提供証明書17")

        ' One connection serves all three adapters. It is opened once before the first Fill and is
        ' closed only in the Finally block at the end, so every query below runs on the same open
        ' connection.
        Dim con As OleDbConnection
        ' Each adapter runs a SELECT against a different table with the same two keys, the month
        ' and 整理番号. The three result sets therefore describe the same resident and the same month.
        Dim da1 As OleDbDataAdapter
        Dim da2 As OleDbDataAdapter
        Dim da3 As OleDbDataAdapter
        ' ds1 holds the 様式第八 rows and supplies almost every printed value. The code reads only its
        ' first row, as ds1(0), so when several rows match the two keys, all rows after the first
        ' are ignored.
        Dim ds1 As DataTable
        ' ds2 is read only for the two situation fields, before admission and after discharge. ds3
        ' is read only for the self-pay amount, and only when the stored payer number starts with
        ' "12".
        Dim ds2 As DataTable
        Dim ds3 As DataTable

        ' Every Excel object the code touches is kept in its own variable rather than reached
        ' through a chain of calls. This lets the Finally block hand each one to MRComObject by
        ' name.
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' xlApp is assigned later with New, so each call works in its own Excel instance, which
        ' this method alone quits in the Finally block.
        Dim xlApp As Excel.Application
        ' addShape and xlShapes are reused for every circle drawn on the sheet. Each new
        ' assignment replaces the previous reference.
        Dim addShape As Excel.Shape
        Dim xlShapes As Excel.Shapes

        ' tempFile is the fixed template path built from 帳票名. strFile is the output path, built
        ' from the same name, resident and month pieces as the file deleted at the start, so the
        ' save lands on the path that was just cleared.
        Dim tempFile As String
        Dim strFile As String

        'Excelファイルを開く（テンプレートファイル）
        If System.IO.File.Exists(Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) _
                & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" _
                & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            ' The output name is built from the resident's name and the month. Any earlier file
            ' for the same pair is removed, so that SaveAs writes a fresh workbook. Kill raises an
            ' error if the file is open in another program.
            Kill(Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) _
                 & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" _
                 & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' Every call starts its own Excel instance, which stays hidden while the form is filled.
        xlApp = New Excel.Application
        ' Everything from here to the save runs inside Try. The Finally block therefore also runs
        ' when the template cannot be opened, or when a query returns no row and the first read of
        ' ds1(0), ds2(0) or ds3(0) fails.
        Try
        ' Holding Workbooks in xlBooks lets the Finally block release that collection separately
        ' from the workbook opened through it.
        xlBooks = xlApp.Workbooks

        '※    テンプレートファイル名　　★必須　対象テンプレートExcelファイル名を記述。
        tempFile = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"
        ' Workbooks.Open on an .xltx opens the template file itself rather than a new copy. The
        ' filled sheet is kept apart from the template only because SaveAs later writes it under a
        ' new name in Documents. The file must exist at this fixed path, or Open raises an error.
        xlBook = xlBooks.Open(Filename:=tempFile, [ReadOnly]:=False)

        '新規ブックを開いた時点でSheet1だけが開かれるので、
        'それを取得する
        xlSheets = xlBook.Worksheets
        ' All cell addresses and shape coordinates below assume the form is the first worksheet of
        ' the template. The boxes for one number sit a fixed number of columns apart: 5 for the
        ' payer and insured numbers, and 4 for the insurer number.
        xlSheet = xlSheets.Item(1)

        'Excelを非表示にする
        xlApp.Visible = False

        '選択されたデータを出力
        con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is fixed. The connection stays open across the three Fill calls
        ' because it was opened here.
        con.Open()
        ' OLE DB Jet binds "?" parameters by position, not by name. The AddWithValue calls must
        ' therefore stay in the same order as the placeholders: 実施年月 first, then 整理番号. The same
        ' holds for the two queries below.
        da1 = New OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =?", con)
        ' The month is sent as the combo box text exactly as shown, so a row is found only when
        ' the stored 実施年月 equals that text. 整理番号, by contrast, is sent as a Double built from the
        ' text box.
        da1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads only the leading numeric part of the text box, and non-numeric text gives 0. A
        ' blank 整理番号 therefore searches for 0 rather than raising an error.
        da1.SelectCommand.Parameters.AddWithValue("整理番号", CDbl(Val(提供サービス_実績フォロー.txt整理番号.Text)))
        ' A new, empty DataTable receives the rows. With no matching row it stays empty, and the
        ' first read of ds1(0) inside the With block raises an exception, which skips the save and
        ' goes straight to the Finally block.
        ds1 = New DataTable
        ' The connection is already open, so Fill uses it as it is and leaves it open for the next
        ' two queries.
        da1.Fill(ds1)

        ' 介護記録マスタ is looked up with the same month and number as 様式第八. Its first row is read only
        ' for the situations before admission and after discharge.
        da2 = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =?", con)
        da2.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        da2.SelectCommand.Parameters.AddWithValue("整理番号", CDbl(Val(提供サービス_実績フォロー.txt整理番号.Text)))
        ds2 = New DataTable
        ' If this query finds nothing, the first situation test fails with an exception. All the
        ' cells written before that point stay in the unsaved workbook, which the Finally block
        ' then discards with the Excel instance.
        da2.Fill(ds2)

        ' The 公費給付 query always runs, but its result is read only when the payer number from 様式第八
        ' starts with "12". An empty ds3 causes no error on the other path.
        da3 = New OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 実施年月=? AND 整理番号 =?", con)
        da3.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        da3.SelectCommand.Parameters.AddWithValue("整理番号", CDbl(Val(提供サービス_実績フォロー.txt整理番号.Text)))
        ds3 = New DataTable
        da3.Fill(ds3)

        ' Inside this block each .Cells(row, column) assignment writes one value into the sheet.
        ' The row and column numbers are fixed positions on the template's grid, and most numbers
        ' are split one character per box.
        With xlSheet

            '■作成年月日
            .Cells(3, 113) = IIf(IsDBNull(ds1(0).Item("実施年月").ToString) = True, "", Mid(ds1(0).Item("実施年月").ToString, 2, 1))
            ' Together with the box before it, the creation-date boxes take characters 2, 3, 5 and
            ' the last one of 実施年月, skipping the first character and the fourth. For a
            ' six-character value laid out like "X12.34", the four boxes get 1, 2, 3 and 4.
            .Cells(3, 117) = IIf(IsDBNull(ds1(0).Item("実施年月").ToString) = True, "", Mid(ds1(0).Item("実施年月").ToString, 3, 1))
            .Cells(3, 129) = IIf(IsDBNull(ds1(0).Item("実施年月").ToString) = True, "", Mid(ds1(0).Item("実施年月").ToString, 5, 1))
            .Cells(3, 133) = IIf(IsDBNull(ds1(0).Item("実施年月").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("実施年月").ToString, 1))


            '■様式第一
            '公費負担者番号
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' These boxes are filled only when the registration form shows a public-expense
                ' payer number. The digits printed come from the 様式第八 record, not from the form.
                .Cells(3, 24) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("公費1負担者番号").ToString, 1))
                ' Each Mid call takes one character at a fixed position. If the number is shorter
                ' than that position, Mid returns an empty string, so the box stays blank instead
                ' of raising an error.
                .Cells(3, 29) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 2, 1))
                .Cells(3, 34) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 3, 1))
                .Cells(3, 39) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 4, 1))
                .Cells(3, 44) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 5, 1))
                .Cells(3, 49) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 6, 1))
                .Cells(3, 54) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Mid(ds1(0).Item("公費1負担者番号").ToString, 7, 1))
                ' Right(…, 1) is the eighth digit only when the number is exactly eight characters
                ' long. A longer or shorter value shifts the digits across the boxes.
                .Cells(3, 59) = IIf(IsDBNull(ds1(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("公費1負担者番号").ToString, 1))
            End If

            '公費受給者番号
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' The recipient number is printed only when the registration form's recipient text
                ' box is filled, but its characters come from the 様式第八 row. Its boxes use
                ' characters 1 to 6 and then the last character, so an eight-character number
                ' would lose its seventh character.
                .Cells(4, 24) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("公費1受給者番号").ToString, 1))
                .Cells(4, 29) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Mid(ds1(0).Item("公費1受給者番号").ToString, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Mid(ds1(0).Item("公費1受給者番号").ToString, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Mid(ds1(0).Item("公費1受給者番号").ToString, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Mid(ds1(0).Item("公費1受給者番号").ToString, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Mid(ds1(0).Item("公費1受給者番号").ToString, 6, 1))
                ' The recipient number fills seven boxes, with the last box taking the final
                ' character.
                .Cells(4, 54) = IIf(IsDBNull(ds1(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("公費1受給者番号").ToString, 1))
            End If

            '保険者番号
            .Cells(5, 121) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("保険者番号").ToString, 1))
            ' Together with the box before it, the insurer number uses six boxes, with characters
            ' 1 to 5 and then the last one. A six-digit number prints one digit per box, and a
            ' longer one drops every character between the fifth and the last.
            .Cells(5, 125) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Mid(ds1(0).Item("保険者番号").ToString, 2, 1))
            .Cells(5, 129) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Mid(ds1(0).Item("保険者番号").ToString, 3, 1))
            .Cells(5, 133) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Mid(ds1(0).Item("保険者番号").ToString, 4, 1))
            .Cells(5, 137) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Mid(ds1(0).Item("保険者番号").ToString, 5, 1))
            .Cells(5, 141) = IIf(IsDBNull(ds1(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("保険者番号").ToString, 1))

            '被保険者番号
            .Cells(7, 21) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("被保険者番号").ToString, 1))
            ' The insured number fills ten boxes in row 7, from column 21 to column 66, using
            ' characters 1 to 9 and then the final character.
            .Cells(7, 26) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 2, 1))
            .Cells(7, 31) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 3, 1))
            .Cells(7, 36) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 4, 1))
            .Cells(7, 41) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 5, 1))
            .Cells(7, 46) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 6, 1))
            .Cells(7, 51) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 7, 1))
            .Cells(7, 56) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 8, 1))
            .Cells(7, 61) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Mid(ds1(0).Item("被保険者番号").ToString, 9, 1))
            .Cells(7, 66) = IIf(IsDBNull(ds1(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("被保険者番号").ToString, 1))

            '利用者フリガナ
            .Cells(9, 21) = IIf(IsDBNull(ds1(0).Item("フリガナ").ToString) = True, "", ds1(0).Item("フリガナ").ToString)
            ' Together with the kana reading in the row above, the name is written whole into a
            ' single cell, unlike the numbers, which are split one character per box.
            .Cells(10, 21) = IIf(IsDBNull(ds1(0).Item("氏名").ToString) = True, "", ds1(0).Item("氏名").ToString)

            '生年月日
            xlShapes = xlSheet.Shapes
            ' The era is taken from the first character of the birth date: M, T or S each draw a
            ' circle over a fixed point on the template. Any other letter draws no circle. The
            ' coordinates are in points and match the printed layout only while the template's
            ' rows and columns keep their sizes.
            If Microsoft.VisualBasic.Left(ds1(0).Item("生年月日").ToString, 1) = "M" Then
                ' AddShape takes the left edge, top edge, width and height in points. This call
                ' draws a 12-point circle whose top-left corner sits 75 points from the sheet's
                ' left edge and 157.75 points from its top. The three era circles share that top
                ' and differ only in their left edge: 75, 108.75 and 141.
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 75, 157.75, 12, 12)   '図を追加（丸)
                ' The same three settings follow every AddShape call in this method: no fill, so
                ' the printed label under the circle stays visible, a line colour set through
                ' SchemeColor 0, and a 1-point outline.
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                ' The branch releases xlShapes as well as the shape. This is why xlShapes is
                ' fetched again before the gender and care-level circles are added. Only one era
                ' branch can match, because all three test the same character.
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If

            ' The T circle sits at left 108.75, 33.75 points to the right of the M circle, on the
            ' same top edge.
            If Microsoft.VisualBasic.Left(ds1(0).Item("生年月日").ToString, 1) = "T" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 108.75, 157.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If

            ' The S circle sits at left 141, another 32.25 points to the right. All three tests
            ' read the first character of the same 生年月日 text.
            If Microsoft.VisualBasic.Left(ds1(0).Item("生年月日").ToString, 1) = "S" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 141, 157.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If

            ' The birth-date boxes use characters 2, 3, 5, 6, 8 and the last one, and skip the
            ' separators. For example, "S10.04.05" prints 1, 0, 0, 4, 0, 5.
            .Cells(13, 21) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Mid(ds1(0).Item("生年月日").ToString, 2, 1))
            .Cells(13, 24) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Mid(ds1(0).Item("生年月日").ToString, 3, 1))
            .Cells(13, 30) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Mid(ds1(0).Item("生年月日").ToString, 5, 1))
            .Cells(13, 33) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Mid(ds1(0).Item("生年月日").ToString, 6, 1))
            .Cells(13, 39) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Mid(ds1(0).Item("生年月日").ToString, 8, 1))
            .Cells(13, 42) = IIf(IsDBNull(ds1(0).Item("生年月日").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("生年月日").ToString, 1))

            '性別
            If ds1(0).Item("性別").ToString = "男" Then
                xlShapes = xlSheet.Shapes
                ' Both gender circles share the top edge 168, which is 10.25 points below the era
                ' circles. They sit at left 198 for 男 and at left 228.75 for 女.
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 198, 168, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If

            If ds1(0).Item("性別").ToString = "女" Then
                xlShapes = xlSheet.Shapes
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 228.75, 168, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If


            '介護度
            xlShapes = xlSheet.Shapes

            If 利用者登録.cbo介護区分.Text = "要支援1" Then
                ' The label row is rewritten to the 要支援 or 要介護 wording so that the circle lands on
                ' the right number. Level 1 of either kind shares the x position 137.25, and level
                ' 2 shares 157.5. A level not listed here leaves the template text and draws no
                ' circle.
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                ' This circle is placed on the row-14 label that the line above has just
                ' rewritten. The top edge 200.25 is shared by every care-level circle.
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 137.25, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            If 利用者登録.cbo介護区分.Text = "要支援2" Then
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 157.5, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            ' Each test compares the whole combo box text, so only these exact strings mark a
            ' level. Any other text keeps the template's label and draws nothing.
            If 利用者登録.cbo介護区分.Text = "要介護1" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 137.25, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            If 利用者登録.cbo介護区分.Text = "要介護2" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 157.5, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            ' Only 要介護 has levels 3 to 5. Starting from 157.5 for level 2, the circles step right
            ' by 20.25, 21 and 21 points, to 177.75, 198.75 and 219.75.
            If 利用者登録.cbo介護区分.Text = "要介護3" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 177.75, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            If 利用者登録.cbo介護区分.Text = "要介護4" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 198.75, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If
            If 利用者登録.cbo介護区分.Text = "要介護5" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 219.75, 200.25, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
                MRComObject(addShape, False)
                MRComObject(xlShapes, False)
            End If

            '認定の有効期間
            .Cells(15, 28) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Mid(ds1(0).Item("認定有効期間開始").ToString, 2, 1))
            ' Together with the box before it, the certification start date is split like the
            ' birth date, using characters 2, 3, 5, 6, 8 and the last. They go into row 15 at
            ' columns 28, 32, 40, 44, 52 and 56.
            .Cells(15, 32) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Mid(ds1(0).Item("認定有効期間開始").ToString, 3, 1))
            .Cells(15, 40) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Mid(ds1(0).Item("認定有効期間開始").ToString, 5, 1))
            .Cells(15, 44) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Mid(ds1(0).Item("認定有効期間開始").ToString, 6, 1))
            .Cells(15, 52) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Mid(ds1(0).Item("認定有効期間開始").ToString, 8, 1))
            .Cells(15, 56) = IIf(IsDBNull(ds1(0).Item("認定有効期間開始").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("認定有効期間開始").ToString, 1))

            ' The end date uses the same character positions and columns in row 16. Both dates
            ' must therefore share one text layout for their boxes to line up.
            .Cells(16, 28) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Mid(ds1(0).Item("認定有効期間終了").ToString, 2, 1))
            .Cells(16, 32) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Mid(ds1(0).Item("認定有効期間終了").ToString, 3, 1))
            .Cells(16, 40) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Mid(ds1(0).Item("認定有効期間終了").ToString, 5, 1))
            .Cells(16, 44) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Mid(ds1(0).Item("認定有効期間終了").ToString, 6, 1))
            .Cells(16, 52) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Mid(ds1(0).Item("認定有効期間終了").ToString, 8, 1))
            .Cells(16, 56) = IIf(IsDBNull(ds1(0).Item("認定有効期間終了").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("認定有効期間終了").ToString, 1))

            '事業者事業所番号
            .Cells(7, 95) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("請求事業者事業所番号").ToString, 1))
            ' Together with the box before it, the business number gets ten boxes five columns
            ' apart in row 7, from column 95 to 140. They hold characters 1 to 9 and then the last
            ' character.
            .Cells(7, 100) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 2, 1))
            .Cells(7, 105) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 3, 1))
            .Cells(7, 110) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 4, 1))
            .Cells(7, 115) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 5, 1))
            .Cells(7, 120) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 6, 1))
            .Cells(7, 125) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 7, 1))
            .Cells(7, 130) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 8, 1))
            .Cells(7, 135) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者事業所番号").ToString, 9, 1))
            .Cells(7, 140) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("請求事業者事業所番号").ToString, 1))

            '事業者および事業所名称
            .Cells(9, 95) = IIf(IsDBNull(ds1(0).Item("請求事業者事業所名称").ToString) = True, "", ds1(0).Item("請求事業者事業所名称").ToString)

            '事業者事業所郵便番号アドレス
            .Cells(11, 99) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Microsoft.VisualBasic.Left(ds1(0).Item("請求事業者郵便番号").ToString, 1))
            ' Together with the box before it, the postcode boxes take characters 1, 2, 3, 5, 6, 7
            ' and the last one, and skip the fourth. For "123-4567" they print 1, 2, 3, 4, 5, 6,
            ' 7, and the column gap from 107 to 115 matches the skipped hyphen.
            .Cells(11, 103) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者郵便番号").ToString, 2, 1))
            .Cells(11, 107) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者郵便番号").ToString, 3, 1))
            .Cells(11, 115) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者郵便番号").ToString, 5, 1))
            .Cells(11, 119) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者郵便番号").ToString, 6, 1))
            .Cells(11, 123) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(ds1(0).Item("請求事業者郵便番号").ToString, 7, 1))
            .Cells(11, 127) = IIf(IsDBNull(ds1(0).Item("請求事業者郵便番号").ToString) = True, "", Microsoft.VisualBasic.Right(ds1(0).Item("請求事業者郵便番号").ToString, 1))

            ' The address and, below it, the contact number are each written whole into one cell,
            ' in row 12 and row 15.
            .Cells(12, 95) = IIf(IsDBNull(ds1(0).Item("請求事業者所在地").ToString) = True, "", ds1(0).Item("請求事業者所在地").ToString)

            '事業者事業所連絡先
            .Cells(15, 108) = IIf(IsDBNull(ds1(0).Item("請求事業者連絡先").ToString) = True, "", ds1(0).Item("請求事業者連絡先").ToString)

            '■様式第二
            '入所年月日
            If IsDBNull(ds1(0).Item("入所年月日").ToString) = False Then
                ' The admission date follows the birth-date layout in row 18, at columns 16 to 37.
                ' A DBNull field turns into an empty string through ToString, so Mid and Right
                ' then write empty strings into all six boxes.
                .Cells(18, 16) = Mid(ds1(0).Item("入所年月日").ToString, 2, 1)
                .Cells(18, 19) = Mid(ds1(0).Item("入所年月日").ToString, 3, 1)
                .Cells(18, 25) = Mid(ds1(0).Item("入所年月日").ToString, 5, 1)
                .Cells(18, 28) = Mid(ds1(0).Item("入所年月日").ToString, 6, 1)
                .Cells(18, 34) = Mid(ds1(0).Item("入所年月日").ToString, 8, 1)
                .Cells(18, 37) = Microsoft.VisualBasic.Right(ds1(0).Item("入所年月日").ToString, 1)

            End If

            '退所年月日
            If IsDBNull(ds1(0).Item("退所年月日").ToString) = False Then
                ' The discharge-date boxes sit in the same row 18, at columns 52 to 73. A resident
                ' with no discharge date gets six blank boxes here.
                .Cells(18, 52) = Mid(ds1(0).Item("退所年月日").ToString, 2, 1)
                .Cells(18, 55) = Mid(ds1(0).Item("退所年月日").ToString, 3, 1)
                .Cells(18, 61) = Mid(ds1(0).Item("退所年月日").ToString, 5, 1)
                .Cells(18, 64) = Mid(ds1(0).Item("退所年月日").ToString, 6, 1)
                .Cells(18, 70) = Mid(ds1(0).Item("退所年月日").ToString, 8, 1)
                .Cells(18, 73) = Microsoft.VisualBasic.Right(ds1(0).Item("退所年月日").ToString, 1)
            End If

            '入所実日数・外泊日数
            .Cells(18, 97) = IIf(Len(ds1(0).Item("入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("入所実日数").ToString, 1), "")
            ' Together with the box before it, the days count has two boxes. The tens box gets the
            ' first character only when the text is exactly two characters long, and the units box
            ' always gets the last one. So 5 prints "" and 5, and 28 prints 2 and 8, while a
            ' three-character value would show only its last digit.
            .Cells(18, 100) = Microsoft.VisualBasic.Right(ds1(0).Item("入所実日数").ToString, 1)
            ' The nights-away count in columns 114 and 117 follows the same two-box rule.
            .Cells(18, 114) = IIf(Len(ds1(0).Item("外泊日数").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("外泊日数").ToString, 1), "")
            .Cells(18, 117) = Microsoft.VisualBasic.Right(ds1(0).Item("外泊日数").ToString, 1)

            '入所前の状況
            xlShapes = xlSheet.Shapes
            ' Each situation is matched by its exact text. A value not listed draws no circle, and
            ' values on the second line of options use y 288.75.
            If ds2(0).Item("入所前の状況").ToString.ToString = "居宅" Then
                ' The xlShapes reference fetched just above serves every circle from here to the
                ' end of the after-discharge options. The first line of before-admission options
                ' is at top 279.75, and its circles run from left 260.25 to 384.
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 260.25, 279.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            ' 医療機関 sits at left 283.5, and the remaining first-line options at 319.5 and 384. If
            ' the template's option text moves, these points must be measured again.
            If ds2(0).Item("入所前の状況").ToString.ToString = "医療機関" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 283.5, 279.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("入所前の状況").ToString.ToString = "介護老人福祉施設" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 319.5, 279.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("入所前の状況").ToString.ToString = "介護老人保健施設" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 384, 279.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            ' 介護療養型医療施設 starts the second option line at top 288.75, with the same left edge,
            ' 260.25, as 居宅 on the first line.
            If ds2(0).Item("入所前の状況").ToString.ToString = "介護療養型医療施設" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 260.25, 288.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("入所前の状況").ToString.ToString = "特定施設入居者生活介護" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 331.5, 288.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("入所前の状況").ToString.ToString = "認知症対応型共同生活介護" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 422.25, 288.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("入所前の状況").ToString.ToString = "その他" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 473.5, 288.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            '退所後の状況
            If ds2(0).Item("退所後の状況").ToString.ToString = "居宅" Then
                ' The after-discharge circles share top 306.75 and run left to right from 75.75 to
                ' 509.25. The two "その他" values therefore land in different places: left 473.5 at
                ' top 288.75 before admission, and left 228 at top 306.75 after discharge.
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 75.75, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "介護施設" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 103.5, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "医療機関入院" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 165.75, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "死亡" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 192, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "その他" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 228, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "介護福祉施設入所" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 321.75, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "介護保険施設入所" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 415.5, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            If ds2(0).Item("退所後の状況").ToString.ToString = "介護療養型医療施設入院" Then
                addShape = xlShapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 509.25, 306.75, 12, 12)   '図を追加（丸)
                addShape.Fill.Visible = Office.MsoTriState.msoFalse   '塗りつぶしをしない
                addShape.Line.ForeColor.SchemeColor = 0   'SchemeColorは色
                addShape.Line.Weight = 1   '線の太さ
            End If

            ' The grid sum starts at zero. DataGridView2 belongs to 提供サービス_実績フォロー, so the total
            ' reflects the rows that grid shows when this method is called, not a database query.
            Dim totalTanni1 As Integer = 0

            'サービス提供単位数合計
            For counter = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                ' Val returns a Double. Each partial sum is converted back to Integer, so
                ' fractional unit values are rounded at every step. Rows whose column-5 value is
                ' not numeric add 0.
                totalTanni1 = totalTanni1 + Val(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)
            Next

            If IsDBNull(totalTanni1) = False Then
                ' The boxes right-align a number of up to six digits, one digit per box, and leave
                ' the leading boxes blank. For example, 12345 becomes "", 1, 2, 3, 4, 5, and 0
                ' becomes five blanks followed by 0. A total with seven or more digits fills only
                ' the last box, with its final digit. Every other six-box amount on this sheet
                ' uses the same rule.
                .Cells(35, 25) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Left(totalTanni1, 1), "")
                ' IIf evaluates all its arguments before choosing one. Every Mid and Left here
                ' therefore runs for every length, and because they return empty strings when a
                ' position is out of range, none of the unused branches fails.
                .Cells(35, 30) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Left(totalTanni1, 1), ""))
                .Cells(35, 35) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Left(totalTanni1, 1), "")))
                .Cells(35, 40) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 4, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 3, Microsoft.VisualBasic.Left(totalTanni1, 1), ""))))
                .Cells(35, 45) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 5, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 4, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 3, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 2, Microsoft.VisualBasic.Left(totalTanni1, 1), "")))))
                .Cells(35, 50) = Microsoft.VisualBasic.Right(totalTanni1, 1)
            End If

            '単位数合計のうち公費分
            If IsDBNull(ds1(0).Item("単位数合計公費分").ToString) = False Then
                ' The public-expense share of the total is printed from the stored 様式第八 text, not
                ' computed. It uses the same right-aligned six-box rule as the grid total in the
                ' boxes to its left.
                .Cells(35, 55) = IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0).Item("単位数合計公費分").ToString, 1), "")
                .Cells(35, 60) = IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0).Item("単位数合計公費分").ToString, 1), ""))
                .Cells(35, 65) = IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("単位数合計公費分").ToString, 1), "")))
                .Cells(35, 70) = IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("単位数合計公費分").ToString, 1), ""))))
                .Cells(35, 75) = IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 5, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("単位数合計公費分").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("単位数合計公費分").ToString, 1), "")))))
                .Cells(35, 80) = Microsoft.VisualBasic.Right(ds1(0).Item("単位数合計公費分").ToString, 1)
            End If

            '単位数単価のうち保険分
            .Cells(36, 25) = Microsoft.VisualBasic.Left(ds1(0).Item("単位数単価保険分").ToString, 1)
            .Cells(36, 30) = Microsoft.VisualBasic.Mid(ds1(0).Item("単位数単価保険分").ToString, 2, 1)
            .Cells(36, 35) = IIf(Len(ds1(0).Item("単位数単価保険分").ToString) = 2, 0, Microsoft.VisualBasic.Mid(ds1(0).Item("単位数単価保険分").ToString, 4, 1))
            .Cells(36, 40) = IIf(Len(ds1(0).Item("単位数単価保険分").ToString) = 4, 0, Microsoft.VisualBasic.Right(ds1(0).Item("単位数単価保険分").ToString, 1))

            '保険給付率
            .Cells(37, 25) = IIf(ds1(0).Item("保険給付率").ToString = 100, 1, "")
            .Cells(37, 30) = IIf(ds1(0).Item("保険給付率").ToString < 100, Microsoft.VisualBasic.Left(ds1(0).Item("保険給付率").ToString, 1), 0)
            .Cells(37, 35) = Microsoft.VisualBasic.Right(ds1(0).Item("保険給付率").ToString, 1)

            '公費給付率
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' This check tests the raw field, so a null 公費1給付率 leaves the three boxes as the
                ' template has them. Both this check and the outer recipient check must pass
                ' before anything is written.
                If IsDBNull(ds1(0).Item("公費1給付率")) = False Then
                    ' This uses the same three-box layout as the insurance rate. 100 prints 1, 0,
                    ' 0 and 90 prints "", 9, 0.
                    .Cells(37, 55) = IIf(ds1(0).Item("公費1給付率").ToString = 100, 1, "")
                    .Cells(37, 60) = IIf(ds1(0).Item("公費1給付率").ToString < 100, Microsoft.VisualBasic.Left(ds1(0).Item("公費1給付率").ToString, 1), 0)
                    .Cells(37, 65) = Microsoft.VisualBasic.Right(ds1(0).Item("公費1給付率").ToString, 1)
                End If
            End If

            ' totalTanni2_3 holds the insured amount that is printed in row 38.
            Dim totalTanni2_3 As Integer
            ' The grid is summed again from zero. Nothing between the loops changes the grid, so
            ' the result equals the row-35 total.
            totalTanni1 = 0

            'サービス提供単位数合計
            For counter = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                totalTanni1 = totalTanni1 + Val(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)
            Next

            '保険対象分単位数合計　単位数単価保険分×保険給付率
            totalTanni2_3 = Microsoft.VisualBasic.Int(totalTanni1 * Val(ds1(0).Item("単位数単価保険分").ToString) * Val(ds1(0).Item("保険給付率").ToString) / 100)

            ' Together with the assignment before it, the insured amount is Int(total × unit price
            ' × rate ÷ 100), computed as a Double and stored as an Integer. With a total of 9000
            ' units, a price of 10.14 and a rate of 90, 9000 × 10.14 = 91260, and × 90 ÷ 100 =
            ' 82134, which prints "", 8, 2, 1, 3, 4. Int rounds any fraction down.
            .Cells(38, 25) = IIf(Len(CStr(totalTanni2_3)) = 6, Microsoft.VisualBasic.Left(totalTanni2_3, 1), "")
            .Cells(38, 30) = IIf(Len(CStr(totalTanni2_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni2_3, 2, 1), IIf(Len(CStr(totalTanni2_3)) = 5, Microsoft.VisualBasic.Left(totalTanni2_3, 1), ""))
            .Cells(38, 35) = IIf(Len(CStr(totalTanni2_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni2_3, 3, 1), IIf(Len(CStr(totalTanni2_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni2_3, 2, 1), IIf(Len(CStr(totalTanni2_3)) = 4, Microsoft.VisualBasic.Left(totalTanni2_3, 1), "")))
            .Cells(38, 40) = IIf(Len(CStr(totalTanni2_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni2_3, 4, 1), IIf(Len(CStr(totalTanni2_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni2_3, 3, 1), IIf(Len(CStr(totalTanni2_3)) = 4, Microsoft.VisualBasic.Mid(totalTanni2_3, 2, 1), IIf(Len(CStr(totalTanni2_3)) = 3, Microsoft.VisualBasic.Left(totalTanni2_3, 1), ""))))
            .Cells(38, 45) = IIf(Len(CStr(totalTanni2_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni2_3, 5, 1), IIf(Len(CStr(totalTanni2_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni2_3, 4, 1), IIf(Len(CStr(totalTanni2_3)) = 4, Microsoft.VisualBasic.Mid(totalTanni2_3, 3, 1), IIf(Len(CStr(totalTanni2_3)) = 3, Microsoft.VisualBasic.Mid(totalTanni2_3, 2, 1), IIf(Len(CStr(totalTanni2_3)) = 2, Microsoft.VisualBasic.Left(totalTanni2_3, 1), "")))))
            .Cells(38, 50) = Microsoft.VisualBasic.Right(totalTanni2_3, 1)

            '公費請求額
            If IsDBNull(ds1(0).Item("請求額公費分").ToString) = False Then
                ' The public-expense claim amount is printed from the stored text with the same
                ' six-box rule, in columns 55 to 80 of row 38.
                .Cells(38, 55) = IIf(Len(ds1(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0).Item("請求額公費分").ToString, 1), "")
                .Cells(38, 60) = IIf(Len(ds1(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0).Item("請求額公費分").ToString, 1), ""))
                .Cells(38, 65) = IIf(Len(ds1(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("請求額公費分").ToString, 1), "")))
                .Cells(38, 70) = IIf(Len(ds1(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("請求額公費分").ToString, 1), ""))))
                .Cells(38, 75) = IIf(Len(ds1(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 5, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("請求額公費分").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("請求額公費分").ToString, 1), "")))))
                .Cells(38, 80) = Microsoft.VisualBasic.Right(ds1(0).Item("請求額公費分").ToString, 1)
            End If

            ' totalTanni3_3 holds the remaining amount that is printed in row 39.
            Dim totalTanni3_3 As Integer
            totalTanni1 = 0

            'サービス提供単位数合計
            For counter = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1

                ' This is the third pass over the grid, and its total feeds the remaining-amount
                ' formula below.
                totalTanni1 = totalTanni1 + Val(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)

            Next

            ' This test reads the payer text box on the registration form, whereas the "12" test
            ' further down reads the payer number stored in 様式第八.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                totalTanni3_3 = 0
            Else
                ' When the registration form has no public-expense payer number, this value is
                ' Int(units × price) minus the insured amount, minus 請求額公費分, minus 利用者負担額公費分. With
                ' the figures above and no public amounts, that is 91260 − 82134 − 0 − 0 = 9126.
                ' Val turns a blank public amount into 0, so blank fields do not change the
                ' result. With a payer number present, the value is forced to 0 and a single 0
                ' goes into the last box.
                totalTanni3_3 = Microsoft.VisualBasic.Int(totalTanni1 * Val(ds1(0).Item("単位数単価保険分").ToString)) - (Microsoft.VisualBasic.Int(totalTanni1 * Val(ds1(0).Item("単位数単価保険分").ToString) * Val(ds1(0).Item("保険給付率").ToString) / 100) + Val(ds1(0).Item("請求額公費分").ToString)) _
                               - Val(ds1(0).Item("利用者負担額公費分").ToString)  '保険分の利用負担を考慮
            End If

            If IsDBNull(totalTanni3_3) = False Then

                ' A negative result counts its minus sign as one character, both in Len and in the
                ' character positions. So −500 prints "", "", −, 5, 0, 0.
                .Cells(39, 25) = IIf(Len(CStr(totalTanni3_3)) = 6, Microsoft.VisualBasic.Left(totalTanni3_3, 1), "")
                .Cells(39, 30) = IIf(Len(CStr(totalTanni3_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni3_3, 2, 1), IIf(Len(CStr(totalTanni3_3)) = 5, Microsoft.VisualBasic.Left(totalTanni3_3, 1), ""))
                .Cells(39, 35) = IIf(Len(CStr(totalTanni3_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni3_3, 3, 1), IIf(Len(CStr(totalTanni3_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni3_3, 2, 1), IIf(Len(CStr(totalTanni3_3)) = 4, Microsoft.VisualBasic.Left(totalTanni3_3, 1), "")))
                .Cells(39, 40) = IIf(Len(CStr(totalTanni3_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni3_3, 4, 1), IIf(Len(CStr(totalTanni3_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni3_3, 3, 1), IIf(Len(CStr(totalTanni3_3)) = 4, Microsoft.VisualBasic.Mid(totalTanni3_3, 2, 1), IIf(Len(CStr(totalTanni3_3)) = 3, Microsoft.VisualBasic.Left(totalTanni3_3, 1), ""))))
                .Cells(39, 45) = IIf(Len(CStr(totalTanni3_3)) = 6, Microsoft.VisualBasic.Mid(totalTanni3_3, 5, 1), IIf(Len(CStr(totalTanni3_3)) = 5, Microsoft.VisualBasic.Mid(totalTanni3_3, 4, 1), IIf(Len(CStr(totalTanni3_3)) = 4, Microsoft.VisualBasic.Mid(totalTanni3_3, 3, 1), IIf(Len(CStr(totalTanni3_3)) = 3, Microsoft.VisualBasic.Mid(totalTanni3_3, 2, 1), IIf(Len(CStr(totalTanni3_3)) = 2, Microsoft.VisualBasic.Left(totalTanni3_3, 1), "")))))
                .Cells(39, 50) = Microsoft.VisualBasic.Right(totalTanni3_3, 1)
            End If

            ' Only the first two characters of the record's payer number are tested. When they are
            ' "12", the amount comes from row 0 of the 公費給付 query, which must then exist.
            ' Otherwise it comes from 利用者負担額公費分 in 様式第八.
            If Microsoft.VisualBasic.Left(ds1(0).Item("公費1負担者番号").ToString, 2) = "12" Then

                ' This branch prints the self-pay amount for facility care from the 公費給付 row, with
                ' the same six-box rule. With no 公費給付 row for this month and number, reading
                ' ds3(0) raises an exception and nothing is saved.
                If IsDBNull(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = False Then
                    .Cells(39, 55) = IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 6, Microsoft.VisualBasic.Left(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1), "")
                    .Cells(39, 60) = IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 6, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 2, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 5, Microsoft.VisualBasic.Left(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1), ""))
                    .Cells(39, 65) = IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 6, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 3, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 5, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 2, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 4, Microsoft.VisualBasic.Left(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1), "")))
                    .Cells(39, 70) = IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 6, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 4, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 5, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 3, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 4, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 2, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 3, Microsoft.VisualBasic.Left(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1), ""))))
                    .Cells(39, 75) = IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 6, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 5, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 5, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 4, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 4, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 3, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 3, Microsoft.VisualBasic.Mid(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 2, 1), IIf(Len(ds3(0).Item("介護老人福祉施設本人負担額").ToString) = 2, Microsoft.VisualBasic.Left(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1), "")))))
                    .Cells(39, 80) = Microsoft.VisualBasic.Right(ds3(0).Item("介護老人福祉施設本人負担額").ToString, 1)
                End If
            Else
                ' Otherwise the public-expense user charge from 様式第八 fills the same boxes, columns
                ' 55 to 80 of row 39.
                If IsDBNull(ds1(0).Item("利用者負担額公費分").ToString) = False Then
                    .Cells(39, 55) = IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0).Item("利用者負担額公費分").ToString, 1), "")
                    .Cells(39, 60) = IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0).Item("利用者負担額公費分").ToString, 1), ""))
                    .Cells(39, 65) = IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("利用者負担額公費分").ToString, 1), "")))
                    .Cells(39, 70) = IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(39, 75) = IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ds1(0).Item("利用者負担額公費分").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(39, 80) = Microsoft.VisualBasic.Right(ds1(0).Item("利用者負担額公費分").ToString, 1)
                End If
            End If

            ' A fourth pass over the grid recomputes the same total for row 32.
            totalTanni1 = 0

            For counter = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                totalTanni1 = totalTanni1 + Val(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)
            Next

            ' This is the same grid total as in row 35, printed again in row 32 with boxes 3
            ' columns apart.
            .Cells(32, 71) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Left(totalTanni1, 1), "")
            .Cells(32, 74) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Left(totalTanni1, 1), ""))
            .Cells(32, 77) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Left(totalTanni1, 1), "")))
            .Cells(32, 80) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 4, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 3, Microsoft.VisualBasic.Left(totalTanni1, 1), ""))))
            .Cells(32, 83) = IIf(Len(CStr(totalTanni1)) = 6, Microsoft.VisualBasic.Mid(totalTanni1, 5, 1), IIf(Len(CStr(totalTanni1)) = 5, Microsoft.VisualBasic.Mid(totalTanni1, 4, 1), IIf(Len(CStr(totalTanni1)) = 4, Microsoft.VisualBasic.Mid(totalTanni1, 3, 1), IIf(Len(CStr(totalTanni1)) = 3, Microsoft.VisualBasic.Mid(totalTanni1, 2, 1), IIf(Len(CStr(totalTanni1)) = 2, Microsoft.VisualBasic.Left(totalTanni1, 1), "")))))
            .Cells(32, 86) = Microsoft.VisualBasic.Right(totalTanni1, 1)

            '公費対象単位数合計
            If IsDBNull(ds1(0).Item("公費対象単位数合計").ToString) = False Then
                ' The public-expense unit total has five boxes, not six. For example, 4500 prints
                ' "", 4, 5, 0, 0.
                .Cells(32, 95) = IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0).Item("公費対象単位数合計").ToString, 1), "")
                ' A public-expense unit total of six or more digits matches none of the lengths
                ' tested here. It leaves the first four boxes blank and shows only its last digit
                ' in the fifth box.
                .Cells(32, 98) = IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(32, 101) = IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(32, 104) = IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ds1(0).Item("公費対象単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(32, 107) = Microsoft.VisualBasic.Right(ds1(0).Item("公費対象単位数合計").ToString, 1)

            Else

                ' This branch writes empty strings into all five public-expense unit boxes,
                ' clearing whatever the template held there.
                .Cells(32, 95) = ""
                .Cells(32, 98) = ""
                .Cells(32, 101) = ""
                .Cells(32, 104) = ""
                .Cells(32, 107) = ""
            End If

            'サービス内容等
            'サービス内容1
            If IsDBNull(ds1(0).Item("サービス内容1").ToString) = False Then
                ' A text of five or more characters ending in 食費 prints as 食費, and any text ending
                ' in 室 prints as 居住費. Anything else prints unchanged. A four-character text ending
                ' in 食費 therefore keeps its full wording.
                .Cells(42, 6) = IIf(Len(ds1(0).Item("サービス内容1").ToString) >= 5 And ds1(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(ds1(0).Item("サービス内容1").ToString Like "*室", "居住費", ds1(0).Item("サービス内容1").ToString))
            End If

            'サービス内容2
            If IsDBNull(ds1(0).Item("サービス内容2").ToString) = False Then
                ' For example, "ユニット型個室" ends in 室 and prints 居住費. "多床室" also prints 居住費 although
                ' it is only three characters long, because only the 食費 rule checks the length.
                .Cells(43, 6) = IIf(Len(ds1(0).Item("サービス内容2").ToString) >= 5 And ds1(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(ds1(0).Item("サービス内容2").ToString Like "*室", "居住費", ds1(0).Item("サービス内容2").ToString))
            End If

            'サービス内容3
            If IsDBNull(ds1(0).Item("サービス内容3").ToString) = False Then
                .Cells(44, 6) = IIf(Len(ds1(0).Item("サービス内容3").ToString) >= 5 And ds1(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(ds1(0).Item("サービス内容3").ToString Like "*室", "居住費", ds1(0).Item("サービス内容3").ToString))
            End If

            'サービス内容4
            If IsDBNull(ds1(0).Item("サービス内容4").ToString) = False Then
                .Cells(45, 6) = IIf(Len(ds1(0).Item("サービス内容4").ToString) >= 5 And ds1(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(ds1(0).Item("サービス内容4").ToString Like "*室", "居住費", ds1(0).Item("サービス内容4").ToString))
            End If

            'サービスコード１
            If IsDBNull(ds1(0).Item("サービスコード1").ToString) = False Then
                ' Each character of the service code goes into its own box. Boxes past the end of
                ' a shorter code receive an empty string from Mid.
                .Cells(42, 25) = Microsoft.VisualBasic.Left(ds1(0).Item("サービスコード1").ToString, 1)
                ' The code boxes are three columns apart, from column 25 to column 40.
                .Cells(42, 28) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード1").ToString, 2, 1)
                .Cells(42, 31) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード1").ToString, 3, 1)
                .Cells(42, 34) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード1").ToString, 4, 1)
                .Cells(42, 37) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード1").ToString, 5, 1)
                ' The sixth box takes the last character, so a six-character code fills all six
                ' boxes, and a seven-character code drops its sixth character.
                .Cells(42, 40) = Microsoft.VisualBasic.Right(ds1(0).Item("サービスコード1").ToString, 1)
            End If

            'サービスコード2
            If IsDBNull(ds1(0).Item("サービスコード2").ToString) = False Then
                ' Codes 2 to 4 use the same six columns, in rows 43 to 45, one row per service
                ' line.
                .Cells(43, 25) = Microsoft.VisualBasic.Left(ds1(0).Item("サービスコード2").ToString, 1)
                .Cells(43, 28) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード2").ToString, 2, 1)
                .Cells(43, 31) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード2").ToString, 3, 1)
                .Cells(43, 34) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード2").ToString, 4, 1)
                .Cells(43, 37) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード2").ToString, 5, 1)
                .Cells(43, 40) = Microsoft.VisualBasic.Right(ds1(0).Item("サービスコード2").ToString, 1)
            End If

            'サービスコード3
            If IsDBNull(ds1(0).Item("サービスコード3").ToString) = False Then
                .Cells(44, 25) = Microsoft.VisualBasic.Left(ds1(0).Item("サービスコード3").ToString, 1)
                .Cells(44, 28) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード3").ToString, 2, 1)
                .Cells(44, 31) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード3").ToString, 3, 1)
                .Cells(44, 34) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード3").ToString, 4, 1)
                .Cells(44, 37) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード3").ToString, 5, 1)
                .Cells(44, 40) = Microsoft.VisualBasic.Right(ds1(0).Item("サービスコード3").ToString, 1)
            End If

            'サービスコード4
            If IsDBNull(ds1(0).Item("サービスコード4").ToString) = False Then
                .Cells(45, 25) = Microsoft.VisualBasic.Left(ds1(0).Item("サービスコード4").ToString, 1)
                .Cells(45, 28) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード4").ToString, 2, 1)
                .Cells(45, 31) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード4").ToString, 3, 1)
                .Cells(45, 34) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード4").ToString, 4, 1)
                .Cells(45, 37) = Microsoft.VisualBasic.Mid(ds1(0).Item("サービスコード4").ToString, 5, 1)
                .Cells(45, 40) = Microsoft.VisualBasic.Right(ds1(0).Item("サービスコード4").ToString, 1)
            End If

            '費用単価１
            If IsDBNull(ds1(0).Item("費用単価1").ToString) = False Then
                ' The fee goes into four right-aligned boxes. For example, 1392 prints 1, 3, 9, 2
                ' and 392 prints "", 3, 9, 2. A fee of 0 leaves all four boxes blank. The last box
                ' compares the text with 0 as a number, so the fee must be numeric text.
                .Cells(42, 43) = IIf(Len(ds1(0).Item("費用単価1").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価1").ToString, 1), "")
                ' Four boxes hold at most four digits. A fee of five or more digits leaves the
                ' first three boxes blank and shows only its last digit.
                .Cells(42, 46) = IIf(Len(ds1(0).Item("費用単価1").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価1").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価1").ToString, 1), ""))
                .Cells(42, 49) = IIf(Len(ds1(0).Item("費用単価1").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価1").ToString, 3, 1), IIf(Len(ds1(0).Item("費用単価1").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価1").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価1").ToString, 1), "")))
                ' The zero test compares the text as a number, so "0" and "00" both leave this box
                ' blank. A fee of 10 prints "", "", 1, 0.
                .Cells(42, 52) = IIf(ds1(0).Item("費用単価1").ToString = 0, "", Microsoft.VisualBasic.Right(ds1(0).Item("費用単価1").ToString, 1))
            End If

            '費用単価２
            If IsDBNull(ds1(0).Item("費用単価2").ToString) = False Then
                .Cells(43, 43) = IIf(Len(ds1(0).Item("費用単価2").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価2").ToString, 1), "")
                .Cells(43, 46) = IIf(Len(ds1(0).Item("費用単価2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価2").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価2").ToString, 1), ""))
                .Cells(43, 49) = IIf(Len(ds1(0).Item("費用単価2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価2").ToString, 3, 1), IIf(Len(ds1(0).Item("費用単価2").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価2").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価2").ToString, 1), "")))
                .Cells(43, 52) = IIf(ds1(0).Item("費用単価2").ToString = 0, "", Microsoft.VisualBasic.Right(ds1(0).Item("費用単価2").ToString, 1))
            End If

            '費用単価3
            If IsDBNull(ds1(0).Item("費用単価3").ToString) = False Then
                .Cells(44, 43) = IIf(Len(ds1(0).Item("費用単価3").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価3").ToString, 1), "")
                .Cells(44, 46) = IIf(Len(ds1(0).Item("費用単価3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価3").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価3").ToString, 1), ""))
                .Cells(44, 49) = IIf(Len(ds1(0).Item("費用単価3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価3").ToString, 3, 1), IIf(Len(ds1(0).Item("費用単価3").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価3").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価3").ToString, 1), "")))
                .Cells(44, 52) = IIf(ds1(0).Item("費用単価3").ToString = 0, "", Microsoft.VisualBasic.Right(ds1(0).Item("費用単価3").ToString, 1))
            End If

            '費用単価4
            If IsDBNull(ds1(0).Item("費用単価4")) = False Then
                .Cells(45, 43) = IIf(Len(ds1(0).Item("費用単価4").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価4").ToString, 1), "")
                .Cells(45, 46) = IIf(Len(ds1(0).Item("費用単価4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価4").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価4").ToString, 1), ""))
                .Cells(45, 49) = IIf(Len(ds1(0).Item("費用単価4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価4").ToString, 3, 1), IIf(Len(ds1(0).Item("費用単価4").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ds1(0).Item("費用単価4").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0).Item("費用単価4").ToString, 1), "")))
                .Cells(45, 52) = IIf(ds1(0).Item("費用単価4").ToString = 0, "", Microsoft.VisualBasic.Right(ds1(0).Item("費用単価4").ToString, 1))
            End If

        End With

        ' Alerts stay off while saving, so the hidden Excel instance shows no dialog that would
        ' stop the save.
        xlApp.DisplayAlerts = False

        'Excel2007以降の場合
        If xlApp.Version >= 12 Then

            '保存するファイル名を作成
            strFile = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) _
                & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" _
                & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"


            ' ActiveWorkbook is xlBook here, since this new instance has opened only the template.
            xlApp.ActiveWorkbook.SaveAs(Filename:=strFile)
            提供サービス_実績フォロー.Cursor = Cursors.Default


            ' After SaveAs the workbook is bound to the .xlsx path, so closing with SaveChanges
            ' writes there and leaves the template file unchanged.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If

        ' Alerts are turned back on once the workbook has been saved and closed.
        xlApp.DisplayAlerts = True

        Finally
            ' Closing here runs on success and on failure alike. Once the connection has been
            ' opened, any later failure still closes it before the Excel objects are released.
            If con IsNot Nothing Then con.Close()
            ' The sheet, the sheets collection, the workbook and the workbooks collection are
            ' released from the innermost outward, before the application itself.
            MRComObject(xlSheet, False)
            MRComObject(xlSheets, False)
            MRComObject(xlBook, False)
            MRComObject(xlBooks, False)
            ' Alerts are turned off again before Quit, because the success path turned them back
            ' on. This stops Quit from opening a dialog in the hidden instance.
            If xlApp IsNot Nothing Then
                xlApp.DisplayAlerts = False
                ' Quit ends only the instance that this method created with New, so workbooks the
                ' user has open in another Excel instance are not closed.
                xlApp.Quit()
                ' The application reference is released last, after Quit and after every object
                ' obtained through it has been released.
                MRComObject(xlApp, False)
            End If
        End Try

    End Sub

End Module
