' Fills in a benefit statement form for one user and one month, and saves it as a new workbook in
' My Documents named from the user's name and the selected month. It starts a hidden Excel
' instance and opens a template workbook. It writes values into fixed cells, mostly one character
' per printed box, and shows or hides pre-drawn oval shapes to circle the chosen options. Input
' comes from controls on the forms 提供サービス_実績フォロー and 利用者登録, plus two queries on an Access
' database: one summary row from 様式第六 and one row per service record. The steps run in a fixed
' order: delete the old output, open the template, read the summary, write the header and totals,
' read the detail rows, close the connection, write one sheet row per detail row, then save, quit
' Excel and release the COM objects.
Imports Microsoft.Office.Interop
Partial Module 帳票様式第六の三作成
    ''' <summary>
    ''' Takes no arguments and returns nothing. Every input is read from controls on the default
    ''' instances of 提供サービス_実績フォロー and 利用者登録, so both forms must already hold the current user's
    ''' data. 様式第六 must also have a row for the selected month and 整理番号, because dt(0) is read below
    ''' without any check of the row count.
    ''' </summary>
    Public Sub 様式第六の三()

        'Excelオブジェクトの宣言
        Dim oEx As Excel.Application
        Dim oBooks As Excel.Workbooks
        Dim oBook As Excel.Workbook
        Dim oSheets As Excel.Sheets
        Dim oSheet As Excel.Worksheet
        Dim filepath As String

        'Microsoft Excel起動 
        'ファイル存在チェック＆存在すれば削除
        Dim FileChk As Boolean
        ' The output path is built from the same pieces as SaveBook in the save step. The two
        ' expressions must stay identical, or the file deleted here is not the file written later.
        ' Deleting an earlier output first means SaveAs never meets an existing file of the same
        ' name.
        FileChk = System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\居宅サービス介護給付費明細書（様式第六の三）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        If FileChk = True Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\居宅サービス介護給付費明細書（様式第六の三）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'ワークブック作成と対象シートの設定 
        oEx = New Excel.Application() '①
        oBooks = oEx.Workbooks
        filepath = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第六の三）.xltx"
        ' The template file is opened directly. SaveAs below then moves the workbook to the My
        ' Documents path, so the later Close(True) writes to the new file and leaves the template
        ' on disk unchanged.
        oBook = oBooks.Open(filepath) '③　←テンプレートファイルを開く
        oSheets = oBook.Worksheets
        ' Cells are written through oSheet, the first worksheet, but the ovals are reached through
        ' oEx.ActiveSheet. The template must open with that first worksheet active, or the circles
        ' and the digits end up on different sheets.
        oSheet = oSheets.Item(1)

        'Microsoft Excel非表示
        oEx.Visible = False

        'データベースを開く
        Dim cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn.Open()

        ' Inside this block every .Cells(row, column) call targets oSheet. The boxes of one field
        ' sit 3, 4 or 5 columns apart, depending on how the template lays out that field.
        With oSheet

            'クエリー フィールドの抽出
            Dim da As OleDb.OleDbDataAdapter
            Dim dt As DataTable
            ' OleDb parameters are matched by position, not by name. The two AddWithValue calls
            ' must stay in the same order as the ? marks. Only the first row of the result is used
            ' below.
            da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 実施年月=? And 整理番号 =?", cnn)
            da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' Val turns the 整理番号 text into a number before it is sent, so leading zeros are
            ' dropped: "0012" is sent as 12.
            da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            dt = New DataTable
            da.Fill(dt)

            ' Only characters 2–3 and 5–6 of the month text are printed, so the text must have a
            ' six-character layout with a leading character and a separator at position 4. For
            ' example, X12.34 prints 1, 2, 3, 4.
            .Cells(3, 113) = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 1)
            .Cells(3, 117) = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 3, 1)
            .Cells(3, 129) = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 1)
            .Cells(3, 133) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 1)

            ' Each fixed-width number is split one character per box: Left for the first box, Mid
            ' for the middle boxes and Right for the last. 公費1負担者番号 fills eight boxes from
            ' characters 1–7 plus its last character, so it is expected to be exactly eight
            ' characters long. IIf evaluates both branches, but an empty text still just gives
            ' blank boxes, because Left, Mid and Right return "" for "".
            .Cells(3, 24) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Left(利用者登録.txt公費1負担者番号.Text, 1))
            .Cells(3, 29) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 2, 1))
            .Cells(3, 34) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 3, 1))
            .Cells(3, 39) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 4, 1))
            .Cells(3, 44) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 5, 1))
            .Cells(3, 49) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 6, 1))
            .Cells(3, 54) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 7, 1))
            .Cells(3, 59) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt公費1負担者番号.Text, 1))

            ' 公費1受給者番号 uses the same split into seven boxes: characters 1–6, then the last
            ' character.
            .Cells(4, 24) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Left(利用者登録.txt公費1受給者番号.Text, 1))
            .Cells(4, 29) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 2, 1))
            .Cells(4, 34) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 3, 1))
            .Cells(4, 39) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 4, 1))
            .Cells(4, 44) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 5, 1))
            .Cells(4, 49) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 6, 1))
            .Cells(4, 54) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt公費1受給者番号.Text, 1))

            ' 保険者番号 fills six boxes spaced 4 columns apart: characters 1–5, then the last
            ' character.
            .Cells(5, 121) = IIf(利用者登録.保険者番号.Text = "", "", Left(利用者登録.保険者番号.Text, 1))
            .Cells(5, 125) = IIf(利用者登録.保険者番号.Text = "", "", Mid(利用者登録.保険者番号.Text, 2, 1))
            .Cells(5, 129) = IIf(利用者登録.保険者番号.Text = "", "", Mid(利用者登録.保険者番号.Text, 3, 1))
            .Cells(5, 133) = IIf(利用者登録.保険者番号.Text = "", "", Mid(利用者登録.保険者番号.Text, 4, 1))
            .Cells(5, 137) = IIf(利用者登録.保険者番号.Text = "", "", Mid(利用者登録.保険者番号.Text, 5, 1))
            .Cells(5, 141) = IIf(利用者登録.保険者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.保険者番号.Text, 1))

            ' 被保険者番号 fills ten boxes spaced 5 columns apart, so the text is expected to be ten
            ' characters long.
            .Cells(7, 21) = IIf(利用者登録.txt被保険者番号.Text = "", "", Left(利用者登録.txt被保険者番号.Text, 1))
            .Cells(7, 26) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 2, 1))
            .Cells(7, 31) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 3, 1))
            .Cells(7, 36) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 4, 1))
            .Cells(7, 41) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 5, 1))
            .Cells(7, 46) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 6, 1))
            .Cells(7, 51) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 7, 1))
            .Cells(7, 56) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 8, 1))
            .Cells(7, 61) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 9, 1))
            .Cells(7, 66) = IIf(利用者登録.txt被保険者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt被保険者番号.Text, 1))

            ' The reading and the name are written whole, each into a single cell, with no
            ' splitting into boxes.
            .Cells(9, 21) = IIf(提供サービス_実績フォロー.よみ.Text = "", "", 提供サービス_実績フォロー.よみ.Text)
            .Cells(10, 21) = IIf(提供サービス_実績フォロー.氏名.Text = "", "", 提供サービス_実績フォロー.氏名.Text)

            ' Only the first character of 生年月日 chooses the oval. M, T or S shows oval 5, 6 or 7
            ' and hides the other two. Any other first character, or an empty text, matches none
            ' of the three tests and leaves the template's own visibility as it is.
            If Left(利用者登録.txt生年月日.Text, 1) = "M" Then
                oEx.ActiveSheet.Shapes("円/楕円 5").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 6").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 7").Visible = False
            End If
            If Left(利用者登録.txt生年月日.Text, 1) = "T" Then
                oEx.ActiveSheet.Shapes("円/楕円 5").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 6").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 7").Visible = False
            End If
            If Left(利用者登録.txt生年月日.Text, 1) = "S" Then
                oEx.ActiveSheet.Shapes("円/楕円 5").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 6").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 7").Visible = True
            End If

            ' The date text is read by position: characters 2–3, 5–6, then 8 and the last
            ' character. The leading letter at position 1 and the separators at positions 4 and 7
            ' are skipped. A nine-character text such as X12.34.56 prints the pairs 1 2, 3 4 and 5
            ' 6.
            .Cells(13, 21) = IIf(利用者登録.txt生年月日.Text = "", "", Mid(利用者登録.txt生年月日.Text, 2, 1))
            .Cells(13, 24) = IIf(利用者登録.txt生年月日.Text = "", "", Mid(利用者登録.txt生年月日.Text, 3, 1))
            .Cells(13, 30) = IIf(利用者登録.txt生年月日.Text = "", "", Mid(利用者登録.txt生年月日.Text, 5, 1))
            .Cells(13, 33) = IIf(利用者登録.txt生年月日.Text = "", "", Mid(利用者登録.txt生年月日.Text, 6, 1))
            .Cells(13, 39) = IIf(利用者登録.txt生年月日.Text = "", "", Mid(利用者登録.txt生年月日.Text, 8, 1))
            .Cells(13, 42) = IIf(利用者登録.txt生年月日.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt生年月日.Text, 1))

            ' Sex is marked with oval 10 or oval 13. Any value other than 男 or 女 leaves both ovals
            ' as the template has them.
            If 利用者登録.cbo性別.Text = "男" Then
                oEx.ActiveSheet.Shapes("円/楕円 10").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 13").Visible = False
            End If
            If 利用者登録.cbo性別.Text = "女" Then
                oEx.ActiveSheet.Shapes("円/楕円 10").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 13").Visible = True
            End If

            ' Cell (14,21) receives the printed scale for 要支援 or 要介護, and one of ovals 14 to 18 is
            ' picked by the level digit 1 to 5. So 要支援1 and 要介護1 both use oval 14 and differ only
            ' in the scale text. A value not listed here writes no text and changes no oval.
            If 利用者登録.cbo介護区分.Text = "要支援1" Then
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要支援2" Then
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要介護1" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要介護2" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要介護3" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要介護4" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = False
            End If
            If 利用者登録.cbo介護区分.Text = "要介護5" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                oEx.ActiveSheet.Shapes("円/楕円 14").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 15").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 16").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 17").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 18").Visible = True
            End If

            ' The start and end dates of the certification period use the same positional layout
            ' as 生年月日: six boxes holding the year, month and day pairs, in rows 15 and 16.
            .Cells(15, 28) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Mid(利用者登録.txt認定有効期間開始.Text, 2, 1))
            .Cells(15, 32) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Mid(利用者登録.txt認定有効期間開始.Text, 3, 1))
            .Cells(15, 40) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Mid(利用者登録.txt認定有効期間開始.Text, 5, 1))
            .Cells(15, 44) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Mid(利用者登録.txt認定有効期間開始.Text, 6, 1))
            .Cells(15, 52) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Mid(利用者登録.txt認定有効期間開始.Text, 8, 1))
            .Cells(15, 56) = IIf(利用者登録.txt認定有効期間開始.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 1))

            .Cells(16, 28) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Mid(利用者登録.txt認定有効期間終了.Text, 2, 1))
            .Cells(16, 32) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Mid(利用者登録.txt認定有効期間終了.Text, 3, 1))
            .Cells(16, 40) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Mid(利用者登録.txt認定有効期間終了.Text, 5, 1))
            .Cells(16, 44) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Mid(利用者登録.txt認定有効期間終了.Text, 6, 1))
            .Cells(16, 52) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Mid(利用者登録.txt認定有効期間終了.Text, 8, 1))
            .Cells(16, 56) = IIf(利用者登録.txt認定有効期間終了.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間終了.Text, 1))

            ' 居宅サービス業者番号 fills ten boxes spaced 5 columns apart: characters 1–9, then the last
            ' character.
            .Cells(7, 95) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Left(利用者登録.居宅サービス業者番号.Text, 1))
            .Cells(7, 100) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 2, 1))
            .Cells(7, 105) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 3, 1))
            .Cells(7, 110) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 4, 1))
            .Cells(7, 115) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 5, 1))
            .Cells(7, 120) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 6, 1))
            .Cells(7, 125) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 7, 1))
            .Cells(7, 130) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 8, 1))
            .Cells(7, 135) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Mid(利用者登録.居宅サービス業者番号.Text, 9, 1))
            .Cells(7, 140) = IIf(利用者登録.居宅サービス業者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.居宅サービス業者番号.Text, 1))

            ' The office name, address and telephone number are written whole, one cell each.
            .Cells(9, 95) = IIf(利用者登録.居宅サービス業者事業所名.Text = "", "", 利用者登録.居宅サービス業者事業所名.Text)

            ' The text is "123-4567": characters 1–3 and 5–8 fill the boxes. The template leaves
            ' a gap between columns 107 and 115 where the hyphen is printed.
            .Cells(11, 99) = IIf(利用者登録.郵便番号.Text = "", "", Left(利用者登録.郵便番号.Text, 1))
            .Cells(11, 103) = IIf(利用者登録.郵便番号.Text = "", "", Mid(利用者登録.郵便番号.Text, 2, 1))
            .Cells(11, 107) = IIf(利用者登録.郵便番号.Text = "", "", Mid(利用者登録.郵便番号.Text, 3, 1))
            .Cells(11, 115) = IIf(利用者登録.郵便番号.Text = "", "", Mid(利用者登録.郵便番号.Text, 5, 1))
            .Cells(11, 119) = IIf(利用者登録.郵便番号.Text = "", "", Mid(利用者登録.郵便番号.Text, 6, 1))
            .Cells(11, 123) = IIf(利用者登録.郵便番号.Text = "", "", Mid(利用者登録.郵便番号.Text, 7, 1))
            .Cells(11, 127) = IIf(利用者登録.郵便番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.郵便番号.Text, 1))

            .Cells(12, 95) = IIf(利用者登録.居宅サービス業者事業所所在地.Text = "", "", 利用者登録.居宅サービス業者事業所所在地.Text)
            .Cells(15, 108) = IIf(利用者登録.居宅サービス業者事業所連絡先.Text = "", "", 利用者登録.居宅サービス業者事業所連絡先.Text)

            ' Admission and discharge dates are tested once with If, unlike the IIf fields above.
            ' An empty text leaves these boxes untouched instead of writing blanks. The positional
            ' layout is the same as for 生年月日.
            If 利用者登録.txt入所日.Text <> "" Then
                .Cells(18, 14) = Mid(利用者登録.txt入所日.Text, 2, 1)
                .Cells(18, 18) = Mid(利用者登録.txt入所日.Text, 3, 1)
                .Cells(18, 26) = Mid(利用者登録.txt入所日.Text, 5, 1)
                .Cells(18, 30) = Mid(利用者登録.txt入所日.Text, 6, 1)
                .Cells(18, 38) = Mid(利用者登録.txt入所日.Text, 8, 1)
                .Cells(18, 42) = Microsoft.VisualBasic.Right(利用者登録.txt入所日.Text, 1)
            End If
            If 利用者登録.txt退所日.Text <> "" Then
                .Cells(18, 63) = Mid(利用者登録.txt退所日.Text, 2, 1)
                .Cells(18, 67) = Mid(利用者登録.txt退所日.Text, 3, 1)
                .Cells(18, 75) = Mid(利用者登録.txt退所日.Text, 5, 1)
                .Cells(18, 79) = Mid(利用者登録.txt退所日.Text, 6, 1)
                .Cells(18, 87) = Mid(利用者登録.txt退所日.Text, 8, 1)
                .Cells(18, 91) = Microsoft.VisualBasic.Right(利用者登録.txt退所日.Text, 1)
            End If


            ' The day count goes into two boxes. A two-character value splits into tens and units,
            ' and a one-character value leaves the tens box blank: 7 prints blank, 7 and 15 prints
            ' 1, 5. Zero or non-numeric text fails the Val test and writes nothing.
            If IsDBNull(dt(0)("入所実日数").ToString) = False Then
                If Val(dt(0)("入所実日数").ToString) > 0 Then
                    .Cells(18, 107) = IIf(Len(dt(0)("入所実日数").ToString) = 2, Left((dt(0)("入所実日数").ToString), 1), "")
                    .Cells(18, 111) = Microsoft.VisualBasic.Right((dt(0)("入所実日数").ToString), 1)
                End If
            End If

            ' Val of an empty or non-numeric text is 0, so this test also passes for an empty box.
            ' Right then returns "", which clears the units box. Only lengths 1 and 2 fit the two
            ' boxes.
            If Val(利用者登録.txt外泊日数.Text) >= 0 Then
                .Cells(18, 125) = IIf(Len(利用者登録.txt外泊日数.Text) = 2, Left(利用者登録.txt外泊日数.Text, 1), "")
                .Cells(18, 129) = Microsoft.VisualBasic.Right(利用者登録.txt外泊日数.Text, 1)
            End If

            ' The five options are tested in turn, and each shows one of ovals 19 to 23 and hides
            ' the other four. If none is checked, the template's visibility stays as it is.
            If 利用者登録.opt居宅.Checked = True Then
                oEx.ActiveSheet.Shapes("円/楕円 19").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 20").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 21").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 22").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 23").Visible = False
            End If
            If 利用者登録.opt介護施設2.Checked = True Then
                oEx.ActiveSheet.Shapes("円/楕円 19").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 20").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 21").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 22").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 23").Visible = False
            End If
            If 利用者登録.opt医療機関入院2.Checked = True Then
                oEx.ActiveSheet.Shapes("円/楕円 19").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 20").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 21").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 22").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 23").Visible = False
            End If
            If 利用者登録.opt死亡2.Checked = True Then
                oEx.ActiveSheet.Shapes("円/楕円 19").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 20").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 21").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 22").Visible = True
                oEx.ActiveSheet.Shapes("円/楕円 23").Visible = False
            End If
            If 利用者登録.optその他2.Checked = True Then
                oEx.ActiveSheet.Shapes("円/楕円 19").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 20").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 21").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 22").Visible = False
                oEx.ActiveSheet.Shapes("円/楕円 23").Visible = True
            End If

            'サービス単位数合計
            If IsDBNull(dt(0)("単位数合計保険分").ToString) = False Then
                .Cells(39, 25) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Left(dt(0)("単位数合計保険分").ToString, 1), "")
                .Cells(39, 30) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Left(dt(0)("単位数合計保険分").ToString, 1), ""))
                .Cells(39, 35) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Left(dt(0)("単位数合計保険分").ToString, 1), "")))
                .Cells(39, 40) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 3, Left(dt(0)("単位数合計保険分").ToString, 1), ""))))
                .Cells(39, 45) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 5, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 3, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 2, Left(dt(0)("単位数合計保険分").ToString, 1), "")))))
                .Cells(39, 50) = Microsoft.VisualBasic.Right((dt(0)("単位数合計保険分").ToString), 1)
            End If
            ' The 公費1 unit total uses the same six-box right alignment, in columns 55 to 80 of the
            ' same row.
            If IsDBNull(dt(0)("単位数合計公費1分").ToString) = False Then
                .Cells(39, 55) = IIf(Len(dt(0)("単位数合計公費1分").ToString) = 6, Left(dt(0)("単位数合計公費1分").ToString, 1), "")
                .Cells(39, 60) = IIf(Len(dt(0)("単位数合計公費1分").ToString) = 6, Mid(dt(0)("単位数合計公費1分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 5, Left(dt(0)("単位数合計公費1分").ToString, 1), ""))
                .Cells(39, 65) = IIf(Len(dt(0)("単位数合計公費1分").ToString) = 6, Mid(dt(0)("単位数合計公費1分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 5, Mid(dt(0)("単位数合計公費1分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 4, Left(dt(0)("単位数合計公費1分").ToString, 1), "")))
                .Cells(39, 70) = IIf(Len(dt(0)("単位数合計公費1分").ToString) = 6, Mid(dt(0)("単位数合計公費1分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 5, Mid(dt(0)("単位数合計公費1分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 4, Mid(dt(0)("単位数合計公費1分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 3, Left(dt(0)("単位数合計公費1分").ToString, 1), ""))))
                .Cells(39, 75) = IIf(Len(dt(0)("単位数合計公費1分").ToString) = 6, Mid(dt(0)("単位数合計公費1分").ToString, 5, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 5, Mid(dt(0)("単位数合計公費1分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 4, Mid(dt(0)("単位数合計公費1分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 3, Mid(dt(0)("単位数合計公費1分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費1分").ToString) = 2, Left(dt(0)("単位数合計公費1分").ToString, 1), "")))))
                .Cells(39, 80) = Microsoft.VisualBasic.Right((dt(0)("単位数合計公費1分").ToString), 1)
            End If

            ' The first two characters go into the first two boxes, and the last two boxes take
            ' the digits after the separator at position 3. Missing digits are padded with 0. So
            ' 10 prints 1, 0, 0, 0; 10.9 prints 1, 0, 9, 0; and 10.72 prints 1, 0, 7, 2.
            .Cells(40, 25) = Left(dt(0)("単位数単価保険分").ToString, 1)
            .Cells(40, 30) = Mid(dt(0)("単位数単価保険分").ToString, 2, 1)
            .Cells(40, 35) = IIf(Len(dt(0)("単位数単価保険分").ToString) = 2, 0, Mid(dt(0)("単位数単価保険分").ToString, 4, 1))
            .Cells(40, 40) = IIf(Len(dt(0)("単位数単価保険分").ToString) = 4, 0, Microsoft.VisualBasic.Right(dt(0)("単位数単価保険分").ToString, 1))

            ' 保険給付率 is held as a percentage, as the builders write it. 90 prints as
            ' blank,9,0 and 100 prints as 1,0,0. The string-to-number comparisons depend on
            ' implicit conversion.
            .Cells(41, 25) = IIf(dt(0)("保険給付率").ToString = 100, 1, "")
            .Cells(41, 30) = IIf(dt(0)("保険給付率").ToString < 100, Left(dt(0)("保険給付率").ToString, 1), 0)
            .Cells(41, 35) = Microsoft.VisualBasic.Right(dt(0)("保険給付率").ToString, 1)
            ' All three 公費 blocks write the same three cells in row 41. When several 受給者番号 are
            ' entered, the last block whose rate is not null decides what is printed.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                If IsDBNull(dt(0)("公費1給付率")) = False Then
                    ' Like 保険給付率, the 公費 rates are compared and split without scaling, so they
                    ' are expected to be stored as percentages already. For example, 100 prints as
                    ' 1,0,0.
                    .Cells(41, 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                    .Cells(41, 60) = IIf(dt(0)("公費1給付率").ToString < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                    .Cells(41, 65) = Microsoft.VisualBasic.Right(dt(0)("公費1給付率").ToString, 1)
                End If
            End If
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                If IsDBNull(dt(0)("公費2給付率")) = False Then
                    .Cells(41, 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                    .Cells(41, 60) = IIf(dt(0)("公費2給付率").ToString < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                    .Cells(41, 65) = Microsoft.VisualBasic.Right(dt(0)("公費2給付率").ToString, 1)
                End If
            End If
            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                If IsDBNull(dt(0)("公費3給付率")) = False Then
                    .Cells(41, 55) = IIf(dt(0)("公費3給付率").ToString = 100, 1, "")
                    .Cells(41, 60) = IIf(dt(0)("公費3給付率").ToString < 100, Left(dt(0)("公費3給付率").ToString, 1), 0)
                    .Cells(41, 65) = Microsoft.VisualBasic.Right(dt(0)("公費3給付率").ToString, 1)
                End If
            End If

            ' Claim amounts use the same six-box right alignment, with insurance in columns 25–50
            ' and 公費1 in columns 55–80. For 4321, the insurance boxes read blank, blank, 4, 3, 2,
            ' 1.
            If IsDBNull(dt(0)("請求額保険分").ToString) = False Then
                .Cells(42, 25) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Left(dt(0)("請求額保険分").ToString, 1), "")
                .Cells(42, 30) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Left(dt(0)("請求額保険分").ToString, 1), ""))
                .Cells(42, 35) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Left(dt(0)("請求額保険分").ToString, 1), "")))
                .Cells(42, 40) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 3, Left(dt(0)("請求額保険分").ToString, 1), ""))))
                .Cells(42, 45) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 3, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 2, Left(dt(0)("請求額保険分").ToString, 1), "")))))
                .Cells(42, 50) = Microsoft.VisualBasic.Right((dt(0)("請求額保険分").ToString), 1)
            End If
            If IsDBNull(dt(0)("請求額公費1分").ToString) = False Then
                .Cells(42, 55) = IIf(Len(dt(0)("請求額公費1分").ToString) = 6, Left(dt(0)("請求額公費1分").ToString, 1), "")
                .Cells(42, 60) = IIf(Len(dt(0)("請求額公費1分").ToString) = 6, Mid(dt(0)("請求額公費1分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 5, Left(dt(0)("請求額公費1分").ToString, 1), ""))
                .Cells(42, 65) = IIf(Len(dt(0)("請求額公費1分").ToString) = 6, Mid(dt(0)("請求額公費1分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 5, Mid(dt(0)("請求額公費1分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 4, Left(dt(0)("請求額公費1分").ToString, 1), "")))
                .Cells(42, 70) = IIf(Len(dt(0)("請求額公費1分").ToString) = 6, Mid(dt(0)("請求額公費1分").ToString, 4, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 5, Mid(dt(0)("請求額公費1分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 4, Mid(dt(0)("請求額公費1分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 3, Left(dt(0)("請求額公費1分").ToString, 1), ""))))
                .Cells(42, 75) = IIf(Len(dt(0)("請求額公費1分").ToString) = 6, Mid(dt(0)("請求額公費1分").ToString, 5, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 5, Mid(dt(0)("請求額公費1分").ToString, 4, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 4, Mid(dt(0)("請求額公費1分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 3, Mid(dt(0)("請求額公費1分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費1分").ToString) = 2, Left(dt(0)("請求額公費1分").ToString, 1), "")))))
                .Cells(42, 80) = Microsoft.VisualBasic.Right((dt(0)("請求額公費1分").ToString), 1)
            End If

            '患者負担額
            If IsDBNull(dt(0)("利用者負担額保険分").ToString) = False Then
                .Cells(43, 25) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Left(dt(0)("利用者負担額保険分").ToString, 1), "")
                .Cells(43, 30) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Left(dt(0)("利用者負担額保険分").ToString, 1), ""))
                .Cells(43, 35) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Left(dt(0)("利用者負担額保険分").ToString, 1), "")))
                .Cells(43, 40) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 3, Left(dt(0)("利用者負担額保険分").ToString, 1), ""))))
                .Cells(43, 45) = IIf(Len(dt(0)("利用者負担額保険分").ToString) = 6, Mid(dt(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 5, Mid(dt(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 4, Mid(dt(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 3, Mid(dt(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額保険分").ToString) = 2, Left(dt(0)("利用者負担額保険分").ToString, 1), "")))))
                .Cells(43, 50) = Microsoft.VisualBasic.Right((dt(0)("利用者負担額保険分").ToString), 1)
            End If
            If IsDBNull(dt(0)("利用者負担額公費1分").ToString) = False Then
                .Cells(43, 55) = IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 6, Left(dt(0)("利用者負担額公費1分").ToString, 1), "")
                .Cells(43, 60) = IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 6, Mid(dt(0)("利用者負担額公費1分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 5, Left(dt(0)("利用者負担額公費1分").ToString, 1), ""))
                .Cells(43, 65) = IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 6, Mid(dt(0)("利用者負担額公費1分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 5, Mid(dt(0)("利用者負担額公費1分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 4, Left(dt(0)("利用者負担額公費1分").ToString, 1), "")))
                .Cells(43, 70) = IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 6, Mid(dt(0)("利用者負担額公費1分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 5, Mid(dt(0)("利用者負担額公費1分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 4, Mid(dt(0)("利用者負担額公費1分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 3, Left(dt(0)("利用者負担額公費1分").ToString, 1), ""))))
                .Cells(43, 75) = IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 6, Mid(dt(0)("利用者負担額公費1分").ToString, 5, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 5, Mid(dt(0)("利用者負担額公費1分").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 4, Mid(dt(0)("利用者負担額公費1分").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 3, Mid(dt(0)("利用者負担額公費1分").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額公費1分").ToString) = 2, Left(dt(0)("利用者負担額公費1分").ToString, 1), "")))))
                .Cells(43, 80) = Microsoft.VisualBasic.Right((dt(0)("利用者負担額公費1分").ToString), 1)
            End If

            'サービス単位数合計
            .Cells(36, 71) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Left(dt(0)("サービス単位数合計").ToString, 1), "")
            .Cells(36, 74) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Left(dt(0)("サービス単位数合計").ToString, 1), ""))
            .Cells(36, 77) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Left(dt(0)("サービス単位数合計").ToString, 1), "")))
            .Cells(36, 80) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Left(dt(0)("サービス単位数合計").ToString, 1), ""))))
            .Cells(36, 83) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Mid(dt(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 2, Left(dt(0)("サービス単位数合計").ToString, 1), "")))))
            .Cells(36, 86) = Microsoft.VisualBasic.Right(dt(0)("サービス単位数合計").ToString, 1)

            '公費対象単位数合計
            .Cells(36, 95) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Left(dt(0)("公費対象単位数合計").ToString, 1), "")
            .Cells(36, 98) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))
            .Cells(36, 101) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Left(dt(0)("公費対象単位数合計").ToString, 1), "")))
            .Cells(36, 104) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Mid(dt(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 2, Left(dt(0)("公費対象単位数合計").ToString, 1), ""))))
            .Cells(36, 107) = Microsoft.VisualBasic.Right(dt(0)("公費対象単位数合計").ToString, 1)

            ' A total of 0 would print a lone 0 in the units box. Clearing all five boxes leaves
            ' the field empty when the 公費 total is zero.
            If dt(0)("公費対象単位数合計").ToString = 0 Then
                .Cells(36, 95) = ""
                .Cells(36, 98) = ""
                .Cells(36, 101) = ""
                .Cells(36, 104) = ""
                .Cells(36, 107) = ""
            End If

            '対象サービスの内容
            'データベースを開く
            Dim da4 As OleDb.OleDbDataAdapter
            Dim dt4 As DataTable
            ' Jet lets later expressions reuse the aliases 回数, 単位数 and 公費分回数 defined earlier in
            ' the same SELECT. 単位数 is the composite units reduced by the discount and made whole,
            ' e.g. 割引率 0.1 on 600 gives 540. 公費分回数 truncates, e.g. ratio 0.5 on 7 visits gives 3.
            ' Only codes of the entered code's kind (its first two digits) are listed. ORDER BY
            ' decides the order of the rows on the form.
            da4 = New OleDb.OleDbDataAdapter("SELECT 介護給付費単位数サービスコード.サービス内容略称 AS サービス内容, Left(介護記録サブ.サービスコード,1) AS サービスコード1, Mid([介護記録サブ.サービスコード],2,1) AS サービスコード2, Mid([介護記録サブ.サービスコード],3,1) AS サービスコード3, Mid(介護記録サブ.サービスコード,4,1) AS サービスコード4, Mid([介護記録サブ.サービスコード],5,1) AS サービスコード5, Mid(介護記録サブ.サービスコード,6,1) AS サービスコード6, 介護記録サブ.摘要, 介護記録サブ.実績計 AS 回数, CInt((1-介護記録サブ.割引率)*介護記録サブ.合成単位数) AS 単位数, [回数]*[単位数] AS サービス単位数, Int([公費日数の割合1]*[回数]) AS 公費分回数, [公費分回数]*[単位数] AS 公費対象単位数, 介護記録サブ.実施年月, 共通項目.氏名, 介護記録サブ.整理番号 FROM 共通項目 INNER JOIN (介護給付費単位数サービスコード INNER JOIN 介護記録サブ ON 介護給付費単位数サービスコード.サービスコード = 介護記録サブ.サービスコード) ON 共通項目.整理番号 = 介護記録サブ.整理番号 WHERE (((介護記録サブ.サービスコード) Like ?) AND ((Val(介護記録サブ.整理番号))=?)) ORDER BY 介護記録サブ.サービスコード;", cnn)
            ' The pattern is the first two characters of the entered service code followed by %,
            ' the wildcard that Like uses through OLE DB. For example, 221234 becomes 22%. The
            ' parameters are added in ? order: code first, then 整理番号.
            da4.SelectCommand.Parameters.AddWithValue("@サービスコード", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            da4.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            dt4 = New DataTable
            da4.Fill(dt4)
            ' Both queries have been filled by this point. Everything below works on dt and dt4 in
            ' memory, so the connection is closed before the Excel writes.
            cnn.Close()

            ' Detail row i is written to sheet row 23 + i, in ORDER BY order, with the content
            ' name whole in column 6. The loop has no upper bound of its own: it writes one sheet
            ' row for each row the query returns.
            For i As Integer = 0 To dt4.Rows.Count - 1

                If IsDBNull(dt4(i)("サービス内容").ToString) = False Then
                    .Cells(23 + i, 6) = dt4(i)("サービス内容").ToString
                End If
                'サービスコード
                .Cells(23 + i, 35) = IIf(IsDBNull(dt4(i)("サービスコード1").ToString), "", dt4(i)("サービスコード1").ToString)
                .Cells(23 + i, 38) = IIf(IsDBNull(dt4(i)("サービスコード2").ToString), "", dt4(i)("サービスコード2").ToString)
                .Cells(23 + i, 41) = IIf(IsDBNull(dt4(i)("サービスコード3").ToString), "", dt4(i)("サービスコード3").ToString)
                .Cells(23 + i, 44) = IIf(IsDBNull(dt4(i)("サービスコード4").ToString), "", dt4(i)("サービスコード4").ToString)
                .Cells(23 + i, 47) = IIf(IsDBNull(dt4(i)("サービスコード5").ToString), "", dt4(i)("サービスコード5").ToString)
                .Cells(23 + i, 50) = IIf(IsDBNull(dt4(i)("サービスコード6").ToString), "", dt4(i)("サービスコード6").ToString)

                '単位
                If Len(dt4(i)("単位数").ToString) = 4 Then
                    .Cells(23 + i, 53) = Left(dt4(i)("単位数").ToString, 1)
                    .Cells(23 + i, 56) = Mid(dt4(i)("単位数").ToString, 2, 1)
                    .Cells(23 + i, 59) = Mid(dt4(i)("単位数").ToString, 3, 1)
                    .Cells(23 + i, 62) = Microsoft.VisualBasic.Right(dt4(i)("単位数").ToString, 1)
                End If
                If Len(dt4(i)("単位数").ToString) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = Left(dt4(i)("単位数").ToString, 1)
                    .Cells(23 + i, 59) = Mid(dt4(i)("単位数").ToString, 2, 1)
                    .Cells(23 + i, 62) = Microsoft.VisualBasic.Right(dt4(i)("単位数").ToString, 1)
                End If
                If Len(dt4(i)("単位数").ToString) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = Left(dt4(i)("単位数").ToString, 1)
                    .Cells(23 + i, 62) = Microsoft.VisualBasic.Right(dt4(i)("単位数").ToString, 1)
                End If
                ' 回数 uses two boxes like the day count: 12 prints 1, 2 and 3 prints blank, 3.
                .Cells(23 + i, 65) = IIf(Len(dt4(i)("回数").ToString) = 2, Left(dt4(i)("回数").ToString, 1), "")
                .Cells(23 + i, 68) = IIf(IsDBNull(dt4(i)("回数").ToString), "", Microsoft.VisualBasic.Right(dt4(i)("回数").ToString, 1)) '回数

                'サービス単位数合計
                Dim 合計i As Integer
                合計i = Microsoft.VisualBasic.Int(Val(dt4(i)("単位数").ToString) * Val(dt4(i)("回数").ToString))
                If IsDBNull(合計i) = False Then
                    If Len(CStr(合計i)) = 6 Then
                        .Cells(23 + i, 71) = Left(合計i, 1)
                        .Cells(23 + i, 74) = Mid(合計i, 2, 1)
                        .Cells(23 + i, 77) = Mid(合計i, 3, 1)
                        .Cells(23 + i, 80) = Mid(合計i, 4, 1)
                        .Cells(23 + i, 83) = Mid(合計i, 5, 1)
                        .Cells(23 + i, 86) = Microsoft.VisualBasic.Right(合計i, 1)
                    End If
                    If Len(CStr(合計i)) = 5 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = Left(合計i, 1)
                        .Cells(23 + i, 77) = Mid(合計i, 2, 1)
                        .Cells(23 + i, 80) = Mid(合計i, 3, 1)
                        .Cells(23 + i, 83) = Mid(合計i, 4, 1)
                        .Cells(23 + i, 86) = Microsoft.VisualBasic.Right(合計i, 1)
                    End If
                    If Len(CStr(合計i)) = 4 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = Left(合計i, 1)
                        .Cells(23 + i, 80) = Mid(合計i, 2, 1)
                        .Cells(23 + i, 83) = Mid(合計i, 3, 1)
                        .Cells(23 + i, 86) = Microsoft.VisualBasic.Right(合計i, 1)
                    End If
                    If Len(CStr(合計i)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = Left(合計i, 1)
                        .Cells(23 + i, 83) = Mid(合計i, 2, 1)
                        .Cells(23 + i, 86) = Microsoft.VisualBasic.Right(合計i, 1)
                    End If
                Else
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""
                End If

                '公費対象単位数
                If IsDBNull(dt4(i)("公費分回数").ToString) = False Then
                    .Cells(23 + i, 89) = IIf(Len(dt4(i)("公費分回数").ToString) = 2, Left(dt4(i)("公費分回数").ToString, 1), "")
                    .Cells(23 + i, 92) = Microsoft.VisualBasic.Right(dt4(i)("公費分回数").ToString, 1)
                Else
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If

                ' A 公費分回数 of 0 would otherwise leave a 0 in the units box, set by the branch
                ' above. Both boxes are cleared instead.
                If Val(dt4(i)("公費分回数").ToString) = 0 Then
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If

                Dim 合計i2 As Integer
                合計i2 = Microsoft.VisualBasic.Int(Val(dt4(i)("単位数").ToString) * Val(dt4(i)("公費分回数").ToString))
                If IsDBNull(合計i2) = False Then
                    If Len(CStr(合計i2)) = 5 Then
                        .Cells(23 + i, 95) = Left(合計i2, 1)
                        .Cells(23 + i, 98) = Mid(合計i2, 2, 1)
                        .Cells(23 + i, 101) = Mid(合計i2, 3, 1)
                        .Cells(23 + i, 104) = Mid(合計i2, 4, 1)
                        .Cells(23 + i, 107) = Microsoft.VisualBasic.Right(合計i2, 1)
                    End If
                    If Len(CStr(合計i2)) = 4 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = Left(合計i2, 1)
                        .Cells(23 + i, 101) = Mid(合計i2, 2, 1)
                        .Cells(23 + i, 104) = Mid(合計i2, 3, 1)
                        .Cells(23 + i, 107) = Microsoft.VisualBasic.Right(合計i2, 1)
                    End If
                    If Len(CStr(合計i2)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = Left(合計i2, 1)
                        .Cells(23 + i, 104) = Mid(合計i2, 2, 1)
                        .Cells(23 + i, 107) = Microsoft.VisualBasic.Right(合計i2, 1)
                    End If
                Else
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""
                End If

                ' The remark is written whole into column 110 of the same sheet row.
                .Cells(23 + i, 110) = IIf(IsDBNull(dt4(i)("摘要").ToString), "", dt4(i)("摘要").ToString)

            Next

        End With

        'Microsoft Excel 保存処理
        oEx.DisplayAlerts = False
        ' oEx.Version is a string, and it is compared with 12 through implicit numeric conversion.
        ' The workbook is saved as .xlsx and closed only when this test passes; otherwise no file
        ' is written.
        If oEx.Version >= 12 Then
            Dim SaveBook As String
            SaveBook = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\居宅サービス介護給付費明細書（様式第六の三）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            oEx.ActiveWorkbook.SaveAs(SaveBook)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the workbook points at the new My Documents file, so Close(True) saves
            ' to that file again, not to the template.
            oEx.ActiveWorkbook.Close(True)
        End If
        oEx.DisplayAlerts = True
        ' The COM wrappers are handed to MRComObject from the innermost, the sheet, out to the
        ' workbooks collection. Quit is called next. The Application object is passed last,
        ' because Quit still needs oEx.
        MRComObject(oSheet, False)
        MRComObject(oSheets, False)
        MRComObject(oBook, False)
        MRComObject(oBooks, False)
        oEx.Quit()
        MRComObject(oEx, False)

    End Sub
End Module
