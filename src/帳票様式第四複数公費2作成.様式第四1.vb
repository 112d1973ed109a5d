' Fills an Excel copy of a two-block care benefit statement form for the person and month chosen
' on the 提供サービス_実績フォロー form, and saves it under My Documents. One record is read from the 様式第四
' table of a local Access database through OleDb. Its values are written a character at a time
' into fixed cells, and choices such as birth era, sex and care level are marked by drawing
' unfilled ovals over the printed options. Each field goes into an upper block and again into a
' lower block 64 rows and 801.75 points further down. The public-expense numbers are the
' exception: the upper block gets set 1 and the lower block set 2.
Option Explicit On
Option Strict Off

Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Module 帳票様式第四複数公費2作成

    ''' <summary>
    ''' The form's 氏名 and cbo実施年月 build the output file name, and cbo実施年月 and txt整理番号 select the
    ''' database row. The steps run in a fixed order: delete any earlier output, open the template,
    ''' query, fill cells and shapes, save, then clean up in Finally.
    ''' </summary>
    Public Sub 様式第四1()

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dtSam As DataTable
        Dim oExcel As Excel.Application
        Dim oBook As Excel.Workbook
        Dim oBooks As Excel.Workbooks
        Dim strFileName As String
        Dim sh As Excel.Worksheet
        Dim shs As Excel.Sheets
        Dim shp As Excel.Shape
        Dim shps As Excel.Shapes
        ' Each of the loop counters from i to ff drives a loop of two passes, where pass 1 fills
        ' the upper block and pass 2 the lower block.
        Dim i As Integer
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim aa As Integer
        Dim bb As Integer
        Dim cc As Integer
        Dim dd As Integer
        Dim ee As Integer
        Dim ff As Integer

        Dim strExcelBook As String
        ' The name is My Documents plus the form title, the person's name and the month, so there
        ' is one file per person and month. The same string is built again before SaveAs, so both
        ' places must change together.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        oExcel = New Excel.Application()
        Try

        oBooks = oExcel.Workbooks
        strFileName = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第四複数公費）.xltx"
        oBook = oBooks.Open(strFileName, , False)
        shs = oBook.Worksheets
        sh = shs.Item(1)

        oExcel.Visible = False

        '***** データベースオープン
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb binds "?" placeholders by position, not by name, so the month parameter must stay
        ' first and the reference number second.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits only: "12a" becomes 12, and text with no leading digits becomes
        ' 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' Every read below uses only the first returned row. If the query finds no row, the first
        ' read fails and control goes straight to Finally, so nothing is saved.
        dtSam = New DataTable()
        ' DataAdapterの内容をDataTableに追加
        da.Fill(dtSam)

        ' Cells are addressed as (row, column). Upper-block row r becomes r + 64 in the lower
        ' block, so row 3 becomes 3 + 64 × (2 − 1) = 67.
        With sh

            For i = 1 To 2

                ' The month fills four cells from characters 2, 3, 5 and the last, skipping
                ' characters 1 and 4. For a six-character value, characters 2, 3, 5 and 6 go to
                ' columns 113, 117, 129 and 133. A null column reaches Mid as empty text, so the
                ' cell gets an empty string.
                .Cells(CInt(3 + 64 * (i - 1)), 113) = IIf(IsDBNull(dtSam(0).Item("実施年月").ToString()) = True, "", Mid(dtSam(0).Item("実施年月").ToString(), 2, 1))
                .Cells(CInt(3 + 64 * (i - 1)), 117) = IIf(IsDBNull(dtSam(0).Item("実施年月").ToString()) = True, "", Mid(dtSam(0).Item("実施年月").ToString(), 3, 1))
                .Cells(CInt(3 + 64 * (i - 1)), 129) = IIf(IsDBNull(dtSam(0).Item("実施年月").ToString()) = True, "", Mid(dtSam(0).Item("実施年月").ToString(), 5, 1))
                .Cells(CInt(3 + 64 * (i - 1)), 133) = IIf(IsDBNull(dtSam(0).Item("実施年月").ToString()) = True, "", Right(dtSam(0).Item("実施年月").ToString(), 1))
            Next i

            ' Here the pass number chooses the data. Pass 1 writes 公費1負担者番号 into row 3, and pass 2
            ' writes 公費2負担者番号 into row 67.
            For w = 1 To 2

                If w = 1 Then
                    ' Eight characters go to columns 24 to 59, five apart. The last cell always
                    ' uses Right, so a shorter value repeats a character: with six characters, Mid
                    ' at 7 gives empty text and column 59 gets the sixth character again.
                    .Cells(CInt(3 + 64 * (w - 1)), 24) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Left(dtSam(0).Item("公費1負担者番号").ToString(), 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 29) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 2, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 34) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 3, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 39) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 4, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 44) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 5, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 49) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 6, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 54) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1負担者番号").ToString(), 7, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 59) = IIf(IsDBNull(dtSam(0).Item("公費1負担者番号").ToString()) = True, "", Right(dtSam(0).Item("公費1負担者番号").ToString(), 1))
                End If

                If w = 2 Then
                    .Cells(CInt(3 + 64 * (w - 1)), 24) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Left(dtSam(0).Item("公費2負担者番号").ToString(), 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 29) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 2, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 34) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 3, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 39) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 4, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 44) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 5, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 49) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 6, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 54) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2負担者番号").ToString(), 7, 1))
                    .Cells(CInt(3 + 64 * (w - 1)), 59) = IIf(IsDBNull(dtSam(0).Item("公費2負担者番号").ToString()) = True, "", Right(dtSam(0).Item("公費2負担者番号").ToString(), 1))
                End If
            Next w

            For x = 1 To 2

                If x = 1 Then
                    ' The recipient numbers use the same split on row 4 or 68, with seven cells in
                    ' columns 24 to 54 and the seventh taken by Right.
                    .Cells(CInt(4 + 64 * (x - 1)), 24) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Left(dtSam(0).Item("公費1受給者番号").ToString(), 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 29) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1受給者番号").ToString(), 2, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 34) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1受給者番号").ToString(), 3, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 39) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1受給者番号").ToString(), 4, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 44) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1受給者番号").ToString(), 5, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 49) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費1受給者番号").ToString(), 6, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 54) = IIf(IsDBNull(dtSam(0).Item("公費1受給者番号").ToString()) = True, "", Right(dtSam(0).Item("公費1受給者番号").ToString(), 1))
                End If

                If x = 2 Then
                    .Cells(CInt(4 + 64 * (x - 1)), 24) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Left(dtSam(0).Item("公費2受給者番号").ToString(), 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 29) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2受給者番号").ToString(), 2, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 34) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2受給者番号").ToString(), 3, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 39) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2受給者番号").ToString(), 4, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 44) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2受給者番号").ToString(), 5, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 49) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Mid(dtSam(0).Item("公費2受給者番号").ToString(), 6, 1))
                    .Cells(CInt(4 + 64 * (x - 1)), 54) = IIf(IsDBNull(dtSam(0).Item("公費2受給者番号").ToString()) = True, "", Right(dtSam(0).Item("公費2受給者番号").ToString(), 1))
                End If
            Next x

            For y = 1 To 2

                ' The insurer number fills six cells on row 5 or 69, in columns 121 to 141, four
                ' apart. The sixth comes from Right, so characters 6 and 7 of an eight-character
                ' value are dropped.
                .Cells(CInt(5 + 64 * (y - 1)), 121) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Left(dtSam(0).Item("保険者番号").ToString(), 1))
                .Cells(CInt(5 + 64 * (y - 1)), 125) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("保険者番号").ToString(), 2, 1))
                .Cells(CInt(5 + 64 * (y - 1)), 129) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("保険者番号").ToString(), 3, 1))
                .Cells(CInt(5 + 64 * (y - 1)), 133) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("保険者番号").ToString(), 4, 1))
                .Cells(CInt(5 + 64 * (y - 1)), 137) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("保険者番号").ToString(), 5, 1))
                .Cells(CInt(5 + 64 * (y - 1)), 141) = IIf(IsDBNull(dtSam(0).Item("保険者番号").ToString()) = True, "", Right(dtSam(0).Item("保険者番号").ToString(), 1))
            Next y

            For z = 1 To 2

                ' Ten cells on row 7 or 71, in columns 21 to 66 five apart, with the tenth taken
                ' by Right.
                .Cells(CInt(7 + 64 * (z - 1)), 21) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Left(dtSam(0).Item("被保険者番号").ToString(), 1))
                .Cells(CInt(7 + 64 * (z - 1)), 26) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 2, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 31) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 3, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 36) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 4, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 41) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 5, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 46) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 6, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 51) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 7, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 56) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 8, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 61) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Mid(dtSam(0).Item("被保険者番号").ToString(), 9, 1))
                .Cells(CInt(7 + 64 * (z - 1)), 66) = IIf(IsDBNull(dtSam(0).Item("被保険者番号").ToString()) = True, "", Right(dtSam(0).Item("被保険者番号").ToString(), 1))
            Next z

            For aa = 1 To 2

                ' The reading name here and the name in the next loop are written whole, not
                ' split, into column 21 of rows 9 and 10, or 73 and 74.
                .Cells(CInt(9 + 64 * (aa - 1)), 21) = IIf(IsDBNull(dtSam(0).Item("フリガナ").ToString()) = True, "", dtSam(0).Item("フリガナ").ToString())
            Next aa

            For bb = 1 To 2

                .Cells(CInt(10 + 64 * (bb - 1)), 21) = IIf(IsDBNull(dtSam(0).Item("氏名").ToString()) = True, "", dtSam(0).Item("氏名").ToString())
            Next bb

            ' AddShape takes left, top, width and height in points from the sheet's top left.
            ' Lower-block shapes sit 801.75 points below the upper ones, which matches the 64-row
            ' offset of the cells.
            shps = sh.Shapes()

            For cc = 1 To 2
                ' Only the birth date's first character picks the oval: M at left 75, T at 108 and
                ' S at 141.75. The top is 126.75 in the upper block and 928.5 in the lower. Any
                ' other first character, or an empty value, draws nothing. Each oval is 12 points
                ' square with no fill, so only its outline circles the printed option.
                If Left(dtSam(0).Item("生年月日").ToString(), 1) = "M" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75.0, 126.75 + 801.75 * (cc - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If Left(dtSam(0).Item("生年月日").ToString(), 1) = "T" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108.0, 126.75 + 801.75 * (cc - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If Left(dtSam(0).Item("生年月日").ToString(), 1) = "S" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75 + 801.75 * (cc - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
            Next cc

            For dd = 1 To 2

                ' The birth date digits come from characters 2, 3, 5, 6, 8 and the last, and go to
                ' columns 21, 24, 30, 33, 39 and 42 of row 13 or 77. Characters 1, 4 and 7 are not
                ' written.
                .Cells(CInt(13 + 64 * (dd - 1)), 21) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Mid(dtSam(0).Item("生年月日").ToString(), 2, 1))
                .Cells(CInt(13 + 64 * (dd - 1)), 24) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Mid(dtSam(0).Item("生年月日").ToString(), 3, 1))
                .Cells(CInt(13 + 64 * (dd - 1)), 30) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Mid(dtSam(0).Item("生年月日").ToString(), 5, 1))
                .Cells(CInt(13 + 64 * (dd - 1)), 33) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Mid(dtSam(0).Item("生年月日").ToString(), 6, 1))
                .Cells(CInt(13 + 64 * (dd - 1)), 39) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Mid(dtSam(0).Item("生年月日").ToString(), 8, 1))
                .Cells(CInt(13 + 64 * (dd - 1)), 42) = IIf(IsDBNull(dtSam(0).Item("生年月日").ToString()) = True, "", Right(dtSam(0).Item("生年月日").ToString(), 1))
            Next dd

            For ee = 1 To 2

                shps = sh.Shapes()

                ' Sex must equal 男 or 女 exactly, giving left 198 or 228.75 with top 132.75 or
                ' 934.5. Any other value marks nothing.
                If dtSam(0).Item("性別").ToString() = "男" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.0, 132.75 + 801.75 * (ee - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("性別").ToString() = "女" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + 801.75 * (ee - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
            Next ee

            shps = sh.Shapes()

            For ff = 1 To 2
                ' The care level is matched against seven exact strings, and each match writes a
                ' heading into column 21 and circles one number. Equal numbers share a left
                ' position: 1 at 135.75, 2 at 156, 3 at 177.75, 4 at 198.75 and 5 at 219.75. The
                ' top is 202.25 in the upper block or 1004 in the lower. A value outside the seven
                ' writes no heading and draws nothing.
                If dtSam(0).Item("要介護状態区分").ToString() = "要支援1" Then
                    ' Row 14 is shifted by 64 like the ovals below, so this heading text is
                    ' written in both copies.
                    .Cells(CInt(14 + 64 * (ff - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要支援2" Then
                    .Cells(CInt(14 + 64 * (ff - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    .Cells(CInt(14), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.0, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要介護1" Then
                    .Cells(CInt(14), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要介護2" Then
                    .Cells(CInt(14), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.0, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要介護3" Then
                    .Cells(CInt(14), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要介護4" Then
                    .Cells(CInt(14), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
                If dtSam(0).Item("要介護状態区分").ToString() = "要介護5" Then
                    .Cells(CInt(14), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 801.75 * (ff - 1), 12.0, 12.0)
                    shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    'コントロールの線を引く
                    shp.Line.ForeColor.SchemeColor = 0 '黒
                    shp.Line.Weight = 0.75
                End If
            Next ff

        End With

        ' With alerts off, SaveAs replaces an existing file and Close does not prompt.
        oExcel.DisplayAlerts = False

        ' Version is text, which Option Strict Off converts for the comparison with 12. The book
        ' is saved only when this holds. Otherwise nothing reaches disk and Finally just quits
        ' Excel.
        If oExcel.Version >= 12 Then
            strExcelBook = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template book opened above, the only book this instance
            ' opened, and the .xlsx name sets the saved file's location.
            oExcel.ActiveWorkbook.SaveAs(strExcelBook)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, Close(True) saves any changes to the new .xlsx file, not to the
            ' template.
            oExcel.ActiveWorkbook.Close(True)
        End If

        oExcel.DisplayAlerts = True

        Finally
            If cn IsNot Nothing Then cn.Dispose()
            ' Alerts are switched off again because an error can skip the earlier line, and Quit
            ' could then wait on a save prompt for the unsaved book.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            ' References are passed to MRComObject from the last shape back to the application,
            ' the reverse of the order in which they were obtained.
            MRComObject(shp)
            MRComObject(shps)
            MRComObject(sh)
            MRComObject(shs)
            MRComObject(oBook)
            MRComObject(oBooks)
            MRComObject(oExcel)
        End Try

    End Sub

End Module
