' Fills a two-page Excel form for one service recipient and month from a single database row, then
' saves it under the user's Documents folder. The sub deletes any earlier output, opens a fixed
' template in a hidden Excel instance, and reads rows from the Jet database using the month and
' number typed on the 提供サービス_実績フォロー form. It writes values from the first row into the first
' worksheet. Each field is written twice, once per page copy, with the second copy 62 rows lower.
' Era and gender are marked with drawn ovals rather than cell text, and the 公費 fields are written
' only when boxes on the 利用者登録 form are filled.
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Core
Partial Module 帳票様式第三の二複数公費2作成
    Public Sub 様式第三の二1()
        ' The output path is built from the recipient name and month text on the 提供サービス_実績フォロー
        ' form. The same expression is rebuilt for SaveAs, so both must change together. Deleting
        ' first means no copy from an earlier run remains when the save branch below is skipped.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        Dim ExcelApp As Excel.Application
        Dim BookObj As Excel.Workbook
        Dim BookObj1 As Excel.Workbooks
        ' Excel is started before the Try, so the Finally block can quit it even when opening the
        ' template or reading the database fails.
        ExcelApp = New Excel.Application
        Try
        BookObj1 = ExcelApp.Workbooks
        'ファイルパス
        Dim fname As String
        fname = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第三の二複数公費）.xltx"
        ' The template path is fixed; if opening it raises, control goes to the Finally block.
        BookObj = BookObj1.Open(fname)
        Dim Sheets As Excel.Sheets
        Dim Objwst As Excel.Worksheet
        Sheets = BookObj.Worksheets
        Objwst = Sheets.Item(1)
        ExcelApp.Visible = False
        Dim Cnct3 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Cnct3.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OLE DB binds ? placeholders by position, not by the names given to AddWithValue, so the
        ' month must be added before the number. The number goes through Val, so non-numeric text
        ' becomes 0 and text such as 12ab becomes 12.
        Dim adapter3 As New OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", Cnct3)
        adapter3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        adapter3.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim Table3 As New DataTable
        Dim intI As Integer
        Dim intJ As Integer
        Dim intpagec As Integer
        Dim intpager As Integer
        Dim jcount As Integer
        Dim iSamaCol As Integer
        Dim iSamaRow As Integer
        Dim ShapeObj As Excel.Shape
        Dim ShapesObj As Excel.Shapes
        ' Fill leaves the already open connection open, so it is closed explicitly. Later steps
        ' read only Table3(0), so extra matching rows are ignored. An empty result makes the first
        ' Table3(0) access raise, which ends in the Finally block.
        adapter3.Fill(Table3)
        Cnct3.Close()
        '実施年月
        For intI = 1 To 2
            ' Rows are 3 + 62 * (page - 1), so page 1 uses row 3 and page 2 uses row 65; every
            ' field below uses the same 62-row step. Characters 2, 3, 5 and the last go into
            ' columns 113, 117, 129 and 133, one per box. Characters 1 and 4 are not written, so
            ' ABCDEF puts B, C, E and F into the cells.
            Objwst.Cells(3 + 62 * (intI - 1), 113) = IIf(IsDBNull(Table3(0).Item("実施年月").ToString), "", Mid(Table3(0).Item("実施年月").ToString, 2, 1))
            Objwst.Cells(3 + 62 * (intI - 1), 117) = IIf(IsDBNull(Table3(0).Item("実施年月").ToString), "", Mid(Table3(0).Item("実施年月").ToString, 3, 1))
            Objwst.Cells(3 + 62 * (intI - 1), 129) = IIf(IsDBNull(Table3(0).Item("実施年月").ToString), "", Mid(Table3(0).Item("実施年月").ToString, 5, 1))
            Objwst.Cells(3 + 62 * (intI - 1), 133) = IIf(IsDBNull(Table3(0).Item("実施年月").ToString), "", Right(Table3(0).Item("実施年月").ToString, 1))
        Next
        '公費１
        For intpagec = 1 To 2
            ' This loop writes a different source per page: page 1 (row 3) takes 公費1負担者番号 and page
            ' 2 (row 65) takes 公費2負担者番号. Each is written only when the matching text box on the
            ' 利用者登録 form is non-empty. The value itself still comes from Table3, so that form's
            ' current state decides whether these boxes get filled.
            If intpagec = 1 Then
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Eight boxes, five columns apart from 24 to 59, take characters 1 to 7 and
                    ' then the last character. An eight-character number lands in order. A
                    ' six-character value puts its last character in both box 6 and box 8 and
                    ' leaves box 7 empty, because Mid past the end returns an empty string.
                    Objwst.Cells(3 + 62 * (intpagec - 1), 24) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Left(Table3(0).Item("公費1負担者番号").ToString, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 29) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 2, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 34) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 3, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 39) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 4, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 44) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 5, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 49) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 6, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 54) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Mid(Table3(0).Item("公費1負担者番号").ToString, 7, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 59) = IIf(IsDBNull(Table3(0).Item("公費1負担者番号").ToString), "", Right(Table3(0).Item("公費1負担者番号").ToString, 1))
                End If
            End If
            If intpagec = 2 Then
                If 利用者登録.txt公費2負担者番号.Text <> "" Then
                    Objwst.Cells(3 + 62 * (intpagec - 1), 24) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Left(Table3(0).Item("公費2負担者番号").ToString, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 29) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 2, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 34) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 3, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 39) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 4, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 44) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 5, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 49) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 6, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 54) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Mid(Table3(0).Item("公費2負担者番号").ToString, 7, 1))
                    Objwst.Cells(3 + 62 * (intpagec - 1), 59) = IIf(IsDBNull(Table3(0).Item("公費2負担者番号").ToString), "", Right(Table3(0).Item("公費2負担者番号").ToString, 1))
                End If
            End If
        Next
        '公費２
        For intpager = 1 To 2
            ' This uses the same per-page split as the previous loop, for the recipient numbers on
            ' row 4 (row 66 on page 2). It is gated by the recipient-number text boxes on the
            ' 利用者登録 form.
            If intpager = 1 Then
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    ' Seven boxes from column 24 to 54 take characters 1 to 6 and then the last
                    ' character.
                    Objwst.Cells(4 + 62 * (intpager - 1), 24) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Left(Table3(0).Item("公費1受給者番号").ToString, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 29) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Mid(Table3(0).Item("公費1受給者番号").ToString, 2, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 34) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Mid(Table3(0).Item("公費1受給者番号").ToString, 3, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 39) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Mid(Table3(0).Item("公費1受給者番号").ToString, 4, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 44) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Mid(Table3(0).Item("公費1受給者番号").ToString, 5, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 49) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Mid(Table3(0).Item("公費1受給者番号").ToString, 6, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 54) = IIf(IsDBNull(Table3(0).Item("公費1受給者番号").ToString), "", Right(Table3(0).Item("公費1受給者番号").ToString, 1))
                End If
            End If
            If intpager = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    Objwst.Cells(4 + 62 * (intpager - 1), 24) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Left(Table3(0).Item("公費2受給者番号").ToString, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 29) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Mid(Table3(0).Item("公費2受給者番号").ToString, 2, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 34) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Mid(Table3(0).Item("公費2受給者番号").ToString, 3, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 39) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Mid(Table3(0).Item("公費2受給者番号").ToString, 4, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 44) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Mid(Table3(0).Item("公費2受給者番号").ToString, 5, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 49) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Mid(Table3(0).Item("公費2受給者番号").ToString, 6, 1))
                    Objwst.Cells(4 + 62 * (intpager - 1), 54) = IIf(IsDBNull(Table3(0).Item("公費2受給者番号").ToString), "", Right(Table3(0).Item("公費2受給者番号").ToString, 1))
                End If
            End If
        Next
        '保険者番号
        For jcount = 1 To 2
            ' Row 5 (row 67 on page 2) has six boxes four columns apart from 121 to 141, taking
            ' characters 1 to 5 and then the last.
            Objwst.Cells(5 + 62 * (jcount - 1), 121) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Left(Table3(0).Item("保険者番号").ToString, 1))
            Objwst.Cells(5 + 62 * (jcount - 1), 125) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Mid(Table3(0).Item("保険者番号").ToString, 2, 1))
            Objwst.Cells(5 + 62 * (jcount - 1), 129) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Mid(Table3(0).Item("保険者番号").ToString, 3, 1))
            Objwst.Cells(5 + 62 * (jcount - 1), 133) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Mid(Table3(0).Item("保険者番号").ToString, 4, 1))
            Objwst.Cells(5 + 62 * (jcount - 1), 137) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Mid(Table3(0).Item("保険者番号").ToString, 5, 1))
            Objwst.Cells(5 + 62 * (jcount - 1), 141) = IIf(IsDBNull(Table3(0).Item("保険者番号").ToString), "", Right(Table3(0).Item("保険者番号").ToString, 1))
        Next
        '被保険者番号
        For iSamaCol = 1 To 2
            ' Row 7 (row 69 on page 2) has ten boxes from column 21 to 66 in steps of 5, taking
            ' characters 1 to 9 and then the last.
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 21) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Left(Table3(0).Item("被保険者番号").ToString, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 26) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 2, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 31) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 3, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 36) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 4, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 41) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 5, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 46) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 6, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 51) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 7, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 56) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 8, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 61) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Mid(Table3(0).Item("被保険者番号").ToString, 9, 1))
            Objwst.Cells(7 + 62 * (iSamaCol - 1), 66) = IIf(IsDBNull(Table3(0).Item("被保険者番号").ToString), "", Right(Table3(0).Item("被保険者番号").ToString, 1))
        Next
        'フリガナ
        For intJ = 1 To 2
            ' The whole string goes into one cell: row 9 on page 1 and row 71 on page 2.
            Objwst.Cells(9 + 62 * (intJ - 1), 21) = IIf(IsDBNull(Table3(0).Item("フリガナ").ToString), "", Table3(0).Item("フリガナ").ToString)
        Next
        '氏名
        For intJ = 1 To 2
            ' The whole string goes into one cell: row 10 on page 1 and row 72 on page 2.
            Objwst.Cells(10 + 62 * (intJ - 1), 21) = IIf(IsDBNull(Table3(0).Item("氏名").ToString), "", Table3(0).Item("氏名").ToString)
        Next
        '生年月日
        ShapesObj = Objwst.Shapes
        For iSamaRow = 1 To 2
            ' The first character of 生年月日 picks the era mark: M, T or S draws an oval at left 75,
            ' 108 or 141 points, and any other character draws none. Shapes are placed in points,
            ' so the page-2 copy moves down 821.25 points alongside the 62-row cell offset. For
            ' example, top is 158.25 on page 1 and 979.5 on page 2.
            If Left(Table3(0).Item("生年月日").ToString, 1) = "M" Then
                ShapeObj = ShapesObj.AddShape(Core.MsoAutoShapeType.msoShapeOval, 75, 158.25 + 821.25 * (iSamaRow - 1), 12, 12)
                ' Each oval is 12 by 12 points with no fill and a 0.75-point outline, so the
                ' printed text under it stays visible.
                ShapeObj.Fill.Visible = Core.MsoTriState.msoFalse
                ShapeObj.Line.ForeColor.SchemeColor = 0
                ShapeObj.Line.Weight = 0.75
            End If
            If Left(Table3(0).Item("生年月日").ToString, 1) = "T" Then
                ShapeObj = ShapesObj.AddShape(Core.MsoAutoShapeType.msoShapeOval, 108, 158.25 + 821.25 * (iSamaRow - 1), 12, 12)
                ShapeObj.Fill.Visible = Core.MsoTriState.msoFalse
                ShapeObj.Line.ForeColor.SchemeColor = 0
                ShapeObj.Line.Weight = 0.75
            End If
            If Left(Table3(0).Item("生年月日").ToString, 1) = "S" Then
                ShapeObj = ShapesObj.AddShape(Core.MsoAutoShapeType.msoShapeOval, 141, 158.25 + 821.25 * (iSamaRow - 1), 12, 12)
                ShapeObj.Fill.Visible = Core.MsoTriState.msoFalse
                ShapeObj.Line.ForeColor.SchemeColor = 0
                ShapeObj.Line.Weight = 0.75
            End If
        Next
        '生年月日
        For intI = 1 To 2
            ' Row 13 (row 75 on page 2) gets characters 2, 3, 5, 6, 8 and the last; characters 1,
            ' 4 and 7 are skipped, and the first is shown only by the oval above. For ABCDEFGHI,
            ' columns 21, 24, 30, 33, 39 and 42 receive B, C, E, F, H and I.
            Objwst.Cells(13 + 62 * (intI - 1), 21) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Mid(Table3(0).Item("生年月日").ToString, 2, 1))
            Objwst.Cells(13 + 62 * (intI - 1), 24) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Mid(Table3(0).Item("生年月日").ToString, 3, 1))
            Objwst.Cells(13 + 62 * (intI - 1), 30) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Mid(Table3(0).Item("生年月日").ToString, 5, 1))
            Objwst.Cells(13 + 62 * (intI - 1), 33) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Mid(Table3(0).Item("生年月日").ToString, 6, 1))
            Objwst.Cells(13 + 62 * (intI - 1), 39) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Mid(Table3(0).Item("生年月日").ToString, 8, 1))
            Objwst.Cells(13 + 62 * (intI - 1), 42) = IIf(IsDBNull(Table3(0).Item("生年月日").ToString), "", Right(Table3(0).Item("生年月日").ToString, 1))
        Next
        '性別
        For intI = 1 To 2
            ShapesObj = Objwst.Shapes
            ' The comparison with 男 or 女 is exact, so any other value, including an empty one,
            ' draws no oval. These ovals sit 9.25 points below the era marks, at left 198 or
            ' 228.75.
            If Table3(0).Item("性別").ToString = "男" Then
                ShapeObj = ShapesObj.AddShape(Core.MsoAutoShapeType.msoShapeOval, 198, 167.5 + 821.25 * (intI - 1), 12, 12)
                ShapeObj.Fill.Visible = Core.MsoTriState.msoFalse
                ShapeObj.Line.ForeColor.SchemeColor = 0
                ShapeObj.Line.Weight = 0.75
            End If
            If Table3(0).Item("性別").ToString = "女" Then
                ShapeObj = ShapesObj.AddShape(Core.MsoAutoShapeType.msoShapeOval, 228.75, 167.5 + 821.25 * (intI - 1), 12, 12)
                ShapeObj.Fill.Visible = Core.MsoTriState.msoFalse
                ShapeObj.Line.ForeColor.SchemeColor = 0
                ShapeObj.Line.Weight = 0.75
            End If
        Next
        Objwst = Nothing
        ' Alerts are turned off so that SaveAs and Close do not stop the hidden Excel with a
        ' prompt.
        ExcelApp.DisplayAlerts = False
        ' Only here is the workbook saved and closed. On an older Excel nothing is written.
        If ExcelApp.Version >= 12 Then
            ' This must match the path deleted at the start, since both are built from the same
            ' form text.
            Dim filename As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            BookObj.SaveAs(filename)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves changes again, this time to the file just written by SaveAs.
            BookObj.Close(True)
        End If
        ExcelApp.DisplayAlerts = True
        Finally
            ' Alerts are set off again because an exception may have skipped the earlier
            ' assignment, and Quit could otherwise prompt about the unsaved workbook.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            ' MRComObject receives the Application object after Quit; this runs on every path out
            ' of the Try.
            MRComObject(ExcelApp)
        End Try
    End Sub
End Module
