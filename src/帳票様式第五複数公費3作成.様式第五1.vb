' Builds a one-sheet Excel statement for one client and one month by opening a fixed template in a
' hidden Excel instance, filling it from a single Access record and saving the result to the
' user's Documents folder. The record is chosen by the month in 提供サービス_実績フォロー.cbo実施年月 and the
' number in its txt整理番号, and only row 0 of the result is read. The sheet holds three page blocks,
' 61 rows and 821.25 points apart, and each section is written by a loop over i = 1 to 3 that
' offsets into each block. Values go into the sheet one character per cell, while era, sex, care
' level and plan author are marked by drawing unfilled ovals over the template's printed labels.
' Once Excel has been started, the Finally block quits it whether the fill succeeds or throws.
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel
Partial Module 帳票様式第五複数公費3作成

    ''' <summary>
    ''' Takes no arguments: every input comes from controls on 提供サービス_実績フォロー and 利用者登録. The output
    ''' file name is built twice, once for the delete and once for SaveAs, from the same name and
    ''' month text, so both must hold their values for the whole run.
    ''' </summary>
    Public Sub 様式第五1()

        Dim appXls As Microsoft.Office.Interop.Excel.Application
        Dim bookXls As Microsoft.Office.Interop.Excel.Workbook
        Dim bookSheets As Microsoft.Office.Interop.Excel.Workbooks
        Dim path As String
        Dim shtXls As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets

        ' The output path is the Documents folder plus a fixed title and "(name_month).xlsx". An
        ' earlier file for the same client and month is deleted first, so SaveAs below always
        ' writes a new file. Kill runs before the Try, so if it throws, Excel has not yet been
        ' started and nothing needs cleaning up.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' The instance is created just before the Try. From here on, the Finally block quits it on
        ' every path.
        appXls = New Microsoft.Office.Interop.Excel.Application()
        Try
        ' The Workbooks collection is held in its own variable and is used only to open the
        ' template.
        bookSheets = appXls.Workbooks
        ' The template is opened straight from a fixed install folder. The result is written with
        ' SaveAs under a different name, so the template file is not overwritten.
        path = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第五複数公費1）.xltx"
        ' The arguments are the path, an omitted UpdateLinks and ReadOnly = False.
        bookXls = bookSheets.Open(path, , False)
        objSheets = bookXls.Worksheets
        ' Only the first worksheet is used. All three page blocks are on this one sheet.
        shtXls = CType(objSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' The instance is hidden after the template is open and stays invisible through the fill
        ' and save.
        appXls.Visible = False

        ' The Jet 4.0 provider reads an Access .mdb in the same install folder as the template.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly, so it stays open until the Close below instead of
        ' being opened and closed by Fill.
        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OleDb parameters are positional, so the single "?" is bound to the one parameter added
        ' next, whatever its name. 整理番号 is inserted as a number through Val, so text with no
        ' leading digits becomes 0. Every later read uses dt(0). If no row matches, dt(0) throws,
        ' control goes to the Finally block, and nothing is saved.
        Dim cm As New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' The month is passed as the control's raw text, so it must match the stored 実施年月 exactly.
        cm.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt As New System.Data.DataTable
        ' Fill copies the rows into memory, so the connection can be closed at once. All later
        ' reads use dt, not the database.
        cm.Fill(dt)
        cn.Close()

        ' The row for block i is 3 + 61 × (i − 1): 3, 64 and 125 for i = 1, 2 and 3. The month is
        ' split so that characters 2, 3, 5 and the last go to columns 113, 117, 129 and 133, and
        ' characters 1 and 4 are not written. For a six-character value "abcdef", the cells get b,
        ' c, e and f.
        For i As Integer = 1 To 3 Step 1

            ' Each cell receives one character or an empty string. Mid returns "" when the start
            ' is past the end of the text, so a short or empty value leaves the Mid-based boxes
            ' blank instead of failing.
            shtXls.Cells(3 + 61 * (i - 1), 113).value = IIf(IsDBNull(dt(0)("実施年月").ToString()), "", Mid(dt(0)("実施年月").ToString(), 2, 1))
            shtXls.Cells(3 + 61 * (i - 1), 117).value = IIf(IsDBNull(dt(0)("実施年月").ToString()), "", Mid(dt(0)("実施年月").ToString(), 3, 1))

            shtXls.Cells(3 + 61 * (i - 1), 129).value = IIf(IsDBNull(dt(0)("実施年月").ToString()), "", Mid(dt(0)("実施年月").ToString(), 5, 1))
            shtXls.Cells(3 + 61 * (i - 1), 133).value = IIf(IsDBNull(dt(0)("実施年月").ToString()), "", Right(dt(0)("実施年月").ToString(), 1))

        Next

        ' Block i carries public-expense payer number i: block 1 (row 3) takes 公費1, block 2 (row
        ' 64) takes 公費2 and block 3 (row 125) takes 公費3. Each iteration runs exactly one of the
        ' three branches. The gate reads the text box on 利用者登録, not dt. When that box is empty,
        ' the stored number is not written and the block's cells keep the template's content.
        For i As Integer = 1 To 3 Step 1


            If i = 1 Then
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Eight boxes, five columns apart from 24 to 59, take characters 1 to 7 and
                    ' then the last character. For an eight-character number, each box holds one
                    ' character in order.
                    shtXls.Cells(3 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Left(dt(0)("公費1負担者番号").ToString(), 1))
                    shtXls.Cells(3 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 2, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 3, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 4, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 5, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 6, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Mid(dt(0)("公費1負担者番号").ToString(), 7, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 59).value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()), "", Right(dt(0)("公費1負担者番号").ToString(), 1))
                End If
            End If
            If i = 2 Then
                If 利用者登録.txt公費2負担者番号.Text <> "" Then
                    shtXls.Cells(3 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Left(dt(0)("公費2負担者番号").ToString(), 1))
                    shtXls.Cells(3 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 2, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 3, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 4, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 5, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 6, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Mid(dt(0)("公費2負担者番号").ToString(), 7, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 59).value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()), "", Right(dt(0)("公費2負担者番号").ToString(), 1))
                End If
            End If
            If i = 3 Then
                If 利用者登録.txt公費3負担者番号.Text <> "" Then
                    shtXls.Cells(3 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Left(dt(0)("公費3負担者番号").ToString(), 1))
                    shtXls.Cells(3 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 2, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 3, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 4, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 5, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 6, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Mid(dt(0)("公費3負担者番号").ToString(), 7, 1))
                    shtXls.Cells(3 + 61 * (i - 1), 59).value = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString()), "", Right(dt(0)("公費3負担者番号").ToString(), 1))
                End If
            End If

        Next

        ' The same per-block scheme runs one row lower, on rows 4, 65 and 126, for the recipient
        ' numbers. Seven boxes from column 24 to 54 take characters 1 to 6 and then the last
        ' character, gated by the 受給者番号 text boxes on 利用者登録.
        For i As Integer = 1 To 3 Step 1

            If i = 1 Then
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    shtXls.Cells(4 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Left(dt(0)("公費1受給者番号").ToString(), 1))
                    shtXls.Cells(4 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Mid(dt(0)("公費1受給者番号").ToString(), 2, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Mid(dt(0)("公費1受給者番号").ToString(), 3, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Mid(dt(0)("公費1受給者番号").ToString(), 4, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Mid(dt(0)("公費1受給者番号").ToString(), 5, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Mid(dt(0)("公費1受給者番号").ToString(), 6, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()), "", Right(dt(0)("公費1受給者番号").ToString(), 1))
                End If
            End If
            If i = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    shtXls.Cells(4 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Left(dt(0)("公費2受給者番号").ToString(), 1))
                    shtXls.Cells(4 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Mid(dt(0)("公費2受給者番号").ToString(), 2, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Mid(dt(0)("公費2受給者番号").ToString(), 3, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Mid(dt(0)("公費2受給者番号").ToString(), 4, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Mid(dt(0)("公費2受給者番号").ToString(), 5, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Mid(dt(0)("公費2受給者番号").ToString(), 6, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()), "", Right(dt(0)("公費2受給者番号").ToString(), 1))
                End If
            End If
            If i = 3 Then
                If 利用者登録.txt公費3受給者番号.Text <> "" Then
                    shtXls.Cells(4 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Left(dt(0)("公費3受給者番号").ToString(), 1))
                    shtXls.Cells(4 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Mid(dt(0)("公費3受給者番号").ToString(), 2, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 34).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Mid(dt(0)("公費3受給者番号").ToString(), 3, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Mid(dt(0)("公費3受給者番号").ToString(), 4, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Mid(dt(0)("公費3受給者番号").ToString(), 5, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Mid(dt(0)("公費3受給者番号").ToString(), 6, 1))
                    shtXls.Cells(4 + 61 * (i - 1), 54).value = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString()), "", Right(dt(0)("公費3受給者番号").ToString(), 1))
                End If
            End If

        Next


        ' From here on, each section writes the same record value into all three blocks. The
        ' insurer number fills six boxes four columns apart, 121 to 141, with characters 1 to 5
        ' and then the last character.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(5 + 61 * (i - 1), 121).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Left(dt(0)("保険者番号").ToString(), 1))

            shtXls.Cells(5 + 61 * (i - 1), 125).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Mid(dt(0)("保険者番号").ToString(), 2, 1))

            shtXls.Cells(5 + 61 * (i - 1), 129).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Mid(dt(0)("保険者番号").ToString(), 3, 1))
            shtXls.Cells(5 + 61 * (i - 1), 133).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Mid(dt(0)("保険者番号").ToString(), 4, 1))
            shtXls.Cells(5 + 61 * (i - 1), 137).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Mid(dt(0)("保険者番号").ToString(), 5, 1))

            shtXls.Cells(5 + 61 * (i - 1), 141).value = IIf(IsDBNull(dt(0)("保険者番号").ToString()), "", Right(dt(0)("保険者番号").ToString(), 1))

        Next


        ' The insured person's number fills ten boxes five columns apart, 21 to 66, with
        ' characters 1 to 9 and then the last character.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(7 + 61 * (i - 1), 21).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Left(dt(0)("被保険者番号").ToString(), 1))
            shtXls.Cells(7 + 61 * (i - 1), 26).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 2, 1))
            shtXls.Cells(7 + 61 * (i - 1), 31).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 3, 1))
            shtXls.Cells(7 + 61 * (i - 1), 36).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 4, 1))
            shtXls.Cells(7 + 61 * (i - 1), 41).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 5, 1))
            shtXls.Cells(7 + 61 * (i - 1), 46).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 6, 1))
            shtXls.Cells(7 + 61 * (i - 1), 51).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 7, 1))
            shtXls.Cells(7 + 61 * (i - 1), 56).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 8, 1))
            shtXls.Cells(7 + 61 * (i - 1), 61).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Mid(dt(0)("被保険者番号").ToString(), 9, 1))
            shtXls.Cells(7 + 61 * (i - 1), 66).value = IIf(IsDBNull(dt(0)("被保険者番号").ToString()), "", Right(dt(0)("被保険者番号").ToString(), 1))

        Next

        ' The kana reading here and the name in the next loop are written whole into a single cell
        ' per block, on rows 9 and 10, column 21.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(9 + 61 * (i - 1), 21).value = IIf(IsDBNull(dt(0)("フリガナ").ToString()), "", dt(0)("フリガナ").ToString())

        Next

        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(10 + 61 * (i - 1), 21).value = IIf(IsDBNull(dt(0)("氏名").ToString()), "", dt(0)("氏名").ToString())

        Next

        ' Ovals are added to the sheet's Shapes collection, with left and top given in points.
        ' Each block's mark sits 821.25 points below the previous block's. For example, a top of
        ' 136.25 becomes 957.5 in block 2 and 1778.75 in block 3.
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes
        Dim objShape As Microsoft.Office.Interop.Excel.Shape
        objShapes = shtXls.Shapes

        For i As Integer = 1 To 3 Step 1

            ' The first character of 生年月日 picks the era. "M", "T" or "S" draws one 12×12 oval at
            ' left 74.75, 108 or 141.75, and any other first character, including an empty value,
            ' draws none. Hiding the fill leaves only the outline over the printed label. The 明治
            ' mark uses top 136.25, while the other two use 136.5.
            If Left(dt(0)("生年月日").ToString(), 1) = "M" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 74.75, 136.25 + 821.25 * (i - 1), 12, 12) '明治に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString(), 1) = "T" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 108.00, 136.5 + 821.25 * (i - 1), 12, 12) '大正に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString(), 1) = "S" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 141.75, 136.5 + 821.25 * (i - 1), 12, 12) '昭和に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If

        Next

        ' The date digits are characters 2–3, 5–6 and 8 with the last character, written in pairs
        ' to columns 21/24, 30/33 and 39/42. Characters 4 and 7 are skipped, so the value is read
        ' as an era letter followed by three two-character groups with one character between each
        ' group.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(13 + 61 * (i - 1), 21).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Mid(dt(0)("生年月日").ToString(), 2, 1))
            shtXls.Cells(13 + 61 * (i - 1), 24).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Mid(dt(0)("生年月日").ToString(), 3, 1))
            shtXls.Cells(13 + 61 * (i - 1), 30).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Mid(dt(0)("生年月日").ToString(), 5, 1))
            shtXls.Cells(13 + 61 * (i - 1), 33).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Mid(dt(0)("生年月日").ToString(), 6, 1))
            shtXls.Cells(13 + 61 * (i - 1), 39).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Mid(dt(0)("生年月日").ToString(), 8, 1))
            shtXls.Cells(13 + 61 * (i - 1), 42).value = IIf(IsDBNull(dt(0)("生年月日").ToString()), "", Right(dt(0)("生年月日").ToString(), 1))

        Next

        ' Sex is matched exactly against "男" and "女", and any other text draws no mark. Both ovals
        ' use top 143.5 plus the block offset and differ only in left position, 197.25 and 228.75.
        For i As Integer = 1 To 3 Step 1
            objShapes = shtXls.Shapes

            If dt(0)("性別").ToString() = "男" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 197.25, 143.5 + 821.25 * (i - 1), 12, 12) '男に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If

            If dt(0)("性別").ToString() = "女" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 143.5 + 821.25 * (i - 1), 12, 12) '女に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
        Next

        objShapes = shtXls.Shapes

        ' Seven exact strings are recognised. Any other value writes no label and draws no oval,
        ' so cell (14,21) of each block keeps the template's text.
        For i As Integer = 1 To 3 Step 1

            ' Support level 1 and care level 1 share x 135.75, and level 2 of each shares 156.0.
            ' The label written to cell (14,21) switches between 要支援 and 要介護, so the same oval
            ' positions serve both scales. The label and the oval are written on every page.
            If dt(0)("要介護状態区分").ToString() = "要支援1" Then '要支援1に〇
                ' Assigning to the cell without .value sets the same value property that the other
                ' writes set explicitly.
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString() = "要支援2" Then '要支援2に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156.0, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString() = "要介護1" Then '要介護1に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString() = "要介護2" Then '要介護2に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156.0, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            ' Levels 3, 4 and 5 have no 要支援 counterpart. Their ovals sit at left 177.75, 198.75
            ' and 219.75, roughly 21 points apart.
            If dt(0)("要介護状態区分").ToString() = "要介護3" Then '要介護3に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString() = "要介護4" Then '要介護4に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString() = "要介護5" Then '要介護5に〇
                shtXls.Cells(14 + 61 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 219.75, 169.5 + 821.25 * (i - 1), 12, 12)
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
        Next

        ' The certification start date uses the same character positions as the birth date (2–3,
        ' 5–6, 8 and the last), but the pairs go to columns 28/32, 40/44 and 52/56. A blank value
        ' leaves every box empty.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(15 + 61 * (i - 1), 28).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Mid(dt(0)("認定有効期間開始").ToString(), 2, 1))
            shtXls.Cells(15 + 61 * (i - 1), 32).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Mid(dt(0)("認定有効期間開始").ToString(), 3, 1))
            shtXls.Cells(15 + 61 * (i - 1), 40).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Mid(dt(0)("認定有効期間開始").ToString(), 5, 1))
            shtXls.Cells(15 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Mid(dt(0)("認定有効期間開始").ToString(), 6, 1))
            shtXls.Cells(15 + 61 * (i - 1), 52).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Mid(dt(0)("認定有効期間開始").ToString(), 8, 1))
            shtXls.Cells(15 + 61 * (i - 1), 56).value = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString()), "", Right(dt(0)("認定有効期間開始").ToString(), 1))

        Next

        ' The end date follows exactly the same positions and columns one row lower, on row 16 of
        ' each block.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(16 + 61 * (i - 1), 28).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Mid(dt(0)("認定有効期間終了").ToString(), 2, 1))
            shtXls.Cells(16 + 61 * (i - 1), 32).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Mid(dt(0)("認定有効期間終了").ToString(), 3, 1))
            shtXls.Cells(16 + 61 * (i - 1), 40).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Mid(dt(0)("認定有効期間終了").ToString(), 5, 1))
            shtXls.Cells(16 + 61 * (i - 1), 44).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Mid(dt(0)("認定有効期間終了").ToString(), 6, 1))
            shtXls.Cells(16 + 61 * (i - 1), 52).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Mid(dt(0)("認定有効期間終了").ToString(), 8, 1))
            shtXls.Cells(16 + 61 * (i - 1), 56).value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString()), "", Right(dt(0)("認定有効期間終了").ToString(), 1))

        Next

        ' The billing office number fills ten boxes five columns apart, 95 to 140, on row 7. The
        ' same number is written again on row 19 further down.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(7 + 61 * (i - 1), 95).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Left(dt(0)("請求事業者事業所番号").ToString(), 1))
            shtXls.Cells(7 + 61 * (i - 1), 100).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 2, 1))
            shtXls.Cells(7 + 61 * (i - 1), 105).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 3, 1))
            shtXls.Cells(7 + 61 * (i - 1), 110).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 4, 1))
            shtXls.Cells(7 + 61 * (i - 1), 115).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 5, 1))
            shtXls.Cells(7 + 61 * (i - 1), 120).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 6, 1))
            shtXls.Cells(7 + 61 * (i - 1), 125).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 7, 1))
            shtXls.Cells(7 + 61 * (i - 1), 130).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 8, 1))
            shtXls.Cells(7 + 61 * (i - 1), 135).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 9, 1))
            shtXls.Cells(7 + 61 * (i - 1), 140).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Right(dt(0)("請求事業者事業所番号").ToString(), 1))

        Next

        ' The office name, address (row 12) and contact (row 15, column 108) are each written
        ' whole into one cell, not split into boxes.
        For i As Integer = 1 To 3 Step 1
            shtXls.Cells(9 + 61 * (i - 1), 95).value = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString()), "", dt(0)("請求事業者事業所名称").ToString())
        Next

        For i As Integer = 1 To 3 Step 1
            ' The postal code is split into 3 boxes and 4 boxes. Columns 107 and 115 leave a gap
            ' between the two groups; of the stored "123-4567", characters 1–3 and 5–8 are taken.
            shtXls.Cells(11 + 61 * (i - 1), 99).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Left(dt(0)("請求事業者郵便番号").ToString(), 1))
            shtXls.Cells(11 + 61 * (i - 1), 103).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Mid(dt(0)("請求事業者郵便番号").ToString(), 2, 1))
            shtXls.Cells(11 + 61 * (i - 1), 107).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Mid(dt(0)("請求事業者郵便番号").ToString(), 3, 1))
            shtXls.Cells(11 + 61 * (i - 1), 115).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Mid(dt(0)("請求事業者郵便番号").ToString(), 5, 1))
            shtXls.Cells(11 + 61 * (i - 1), 119).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Mid(dt(0)("請求事業者郵便番号").ToString(), 6, 1))
            shtXls.Cells(11 + 61 * (i - 1), 123).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Mid(dt(0)("請求事業者郵便番号").ToString(), 7, 1))
            shtXls.Cells(11 + 61 * (i - 1), 127).value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString()), "", Right(dt(0)("請求事業者郵便番号").ToString(), 1))
        Next

        For i As Integer = 1 To 3 Step 1
            shtXls.Cells(12 + 61 * (i - 1), 95).value = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString()), "", dt(0)("請求事業者所在地").ToString())
        Next

        For i As Integer = 1 To 3 Step 1
            shtXls.Cells(15 + 61 * (i - 1), 108).value = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString()), "", dt(0)("請求事業者連絡先").ToString())
        Next

        ' Exactly one oval is drawn per block. Either of the two exact plan-author strings puts it
        ' at left 58.5, and every other value, including an empty one, puts it at 151.5. Both
        ' positions use top 224.25 plus the block offset.
        For i As Integer = 1 To 3 Step 1
            If dt(0)("居宅サービス計画").ToString() = "居宅介護支援事業者作成" Or dt(0)("居宅サービス計画").ToString() = "介護予防支援事業者作成" Then
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 58.5, 224.25 + 821.25 * (i - 1), 12, 12) '居宅介護支援事業所に〇または介護予防支援事業所に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            Else
                objShape = objShapes.AddShape(MsoAutoShapeType.msoShapeOval, 151.5, 224.25 + 821.25 * (i - 1), 12, 12) '当該事業所に〇
                objShape.Fill.Visible = MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
        Next

        ' Row 19 repeats 請求事業者事業所番号 in ten boxes four columns apart, 21 to 57, instead of the
        ' five-column spacing used on row 7.
        For i As Integer = 1 To 3 Step 1

            shtXls.Cells(19 + 61 * (i - 1), 21).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Left(dt(0)("請求事業者事業所番号").ToString(), 1))
            shtXls.Cells(19 + 61 * (i - 1), 25).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 2, 1))
            shtXls.Cells(19 + 61 * (i - 1), 29).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 3, 1))
            shtXls.Cells(19 + 61 * (i - 1), 33).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 4, 1))
            shtXls.Cells(19 + 61 * (i - 1), 37).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 5, 1))
            shtXls.Cells(19 + 61 * (i - 1), 41).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 6, 1))
            shtXls.Cells(19 + 61 * (i - 1), 45).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 7, 1))
            shtXls.Cells(19 + 61 * (i - 1), 49).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 8, 1))
            shtXls.Cells(19 + 61 * (i - 1), 53).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Mid(dt(0)("請求事業者事業所番号").ToString(), 9, 1))
            shtXls.Cells(19 + 61 * (i - 1), 57).value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString()), "", Right(dt(0)("請求事業者事業所番号").ToString(), 1))

        Next


        ' Only the local reference is cleared. The sheet stays part of the open workbook until the
        ' workbook is closed.
        shtXls = Nothing
        ' Alerts are turned off so that SaveAs and Close run without prompts.
        appXls.DisplayAlerts = False
        ' Saving happens only when the instance reports version 12 or higher. Otherwise the filled
        ' workbook is never written and is dropped when Excel quits in the Finally block.
        If appXls.Version >= 12 Then
            ' ActiveWorkbook is used here instead of bookXls; in this new instance, the template
            ' is the only workbook this method opens. xlOpenXMLWorkbook writes the .xlsx format
            ' that the file name built at the start expects.
            appXls.ActiveWorkbook.SaveAs(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", FileFormat:=XlFileFormat.xlOpenXMLWorkbook)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves to the .xlsx path set by SaveAs and then closes the workbook.
            appXls.ActiveWorkbook.Close(True)

        End If
        appXls.DisplayAlerts = True
        Finally
            ' Alerts are turned off again so that Quit cannot stop on a save prompt for a workbook
            ' left open, as happens when an exception skips the save above.
            appXls.DisplayAlerts = False
            ' Quit ends the hidden instance. The application object is then passed to MRComObject.
            appXls.Quit()
            MRComObject(appXls)
        End Try

    End Sub

End Module
