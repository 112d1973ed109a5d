' Fills a three-copy Excel service-provision certificate for one user and month, then saves it as
' an .xlsx file in the user's Personal folder. 様式第二複数公費1 reads the 様式第二 row that matches the month
' and 整理番号 chosen on 提供サービス_実績フォロー. It writes each field into the same cells of three copies
' stacked 64 rows apart. The three public-expense numbers come from the 利用者登録 text boxes, one per
' copy. Choice fields are marked by drawing small unfilled ovals at fixed point positions instead
' of writing cell values, and Excel is quit in the Finally block whether or not filling succeeds.
Partial Module 帳票サービス提供証明書1複数公費3作成

    ''' <summary>
    ''' Both 提供サービス_実績フォロー and 利用者登録 must already hold the current user's values, because every
    ''' input is read straight from their controls. Nothing is passed in or returned. The only
    ''' result is the saved workbook.
    ''' </summary>
    Public Sub 様式第二複数公費1()
        Dim CN As System.Data.OleDb.OleDbConnection
        Dim DA1, DA2, DA3, DA4, DA5, DA23 As System.Data.OleDb.OleDbDataAdapter
        Dim DS1, DS2, DS3, DS4, DS5, DS23 As System.Data.DataSet
        Dim DT1, DT2, DT3, DT4, DT5, DT23 As System.Data.DataTable
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strFullPath As String
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objShape As Microsoft.Office.Interop.Excel.Shape
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes
        Dim i, j, k, gyo, retu1, retu2, retu3, a, b, c As Integer
        Dim lngMax As Long
        Dim SAVEPASSc As String
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        ' Excel is created before the Try, so the Finally below can always quit it. This holds
        ' even when opening the template or the database fails.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Try

        xlBooks = xlApp.Workbooks
        strFullPath = "C:\介護給付費請求業務体験版\サービス提供証明書1複数公費1.xltx"
        ' The third argument is ReadOnly = False. Filled values go only into the in-memory book,
        ' which is later saved under a new name, so the template file on disk stays unchanged.
        xlBook = xlBooks.Open(strFullPath, , False)

        xlSheets = xlBook.Worksheets
        xlSheet = xlSheets.Item(1)
        ' Keeps the Excel window hidden while cells and shapes are filled in the background.
        xlApp.Visible = False

        ' Jet 4.0 OLE DB is a 32-bit provider, so this connection opens only when the process runs
        ' as 32-bit.
        CN = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        CN.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb binds the ? placeholders by position, not by name. 実施年月 must therefore be added
        ' before 整理番号, and the @ names only serve as labels.
        DA1 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", CN)
        DA1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val returns 0 for text that does not start with a number, so a blank or non-numeric 整理番号
        ' queries for 整理番号 0.
        DA1.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        DT1 = New System.Data.DataTable
        ' Only the first row of the result is read below. When no row matches, the first DT1(0)
        ' read fails, and the Finally still quits Excel.
        DA1.Fill(DT1)

        With xlSheet
            ' Each copy of the form lies 64 rows below the previous one, so the row is base +
            ' 64*(i-1). With base 3 this gives rows 3, 67 and 131. Characters 2, 3, 5 and the last
            ' one are written, and character 1 and 4 are skipped.
            For i = 1 To 3 Step +1
                ' Mid returns an empty string when the start position is past the end of the text.
                ' A value that is too short therefore leaves the later boxes blank instead of
                ' raising an error.
                .Cells(3 + 64 * (i - 1), 113).Value = IIf(IsDBNull(DT1(0).Item("実施年月").ToString), "", Mid(DT1(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + 64 * (i - 1), 117).Value = IIf(IsDBNull(DT1(0).Item("実施年月").ToString), "", Mid(DT1(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + 64 * (i - 1), 129).Value = IIf(IsDBNull(DT1(0).Item("実施年月").ToString), "", Mid(DT1(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + 64 * (i - 1), 133).Value = IIf(IsDBNull(DT1(0).Item("実施年月").ToString), "", Right(DT1(0).Item("実施年月").ToString, 1))
            Next
            ' Each public-expense number goes only to its own copy: 公費1 to row 3, 公費2 to row 67
            ' and 公費3 to row 131, matching the 64-row step. An empty text box leaves that copy's
            ' cells as the template has them.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Eight boxes five columns apart take characters 1 through 7 and then the last
                ' character. An eight-character number fills each box once. A longer one drops its
                ' middle characters, because Right still takes only the final one.
                .Cells(3, 24).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Left(利用者登録.txt公費1負担者番号.Text, 1))
                .Cells(3, 29).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 2, 1))
                .Cells(3, 34).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 3, 1))
                .Cells(3, 39).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 4, 1))
                .Cells(3, 44).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 5, 1))
                .Cells(3, 49).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 6, 1))
                .Cells(3, 54).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 7, 1))
                .Cells(3, 59).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Right(利用者登録.txt公費1負担者番号.Text, 1))
            End If
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                .Cells(67, 24).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Left(利用者登録.txt公費2負担者番号.Text, 1))
                .Cells(67, 29).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 2, 1))
                .Cells(67, 34).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 3, 1))
                .Cells(67, 39).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 4, 1))
                .Cells(67, 44).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 5, 1))
                .Cells(67, 49).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 6, 1))
                .Cells(67, 54).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 7, 1))
                .Cells(67, 59).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Right(利用者登録.txt公費2負担者番号.Text, 1))
            End If
            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                .Cells(131, 24).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Left(利用者登録.txt公費3負担者番号.Text, 1))
                .Cells(131, 29).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 2, 1))
                .Cells(131, 34).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 3, 1))
                .Cells(131, 39).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 4, 1))
                .Cells(131, 44).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 5, 1))
                .Cells(131, 49).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 6, 1))
                .Cells(131, 54).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 7, 1))
                .Cells(131, 59).Value = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Right(利用者登録.txt公費3負担者番号.Text, 1))
            End If
            ' The recipient number has seven boxes, taking characters 1 through 6 and then the
            ' last one, so a seven-character value fills them exactly. Rows 4, 68 and 132 sit one
            ' row below the matching 負担者番号 rows.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                .Cells(4, 24).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Left(利用者登録.txt公費1受給者番号.Text, 1))
                .Cells(4, 29).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 2, 1))
                .Cells(4, 34).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 3, 1))
                .Cells(4, 39).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 4, 1))
                .Cells(4, 44).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 5, 1))
                .Cells(4, 49).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 6, 1))
                .Cells(4, 54).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Right(利用者登録.txt公費1受給者番号.Text, 1))
            End If
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                .Cells(68, 24).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Left(利用者登録.txt公費2受給者番号.Text, 1))
                .Cells(68, 29).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 2, 1))
                .Cells(68, 34).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 3, 1))
                .Cells(68, 39).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 4, 1))
                .Cells(68, 44).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 5, 1))
                .Cells(68, 49).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 6, 1))
                .Cells(68, 54).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Right(利用者登録.txt公費2受給者番号.Text, 1))
            End If
            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                .Cells(132, 24).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Left(利用者登録.txt公費3受給者番号.Text, 1))
                .Cells(132, 29).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 2, 1))
                .Cells(132, 34).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 3, 1))
                .Cells(132, 39).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 4, 1))
                .Cells(132, 44).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 5, 1))
                .Cells(132, 49).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 6, 1))
                .Cells(132, 54).Value = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Right(利用者登録.txt公費3受給者番号.Text, 1))
            End If
            ' Six boxes four columns apart (121 to 141) take characters 1 through 5 and the last
            ' one of 保険者番号. The same value is repeated in all three copies.
            For j = 1 To 3 Step +1
                .Cells(5 + 64 * (j - 1), 121).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Left(DT1(0).Item("保険者番号").ToString, 1))
                .Cells(5 + 64 * (j - 1), 125).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Mid(DT1(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + 64 * (j - 1), 129).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Mid(DT1(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + 64 * (j - 1), 133).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Mid(DT1(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + 64 * (j - 1), 137).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Mid(DT1(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + 64 * (j - 1), 141).Value = IIf(IsDBNull(DT1(0).Item("保険者番号").ToString), "", Right(DT1(0).Item("保険者番号").ToString, 1))
            Next
            ' Ten boxes five columns apart, from 21 to 66, hold characters 1 through 9 and the
            ' last one of 被保険者番号.
            For j = 1 To 3 Step +1
                .Cells(7 + 64 * (j - 1), 21).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Left(DT1(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + 64 * (j - 1), 26).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + 64 * (j - 1), 31).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + 64 * (j - 1), 36).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + 64 * (j - 1), 41).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + 64 * (j - 1), 46).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + 64 * (j - 1), 51).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + 64 * (j - 1), 56).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + 64 * (j - 1), 61).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Mid(DT1(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + 64 * (j - 1), 66).Value = IIf(IsDBNull(DT1(0).Item("被保険者番号").ToString), "", Right(DT1(0).Item("被保険者番号").ToString, 1))
            Next
            For j = 1 To 3 Step +1
                ' フリガナ and 氏名 below are written whole into a single cell per copy, with no
                ' splitting.
                .Cells(9 + 64 * (j - 1), 21).Value = IIf(IsDBNull(DT1(0).Item("フリガナ").ToString), "", DT1(0).Item("フリガナ").ToString)
            Next
            For j = 1 To 3 Step +1
                .Cells(10 + 64 * (j - 1), 21).Value = IIf(IsDBNull(DT1(0).Item("氏名").ToString), "", DT1(0).Item("氏名").ToString)
            Next
            ' Shapes are placed by absolute point coordinates, not by cell address. Inserting or
            ' resizing rows or columns in the template would leave every oval in the wrong place.
            objShapes = xlSheet.Shapes
            For j = 1 To 3 Step +1
                ' Only the first character of 生年月日 chooses the oval. M, T and S each have their
                ' own x position, and any other first character draws nothing. The y position
                ' steps by 821.25 points per copy: 150.75, then 972, then 1793.25.
                If Left(DT1(0).Item("生年月日").ToString, 1) = "M" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + (821.25 * (j - 1)), 12, 12)
                    ' Each mark is a 12-point circle with no fill and a thin black outline, so the
                    ' printed text under it stays readable. The same four settings repeat for
                    ' every oval below.
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If Left(DT1(0).Item("生年月日").ToString, 1) = "T" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 150.75 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If Left(DT1(0).Item("生年月日").ToString, 1) = "S" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
            Next
            ' Characters 2, 3, 5, 6, 8 and the last one are written in three pairs of boxes, at
            ' columns 21/24, 30/33 and 39/42. Characters 1, 4 and 7 are not written. For a
            ' nine-character value every other position appears exactly once.
            For j = 1 To 3 Step +1
                .Cells(13 + 64 * (j - 1), 21).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Mid(DT1(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + 64 * (j - 1), 24).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Mid(DT1(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + 64 * (j - 1), 30).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Mid(DT1(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + 64 * (j - 1), 33).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Mid(DT1(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + 64 * (j - 1), 39).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Mid(DT1(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + 64 * (j - 1), 42).Value = IIf(IsDBNull(DT1(0).Item("生年月日").ToString), "", Right(DT1(0).Item("生年月日").ToString, 1))
            Next
            For j = 1 To 3 Step +1
                objShapes = xlSheet.Shapes
                ' Only the exact strings 男 and 女 are marked. Any other or empty 性別 draws no oval
                ' for that copy.
                If DT1(0).Item("性別").ToString = "男" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("性別").ToString = "女" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
            Next
            ' Each matching level first overwrites row 14 with the full label line, either 要支援 or
            ' 要介護, and then circles one number on it. Levels 1 to 4 sit 21 points apart (135.75,
            ' 156.75, 177.75, 198.75), and level 5 is at 219. 要支援1 shares x with 要介護1, and 要支援2
            ' with 要介護2, because only the label text differs. An unmatched value leaves both the
            ' cell and the marks untouched.
            For j = 1 To 3 Step +1
                If DT1(0).Item("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 64 * (j - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                    MRComObject(objShape, False)
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
                If DT1(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 64 * (j - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 182.25 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
            Next
            ' The certification start and end dates use the same character positions as 生年月日 (2,
            ' 3, 5, 6, 8 and last), but in box pairs at columns 28/32, 40/44 and 52/56. Start goes
            ' on row 15 and end on row 16 of each copy.
            For j = 1 To 3 Step +1
                .Cells(15 + 64 * (j - 1), 28).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Mid(DT1(0).Item("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 64 * (j - 1), 32).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Mid(DT1(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 64 * (j - 1), 40).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Mid(DT1(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 64 * (j - 1), 44).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Mid(DT1(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 64 * (j - 1), 52).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Mid(DT1(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 64 * (j - 1), 56).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間開始").ToString), "", Right(DT1(0).Item("認定有効期間開始").ToString, 1))
            Next
            For j = 1 To 3 Step +1
                .Cells(16 + 64 * (j - 1), 28).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Mid(DT1(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 64 * (j - 1), 32).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Mid(DT1(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 64 * (j - 1), 40).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Mid(DT1(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 64 * (j - 1), 44).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Mid(DT1(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 64 * (j - 1), 52).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Mid(DT1(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 64 * (j - 1), 56).Value = IIf(IsDBNull(DT1(0).Item("認定有効期間終了").ToString), "", Right(DT1(0).Item("認定有効期間終了").ToString, 1))
            Next
            ' The provider number fills ten boxes five columns apart, from 95 to 140, with
            ' characters 1 through 9 and the last one.
            For j = 1 To 3 Step +1
                .Cells(7 + 64 * (j - 1), 95).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Left(DT1(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 64 * (j - 1), 100).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 64 * (j - 1), 105).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 64 * (j - 1), 110).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 64 * (j - 1), 115).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 64 * (j - 1), 120).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 64 * (j - 1), 125).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 64 * (j - 1), 130).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 64 * (j - 1), 135).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Mid(DT1(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 64 * (j - 1), 140).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所番号").ToString), "", Right(DT1(0).Item("請求事業者事業所番号").ToString, 1))
            Next
            ' Name, address and contact are each written whole into one cell per copy. The contact
            ' sits at column 108 of row 15, to the right of the certification dates on the same
            ' row.
            For j = 1 To 3 Step +1
                .Cells(9 + 64 * (j - 1), 95).Value = IIf(IsDBNull(DT1(0).Item("請求事業者事業所名称").ToString), "", DT1(0).Item("請求事業者事業所名称").ToString)
            Next
            For j = 1 To 3 Step +1
                ' Characters 1 to 3 go in the first group and 5, 6, 7 and the last in the second;
                ' character 4 is skipped. The column jump from 107 to 115 separates the groups. An
                ' eight-character value fills all seven boxes.
                .Cells(11 + 64 * (j - 1), 99).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Left(DT1(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 64 * (j - 1), 103).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Mid(DT1(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 64 * (j - 1), 107).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Mid(DT1(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 64 * (j - 1), 115).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Mid(DT1(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 64 * (j - 1), 119).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Mid(DT1(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 64 * (j - 1), 123).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Mid(DT1(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 64 * (j - 1), 127).Value = IIf(IsDBNull(DT1(0).Item("請求事業者郵便番号").ToString), "", Right(DT1(0).Item("請求事業者郵便番号").ToString, 1))
            Next
            For j = 1 To 3 Step +1
                .Cells(12 + 64 * (j - 1), 95).Value = IIf(IsDBNull(DT1(0).Item("請求事業者所在地").ToString), "", DT1(0).Item("請求事業者所在地").ToString)
            Next
            For j = 1 To 3 Step +1
                .Cells(15 + 64 * (j - 1), 108).Value = IIf(IsDBNull(DT1(0).Item("請求事業者連絡先").ToString), "", DT1(0).Item("請求事業者連絡先").ToString)
            Next
            ' Exactly one of two ovals is always drawn per copy. The value "1" marks x 83.25, and
            ' every other value, including an empty one, marks x 211.5.
            For j = 1 To 3 Step +1
                If DT1(0).Item("居宅サービス計画").ToString = "1" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.5 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                Else
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.5 + (821.25 * (j - 1)), 12, 12)
                    objShape.Fill.Visible = 0 ' False
                    objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                    objShape.Line.Weight = 0.75 'ポイント
                End If
            Next


            ' Reasons 1 and 3 through 8 each have a fixed x position on y 296.25 plus 821.25 per
            ' copy. A value with no Case, such as "2" or an empty field, leaves that copy
            ' unmarked.
            For j = 1 To 3 Step +1
                Select Case DT1(0).Item("中止理由").ToString
                    Case "1"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                    Case "3"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                    Case "4"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                    Case "5"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                    Case "6"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                    Case "7"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                        MRComObject(objShape, False)
                    Case "8"
                        objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + (821.25 * (j - 1)), 12, 12)
                        objShape.Fill.Visible = 0 ' False
                        objShape.Line.ForeColor.SchemeColor = 0 'msoBlack
                        objShape.Line.Weight = 0.75 'ポイント
                End Select
            Next
        End With

        ' Alerts are switched off so SaveAs and Close run without any dialog in the hidden Excel.
        ' If a dialog appeared, the automation would stop and wait for an answer that never comes.
        xlApp.DisplayAlerts = False
        ' The file is saved and closed only when Excel's Version is at least 12. Otherwise nothing
        ' is written, and the Finally quits Excel with alerts off, so the filled book is dropped.
        If xlApp.Version >= 12 Then
            SAVEPASSc = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            xlApp.ActiveWorkbook.SaveAs(SAVEPASSc)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) asks to save any changes. Since SaveAs has just written the book, this
            ' only releases it before Excel quits.
            xlApp.ActiveWorkbook.Close(True)
        End If
        xlApp.DisplayAlerts = True
        CN.Close()
        Finally
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try

    End Sub

End Module
