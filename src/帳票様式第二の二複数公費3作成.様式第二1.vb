' Fills a three-page Excel claim form from one database record and saves it as an .xlsx file in
' the user's Documents folder. The routine deletes any earlier output of the same name, then
' starts a hidden Excel and opens a template. It reads the 様式第二 row for the month and reference
' number chosen on 提供サービス_実績フォロー and writes each field into one-character boxes, repeating every
' field on the three copies of the form that share one sheet. Where the form asks for a choice, it
' draws an oval around it: birth era, sex and care level. The Finally block always quits Excel,
' whatever happened while filling.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二の二複数公費3作成
    ''' <summary>
    ''' Every input comes from open forms: the name, month and reference number from 提供サービス_実績フォロー,
    ''' and the 公費 number text boxes from 利用者登録. The query must return at least one row, because
    ''' only the first row ever feeds the sheet.
    ''' </summary>
    Sub 様式第二1()

        Dim cn1 As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbDataAdapter
        Dim ds As DataTable
        Dim xlApp As Excel.Application
        Dim xlBooks As Excel.Workbooks
        Dim xlBook As Excel.Workbook
        Dim xlSheets As Excel.Sheets
        Dim xlSheet As Excel.Worksheet
        Dim xlShape As Excel.Shape
        Dim xlShapes As Excel.Shapes

        ' Removes a file left by an earlier run for the same person and month, so SaveAs below
        ' writes to a fresh path. The name is built exactly as strFile is built before saving, so
        ' if either is changed the other must change too, or the old file will no longer be found
        ' here.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                                 & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx") = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                 & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx")
        End If

        ' Excel is created before the Try, so once this line succeeds any later failure still
        ' reaches the Finally block that quits it.
        xlApp = New Excel.Application
        Try
        xlBooks = xlApp.Workbooks
        ' The template is read from a fixed folder and is only a source; the filled workbook goes
        ' to strFile through SaveAs.
        Dim strFlName As String = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第二の二複数公費1）.xltx"
        xlBook = xlBooks.Open(strFlName, , False)
        xlSheets = xlBook.Worksheets
        ' All writes below go to this first worksheet. Its three copies of the form sit 62 rows
        ' apart for cells and 821.25 points apart for drawn shapes.
        xlSheet = xlSheets.Item(1)

        xlApp.Visible = False '属性をxlVisibleFalseに変更 (非表示)

        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so this connection opens
        ' only when the program runs as 32-bit.
        cn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn1.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' 実施年月 is sent as a positional OleDb parameter; OleDb matches the "?" by order, not by the
        ' name given to AddWithValue. 整理番号 is put into the SQL as a number through Val, which
        ' reads leading digits: "12ab" gives 12, and an empty box gives 0.
        cmd = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn1)
        cmd.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ds = New DataTable

        ' The connection is closed right after Fill, because everything below reads only the
        ' DataTable.
        cmd.Fill(ds)
        cn1.Close()

        ' Inside this block each field is written once per page, at row base + 62 × (i − 1). For
        ' example, row 3 becomes rows 3, 65 and 127. A null column turns into an empty string
        ' through ToString, so Mid and Right give empty cells for it.
        With xlSheet

            ' 実施年月 fills four boxes from characters 2, 3 and 5 and the last character; the first
            ' and fourth characters are skipped. For a value shaped X12Y34, the boxes get 1, 2, 3
            ' and 4.
            For i = 1 To 3
                .Cells(3 + (62 * (i - 1)), 113) = IIf(IsDBNull(ds(0)("実施年月").ToString()) = True, "", Mid(ds(0)("実施年月").ToString(), 2, 1))
                .Cells(3 + (62 * (i - 1)), 117) = IIf(IsDBNull(ds(0)("実施年月").ToString()) = True, "", Mid(ds(0)("実施年月").ToString(), 3, 1))
                .Cells(3 + (62 * (i - 1)), 129) = IIf(IsDBNull(ds(0)("実施年月").ToString()) = True, "", Mid(ds(0)("実施年月").ToString(), 5, 1))
                .Cells(3 + (62 * (i - 1)), 133) = IIf(IsDBNull(ds(0)("実施年月").ToString()) = True, "", Strings.Right(ds(0)("実施年月").ToString(), 1))
            Next

            ' Page 1 gets 公費1's payer number, page 2 公費2's and page 3 公費3's, as the 受給者番号 below.
            ' Whether a payer block is written depends on the registration form's text box. The
            ' digits themselves come from the claim record. The number is split into 8 boxes: the
            ' first 7 characters, then the last character.
            For i = 1 To 3
                ' Testing i in each If means that only the block for the current page runs, so
                ' each page gets exactly one payer. With a value shorter than 8 characters, the
                ' middle boxes past its end stay empty while the last box still shows its final
                ' character.
                If i = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Strings.Left(ds(0)("公費1負担者番号").ToString(), 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Mid(ds(0)("公費1負担者番号").ToString(), 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(ds(0)("公費1負担者番号").ToString()) = True, "", Strings.Right(ds(0)("公費1負担者番号").ToString(), 1))
                End If

                ' Page 2 is filled from 公費2's columns, gated by 利用者登録's 公費2 box.
                If i = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Strings.Left(ds(0)("公費2負担者番号").ToString(), 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Mid(ds(0)("公費2負担者番号").ToString(), 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(ds(0)("公費2負担者番号").ToString()) = True, "", Strings.Right(ds(0)("公費2負担者番号").ToString(), 1))
                End If

                ' Page 3 is filled from 公費3's columns, gated by 利用者登録's 公費3 box.
                If i = 3 AndAlso 利用者登録.txt公費3負担者番号.Text <> "" Then
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Strings.Left(ds(0)("公費3負担者番号").ToString(), 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Mid(ds(0)("公費3負担者番号").ToString(), 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(ds(0)("公費3負担者番号").ToString()) = True, "", Strings.Right(ds(0)("公費3負担者番号").ToString(), 1))
                End If
            Next

            ' 受給者番号 goes one row below the payer number and uses 7 boxes, not 8: the first
            ' character, characters 2 to 6, then the last character. The columns are the first
            ' seven of the payer row.
            For i = 1 To 3
                If i = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Strings.Left(ds(0)("公費1受給者番号").ToString(), 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Mid(ds(0)("公費1受給者番号").ToString(), 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Mid(ds(0)("公費1受給者番号").ToString(), 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Mid(ds(0)("公費1受給者番号").ToString(), 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Mid(ds(0)("公費1受給者番号").ToString(), 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Mid(ds(0)("公費1受給者番号").ToString(), 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費1受給者番号").ToString()) = True, "", Strings.Right(ds(0)("公費1受給者番号").ToString(), 1))
                    End If
                End If

                If i = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Strings.Left(ds(0)("公費2受給者番号").ToString(), 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Mid(ds(0)("公費2受給者番号").ToString(), 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Mid(ds(0)("公費2受給者番号").ToString(), 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Mid(ds(0)("公費2受給者番号").ToString(), 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Mid(ds(0)("公費2受給者番号").ToString(), 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Mid(ds(0)("公費2受給者番号").ToString(), 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費2受給者番号").ToString()) = True, "", Strings.Right(ds(0)("公費2受給者番号").ToString(), 1))
                    End If
                End If

                If i = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Strings.Left(ds(0)("公費3受給者番号").ToString(), 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Mid(ds(0)("公費3受給者番号").ToString(), 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Mid(ds(0)("公費3受給者番号").ToString(), 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Mid(ds(0)("公費3受給者番号").ToString(), 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Mid(ds(0)("公費3受給者番号").ToString(), 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Mid(ds(0)("公費3受給者番号").ToString(), 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(ds(0)("公費3受給者番号").ToString()) = True, "", Strings.Right(ds(0)("公費3受給者番号").ToString(), 1))
                    End If
                End If
            Next

            ' 保険者番号 fills 6 boxes on row 5, in columns 121 to 141, 4 columns apart: the first
            ' character, characters 2 to 5, then the last character.
            For i = 1 To 3
                .Cells(5 + (62 * (i - 1)), 121) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Strings.Left(ds(0)("保険者番号").ToString(), 1))
                .Cells(5 + (62 * (i - 1)), 125) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Mid(ds(0)("保険者番号").ToString(), 2, 1))
                .Cells(5 + (62 * (i - 1)), 129) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Mid(ds(0)("保険者番号").ToString(), 3, 1))
                .Cells(5 + (62 * (i - 1)), 133) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Mid(ds(0)("保険者番号").ToString(), 4, 1))
                .Cells(5 + (62 * (i - 1)), 137) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Mid(ds(0)("保険者番号").ToString(), 5, 1))
                .Cells(5 + (62 * (i - 1)), 141) = IIf(IsDBNull(ds(0)("保険者番号").ToString()) = True, "", Strings.Right(ds(0)("保険者番号").ToString(), 1))
            Next

            ' 被保険者番号 fills 10 boxes on row 7, in columns 21 to 66, 5 columns apart. A value such
            ' as "0123456789" puts one digit in each box, from 0 in column 21 to 9 in column 66.
            For i = 1 To 3
                .Cells(7 + (62 * (i - 1)), 21) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Strings.Left(ds(0)("被保険者番号").ToString(), 1))
                .Cells(7 + (62 * (i - 1)), 26) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 2, 1))
                .Cells(7 + (62 * (i - 1)), 31) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 3, 1))
                .Cells(7 + (62 * (i - 1)), 36) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 4, 1))
                .Cells(7 + (62 * (i - 1)), 41) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 5, 1))
                .Cells(7 + (62 * (i - 1)), 46) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 6, 1))
                .Cells(7 + (62 * (i - 1)), 51) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 7, 1))
                .Cells(7 + (62 * (i - 1)), 56) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 8, 1))
                .Cells(7 + (62 * (i - 1)), 61) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Mid(ds(0)("被保険者番号").ToString(), 9, 1))
                .Cells(7 + (62 * (i - 1)), 66) = IIf(IsDBNull(ds(0)("被保険者番号").ToString()) = True, "", Strings.Right(ds(0)("被保険者番号").ToString(), 1))
            Next

            ' The reading and the name are written whole, each into a single cell on rows 9 and
            ' 10.
            For i = 1 To 3
                .Cells(9 + (62 * (i - 1)), 21) = IIf(IsDBNull(ds(0)("フリガナ").ToString()) = True, "", ds(0)("フリガナ").ToString())
                .Cells(10 + (62 * (i - 1)), 21) = IIf(IsDBNull(ds(0)("氏名").ToString()) = True, "", ds(0)("氏名").ToString())
            Next

            xlShapes = xlSheet.Shapes

            ' Only the first character of 生年月日 picks the era oval: M at x 74.25, T at 108, S at
            ' 141.75. Any other first character draws nothing. Each oval is 12 × 12 points with no
            ' fill, so the printed choice shows through the black outline.
            For i = 1 To 3
                If Left(ds(0)("生年月日").ToString(), 1) = "M" Then
                    ' The y position moves down 821.25 points per page. Page 2's oval, for
                    ' example, sits at 150.75 + 821.25 = 972.
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False '塗り色をなし
                    xlShape.Line.ForeColor.SchemeColor = 0 '0=黒
                    xlShape.Line.Weight = 0.75  '線を0.75にする
                    '"msoShapeOval" "楕円"
                    '"msoShapeLineInverse" "直線"
                    '"msoShapeRectangle" "四角形"
                    '"msoShapeFrame" "額縁"
                    '"msoShapeDiamond" "ひし形"
                    '"msoShapeRoundedRectangle" "角が丸い四角形"
                End If

                If Left(ds(0)("生年月日").ToString(), 1) = "T" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If

                If Left(ds(0)("生年月日").ToString(), 1) = "S" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next

            ' Six date boxes take characters 2, 3, 5, 6 and 8 and the last character, skipping the
            ' era letter and the separators at positions 4 and 7. For "S12.34.56", the boxes get
            ' 1, 2, 3, 4, 5 and 6.
            For i = 1 To 3
                .Cells(13 + (62 * (i - 1)), 21) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Mid(ds(0)("生年月日").ToString(), 2, 1))
                .Cells(13 + (62 * (i - 1)), 24) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Mid(ds(0)("生年月日").ToString(), 3, 1))
                .Cells(13 + (62 * (i - 1)), 30) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Mid(ds(0)("生年月日").ToString(), 5, 1))
                .Cells(13 + (62 * (i - 1)), 33) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Mid(ds(0)("生年月日").ToString(), 6, 1))
                .Cells(13 + (62 * (i - 1)), 39) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Mid(ds(0)("生年月日").ToString(), 8, 1))
                .Cells(13 + (62 * (i - 1)), 42) = IIf(IsDBNull(ds(0)("生年月日").ToString()) = True, "", Strings.Right(ds(0)("生年月日").ToString(), 1))
            Next

            ' Only the exact texts "男" and "女" draw an oval, at x 198 or 228.75. Any other value,
            ' including an empty one, leaves sex unmarked.
            For i = 1 To 3
                xlShapes = xlSheet.Shapes
                If ds(0)("性別").ToString() = "男" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 157.5 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False '塗り色をなし
                    xlShape.Line.ForeColor.SchemeColor = 0 '0=黒
                    xlShape.Line.Weight = 0.75  '線を0.75にする
                End If

                If ds(0)("性別").ToString() = "女" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 157.5 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next

            xlShapes = xlSheet.Shapes

            ' The row-14 label is overwritten with either the 要支援 text or the 要介護 text, so one set
            ' of oval positions serves both scales. Levels 1 to 5 sit at x 135.75, 156.75, 177.75,
            ' 198.75 and 219, 21 points apart, so 要支援1 and 要介護1 share x 135.75. Any value outside
            ' the seven listed leaves both the label and the oval untouched.
            For i = 1 To 3
                If ds(0)("要介護状態区分").ToString() = "要支援1" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False '塗り色をなし
                    xlShape.Line.ForeColor.SchemeColor = 0 '0=黒
                    xlShape.Line.Weight = 0.75  '線を0.75にする
                    '"msoShapeOval" "楕円"
                    '"msoShapeLineInverse" "直線"
                    '"msoShapeRectangle" "四角形"
                    '"msoShapeFrame" "額縁"
                    '"msoShapeDiamond" "ひし形"
                    '"msoShapeRoundedRectangle" "角が丸い四角形"
                End If

                If ds(0)("要介護状態区分").ToString() = "要支援2" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If

                If ds(0)("要介護状態区分").ToString() = "要介護1" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False '塗り色をなし
                    xlShape.Line.ForeColor.SchemeColor = 0 '0=黒
                    xlShape.Line.Weight = 0.75  '線を0.75にする
                    '"msoShapeOval" "楕円"
                    '"msoShapeLineInverse" "直線"
                    '"msoShapeRectangle" "四角形"
                    '"msoShapeFrame" "額縁"
                    '"msoShapeDiamond" "ひし形"
                    '"msoShapeRoundedRectangle" "角が丸い四角形"
                End If

                If ds(0)("要介護状態区分").ToString() = "要介護2" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If

                If ds(0)("要介護状態区分").ToString() = "要介護3" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If

                If ds(0)("要介護状態区分").ToString() = "要介護4" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If

                If ds(0)("要介護状態区分").ToString() = "要介護5" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 183 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = False
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next

            ' The certification start date is split like the birth date (characters 2, 3, 5, 6 and
            ' 8 and the last), into row 15 at columns 28, 32, 40, 44, 52 and 56.
            For i = 1 To 3
                .Cells(15 + (62 * (i - 1)), 28) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Mid(ds(0)("認定有効期間開始").ToString(), 2, 1))
                .Cells(15 + (62 * (i - 1)), 32) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Mid(ds(0)("認定有効期間開始").ToString(), 3, 1))
                .Cells(15 + (62 * (i - 1)), 40) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Mid(ds(0)("認定有効期間開始").ToString(), 5, 1))
                .Cells(15 + (62 * (i - 1)), 44) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Mid(ds(0)("認定有効期間開始").ToString(), 6, 1))
                .Cells(15 + (62 * (i - 1)), 52) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Mid(ds(0)("認定有効期間開始").ToString(), 8, 1))
                .Cells(15 + (62 * (i - 1)), 56) = IIf(IsDBNull(ds(0)("認定有効期間開始").ToString()) = True, "", Strings.Right(ds(0)("認定有効期間開始").ToString(), 1))
            Next

        End With

        ' With alerts off, SaveAs and Close cannot stop on a dialog that hidden Excel could not
        ' show.
        xlApp.DisplayAlerts = False
        ' Version 12 and later can write the .xlsx format. On an earlier version nothing is saved.
        If xlApp.Version >= 12 Then
            ' This path must match the one checked and deleted at the start of the routine.
            Dim strFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                            & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            'シートの名前を付けてOOXML形式で保存
            xlApp.ActiveWorkbook.SaveAs(strFile)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) runs after SaveAs, so any save it does goes to strFile, not to the
            ' template.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on once the workbook is closed.
        xlApp.DisplayAlerts = True
        Finally
            ' Alerts are turned off again because the workbook may still be open and unsaved here,
            ' for example when Excel is older than version 12 or an error skipped the save.
            ' Without this, Quit would wait on a save prompt in an invisible window.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' The application object is passed to MRComObject only after Quit has returned.
            MRComObject(xlApp)
        End Try
    End Sub
End Module
