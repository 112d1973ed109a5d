' Fills one service provision certificate workbook from an Excel template with a single record
' from the 様式第五 table of a Jet .mdb database, then saves it as .xlsx in the user's Documents
' folder. The record is chosen by the 実施年月 and 整理番号 shown on the 提供サービス_実績フォロー form, while the 公費
' text boxes on the 利用者登録 form decide which 公費 numbers are printed. The sheet holds three stacked
' copies of the form, so each field is written three times at row offsets of 61. Choices such as
' era, sex and care level are marked by drawing oval shapes at fixed point positions. Excel runs
' as a hidden, separate instance that the Finally block quits whether or not filling succeeds.
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書7複数公費3作成

    ''' <summary>
    ''' Takes no parameters and returns nothing: all inputs come from controls on the 提供サービス_実績フォロー
    ''' and 利用者登録 forms, and the result is a file on disk. Each counter i1–i18 drives one
    ''' independent three-pass loop. The shape loops depend on xlsShapes having been assigned above
    ''' them.
    ''' </summary>
    Public Sub 様式第五1()
        'ExcelのBookを開く
        Dim xlsBook As Excel.Workbook
        Dim xlsBooks As Excel.Workbooks

        Dim strFilename As String
        Dim xlsSheet3 As Excel.Worksheet
        Dim xlsSheets As Excel.Sheets
        Dim xlsShape As Excel.Shape
        Dim xlsShapes As Excel.Shapes
        Dim i As Integer, j As Integer
        Dim sql As String
        Dim ObjExcel As Excel.Application
        Dim cn As OleDb.OleDbConnection         'ADO接続オブジェクト
        Dim da As OleDb.OleDbDataAdapter        'データアダプタ
        Dim dt As DataTable                     'データテーブル
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer
        Dim i6 As Integer
        Dim i7 As Integer
        Dim i8 As Integer
        Dim i9 As Integer
        Dim i10 As Integer
        Dim i11 As Integer
        Dim i12 As Integer
        Dim i13 As Integer
        Dim i14 As Integer
        Dim i15 As Integer
        Dim i16 As Integer
        Dim i17 As Integer
        Dim i18 As Integer

        Dim SaveFileName As String

        ' The output path is built from the Documents folder and the 氏名 and cbo実施年月 text on the
        ' form. An earlier file with the same name is removed so that the SaveAs further down
        ' writes to a free path. The save step rebuilds the name from the same parts, so both
        ' expressions must be changed together.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' A new, separate Excel instance is started for this report, so other open workbooks are
        ' not touched. The Try begins only after the instance exists, which lets the Finally block
        ' use ObjExcel.
        ObjExcel = New Excel.Application
        Try
        xlsBooks = ObjExcel.Workbooks
        ' The template path is fixed, and the .mdb opened below must sit in the same folder.
        strFilename = "C:\介護給付費請求業務体験版\サービス提供証明書7複数公費1.xltx"

        ' Open is called on the template file itself with ReadOnly set to False, so the workbook
        ' in memory is the template. The filled data reaches disk only through the SaveAs under
        ' the new .xlsx name.
        xlsBook = xlsBooks.Open(strFilename, , False)
        xlsSheets = xlsBook.Worksheets
        ' Only the first worksheet is filled, because all three copies of the form are stacked
        ' vertically on that one sheet.
        xlsSheet3 = xlsSheets.Item(1)

        ObjExcel.Visible = False

        'Microsoft Jet データプロバイダを使用してADOオブジェクトを初期化。ADO接続オブジェクトを開く

        cn = New OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection is opened only for the single Fill below and closed right after it, so
        ' the cell-writing loops work purely from the in-memory DataTable.
        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb parameters are positional, so the single ? is bound by the AddWithValue call that
        ' follows, not by its name. 整理番号 goes into the SQL text as a number: Val turns the form
        ' text into a Double, so "12" becomes 12 and text without leading digits becomes 0.
        da = New OleDb.OleDbDataAdapter( _
                      "SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text),
                      cn)
        ' 実施年月 is passed as the raw combo text, so it must match the stored column value exactly.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable()
        ' Each field written below comes from dt(0), the first returned row. The procedure assumes
        ' the query finds at least one row for this 実施年月 and 整理番号, and it ignores any further
        ' rows.
        da.Fill(dt)
        cn.Close()

        ' Each block in this With writes one field into each of the three copies, whose rows lie
        ' 61 apart, so a field on row r goes to rows r, r+61 and r+122. For example, 実施年月 on row 3
        ' lands on rows 3, 64 and 125. Ovals placed by position follow the same copies, with tops
        ' 821.25 points apart.
        With xlsSheet3

            For i1 = 1 To 3
                ' Characters are copied one per box: positions 2, 3 and 5 plus the last character
                ' are used, and positions 1 and 4 are skipped. For a stored value shaped like
                ' X12.34, this writes 1, 2, 3 and 4 into columns 113, 117, 129 and 133.
                .Cells(3 + (61 * (i1 - 1)), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 2, 1))
                .Cells(3 + (61 * (i1 - 1)), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 3, 1))
                .Cells(3 + (61 * (i1 - 1)), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 5, 1))
                .Cells(3 + (61 * (i1 - 1)), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Microsoft.VisualBasic.Right(dt(0)("実施年月").ToString, 1))
            Next

            '公費負担者番号
            For i2 = 1 To 3

                ' Unlike the other blocks, this loop writes different data into each copy. Pass i2
                ' picks both the copy and the 公費 slot, so copy 1 shows 公費1, copy 2 shows 公費2 and
                ' copy 3 shows 公費3. With i2 = 2, the digits go to row 64, columns 24 to 59 in
                ' steps of 5.
                If i2 = 1 Then

                    ' Output is gated by the 利用者登録 form rather than by the record. If that form's
                    ' 公費1 text box is empty, these boxes keep the template's content, even when
                    ' the database column holds a number.
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then

                        ' There are eight boxes, five columns apart. Left takes character 1, Mid
                        ' takes characters 2–7 and Right takes the last one, so an eight-character
                        ' value fills them in order.
                        .Cells(3 + (61 * (i2 - 1)), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費1負担者番号").ToString), 1))
                        .Cells(3 + (61 * (i2 - 1)), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 2, 1))
                        .Cells(3 + (61 * (i2 - 1)), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 3, 1))
                        .Cells(3 + (61 * (i2 - 1)), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 4, 1))
                        .Cells(3 + (61 * (i2 - 1)), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 5, 1))
                        .Cells(3 + (61 * (i2 - 1)), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 6, 1))
                        .Cells(3 + (61 * (i2 - 1)), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid((dt(0)("公費1負担者番号").ToString), 7, 1))
                        .Cells(3 + (61 * (i2 - 1)), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費1負担者番号").ToString), 1))

                    End If

                End If

                ' Same layout as slot 1, reading 公費2負担者番号 and gated by txt公費2負担者番号 on 利用者登録.
                If i2 = 2 Then

                    If 利用者登録.txt公費2負担者番号.Text <> "" Then

                        .Cells(3 + (61 * (i2 - 1)), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費2負担者番号").ToString), 1))
                        .Cells(3 + (61 * (i2 - 1)), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 2, 1))
                        .Cells(3 + (61 * (i2 - 1)), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 3, 1))
                        .Cells(3 + (61 * (i2 - 1)), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 4, 1))
                        .Cells(3 + (61 * (i2 - 1)), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 5, 1))
                        .Cells(3 + (61 * (i2 - 1)), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 6, 1))
                        .Cells(3 + (61 * (i2 - 1)), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid((dt(0)("公費2負担者番号").ToString), 7, 1))
                        .Cells(3 + (61 * (i2 - 1)), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費2負担者番号").ToString), 1))

                    End If

                End If
                If i2 = 3 Then

                    If 利用者登録.txt公費3負担者番号.Text <> "" Then

                        .Cells(3 + (61 * (i2 - 1)), 24) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費3負担者番号").ToString), 1))
                        .Cells(3 + (61 * (i2 - 1)), 29) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 2, 1))
                        .Cells(3 + (61 * (i2 - 1)), 34) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 3, 1))
                        .Cells(3 + (61 * (i2 - 1)), 39) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 4, 1))
                        .Cells(3 + (61 * (i2 - 1)), 44) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 5, 1))
                        .Cells(3 + (61 * (i2 - 1)), 49) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 6, 1))
                        .Cells(3 + (61 * (i2 - 1)), 54) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid((dt(0)("公費3負担者番号").ToString), 7, 1))
                        .Cells(3 + (61 * (i2 - 1)), 59) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費3負担者番号").ToString), 1))

                    End If
                End If
            Next

            '公費受給者番号
            For i3 = 1 To 3

                ' Recipient numbers go one row lower (row 4) and use seven boxes, columns 24 to
                ' 54. As with the 負担者番号 block, copy n shows 公費n, and only when the matching 利用者登録
                ' text box is not empty.
                If i3 = 1 Then

                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + (61 * (i3 - 1)), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費1受給者番号").ToString), 1))
                        .Cells(4 + (61 * (i3 - 1)), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid((dt(0)("公費1受給者番号").ToString), 2, 1))
                        .Cells(4 + (61 * (i3 - 1)), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid((dt(0)("公費1受給者番号").ToString), 3, 1))
                        .Cells(4 + (61 * (i3 - 1)), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid((dt(0)("公費1受給者番号").ToString), 4, 1))
                        .Cells(4 + (61 * (i3 - 1)), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid((dt(0)("公費1受給者番号").ToString), 5, 1))
                        .Cells(4 + (61 * (i3 - 1)), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid((dt(0)("公費1受給者番号").ToString), 6, 1))
                        ' Right supplies the seventh box, since Mid here reaches only position 6,
                        ' so a seven-character value fills every box.
                        .Cells(4 + (61 * (i3 - 1)), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費1受給者番号").ToString), 1))

                    End If
                End If
                If i3 = 2 Then

                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + (61 * (i3 - 1)), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費2受給者番号").ToString), 1))
                        .Cells(4 + (61 * (i3 - 1)), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid((dt(0)("公費2受給者番号").ToString), 2, 1))
                        .Cells(4 + (61 * (i3 - 1)), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid((dt(0)("公費2受給者番号").ToString), 3, 1))
                        .Cells(4 + (61 * (i3 - 1)), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid((dt(0)("公費2受給者番号").ToString), 4, 1))
                        .Cells(4 + (61 * (i3 - 1)), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid((dt(0)("公費2受給者番号").ToString), 5, 1))
                        .Cells(4 + (61 * (i3 - 1)), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid((dt(0)("公費2受給者番号").ToString), 6, 1))
                        .Cells(4 + (61 * (i3 - 1)), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費2受給者番号").ToString), 1))

                    End If
                End If
                If i3 = 3 Then

                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + (61 * (i3 - 1)), 24) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("公費3受給者番号").ToString), 1))
                        .Cells(4 + (61 * (i3 - 1)), 29) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid((dt(0)("公費3受給者番号").ToString), 2, 1))
                        .Cells(4 + (61 * (i3 - 1)), 34) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid((dt(0)("公費3受給者番号").ToString), 3, 1))
                        .Cells(4 + (61 * (i3 - 1)), 39) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid((dt(0)("公費3受給者番号").ToString), 4, 1))
                        .Cells(4 + (61 * (i3 - 1)), 44) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid((dt(0)("公費3受給者番号").ToString), 5, 1))
                        .Cells(4 + (61 * (i3 - 1)), 49) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid((dt(0)("公費3受給者番号").ToString), 6, 1))
                        .Cells(4 + (61 * (i3 - 1)), 54) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("公費3受給者番号").ToString), 1))

                    End If
                End If


            Next

            '保険者番号 
            For i4 = 1 To 3
                ' Six boxes, four columns apart from column 121, receive a six-character 保険者番号,
                ' and the same value goes to all three copies.
                .Cells(5 + (61 * (i4 - 1)), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("保険者番号").ToString, 1))
                .Cells(5 + (61 * (i4 - 1)), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + (61 * (i4 - 1)), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + (61 * (i4 - 1)), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + (61 * (i4 - 1)), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + (61 * (i4 - 1)), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("保険者番号").ToString, 1))

            Next

            '被保険者番号 
            For i5 = 1 To 3
                ' Ten boxes run from column 21 in steps of 5. Left, Mid 2–9 and Right place a
                ' ten-character 被保険者番号 one character per box.
                .Cells(7 + (61 * (i5 - 1)), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("被保険者番号").ToString, 1))
                .Cells(7 + (61 * (i5 - 1)), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + (61 * (i5 - 1)), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + (61 * (i5 - 1)), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + (61 * (i5 - 1)), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + (61 * (i5 - 1)), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + (61 * (i5 - 1)), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + (61 * (i5 - 1)), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + (61 * (i5 - 1)), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + (61 * (i5 - 1)), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("被保険者番号").ToString, 1))

            Next

            'フリガナ　
            For i6 = 1 To 3
                ' フリガナ here and 氏名 in the next loop are written whole into a single cell each,
                ' column 21, on rows 9 and 10 of each copy.
                .Cells(9 + (61 * (i6 - 1)), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString), "", dt(0)("フリガナ").ToString)

            Next

            '氏名　
            For i7 = 1 To 3
                .Cells(10 + (61 * (i7 - 1)), 21) = IIf(IsDBNull(dt(0)("氏名").ToString), "", dt(0)("氏名").ToString)

            Next

            ' From here, the sheet's Shapes collection is used to circle printed choices. Each
            ' circle is a 12-by-12-point oval with no fill and a 0.75-point line, positioned by
            ' left and top in points rather than by cell.
            xlsShapes = xlsSheet3.Shapes

            '生年月日　
            For j = 1 To 3

                ' The first character of 生年月日 selects which printed era choice gets circled: M, T
                ' and S map to left positions 74.75, 108 and 141.75. Any other first character, or
                ' an empty value, draws no circle, while the digit boxes below are still filled.
                If Microsoft.VisualBasic.Left(dt(0)("生年月日").ToString, 1) = "M" Then
                    ' Top is 136.25 for the first copy; with j = 3 it becomes 136.25 + 821.25 × 2
                    ' = 1778.75 points. The T and S branches use 136.5 instead.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(74.75, Single), CType(136.25 + (821.25 * (j - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If

                If Microsoft.VisualBasic.Left(dt(0)("生年月日").ToString, 1) = "T" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(108, Single), CType(136.5 + (821.25 * (j - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If

                If Microsoft.VisualBasic.Left(dt(0)("生年月日").ToString, 1) = "S" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(141.75, Single), CType(136.5 + (821.25 * (j - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If

            Next

            '生年月日　
            For i8 = 1 To 3
                ' Characters 2–3, 5–6, 8 and the last go into paired boxes, skipping positions 1,
                ' 4 and 7. For a value shaped like S12.34.56, columns 21, 24, 30, 33, 39 and 42
                ' receive 1, 2, 3, 4, 5 and 6, while the S is shown only by the oval drawn above.
                .Cells(13 + (61 * (i8 - 1)), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 2, 1))
                .Cells(13 + (61 * (i8 - 1)), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 3, 1))
                .Cells(13 + (61 * (i8 - 1)), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 5, 1))
                .Cells(13 + (61 * (i8 - 1)), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 6, 1))
                .Cells(13 + (61 * (i8 - 1)), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 8, 1))
                .Cells(13 + (61 * (i8 - 1)), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Microsoft.VisualBasic.Right(dt(0)("生年月日").ToString, 1))
            Next

            '性別
            For i9 = 1 To 3
                xlsShapes = xlsSheet3.Shapes
                ' 性別 must equal 男 or 女 exactly. 男 is circled at left 197.25 and 女 at 228.75, both
                ' with top 143.5 plus 821.25 per copy, and any other value leaves both uncircled.
                If (dt(0)("性別").ToString) = "男" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(197.25, Single), CType(143.5 + (821.25 * (i9 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("性別").ToString) = "女" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(228.75, Single), CType(143.5 + (821.25 * (i9 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
            Next
            '要介護状態区分	

            xlsShapes = xlsSheet3.Shapes
            ' 要介護状態区分 both rewrites the label in row 14, column 21, to the 要支援 or 要介護 wording and
            ' circles the level number on it. Left positions are 135.75, 156, 177.75, 198.75 and
            ' 219.75 for levels 1 to 5, about 21 points apart, and 要支援1 and 要支援2 reuse the first
            ' two. A value matching none of the seven strings keeps the template's label and draws
            ' nothing.
            For i10 = 1 To 3

                If (dt(0)("要介護状態区分").ToString) = "要支援1" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(135.75, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要支援2" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(156, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要介護1" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(135.75, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要介護2" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(156, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要介護3" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(177.75, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要介護4" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(198.75, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If
                If (dt(0)("要介護状態区分").ToString) = "要介護5" Then
                    .Cells(14 + (61 * (i10 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(219.75, Single), CType(169.5 + (821.25 * (i10 - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If

            Next

            '認定の有効期間
            For i11 = 1 To 3
                ' Start and end dates of the certification period use the same character picks as
                ' 生年月日 (positions 2, 3, 5, 6, 8 and the last) on rows 15 and 16, columns 28 to 56.
                ' No era circle is drawn for these dates.
                .Cells(15 + (61 * (i11 - 1)), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (61 * (i11 - 1)), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (61 * (i11 - 1)), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (61 * (i11 - 1)), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (61 * (i11 - 1)), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (61 * (i11 - 1)), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間開始").ToString, 1))
            Next

            For i12 = 1 To 3
                .Cells(16 + (61 * (i12 - 1)), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (61 * (i12 - 1)), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (61 * (i12 - 1)), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (61 * (i12 - 1)), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (61 * (i12 - 1)), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (61 * (i12 - 1)), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間終了").ToString, 1))
            Next
            '事業所番号
            For i13 = 1 To 3
                ' 事業所番号 fills ten boxes on row 7, from column 95 to 140 in steps of 5. The same
                ' 請求事業者事業所番号 is written again into the row 19 boxes at the end of this With.
                .Cells(7 + (61 * (i13 - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (61 * (i13 - 1)), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (61 * (i13 - 1)), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (61 * (i13 - 1)), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (61 * (i13 - 1)), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (61 * (i13 - 1)), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (61 * (i13 - 1)), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (61 * (i13 - 1)), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (61 * (i13 - 1)), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (61 * (i13 - 1)), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next

            '事業所名称
            For i14 = 1 To 3
                ' The name here, and the address and contact below, are each written whole into
                ' one cell: rows 9, 12 and 15 at columns 95, 95 and 108.
                .Cells(9 + (61 * (i14 - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            Next
            '事業所郵便番号
            For i15 = 1 To 3
                ' Seven boxes with a wider gap after the third (column 107 to 115); of the stored
                ' "123-4567", characters 1–3 and 5–8 fill them and the hyphen takes no box.
                .Cells(11 + (61 * (i15 - 1)), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (61 * (i15 - 1)), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (61 * (i15 - 1)), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (61 * (i15 - 1)), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (61 * (i15 - 1)), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (61 * (i15 - 1)), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (61 * (i15 - 1)), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next

            '事業所所在地
            For i16 = 1 To 3
                .Cells(12 + (61 * (i16 - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            Next

            '事業所連絡先
            For i17 = 1 To 3
                .Cells(15 + (61 * (i17 - 1)), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)
            Next

            '居宅サービス計画
            For i = 1 To 3
                ' Exactly one circle is drawn per copy here. Either of the two named 事業者作成 values
                ' circles the choice at left 58.5, and any other value, including an empty one,
                ' circles the choice at left 151.5. Top is 224.25 plus 821.25 per copy, using the
                ' xlsShapes reference taken before the 要介護状態区分 loop.
                If (dt(0)("居宅サービス計画").ToString) = "居宅介護支援事業者作成" Or (dt(0)("居宅サービス計画").ToString) = "介護予防支援事業者作成" Then

                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(58.5, Single), CType(224.25 + (821.25 * (i - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                Else

                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, CType(151.5, Single), CType(224.25 + (821.25 * (i - 1)), Single), CType(12, Single), CType(12, Single))
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = CType(0, Microsoft.Office.Interop.Excel.XlColorIndex)
                    xlsShape.Line.Weight = CType(0.75, Single)
                End If

            Next

            '居宅要介護支援事業所番号 　
            For i18 = 1 To 3
                ' The row 19 boxes are four columns apart (21 to 57) and are filled from
                ' 請求事業者事業所番号, the same column used for the row 7 事業所番号 block, so both show one
                ' number.
                .Cells(19 + (61 * (i18 - 1)), 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left((dt(0)("請求事業者事業所番号").ToString), 1))
                .Cells(19 + (61 * (i18 - 1)), 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 2, 1))
                .Cells(19 + (61 * (i18 - 1)), 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 3, 1))
                .Cells(19 + (61 * (i18 - 1)), 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 4, 1))
                .Cells(19 + (61 * (i18 - 1)), 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 5, 1))
                .Cells(19 + (61 * (i18 - 1)), 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 6, 1))
                .Cells(19 + (61 * (i18 - 1)), 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 7, 1))
                .Cells(19 + (61 * (i18 - 1)), 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 8, 1))
                .Cells(19 + (61 * (i18 - 1)), 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid((dt(0)("請求事業者事業所番号").ToString), 9, 1))
                .Cells(19 + (61 * (i18 - 1)), 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right((dt(0)("請求事業者事業所番号").ToString), 1))

            Next

        End With

        'Excel の警告メッセージを表示しない

        ObjExcel.DisplayAlerts = False

        'ブックを保存

        If ObjExcel.Version >= 12 Then
            ' Saving happens only when Excel reports version 12 or later. Otherwise nothing is
            ' saved, and the Finally block quits Excel with alerts off, discarding the filled
            ' sheet. This path must equal the one deleted at the start.
            SaveFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template opened above, the only workbook in this new instance.
            ' SaveAs gives it the .xlsx name, and because alerts are off, no overwrite or format
            ' prompt can stop the save.
            CType(ObjExcel.ActiveWorkbook, Excel._Workbook).SaveAs(SaveFileName)

            ''閉じ

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more into the file just named by SaveAs and then closes it.
            ' The Excel instance itself stays alive until the Finally block.
            CType(ObjExcel.ActiveWorkbook, Excel._Workbook).Close(True)
        End If

        'Excel の警告メッセージを表示する

        ObjExcel.DisplayAlerts = True
        Finally
            ' The Finally block runs whether or not the query or cell writes throw, so Quit is
            ' always reached. Alerts are switched off again because an exception may have skipped
            ' the earlier assignment, and Quit on an unsaved workbook could otherwise wait on a
            ' prompt in an invisible window.
            ObjExcel.DisplayAlerts = False
            ObjExcel.Quit()
            ' ObjExcel is passed to MRComObject only after Quit has been called on it.
            MRComObject(ObjExcel)
        End Try

    End Sub

End Module
