' Fills the facility-service benefit statement spreadsheet (様式第九) for one person and one month,
' and saves it as an .xlsx file in the user's Documents folder. 様式第九1 runs in a fixed order. It
' deletes any earlier output with the same name, starts a hidden Excel, and opens the template. It
' then reads the matching 様式第九 row over OleDb, writes it into the first worksheet one character
' per box, and draws rings over printed choices. Last, it hands the sheet to 帳票作成.様式第九明細書込, saves,
' and always quits Excel in Finally. The person and month come from the open 提供サービス_実績フォロー form,
' and the 利用者登録 form's public-fund text boxes decide which public-fund boxes are filled.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

Partial Module 帳票様式第九作成
    '様式９
    '2015/8/26 start
    Public Sub 様式第九1()
        ' Adapter1 reads the statement header row; Adapter2 reads 介護記録マスタ with the same two keys.
        Dim Adapter1 As OleDbDataAdapter
        Dim Adapter2 As OleDbDataAdapter
        Dim DbConnection As OleDbConnection

        ' Only the first row of Dt1 is read below, so the query must return at least one row for
        ' this person and month; with none, the first Dt1(0) access throws and the Finally block
        ' closes Excel.
        Dim Dt1 As DataTable
        Dim Dt2 As DataTable
        ' objApp, objBooks, objBook and EXWS1 are the Excel references that the Finally block
        ' passes to MRComObject.
        Dim objApp As Excel.Application
        Dim objBooks As Excel.Workbooks
        Dim objBook As Excel.Workbook
        Dim path_yousiki As String

        '2015/8/26 end

        Dim EXWS1 As Excel.Worksheet

        ' WSShapes is reused for every ring drawn on the sheet, and EXShapes holds the sheet's
        ' Shapes collection that AddShape draws into.
        Dim WSShapes As Excel.Shape
        Dim EXShapes As Excel.Shapes

        '2015/8/26 start

        Dim path_out As String
        Dim CLSID As Guid
        '2015/9/7 start
        '上書き保存に変更
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            ' The output name is built from the form's 氏名 and cbo実施年月 text. Deleting an existing
            ' file first lets the later SaveAs create it fresh, so a rerun for the same person and
            ' month replaces the old statement.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        '2015/9/7 start

        'Excel.Application のオブジェクトを取得
        CLSID = New Guid("00024500-0000-0000-C000-000000000046")
        ' Each call starts a new Excel instance through its ProgId, which is kept hidden by
        ' Visible = False below.
        objApp = CType(CreateObject("Excel.Application"), Excel.Application)
        ' The Try begins only after Excel has started, so every failure from here on still reaches
        ' the Finally block, which quits Excel. A failure in Kill or CreateObject above propagates
        ' before any Excel cleanup exists.
        Try

        '「ブック」コレクションを取得
        objBooks = objApp.Workbooks

        'ファイルを開く
        path_yousiki = "C:\介護給付費請求業務体験版\施設サービス介護給付費明細書（様式第九）.xltx"
        ' The template is opened, filled, and then written out with SaveAs under a new name, so
        ' the template file on disk is not changed by this method.
        objBook = objBooks.Open(path_yousiki, , False)

        'Worksheets コレクションを取得
        Dim objSheets As Excel.Sheets
        ' objSheets is not handed to MRComObject in Finally.
        objSheets = objBook.Worksheets

        ' Every cell write and shape below targets this first worksheet through the With block.
        EXWS1 = objSheets(1)

        '2015/8/26 end

        objApp.Visible = False
        '2015/9/7 start

        Const DbName As String = "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"

        ' The Jet 4.0 OLE DB provider is only available to 32-bit processes, so this connection
        ' string needs the program to run as 32-bit.
        DbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbName)


        ' The connection is opened once for both fills and closed before any Excel work starts.
        DbConnection.Open()

        ' データセットする


        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb binds "?" placeholders by position, not by name, so the two AddWithValue calls
        ' must stay in the same order as the placeholders in the SQL text.
        Adapter1 = New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND" & " 整理番号 =?", DbConnection)
        Adapter1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the form's 整理番号 text into a number. Text that does not start with digits
        ' becomes 0, which matches no row and leaves Dt1 empty.
        Adapter1.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dt1 = New DataTable
        Adapter1.Fill(Dt1)

        ' The same month and 整理番号 are used here as for Adapter1, again bound by position.
        Adapter2 = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND" & " 整理番号 =?", DbConnection)
        Adapter2.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Adapter2.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dt2 = New DataTable
        Adapter2.Fill(Dt2)
        ' Closing here frees the database file before the long Excel phase. Both DataTables stay
        ' usable because Fill has already copied the rows.
        DbConnection.Close()

        ' Inside this block, Cells(row, column) writes use fixed template coordinates, and each
        ' box on the printed form is a separate cell a few columns apart.
        With EXWS1


            ' Positions 2, 3, 5 and the last character are copied. A six-character value such as
            ' "H27.08" therefore puts 2, 7, 0, 8 into the four boxes, and positions 1 and 4 are
            ' never shown.
            .Cells(3, 113) = IIf(IsDBNull(Dt1(0).Item("実施年月").ToString) = True, "", Mid(Dt1(0).Item("実施年月").ToString, 2, 1))
            .Cells(3, 117) = IIf(IsDBNull(Dt1(0).Item("実施年月").ToString) = True, "", Mid(Dt1(0).Item("実施年月").ToString, 3, 1))
            .Cells(3, 129) = IIf(IsDBNull(Dt1(0).Item("実施年月").ToString) = True, "", Mid(Dt1(0).Item("実施年月").ToString, 5, 1))
            .Cells(3, 133) = IIf(IsDBNull(Dt1(0).Item("実施年月").ToString) = True, "", Right(Dt1(0).Item("実施年月").ToString, 1))

            ' The 利用者登録 form's current text decides whether these boxes are written at all. The
            ' digits themselves come from Dt1, eight boxes five columns apart from column 24 to
            ' 59.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Left, then Mid positions 2 to 7, then Right fill the eight boxes. A value longer
                ' than eight characters loses its eighth character, because the last box takes the
                ' final character.
                .Cells(3, 24) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Left(Dt1(0).Item("公費1負担者番号").ToString, 1))
                .Cells(3, 29) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 2, 1))
                .Cells(3, 34) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 3, 1))
                .Cells(3, 39) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 4, 1))
                .Cells(3, 44) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 5, 1))
                .Cells(3, 49) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 6, 1))
                .Cells(3, 54) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1負担者番号").ToString, 7, 1))
                .Cells(3, 59) = IIf(IsDBNull(Dt1(0).Item("公費1負担者番号").ToString) = True, "", Right(Dt1(0).Item("公費1負担者番号").ToString, 1))
            End If

            ' The same form-text check as above gates the recipient number, which spreads over
            ' seven boxes, columns 24 to 54 on row 4.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then

                .Cells(4, 24) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Left(Dt1(0).Item("公費1受給者番号").ToString, 1))
                .Cells(4, 29) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1受給者番号").ToString, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1受給者番号").ToString, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1受給者番号").ToString, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1受給者番号").ToString, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Mid(Dt1(0).Item("公費1受給者番号").ToString, 6, 1))
                .Cells(4, 54) = IIf(IsDBNull(Dt1(0).Item("公費1受給者番号").ToString) = True, "", Right(Dt1(0).Item("公費1受給者番号").ToString, 1))
            End If

            ' The six-character insurer number spreads over boxes four columns apart, from 121 to
            ' 141 on row 5.
            .Cells(5, 121) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Left(Dt1(0).Item("保険者番号").ToString, 1))
            .Cells(5, 125) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Mid(Dt1(0).Item("保険者番号").ToString, 2, 1))
            .Cells(5, 129) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Mid(Dt1(0).Item("保険者番号").ToString, 3, 1))
            .Cells(5, 133) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Mid(Dt1(0).Item("保険者番号").ToString, 4, 1))
            .Cells(5, 137) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Mid(Dt1(0).Item("保険者番号").ToString, 5, 1))
            .Cells(5, 141) = IIf(IsDBNull(Dt1(0).Item("保険者番号").ToString) = True, "", Right(Dt1(0).Item("保険者番号").ToString, 1))

            ' The ten-character insured-person number fills columns 21 to 66, five apart, on row
            ' 7.
            .Cells(7, 21) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Left(Dt1(0).Item("被保険者番号").ToString, 1))
            .Cells(7, 26) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 2, 1))
            .Cells(7, 31) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 3, 1))
            .Cells(7, 36) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 4, 1))
            .Cells(7, 41) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 5, 1))
            .Cells(7, 46) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 6, 1))
            .Cells(7, 51) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 7, 1))
            .Cells(7, 56) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 8, 1))
            .Cells(7, 61) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Mid(Dt1(0).Item("被保険者番号").ToString, 9, 1))
            .Cells(7, 66) = IIf(IsDBNull(Dt1(0).Item("被保険者番号").ToString) = True, "", Right(Dt1(0).Item("被保険者番号").ToString, 1))

            ' フリガナ and 氏名 are written whole into single cells instead of one character per box.
            .Cells(9, 21) = IIf(IsDBNull(Dt1(0).Item("フリガナ").ToString) = True, "", Dt1(0).Item("フリガナ").ToString)

            .Cells(10, 21) = IIf(IsDBNull(Dt1(0).Item("氏名").ToString) = True, "", Dt1(0).Item("氏名").ToString)

            ' Each AddShape call below adds a new shape to this collection. Running the method
            ' twice on the same sheet would stack rings, but each run starts from the unfilled
            ' template.
            EXShapes = EXWS1.Shapes

            ' The era letter of 生年月日 is shown by drawing a 12 by 12 point unfilled ring at a fixed
            ' position over the printed era name. AddShape takes left, top, width and height in
            ' points. A letter other than M, T or S draws no ring.
            If Left(Dt1(0).Item("生年月日").ToString, 1) = "M" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 75, 126.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                ' Scheme color 0 and a 0.75 point line give the thin outline used for every ring
                ' in this method.
                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            If Left(Dt1(0).Item("生年月日").ToString, 1) = "T" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 108, 126.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            If Left(Dt1(0).Item("生年月日").ToString, 1) = "S" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 141.75, 126.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            ' Birth date digits come from positions 2, 3, 5, 6, 8 and the last character. For
            ' "S45.06.07" that gives 4, 5, 0, 6, 0, 7, while the letter S selects the ring above
            ' instead of being written.
            .Cells(13, 21) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Mid(Dt1(0).Item("生年月日").ToString, 2, 1))
            .Cells(13, 24) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Mid(Dt1(0).Item("生年月日").ToString, 3, 1))
            .Cells(13, 30) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Mid(Dt1(0).Item("生年月日").ToString, 5, 1))
            .Cells(13, 33) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Mid(Dt1(0).Item("生年月日").ToString, 6, 1))
            .Cells(13, 39) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Mid(Dt1(0).Item("生年月日").ToString, 8, 1))
            .Cells(13, 42) = IIf(IsDBNull(Dt1(0).Item("生年月日").ToString) = True, "", Right(Dt1(0).Item("生年月日").ToString, 1))

            EXShapes = EXWS1.Shapes

            ' The sex is matched exactly against 男 and 女. Any other text, including an empty one,
            ' draws no ring.
            If Dt1(0).Item("性別").ToString = "男" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198, 132.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            If Dt1(0).Item("性別").ToString = "女" Then
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 132.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            EXShapes = EXWS1.Shapes

            ' Each care level writes the matching label text into cell (14, 21) and then rings one
            ' number on it. Level 1 of both 要支援 and 要介護 shares the left position 135.75, level 2
            ' shares 156, and 3 to 5 step right to 219. An unmatched value leaves the template's
            ' own label and draws nothing.
            If Dt1(0).Item("要介護状態区分").ToString = "要支援1" Then

                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            ' The duplicate write puts the same text in the same cell, so the result is the same
            ' as a single write.
            If Dt1(0).Item("要介護状態区分").ToString = "要支援2" Then
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If


            If Dt1(0).Item("要介護状態区分").ToString = "要介護1" Then

                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            If Dt1(0).Item("要介護状態区分").ToString = "要介護2" Then
                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            If Dt1(0).Item("要介護状態区分").ToString = "要介護3" Then

                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            If Dt1(0).Item("要介護状態区分").ToString = "要介護4" Then

                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            If Dt1(0).Item("要介護状態区分").ToString = "要介護5" Then

                .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 219, 158.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If

            ' Certification start and end dates use the same position pattern as the birth date
            ' (2, 3, 5, 6, 8, last), and their era letter is not shown.
            .Cells(15, 28) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間開始").ToString, 2, 1))
            .Cells(15, 32) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間開始").ToString, 3, 1))
            .Cells(15, 40) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間開始").ToString, 5, 1))
            .Cells(15, 44) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間開始").ToString, 6, 1))
            .Cells(15, 52) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間開始").ToString, 8, 1))
            .Cells(15, 56) = IIf(IsDBNull(Dt1(0).Item("認定有効期間開始").ToString) = True, "", Right(Dt1(0).Item("認定有効期間開始").ToString, 1))

            .Cells(16, 28) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間終了").ToString, 2, 1))
            .Cells(16, 32) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間終了").ToString, 3, 1))
            .Cells(16, 40) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間終了").ToString, 5, 1))
            .Cells(16, 44) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間終了").ToString, 6, 1))
            .Cells(16, 52) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Mid(Dt1(0).Item("認定有効期間終了").ToString, 8, 1))
            .Cells(16, 56) = IIf(IsDBNull(Dt1(0).Item("認定有効期間終了").ToString) = True, "", Right(Dt1(0).Item("認定有効期間終了").ToString, 1))

            ' The ten-character provider number fills columns 95 to 140, five apart, on row 7.
            .Cells(7, 95) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Left(Dt1(0).Item("請求事業者事業所番号").ToString, 1))
            .Cells(7, 100) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 2, 1))
            .Cells(7, 105) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 3, 1))
            .Cells(7, 110) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 4, 1))
            .Cells(7, 115) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 5, 1))
            .Cells(7, 120) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 6, 1))
            .Cells(7, 125) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 7, 1))
            .Cells(7, 130) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 8, 1))
            .Cells(7, 135) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者事業所番号").ToString, 9, 1))
            .Cells(7, 140) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所番号").ToString) = True, "", Right(Dt1(0).Item("請求事業者事業所番号").ToString, 1))


            ' The provider name, address and contact are each written whole into one cell.
            .Cells(9, 95) = IIf(IsDBNull(Dt1(0).Item("請求事業者事業所名称").ToString) = True, "", Dt1(0).Item("請求事業者事業所名称").ToString)

            ' The stored "123-4567" gives characters 1–3 and 5–8; the hyphen takes no box. Column 111
            ' is skipped between the third and fourth digits.
            .Cells(11, 99) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Left(Dt1(0).Item("請求事業者郵便番号").ToString, 1))
            .Cells(11, 103) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者郵便番号").ToString, 2, 1))
            .Cells(11, 107) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者郵便番号").ToString, 3, 1))
            .Cells(11, 115) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者郵便番号").ToString, 5, 1))
            .Cells(11, 119) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者郵便番号").ToString, 6, 1))
            .Cells(11, 123) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(Dt1(0).Item("請求事業者郵便番号").ToString, 7, 1))
            .Cells(11, 127) = IIf(IsDBNull(Dt1(0).Item("請求事業者郵便番号").ToString) = True, "", Right(Dt1(0).Item("請求事業者郵便番号").ToString, 1))


            ' The address goes whole into cell (12, 95).
            .Cells(12, 95) = IIf(IsDBNull(Dt1(0).Item("請求事業者所在地").ToString) = True, "", Dt1(0).Item("請求事業者所在地").ToString)

            ' The contact goes whole into cell (15, 108).
            .Cells(15, 108) = IIf(IsDBNull(Dt1(0).Item("請求事業者連絡先").ToString) = True, "", Dt1(0).Item("請求事業者連絡先").ToString)

            ' Here IsDBNull tests the field itself. A null admission date therefore leaves its six
            ' boxes as the template has them, while a present date is split like the birth date.
            If IsDBNull(Dt1(0).Item("入所年月日")) = False Then
                .Cells(18, 16) = Mid(Dt1(0).Item("入所年月日").ToString, 2, 1)
                .Cells(18, 19) = Mid(Dt1(0).Item("入所年月日").ToString, 3, 1)
                .Cells(18, 25) = Mid(Dt1(0).Item("入所年月日").ToString, 5, 1)
                .Cells(18, 28) = Mid(Dt1(0).Item("入所年月日").ToString, 6, 1)
                .Cells(18, 34) = Mid(Dt1(0).Item("入所年月日").ToString, 8, 1)
                .Cells(18, 37) = Right(Dt1(0).Item("入所年月日").ToString, 1)

            End If

            ' The discharge date uses the same guard and positions as the admission date, in
            ' columns 52 to 73.
            If IsDBNull(Dt1(0).Item("退所年月日")) = False Then
                .Cells(18, 52) = Mid(Dt1(0).Item("退所年月日").ToString, 2, 1)
                .Cells(18, 55) = Mid(Dt1(0).Item("退所年月日").ToString, 3, 1)
                .Cells(18, 61) = Mid(Dt1(0).Item("退所年月日").ToString, 5, 1)
                .Cells(18, 64) = Mid(Dt1(0).Item("退所年月日").ToString, 6, 1)
                .Cells(18, 70) = Mid(Dt1(0).Item("退所年月日").ToString, 8, 1)
                .Cells(18, 73) = Right(Dt1(0).Item("退所年月日").ToString, 1)

            End If

            ' Day counts are right-aligned into two boxes. "7" gives an empty tens box and 7, and
            ' "31" gives 3 and 1. A value of zero or non-numeric text leaves both boxes untouched.
            If Val(Dt1(0).Item("入所実日数").ToString.ToString) > 0 Then
                .Cells(18, 97) = IIf(Len(Dt1(0).Item("入所実日数").ToString) = 2, Left(Dt1(0).Item("入所実日数").ToString, 1), "")
                .Cells(18, 100) = Right(Dt1(0).Item("入所実日数").ToString, 1)
            End If

            ' Overnight-stay days are written without a zero check, so "0" prints 0 in the ones
            ' box. A value longer than two characters shows only its last digit.
            .Cells(18, 114) = IIf(Len(Dt1(0).Item("外泊日数").ToString) = 2, Left(Dt1(0).Item("外泊日数").ToString, 1), "")
            .Cells(18, 117) = Right(Dt1(0).Item("外泊日数").ToString, 1)


            ' The pre-admission code 1 to 8 picks one ring position. Codes 1 to 4 sit on the line
            ' at top 230, and 5 to 8 on the line at 239.25. Any other value draws no ring.
            If Dt1(0).Item("入所前の状況").ToString.ToString = "1" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 260.25, 230, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("入所前の状況").ToString.ToString = "2" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 283.5, 230, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("入所前の状況").ToString.ToString = "3" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 319.5, 230, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("入所前の状況").ToString.ToString = "4" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 384, 230, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            If Dt1(0).Item("入所前の状況").ToString.ToString = "5" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 260.25, 239.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If

            If Dt1(0).Item("入所前の状況").ToString.ToString = "6" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 331.5, 239.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("入所前の状況").ToString.ToString = "7" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 422.25, 239.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("入所前の状況").ToString.ToString = "8" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 500.5, 239.25, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If


            ' The post-discharge code 1 to 8 picks one ring position along the line at top 257.75.
            ' Any other value draws no ring.
            If Dt1(0).Item("退所後の状況").ToString.ToString = "1" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 75.75, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "2" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 104.25, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "3" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 165, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "4" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 192.75, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "5" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 228, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "6" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 321, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75

            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "7" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 416.25, 257.75, 12, 12)
                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 0.75
            End If
            If Dt1(0).Item("退所後の状況").ToString.ToString = "8" Then

                WSShapes = EXShapes.AddShape(MsoAutoShapeType.msoShapeOval, 511.5, 257.75, 12, 12)

                WSShapes.Fill.Visible = MsoTriState.msoFalse

                WSShapes.Line.ForeColor.SchemeColor = 0
                WSShapes.Line.Weight = 1
            End If

            ' Totals are right-aligned into six boxes by the value's length. For "12345" the boxes
            ' from column 25 to 50 get "", 1, 2, 3, 4, 5. A value longer than six characters fills
            ' only the last box, with its final digit.
            If IsDBNull(Dt1(0).Item("単位数合計保険分")) = False Then

                .Cells(48, 25) = IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 6, Left(Dt1(0).Item("単位数合計保険分").ToString, 1), "")
                .Cells(48, 30) = IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 6, Mid(Dt1(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 5, Left(Dt1(0).Item("単位数合計保険分").ToString, 1), ""))
                .Cells(48, 35) = IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 6, Mid(Dt1(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 5, Mid(Dt1(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 4, Left(Dt1(0).Item("単位数合計保険分").ToString, 1), "")))
                .Cells(48, 40) = IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 6, Mid(Dt1(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 5, Mid(Dt1(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 4, Mid(Dt1(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 3, Left(Dt1(0).Item("単位数合計保険分").ToString, 1), ""))))
                .Cells(48, 45) = IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 6, Mid(Dt1(0).Item("単位数合計保険分").ToString, 5, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 5, Mid(Dt1(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 4, Mid(Dt1(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 3, Mid(Dt1(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計保険分").ToString) = 2, Left(Dt1(0).Item("単位数合計保険分").ToString, 1), "")))))
                .Cells(48, 50) = Right(Dt1(0).Item("単位数合計保険分").ToString, 1)

            End If

            ' The public-share total uses the same right-aligned layout in columns 55 to 80.
            If IsDBNull(Dt1(0).Item("単位数合計公費分")) = False Then
                .Cells(48, 55) = IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 6, Left(Dt1(0).Item("単位数合計公費分").ToString, 1), "")
                .Cells(48, 60) = IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 6, Mid(Dt1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 5, Left(Dt1(0).Item("単位数合計公費分").ToString, 1), ""))
                .Cells(48, 65) = IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 6, Mid(Dt1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 5, Mid(Dt1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 4, Left(Dt1(0).Item("単位数合計公費分").ToString, 1), "")))
                .Cells(48, 70) = IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 6, Mid(Dt1(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 5, Mid(Dt1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 4, Mid(Dt1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 3, Left(Dt1(0).Item("単位数合計公費分").ToString, 1), ""))))
                .Cells(48, 75) = IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 6, Mid(Dt1(0).Item("単位数合計公費分").ToString, 5, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 5, Mid(Dt1(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 4, Mid(Dt1(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 3, Mid(Dt1(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("単位数合計公費分").ToString) = 2, Left(Dt1(0).Item("単位数合計公費分").ToString, 1), "")))))

                ' With Option Strict Off, the string is compared with 0 as a number. A zero total
                ' leaves the ones box empty instead of printing 0.
                .Cells(48, 80) = IIf(Dt1(0).Item("単位数合計公費分").ToString = 0, "", Right(Dt1(0).Item("単位数合計公費分").ToString, 1))
            End If


            ' The insurance-side specific-treatment total uses the six-box layout in columns 85 to
            ' 110, and a zero total likewise shows an empty last box.
            If IsDBNull(Dt1(0).Item("保険分特定治療単位数合計")) = False Then
                .Cells(48, 85) = IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 6, Left(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1), "")
                .Cells(48, 90) = IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 5, Left(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1), ""))
                .Cells(48, 95) = IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 4, Left(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1), "")))
                .Cells(48, 100) = IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 3, Left(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1), ""))))
                .Cells(48, 105) = IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 5, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 3, Mid(Dt1(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療単位数合計").ToString) = 2, Left(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1), "")))))

                .Cells(48, 110) = IIf(Dt1(0).Item("保険分特定治療単位数合計").ToString = 0, "", Right(Dt1(0).Item("保険分特定治療単位数合計").ToString, 1))

            End If


            ' The public-side specific-treatment total uses the six-box layout in columns 115 to
            ' 140.
            If IsDBNull(Dt1(0).Item("公費分特定治療単位数合計")) = False Then
                .Cells(48, 115) = IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 6, Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1), "")
                .Cells(48, 120) = IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 5, Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1), ""))
                .Cells(48, 125) = IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 4, Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1), "")))
                .Cells(48, 130) = IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 3, Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1), ""))))
                .Cells(48, 135) = IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 5, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 3, Mid(Dt1(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療単位数合計").ToString) = 2, Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1), "")))))

                .Cells(48, 140) = IIf(Dt1(0).Item("公費分特定治療単位数合計").ToString = 0, "", Right(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1))

            End If

            ' This runs after the block above. Any value whose first character is "0" blanks all
            ' six boxes again, so a zero total prints nothing at all.
            If IsDBNull(Dt1(0).Item("公費分特定治療単位数合計").ToString) = True Or Left(Dt1(0).Item("公費分特定治療単位数合計").ToString, 1) = "0" Then
                .Cells(48, 115) = ""
                .Cells(48, 120) = ""
                .Cells(48, 125) = ""
                .Cells(48, 130) = ""
                .Cells(48, 135) = ""
                .Cells(48, 140) = ""
            End If


            ' The unit price is laid out as two whole digits plus two decimals. "10.45" gives 1,
            ' 0, 4, 5, "10.9" gives 1, 0, 9, 0, and "10" gives 1, 0, 0, 0. Position 3 (the point)
            ' is skipped.
            If IsDBNull(Dt1(0).Item("単位数単価保険分").ToString.ToString) = False Then

                .Cells(49, 25) = Left(Dt1(0).Item("単位数単価保険分").ToString, 1)
                .Cells(49, 30) = Mid(Dt1(0).Item("単位数単価保険分").ToString, 2, 1)
                .Cells(49, 35) = IIf(Len(Dt1(0).Item("単位数単価保険分").ToString) = 2, 0, Mid(Dt1(0).Item("単位数単価保険分").ToString, 4, 1))
                .Cells(49, 40) = IIf(Len(Dt1(0).Item("単位数単価保険分").ToString) = 4, 0, Right(Dt1(0).Item("単位数単価保険分").ToString, 1))

            End If


            ' The benefit rate goes into three boxes. 90 gives "", 9, 0, and 100 gives 1, 0, 0,
            ' because "100" is not below 100 and so the middle box takes 0. The comparisons with
            ' 100 are numeric because Option Strict is Off.
            .Cells(50, 25) = IIf(Dt1(0).Item("保険給付率").ToString = 100, 1, "")
            .Cells(50, 30) = IIf(Dt1(0).Item("保険給付率").ToString < 100, Left(Dt1(0).Item("保険給付率").ToString, 1), 0)
            .Cells(50, 35) = Right(Dt1(0).Item("保険給付率").ToString, 1)

            ' Public-fund rates are written only when the matching recipient box on the 利用者登録 form
            ' holds text. The three checks read the first, second and third recipient boxes in
            ' turn, each for its own rate column.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then

                .Cells(50, 55) = IIf(Dt1(0).Item("公費1給付率").ToString = 100, 1, "")
                .Cells(50, 60) = IIf(Dt1(0).Item("公費1給付率").ToString < 100, Left(Dt1(0).Item("公費1給付率").ToString, 1), 0)
                .Cells(50, 65) = Right(Dt1(0).Item("公費1給付率").ToString, 1)

            End If
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                .Cells(50, 85) = IIf(Dt1(0).Item("保険分特定治療給付率").ToString = 100, 1, "")
                .Cells(50, 90) = IIf(Dt1(0).Item("保険分特定治療給付率").ToString < 100, Left(Dt1(0).Item("保険分特定治療給付率").ToString, 1), 0)
                .Cells(50, 95) = Right(Dt1(0).Item("保険分特定治療給付率").ToString, 1)

            End If
            If 利用者登録.txt公費3受給者番号.Text <> "" Then

                .Cells(50, 115) = IIf(Dt1(0).Item("公費分特定治療給付率").ToString = 100, 1, "")
                .Cells(50, 120) = IIf(Dt1(0).Item("公費分特定治療給付率").ToString < 100, Left(Dt1(0).Item("公費分特定治療給付率").ToString, 1), 0)
                .Cells(50, 125) = Right(Dt1(0).Item("公費分特定治療給付率").ToString, 1)


            End If

            ' Claim amounts use the same six-box right alignment as the unit totals. The insurance
            ' claim prints its last digit even when the value is 0.
            If IsDBNull(Dt1(0).Item("請求額保険分")) = False Then
                .Cells(51, 25) = IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 6, Left(Dt1(0).Item("請求額保険分").ToString, 1), "")
                .Cells(51, 30) = IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 6, Mid(Dt1(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 5, Left(Dt1(0).Item("請求額保険分").ToString, 1), ""))
                .Cells(51, 35) = IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 6, Mid(Dt1(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 5, Mid(Dt1(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 4, Left(Dt1(0).Item("請求額保険分").ToString, 1), "")))
                .Cells(51, 40) = IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 6, Mid(Dt1(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 5, Mid(Dt1(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 4, Mid(Dt1(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 3, Left(Dt1(0).Item("請求額保険分").ToString, 1), ""))))
                .Cells(51, 45) = IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 6, Mid(Dt1(0).Item("請求額保険分").ToString, 5, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 5, Mid(Dt1(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 4, Mid(Dt1(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 3, Mid(Dt1(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額保険分").ToString) = 2, Left(Dt1(0).Item("請求額保険分").ToString, 1), "")))))
                .Cells(51, 50) = Right(Dt1(0).Item("請求額保険分").ToString, 1)
            End If


            ' The public claim uses the six-box layout in columns 55 to 80 and, like the insurance
            ' claim, prints its last digit even for 0.
            If IsDBNull(Dt1(0).Item("請求額公費分")) = False Then
                .Cells(51, 55) = IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 6, Left(Dt1(0).Item("請求額公費分").ToString, 1), "")
                .Cells(51, 60) = IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 6, Mid(Dt1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 5, Left(Dt1(0).Item("請求額公費分").ToString, 1), ""))
                .Cells(51, 65) = IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 6, Mid(Dt1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 5, Mid(Dt1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 4, Left(Dt1(0).Item("請求額公費分").ToString, 1), "")))
                .Cells(51, 70) = IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 6, Mid(Dt1(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 5, Mid(Dt1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 4, Mid(Dt1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 3, Left(Dt1(0).Item("請求額公費分").ToString, 1), ""))))
                .Cells(51, 75) = IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 6, Mid(Dt1(0).Item("請求額公費分").ToString, 5, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 5, Mid(Dt1(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 4, Mid(Dt1(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 3, Mid(Dt1(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("請求額公費分").ToString) = 2, Left(Dt1(0).Item("請求額公費分").ToString, 1), "")))))
                .Cells(51, 80) = Right(Dt1(0).Item("請求額公費分").ToString, 1)
            End If

            ' The insurance-side specific-treatment claim uses columns 85 to 110, and a zero claim
            ' shows an empty last box.
            If IsDBNull(Dt1(0).Item("保険分特定治療請求額")) = False Then
                .Cells(51, 85) = IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 6, Left(Dt1(0).Item("保険分特定治療請求額").ToString, 1), "")
                .Cells(51, 90) = IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 5, Left(Dt1(0).Item("保険分特定治療請求額").ToString, 1), ""))
                .Cells(51, 95) = IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 4, Left(Dt1(0).Item("保険分特定治療請求額").ToString, 1), "")))
                .Cells(51, 100) = IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 4, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 3, Left(Dt1(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                .Cells(51, 105) = IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 4, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 3, Mid(Dt1(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("保険分特定治療請求額").ToString) = 2, Left(Dt1(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                .Cells(51, 110) = IIf(Dt1(0).Item("保険分特定治療請求額").ToString = 0, "", Right(Dt1(0).Item("保険分特定治療請求額").ToString, 1))
            End If

            If IsDBNull(Dt1(0).Item("公費分特定治療請求額")) = False Then
                ' Cell (45, 112) is read as it stands at this point, before 帳票作成.様式第九明細書込 runs.
                ' When it is empty, the six public specific-treatment claim boxes are blanked
                ' instead of filled.
                If .Cells(45, 112).value = "" Then
                    .Cells(51, 115) = ""
                    .Cells(51, 120) = ""
                    .Cells(51, 125) = ""
                    .Cells(51, 130) = ""
                    .Cells(51, 135) = ""
                    .Cells(51, 140) = ""
                Else
                    .Cells(51, 115) = IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 6, Left(Dt1(0).Item("公費分特定治療請求額").ToString, 1), "")
                    .Cells(51, 120) = IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 5, Left(Dt1(0).Item("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(51, 125) = IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 4, Left(Dt1(0).Item("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(51, 130) = IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 4, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 3, Left(Dt1(0).Item("公費分特定治療請求額").ToString, 1), ""))))

                    .Cells(51, 135) = IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 6, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 5, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 5, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 4, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 3, Mid(Dt1(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(Dt1(0).Item("公費分特定治療請求額").ToString) = 2, Left(Dt1(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(51, 140) = IIf(Dt1(0).Item("公費分特定治療請求額").ToString = 0, "", Right(Dt1(0).Item("公費分特定治療請求額").ToString, 1))

                End If
            End If


            ' The stored 利用者負担額保険分 only decides whether this row is written, while the printed
            ' figure is computed. XT is units × unit price, minus the insurance claim, the public
            ' claim and the public user share, truncated by Int. For example, 1000 × 10.45 − 9405
            ' − 0 − 0 gives 1045.
            If IsDBNull(Dt1(0).Item("利用者負担額保険分")) = False Then

                XT = Int(IIf(IsDBNull(Dt1(0).Item("単位数合計保険分").ToString.ToString) = True, 0, Val(Dt1(0).Item("単位数合計保険分").ToString.ToString)) * IIf(IsDBNull(Dt1(0).Item("単位数単価保険分").ToString) = True, 0, Dt1(0).Item("単位数単価保険分").ToString) - IIf(IsDBNull(Dt1(0).Item("請求額保険分").ToString.ToString) = True, 0, Val(Dt1(0).Item("請求額保険分").ToString.ToString)) - IIf(IsDBNull(Dt1(0).Item("請求額公費分").ToString.ToString) = True, 0, Val(Dt1(0).Item("請求額公費分").ToString.ToString)) - IIf(IsDBNull(Dt1(0).Item("利用者負担額公費分").ToString.ToString) = True, 0, Val(Dt1(0).Item("利用者負担額公費分").ToString.ToString)))

                ' XT is right-aligned by the length of its text, so 1045 fills columns 35 to 50
                ' with 1, 0, 4, 5. A negative result includes its minus sign in the length and in
                ' the boxes.
                .Cells(52, 25) = IIf(Len(CStr(XT)) = 6, Left(XT, 1), "")
                .Cells(52, 30) = IIf(Len(CStr(XT)) = 6, Mid(XT, 2, 1), IIf(Len(CStr(XT)) = 5, Left(XT, 1), ""))
                .Cells(52, 35) = IIf(Len(CStr(XT)) = 6, Mid(XT, 3, 1), IIf(Len(CStr(XT)) = 5, Mid(XT, 2, 1), IIf(Len(CStr(XT)) = 4, Left(XT, 1), "")))
                .Cells(52, 40) = IIf(Len(CStr(XT)) = 6, Mid(XT, 4, 1), IIf(Len(CStr(XT)) = 5, Mid(XT, 3, 1), IIf(Len(CStr(XT)) = 4, Mid(XT, 2, 1), IIf(Len(CStr(XT)) = 3, Left(XT, 1), ""))))
                .Cells(52, 45) = IIf(Len(CStr(XT)) = 6, Mid(XT, 5, 1), IIf(Len(CStr(XT)) = 5, Mid(XT, 4, 1), IIf(Len(CStr(XT)) = 4, Mid(XT, 3, 1), IIf(Len(CStr(XT)) = 3, Mid(XT, 2, 1), IIf(Len(CStr(XT)) = 2, Left(XT, 1), "")))))
                .Cells(52, 50) = Right(XT, 1)

            End If

            ' The public user share uses the six-box layout in columns 55 to 80.
            If IsDBNull(Dt1(0).Item("利用者負担額公費分")) = False Then
                .Cells(52, 55) = IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 6, Left(Dt1(0).Item("利用者負担額公費分").ToString, 1), "")
                .Cells(52, 60) = IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 6, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 5, Left(Dt1(0).Item("利用者負担額公費分").ToString, 1), ""))
                .Cells(52, 65) = IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 6, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 5, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 4, Left(Dt1(0).Item("利用者負担額公費分").ToString, 1), "")))
                .Cells(52, 70) = IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 6, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 5, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 4, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 3, Left(Dt1(0).Item("利用者負担額公費分").ToString, 1), ""))))
                .Cells(52, 75) = IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 6, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 5, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 4, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 3, Mid(Dt1(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(Dt1(0).Item("利用者負担額公費分").ToString) = 2, Left(Dt1(0).Item("利用者負担額公費分").ToString, 1), "")))))
                ' Unlike the other totals, a zero share prints 0 in the ones box rather than
                ' leaving it blank.
                .Cells(52, 80) = IIf(Dt1(0).Item("利用者負担額公費分").ToString = 0, 0, Right(Dt1(0).Item("利用者負担額公費分").ToString, 1))

            End If

            帳票作成.様式第九明細書込(EXWS1)
        End With

        ' Alerts are switched off so that SaveAs and Close run without any dialog in the hidden
        ' instance.
        objApp.DisplayAlerts = False
        ' Version is compared as a number under Option Strict Off. On versions below 12, the
        ' workbook is neither saved nor closed here, and the cursor is not reset.
        If objApp.Version >= 12 Then
            ' This path must stay identical to the one deleted at the start, or an old file with
            ' this name would be left behind.
            path_out = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            'ファイルに保存(2007対応
            objApp.ActiveWorkbook.SaveAs(path_out)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' ActiveWorkbook is the one workbook this instance opened. Close(True) saves again to
            ' the path just written before closing.
            objApp.ActiveWorkbook.Close(True)
        End If
        ' DisplayAlerts is turned off again in Finally before Quit, so the setting restored here
        ' lasts only until cleanup.
        objApp.DisplayAlerts = True
        Finally
            ' With alerts off, Quit cannot stop on a save prompt for a workbook left open after an
            ' exception.
            objApp.DisplayAlerts = False
            帳票様式第九複数公費3作成.MRComObject(EXWS1)
            帳票様式第九複数公費3作成.MRComObject(objBook)
            帳票様式第九複数公費3作成.MRComObject(objBooks)
            ' Quit runs after the sheet, workbook and collection references have been handed to
            ' MRComObject, and the application reference is passed last.
            objApp.Quit()
            帳票様式第九複数公費3作成.MRComObject(objApp)
        End Try
    End Sub

End Module
