' Builds a new output workbook from the .xltx template and fills it in one pass. Before Excel
' starts, any earlier output at the target path is removed. One row of 様式第十 then goes into dt and
' one row of 介護記録マスタ into dt2 over a single Jet connection, which is closed before any cell is
' written. Text goes into sheet cells one character per box, choice fields are marked by ovals
' added to the sheet's Shapes, and some values come from text boxes on 利用者登録 rather than from the
' tables. The method ends by saving under the resident-and-month name, quitting Excel and
' releasing the application object.
Imports Microsoft.Office.Core

Partial Module 帳票様式第十複数公費2作成
    ''' <summary>
    ''' Fills the multi-fund facility-service statement for the resident and month chosen on
    ''' 提供サービス_実績フォロー. It writes the same data into both copies on the sheet and saves the
    ''' result to the user's documents folder.
    ''' </summary>
    Public Sub 様式第十1(Optional ByVal 帳票名 As String = "施設サービス介護給付費明細書（様式第十複数公費）")

        ' 複数公費用
        Dim db As OleDb.OleDbConnection
        ' da reads the billing row from 様式第十. db2 is an adapter like da and reads the care-record
        ' row from 介護記録マスタ, so dt is filled by da and dt2 by db2.
        Dim da, db2 As OleDb.OleDbDataAdapter
        Dim dt, dt2 As DataTable
        '--------------------------------------------------------------------------------
        'Excel関連
        Dim appXls As Microsoft.Office.Interop.Excel.Application
        Dim wbXls As Microsoft.Office.Interop.Excel.Workbook
        Dim wbsXls As Microsoft.Office.Interop.Excel.Workbooks
        ' bookName holds the template path only. The output path is built separately, into File.
        Dim bookName As String
        Dim wsXls As Microsoft.Office.Interop.Excel.Worksheet
        Dim wssXls As Microsoft.Office.Interop.Excel.Sheets
        ' shp is reassigned for every oval added. It holds the newest shape only long enough to
        ' set its fill and line.
        Dim shp As Microsoft.Office.Interop.Excel.Shape
        ' shps is the sheet's Shapes collection. AddShape on it both creates an oval and places it
        ' on the sheet at the given point position.
        Dim shps As Microsoft.Office.Interop.Excel.Shapes
        ' Because this local variable is named File, the existence check below spells out
        ' System.IO.File to reach the file class.
        Dim File As String
        ' The integer counters here and on the next line each act as the copy number in 1 To 2
        ' loops. Several loops reuse the same counter one after another.
        Dim c1, JYO1Type, HIHOKENSYABANGOUHIHOKENSYASYOUSAI, i, NINTEIYUUKOUKAISI, NINTEIYUUKOUSYURYOU, ROUSIBANGOU As Integer
        Dim JIGYOUSHOYUUBIN, JIGYOUSHOKOZAICHI, JIGYOUSHORENRAKU, NYUUSHOKEIKA, GANKOKUKO, TANIUITANKA, HOKENSYOU, KEIJYOUGAKU, HOKENSYOUTOKUTEINN, KOUHIBUNTOKUTEIN, JIRITU, B230 As Integer
        '---------------------------------------------------------------------------------

        '施設サービス---------------------------------------------------------------
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            ' An earlier output for the same resident and month is deleted first. Kill raises
            ' an error if that file is still open. The path must match the one built for
            ' SaveAs below.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' A separate, new Excel instance is started. Quitting it at the end does not close
        ' workbooks the user has open elsewhere.
        appXls = New Microsoft.Office.Interop.Excel.Application
        wbsXls = appXls.Workbooks
        ' The template path is fixed and built from 帳票名. A caller passing another 帳票名 needs a
        ' template of that name in the same folder, and the output file name changes with it.
        bookName = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"
        ' The third argument is ReadOnly = False. The template is opened directly rather than
        ' as a new workbook. It stays unchanged because the result is written only through
        ' SaveAs to another path.
        wbXls = wbsXls.Open(bookName, , False)
        ' Item(1) is the leftmost sheet, so the template must keep both copies of the form on that
        ' sheet.
        wssXls = CType(wbXls.Worksheets, Microsoft.Office.Interop.Excel.Sheets)
        wsXls = wssXls.Item(1)
        ' Excel runs hidden for the whole fill. The user sees the result only by opening the
        ' saved file.
        appXls.Visible = False

        ' The same connection serves both adapters below.
        db = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection stays open only while the two Fill calls run.
        db.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OLE DB matches parameters by position, not by name. The single ? here takes the 実施年月
        ' value added next. 整理番号 is put into the SQL as the number Val returns, so non-numeric
        ' text becomes 0.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), db)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' Only the first row of each table is used (dt(0), dt2(0)). With no matching row,
        ' every access below fails before the workbook is saved.
        da.Fill(dt)

        ' The care record is fetched with the same month and 整理番号 as the billing row, so both
        ' tables must hold a row for that pair.
        db2 = New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), db)
        ' The second command gets its own parameter, because an OleDbParameter can belong to only
        ' one command's collection.
        db2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt2 = New DataTable
        db2.Fill(dt2)
        ' Closing here is enough for both tables, since Fill has already copied the rows.
        ' Everything after this reads dt and dt2 in memory.
        db.Close()
        ' The sheet holds two copies of the form, one per public fund. Each For loop below
        ' runs 1 To 2 over the copies. Copy 2 sits 58 rows below copy 1, and its ovals sit 771
        ' points lower. Any cell or shape added for copy 1 needs the same offset for copy 2.
        With wsXls
            ' Only four characters of 実施年月 are printed: positions 2, 3 and 5 and the last one, in
            ' columns 113, 117, 129 and 133. Positions 1 and 4 never reach the sheet.
            For c1 = 1 To 2
                ' (3 × c1) + (c1 − 1) × 55 gives row 3 for c1 = 1 and row 61 for c1 = 2. That
                ' is the same 58-row step as the other loops, written another way.
                .Cells((3 * c1) + ((c1 - 1) * 55), 113) = IIf((IsDBNull(dt(0).Item("実施年月").ToString)), "", Mid(dt(0).Item("実施年月").ToString, 2, 1))
                .Cells((3 * c1) + ((c1 - 1) * 55), 117) = IIf((IsDBNull(dt(0).Item("実施年月").ToString)), "", Mid(dt(0).Item("実施年月").ToString, 3, 1))
                .Cells((3 * c1) + ((c1 - 1) * 55), 129) = IIf((IsDBNull(dt(0).Item("実施年月").ToString)), "", Mid(dt(0).Item("実施年月").ToString, 5, 1))
                .Cells((3 * c1) + ((c1 - 1) * 55), 133) = IIf((IsDBNull(dt(0).Item("実施年月").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("実施年月").ToString, 1))
            Next

            ' Payer numbers use eight boxes, columns 24 to 59 five apart, taking characters 1 to 7
            ' and then the last. An eight-character number fills them in order.
            For JYO1Type = 1 To 2
                If JYO1Type = 1 Then
                    ' Whether a fund number is printed depends on the 利用者登録 form's text box,
                    ' not on dt. That form must be loaded with the same resident. Fund 1 goes
                    ' only on copy 1, and fund 2 only on copy 2.
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 24) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("公費1負担者番号").ToString, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 29) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 2, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 34) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 3, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 39) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 4, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 44) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 5, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 49) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 6, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 54) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Mid(dt(0).Item("公費1負担者番号").ToString, 7, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 59) = IIf((IsDBNull(dt(0).Item("公費1負担者番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("公費1負担者番号").ToString, 1))
                    End If
                End If
                ' Copy 2's payer number lands in row 61, the same row as that copy's month boxes.
                If JYO1Type = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 24) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("公費2負担者番号").ToString, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 29) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 2, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 34) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 3, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 39) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 4, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 44) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 5, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 49) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 6, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 54) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Mid(dt(0).Item("公費2負担者番号").ToString, 7, 1))
                        .Cells((3 * JYO1Type) + ((JYO1Type - 1) * 55), 59) = IIf((IsDBNull(dt(0).Item("公費2負担者番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("公費2負担者番号").ToString, 1))
                    End If
                End If
            Next
            ' Recipient numbers fill seven boxes in rows 4 and 62, columns 24 to 54, taking
            ' characters 1 to 6 and then the last. This row formula is written differently from
            ' the one above but also steps by 58.
            For JYO1Type = 1 To 2
                If JYO1Type = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + (58 * (JYO1Type - 1)), 24) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("公費1受給者番号").ToString, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 29) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Mid(dt(0).Item("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 34) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Mid(dt(0).Item("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 39) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Mid(dt(0).Item("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 44) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Mid(dt(0).Item("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 49) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Mid(dt(0).Item("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 54) = IIf((IsDBNull(dt(0).Item("公費1受給者番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("公費1受給者番号").ToString, 1))
                    End If
                End If
                If JYO1Type = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + (58 * (JYO1Type - 1)), 24) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("公費2受給者番号").ToString, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 29) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Mid(dt(0).Item("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 34) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Mid(dt(0).Item("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 39) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Mid(dt(0).Item("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 44) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Mid(dt(0).Item("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 49) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Mid(dt(0).Item("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + (58 * (JYO1Type - 1)), 54) = IIf((IsDBNull(dt(0).Item("公費2受給者番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("公費2受給者番号").ToString, 1))
                    End If
                End If
            Next
            '5行目'----------------------------------------------------------------------------------
            For HIHOKENSYABANGOUHIHOKENSYASYOUSAI = 1 To 2
                ' The insurer number is written one character per cell over six cells: the
                ' first five characters and then the last one.
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 121) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("保険者番号").ToString, 1))
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 125) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Mid(dt(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 129) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Mid(dt(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 133) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Mid(dt(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 137) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Mid(dt(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 141) = IIf((IsDBNull(dt(0).Item("保険者番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("保険者番号").ToString, 1))
            Next
            '7行目'----------------------------------------------------------------------------------
            'idがないとき
            For HIHOKENSYABANGOUHIHOKENSYASYOUSAI = 1 To 2

                ' The insured number comes from the 利用者登録 text box, not from dt. Ten
                ' characters go in ten cells, and an empty box leaves all of them blank.
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 21) = IIf(利用者登録.txt被保険者番号.Text = "", "", Microsoft.VisualBasic.Left(利用者登録.txt被保険者番号.Text, 1))
                ' Columns step by 5 from 21 to 66, on rows 7 and 65. A ten-character number such
                ' as "1234567890" fills them with 1 to 0 in order.
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 26) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 2, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 31) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 3, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 36) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 4, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 41) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 5, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 46) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 6, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 51) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 7, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 56) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 8, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 61) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 9, 1))
                .Cells(7 + (58 * (HIHOKENSYABANGOUHIHOKENSYASYOUSAI - 1)), 66) = IIf(利用者登録.txt被保険者番号.Text = "", "", Microsoft.VisualBasic.Right(利用者登録.txt被保険者番号.Text, 1))

            Next
            'フリガナ＋氏名'---------------------------------------------------------------------
            For i = 1 To 2
                ' Furigana and name go on rows 9 and 10 of each copy as whole strings.
                .Cells(9 + (58 * (i - 1)), 21) = IIf((IsDBNull(dt(0).Item("フリガナ").ToString)), "", dt(0).Item("フリガナ").ToString)
                ' Both strings go whole into column 21, on rows 67 and 68 for copy 2.
                .Cells(10 + (58 * (i - 1)), 21) = IIf((IsDBNull(dt(0).Item("氏名").ToString)), "", dt(0).Item("氏名").ToString)
            Next
            ' Shapes are added on top of the freshly opened template each run. Repeated runs
            ' do not pile up ovals, because the output file is rebuilt from the template every
            ' time.
            shps = wsXls.Shapes
            '9行目'----------------------------------------------------------------------------------
            For JYO1Type = 1 To 2
                ' The three era positions step 33.75 points apart (74.25, 108 and 141.75) and
                ' share one height: y = 136.5 on copy 1 and 907.5 (136.5 + 771) on copy 2.
                If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "M" Then
                    ' Choices are marked by drawing an unfilled 12 × 12 point oval at a fixed
                    ' position in points. The first character of 生年月日 picks the position. Any
                    ' other character, or an empty value, draws nothing.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 74.25, 136.5 + (771 * (JYO1Type - 1)), 12, 12)
                    ' An unfilled oval leaves the printed choice readable underneath it. Every
                    ' oval in this method uses the same 12-point size, scheme color 0 and
                    ' 0.75-point line.
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                ' "T" marks the middle position, x = 108.
                If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "T" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 108, 136.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                ' "S" marks the rightmost of the three positions.
                If Microsoft.VisualBasic.Left(dt(0).Item("生年月日").ToString, 1) = "S" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 141.75, 136.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
            Next

            For i = 1 To 2
                ' Date fields are read by position. Character 1 is the letter tested for the
                ' oval above, characters 4 and 7 are skipped, and the other six each get a
                ' cell. Example: "S12.03.04" gives 1, 2, 0, 3, 0, 4. A shorter string leaves
                ' cells blank, because Mid past the end returns an empty string.
                .Cells(13 + (58 * (i - 1)), 21) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Mid(dt(0).Item("生年月日").ToString, 2, 1))
                ' The six boxes form three pairs, columns 21/24, 30/33 and 39/42, one pair each
                ' for characters 2–3, 5–6 and 8 plus the last.
                .Cells(13 + (58 * (i - 1)), 24) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Mid(dt(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + (58 * (i - 1)), 30) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Mid(dt(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + (58 * (i - 1)), 33) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Mid(dt(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + (58 * (i - 1)), 39) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Mid(dt(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + (58 * (i - 1)), 42) = IIf((IsDBNull(dt(0).Item("生年月日").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("生年月日").ToString, 1))
            Next

            For JYO1Type = 1 To 2
                ' shps is fetched again on each pass, but it is the same collection, so the ovals
                ' from both passes land on the one sheet.
                shps = wsXls.Shapes
                If dt(0).Item("性別").ToString = "男" Then
                    ' The sex ovals sit 7 points lower than the birth-date ovals and are
                    ' chosen by an exact match on 性別.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 197.25, 143.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0).Item("性別").ToString = "女" Then
                    ' 女 sits 31.5 points right of 男 (228.75 against 197.25). The y is 143.5 for
                    ' copy 1 and 914.5 for copy 2.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 143.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
            Next

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 20


            ' The collection fetched here is reused by every later oval loop in this block without
            ' being fetched again.
            shps = wsXls.Shapes
            For JYO1Type = 1 To 2
                ' 要介護状態区分 decides two things: the label text printed in row 14 (要支援 or 要介護)
                ' and which number gets circled. The ovals for levels 1 to 5 step 21 points
                ' apart: 135.75, 156.75, 177.75, 198.75 and 219 (114 + 105). 要支援1 and 要支援2
                ' reuse the first two positions. A value not listed gets no label and no oval.
                If dt(0).Item("要介護状態区分").ToString = "要支援1" Then
                    ' Both 要支援 values write one label text and all 要介護 values write another. The
                    ' label replaces whatever the template held in row 14, or row 72 on copy 2.
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                ' 要支援2 marks the second position, 156.75, the same as 要介護2.
                If dt(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                ' 要介護1 uses the same x as 要支援1, so only the row-14 label tells the two apart on
                ' paper.
                If dt(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                ' 要介護3 is 21 points right of level 2.
                If dt(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                ' 要介護4 is a further 21 points right.
                If dt(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (58 * (JYO1Type - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 114 + 105, 169.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

            Next
            '認定有効期間自分'----------------------------------------------------------------------------------
            For NINTEIYUUKOUKAISI = 1 To 2
                ' Certification start and end dates use the same positional split, on rows 15
                ' and 16 of each copy.
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 28) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Mid(dt(0).Item("認定有効期間開始").ToString, 2, 1))
                ' Boxes come in pairs four columns apart (28/32, 40/44 and 52/56), and each pair
                ' starts 12 columns after the previous one.
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 32) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Mid(dt(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 40) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Mid(dt(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 44) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Mid(dt(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 52) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Mid(dt(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (58 * (NINTEIYUUKOUKAISI - 1)), 56) = IIf((IsDBNull(dt(0).Item("認定有効期間開始").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("認定有効期間開始").ToString, 1))
            Next
            '認定有効期間終了'----------------------------------------------------------------------------------
            For NINTEIYUUKOUSYURYOU = 1 To 2
                ' Same columns as the start date, one row lower: rows 16 and 74.
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 28) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Mid(dt(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 32) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Mid(dt(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 40) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Mid(dt(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 44) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Mid(dt(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 52) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Mid(dt(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (58 * (NINTEIYUUKOUSYURYOU - 1)), 56) = IIf((IsDBNull(dt(0).Item("認定有効期間終了").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("認定有効期間終了").ToString, 1))
            Next

            'JiGYOUSHO*7----------------------------------------------------------------------------------
            For ROUSIBANGOU = 1 To 2
                ' Ten cells take characters 1 to 9 and the last character of the office
                ' number.
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 95) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                ' Ten boxes step by 5 from column 95 to 140. A ten-character number fills them in
                ' order. With eleven characters the tenth is skipped, because the last box takes
                ' the final character.
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 100) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 105) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 110) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 115) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 120) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 125) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 130) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 135) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (58 * (ROUSIBANGOU - 1)), 140) = IIf((IsDBNull(dt(0).Item("請求事業者事業所番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
            Next
            ' The office name goes whole into column 95 on rows 9 and 67.
            For ROUSIBANGOU = 1 To 2
                ' Name, address and contact are written whole into a single cell each, with no
                ' splitting.
                .Cells(9 + (58 * (ROUSIBANGOU - 1)), 95) = IIf((IsDBNull(dt(0).Item("請求事業者事業所名称").ToString)), "", dt(0).Item("請求事業者事業所名称").ToString)
            Next

            For JIGYOUSHOYUUBIN = 1 To 2
                ' Characters 1 to 3 go in the first group of cells and characters 5 to 7 plus
                ' the last character in the second group, so the stored "123-4567" fills them
                ' without its hyphen.
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 99) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Microsoft.VisualBasic.Left(dt(0).Item("請求事業者郵便番号").ToString, 1))
                ' The first group is columns 99, 103 and 107. The second group is columns 115 to
                ' 127, also four apart.
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 103) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 107) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 115) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 119) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 123) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (58 * (JIGYOUSHOYUUBIN - 1)), 127) = IIf((IsDBNull(dt(0).Item("請求事業者郵便番号").ToString)), "", Microsoft.VisualBasic.Right(dt(0).Item("請求事業者郵便番号").ToString, 1))
            Next

            For JIGYOUSHOKOZAICHI = 1 To 2
                ' The address goes on rows 12 and 70, column 95.
                .Cells(12 + (58 * (JIGYOUSHOKOZAICHI - 1)), 95) = IIf((IsDBNull(dt(0).Item("請求事業者所在地").ToString)), "", dt(0).Item("請求事業者所在地").ToString)
            Next


            For JIGYOUSHORENRAKU = 1 To 2
                ' The contact goes on rows 15 and 73, column 108.
                .Cells(15 + (58 * (JIGYOUSHORENRAKU - 1)), 108) = IIf((IsDBNull(dt(0).Item("請求事業者連絡先").ToString)), "", dt(0).Item("請求事業者連絡先").ToString)
            Next


            ' The admission date uses the pairs 16/19, 25/28 and 34/37 on row 18, with nine
            ' columns between the starts of the pairs.
            For NYUUSHOKEIKA = 1 To 2
                If Not IsDBNull(dt(0).Item("入所年月日").ToString) Then
                    ' Admission and discharge dates use the same positional split as the other
                    ' dates, on row 18 of each copy.
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 16) = Mid(dt(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 19) = Mid(dt(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 25) = Mid(dt(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 28) = Mid(dt(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 34) = Mid(dt(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 37) = Microsoft.VisualBasic.Right(dt(0).Item("入所年月日").ToString, 1)
                End If
            Next

            For NYUUSHOKEIKA = 1 To 2
                ' The discharge date uses the same layout 36 columns further right, columns 52 to
                ' 73, on the same row.
                If Not IsDBNull(dt(0).Item("退所年月日").ToString) Then
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 52) = Mid(dt(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 55) = Mid(dt(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 61) = Mid(dt(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 64) = Mid(dt(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 70) = Mid(dt(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(18 + (58 * (NYUUSHOKEIKA - 1)), 73) = Microsoft.VisualBasic.Right(dt(0).Item("退所年月日").ToString, 1)
                End If
            Next

            For JIGYOUSHORENRAKU = 1 To 2
                ' Val of an empty value is 0, which passes this test. Right of an empty string
                ' then writes "", so both boxes end up blank. Only a negative count skips the
                ' write.
                If Val(dt(0).Item("入所実日数").ToString) >= 0 Then
                    ' Day counts fill two cells. The tens cell is written only for a
                    ' two-character value, so "7" prints as blank and 7, and "30" as 3 and 0.
                    .Cells(18 + (58 * (JIGYOUSHORENRAKU - 1)), 114) = IIf(Len(dt(0).Item("入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("入所実日数").ToString, 1), "")
                    .Cells(18 + (58 * (JIGYOUSHORENRAKU - 1)), 117) = Microsoft.VisualBasic.Right(dt(0).Item("入所実日数").ToString, 1)
                End If
            Next

            For JIGYOUSHORENRAKU = 1 To 2
                If Not IsDBNull(dt(0).Item("外泊日数").ToString) Then
                    ' These are the same two cells as the admission day count just above, so
                    ' this loop's output replaces it.
                    .Cells(18 + (58 * (JIGYOUSHORENRAKU - 1)), 114) = IIf(Len(dt(0).Item("外泊日数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("外泊日数").ToString, 1), "")
                    .Cells(18 + (58 * (JIGYOUSHORENRAKU - 1)), 117) = Microsoft.VisualBasic.Right(dt(0).Item("外泊日数").ToString, 1)
                End If
            Next

            For JYO1Type = 1 To 2
                ' 入所前の状況 comes from 介護記録マスタ (dt2), not from the 様式第十 row. Only an exact text
                ' match draws an oval.
                If dt2(0).Item("入所前の状況").ToString = "居宅" Then
                    ' 居宅 is the leftmost option on the first line, at x = 262.25. On copy 2 that
                    ' line is at y = 1013.5.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 262.25, 242.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "医療機関" Then
                    ' 医療機関 is marked at x = 283.55 on the first line.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 283.55, 242.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "介護老人福祉施設" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 319.5, 242.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "介護老人福祉施設" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 384, 242.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "介護老人保健施設" Then
                    ' The second line of options is 10 points below the first (252.5 against
                    ' 242.5).
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 260.25, 252.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "介護療養型医療施設" Then
                    ' 介護療養型医療施設 is on the second line (y = 1023.5 on copy 2), at x = 331.5.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 331.5, 252.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "特定施設入居者生活介護" Then
                    ' 特定施設入居者生活介護 is further right on the second line.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 422.25, 252.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("入所前の状況").ToString = "認知症対応型共同生活介護" Then
                    ' 認知症対応型共同生活介護 is the rightmost option on the second line.
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 513, 252.5 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
            Next

            For JYO1Type = 1 To 2
                ' 退所後の状況 options sit in one line at y = 270 for copy 1. An unmatched value
                ' leaves all of them unmarked.
                If dt2(0).Item("退所後の状況").ToString = "居宅" Then
                    ' 居宅 is the leftmost option, at x = 75.75. On copy 2 the line is at y = 1041
                    ' (270 + 771).
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 75.75, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "介護施設" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 103.5, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "医療機関入院" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 165.75, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "死亡" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 192, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "その他" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 228, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "介護福祉施設入所" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 321.75, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "介護保険施設入所" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 415.5, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt2(0).Item("退所後の状況").ToString = "介護療養型医療施設入院" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 509.25, 270 + (771 * (JYO1Type - 1)), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
            Next


            '保険計A（円単位11桁）----------------------------------------------------------------------------------
            For GANKOKUKO = 1 To 2
                If dt(0).Item("単位数合計保険分").ToString <> "" Then
                    ' Amounts are right-aligned over six cells, five columns apart. The last
                    ' character always goes in the rightmost cell, and each cell to its left
                    ' is filled only when the string is long enough. Example: "1234" leaves
                    ' columns 25 and 30 blank and puts 1, 2, 3, 4 in 35, 40, 45 and 50.
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 25) = IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計保険分").ToString, 1), "")
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 30) = IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 6, Mid(dt(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計保険分").ToString, 1), ""))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 35) = IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 6, Mid(dt(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 5, Mid(dt(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計保険分").ToString, 1), "")))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 40) = IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 6, Mid(dt(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 5, Mid(dt(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 4, Mid(dt(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計保険分").ToString, 1), ""))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 45) = IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 6, Mid(dt(0).Item("単位数合計保険分").ToString, 5, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 5, Mid(dt(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 4, Mid(dt(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 3, Mid(dt(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計保険分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計保険分").ToString, 1), "")))))
                    ' The rightmost box has no zero test here, so a total of "0" prints 0 in
                    ' column 50, unlike the 公費 totals beside it.
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 50) = Microsoft.VisualBasic.Right(dt(0).Item("単位数合計保険分").ToString, 1)
                End If
            Next

            '保険計B（円単位11桁）----------------------------------------------------------------------------------
            For GANKOKUKO = 1 To 2
                ' The 公費 unit total uses the six boxes from column 55 to 80 on row 43 (row 101 on
                ' copy 2).
                If dt(0).Item("単位数合計公費分").ToString <> "" Then
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 55) = IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計公費分").ToString, 1), "")
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 60) = IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 6, Mid(dt(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計公費分").ToString, 1), ""))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 65) = IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 6, Mid(dt(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 5, Mid(dt(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計公費分").ToString, 1), "")))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 70) = IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 6, Mid(dt(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 5, Mid(dt(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 4, Mid(dt(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計公費分").ToString, 1), ""))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 75) = IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 6, Mid(dt(0).Item("単位数合計公費分").ToString, 5, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 5, Mid(dt(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 4, Mid(dt(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 3, Mid(dt(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0).Item("単位数合計公費分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("単位数合計公費分").ToString, 1), "")))))
                    ' A value equal to 0 leaves the ones cell blank, so a zero total prints
                    ' nothing at all. The comparison converts the string to a number.
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 80) = IIf(dt(0).Item("単位数合計公費分").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("単位数合計公費分").ToString, 1))
                End If
            Next

            '保険計A（円単位11桁）----------------------------------------------------------------------------------
            For GANKOKUKO = 1 To 2
                ' Columns 85 to 110 on row 43. As with the 公費 total, a zero value leaves the ones
                ' box blank.
                If dt(0).Item("保険分特定治療単位数合計").ToString <> "" Then
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 85) = IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療単位数合計").ToString, 1), "")
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 90) = IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療単位数合計").ToString, 1), ""))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 95) = IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療単位数合計").ToString, 1), "")))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 100) = IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 105) = IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 3, Mid(dt(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 110) = IIf(dt(0).Item("保険分特定治療単位数合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("保険分特定治療単位数合計").ToString, 1))
                End If
            Next


            '保険計A（円単位11桁）----------------------------------------------------------------------------------
            For GANKOKUKO = 1 To 2
                ' Columns 115 to 140 on row 43, with the same alignment and zero rule as the block
                ' before.
                If dt(0).Item("公費分特定治療単位数合計").ToString <> "" Then
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 115) = IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定治療単位数合計").ToString, 1), "")
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 120) = IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定治療単位数合計").ToString, 1), ""))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 125) = IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定治療単位数合計").ToString, 1), "")))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 130) = IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 135) = IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 3, Mid(dt(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(43 + (58 * (GANKOKUKO - 1)), 140) = IIf(dt(0).Item("公費分特定治療単位数合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("公費分特定治療単位数合計").ToString, 1))
                End If
            Next


            '単位数単価保険分----------------------------------------------------------------------------------
            For TANIUITANKA = 1 To 2
                If dt(0).Item("単位数単価保険分").ToString <> "" Then
                    ' The unit price is printed as its first, second and last characters,
                    ' followed by a literal 0 in the fourth cell. Example: "123" prints 1, 2,
                    ' 3, 0.
                    .Cells(44 + (58 * (TANIUITANKA - 1)), 25) = Microsoft.VisualBasic.Left(dt(0).Item("単位数単価保険分").ToString, 1)
                    .Cells(44 + (58 * (TANIUITANKA - 1)), 30) = Mid(dt(0).Item("単位数単価保険分").ToString, 2, 1)
                    .Cells(44 + (58 * (TANIUITANKA - 1)), 35) = Microsoft.VisualBasic.Right(dt(0).Item("単位数単価保険分").ToString, 1)
                    .Cells(44 + (58 * (TANIUITANKA - 1)), 40) = 0
                End If
            Next

            '保険給付率----------------------------------------------------------------------------------
            For HOKENSYOU = 1 To 2
                If dt(0).Item("保険給付率").ToString <> "" Then
                    ' Rates are right-aligned over three cells. "90" prints as blank, 9, 0,
                    ' and "100" prints as 1, 0, 0.
                    .Cells(45 + (58 * (HOKENSYOU - 1)), 25) = IIf(Len(dt(0).Item("保険給付率").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("保険給付率").ToString, 1), "")
                    .Cells(45 + (58 * (HOKENSYOU - 1)), 30) = IIf(Len(dt(0).Item("保険給付率").ToString) = 3, Mid(dt(0).Item("保険給付率").ToString, 2, 1), IIf(Len(dt(0).Item("保険給付率").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("保険給付率").ToString, 1), ""))
                    ' Right writes the last character for any length, so "5" prints only in column
                    ' 35.
                    .Cells(45 + (58 * (HOKENSYOU - 1)), 35) = Microsoft.VisualBasic.Right(dt(0).Item("保険給付率").ToString, 1)
                End If
            Next

            '公費1給付率----------------------------------------------------------------------------------
            For KEIJYOUGAKU = 1 To 2
                ' Fund 1's rate goes only on copy 1 and fund 2's only on copy 2, in the same
                ' three cells.
                If KEIJYOUGAKU = 1 Then
                    If dt(0).Item("公費1給付率").ToString <> "" Then
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 55) = IIf(Len(dt(0).Item("公費1給付率").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("公費1給付率").ToString, 1), "")
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 60) = IIf(Len(dt(0).Item("公費1給付率").ToString) = 3, Mid(dt(0).Item("公費1給付率").ToString, 2, 1), IIf(Len(dt(0).Item("公費1給付率").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("公費1給付率").ToString, 1), ""))
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 65) = Microsoft.VisualBasic.Right(dt(0).Item("公費1給付率").ToString, 1)
                    End If
                End If
                If KEIJYOUGAKU = 2 Then
                    If dt(0).Item("公費2給付率").ToString <> "" Then
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 55) = IIf(Len(dt(0).Item("公費2給付率").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("公費2給付率").ToString, 1), "")
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 60) = IIf(Len(dt(0).Item("公費2給付率").ToString) = 3, Mid(dt(0).Item("公費2給付率").ToString, 2, 1), IIf(Len(dt(0).Item("公費2給付率").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("公費2給付率").ToString, 1), ""))
                        .Cells(45 + (58 * (KEIJYOUGAKU - 1)), 65) = Microsoft.VisualBasic.Right(dt(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
            Next

            '保険分特定診療費給付率----------------------------------------------------------------------------------
            For HOKENSYOUTOKUTEINN = 1 To 2
                ' Same three-box layout, in columns 85, 90 and 95 of row 45.
                If dt(0).Item("保険分特定診療費給付率").ToString <> "" Then
                    .Cells(45 + (58 * (HOKENSYOUTOKUTEINN - 1)), 85) = IIf(Len(dt(0).Item("保険分特定診療費給付率").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定診療費給付率").ToString, 1), "")
                    .Cells(45 + (58 * (HOKENSYOUTOKUTEINN - 1)), 90) = IIf(Len(dt(0).Item("保険分特定診療費給付率").ToString) = 3, Mid(dt(0).Item("保険分特定診療費給付率").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定診療費給付率").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定診療費給付率").ToString, 1), ""))
                    .Cells(45 + (58 * (HOKENSYOUTOKUTEINN - 1)), 95) = Microsoft.VisualBasic.Right(dt(0).Item("保険分特定診療費給付率").ToString, 1)
                End If
            Next

            '公費分特定診療費給付率----------------------------------------------------------------------------------
            For KOUHIBUNTOKUTEIN = 1 To 2
                If Not IsDBNull(dt(0).Item("公費分特定診療費給付率").ToString) Then
                    ' Columns 115, 120 and 125 of row 45, so "100" gives 1, 0, 0.
                    .Cells(45 + (58 * (KOUHIBUNTOKUTEIN - 1)), 115) = IIf(Len(dt(0).Item("公費分特定診療費給付率").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定診療費給付率").ToString, 1), "")
                    .Cells(45 + (58 * (KOUHIBUNTOKUTEIN - 1)), 120) = IIf(Len(dt(0).Item("公費分特定診療費給付率").ToString) = 3, Mid(dt(0).Item("公費分特定診療費給付率").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定診療費給付率").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("公費分特定診療費給付率").ToString, 1), ""))
                    .Cells(45 + (58 * (KOUHIBUNTOKUTEIN - 1)), 125) = Microsoft.VisualBasic.Right(dt(0).Item("公費分特定診療費給付率").ToString, 1)
                End If
            Next

            For GANKOKUKO = 1 To 2
                ' The insurance claim amount goes on row 46, columns 25 to 50, right-aligned like
                ' the unit totals. Its last box has no zero test, so "0" prints 0 in column 50.
                If dt(0).Item("請求額保険分").ToString <> "" Then
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 25) = IIf(Len(dt(0).Item("請求額保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("請求額保険分").ToString, 1), "")
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 30) = IIf(Len(dt(0).Item("請求額保険分").ToString) = 6, Mid(dt(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("請求額保険分").ToString, 1), ""))
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 35) = IIf(Len(dt(0).Item("請求額保険分").ToString) = 6, Mid(dt(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 5, Mid(dt(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("請求額保険分").ToString, 1), "")))
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 40) = IIf(Len(dt(0).Item("請求額保険分").ToString) = 6, Mid(dt(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 5, Mid(dt(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 4, Mid(dt(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("請求額保険分").ToString, 1), ""))))
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 45) = IIf(Len(dt(0).Item("請求額保険分").ToString) = 6, Mid(dt(0).Item("請求額保険分").ToString, 5, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 5, Mid(dt(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 4, Mid(dt(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 3, Mid(dt(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額保険分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("請求額保険分").ToString, 1), "")))))
                    .Cells(46 + (58 * (GANKOKUKO - 1)), 50) = Microsoft.VisualBasic.Right(dt(0).Item("請求額保険分").ToString, 1)

                End If
            Next

            '請求額公費分自立支援 介護----------------------------------------------------------------------------------
            For JIRITU = 1 To 2
                ' Copy 1 takes the stored 請求額公費分. Copy 2 computes its own amount below instead
                ' of reading a stored one.
                If JIRITU = 1 Then
                    ' Copy 1's public claim uses columns 55 to 80 of row 46, the same boxes that
                    ' copy 2's computed amount fills 58 rows lower.
                    If dt(0).Item("請求額公費分").ToString <> "" Then
                        .Cells(46 + (58 * (JIRITU - 1)), 55) = IIf(Len(dt(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("請求額公費分").ToString, 1), "")
                        .Cells(46 + (58 * (JIRITU - 1)), 60) = IIf(Len(dt(0).Item("請求額公費分").ToString) = 6, Mid(dt(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("請求額公費分").ToString, 1), ""))
                        .Cells(46 + (58 * (JIRITU - 1)), 65) = IIf(Len(dt(0).Item("請求額公費分").ToString) = 6, Mid(dt(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 5, Mid(dt(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("請求額公費分").ToString, 1), "")))
                        .Cells(46 + (58 * (JIRITU - 1)), 70) = IIf(Len(dt(0).Item("請求額公費分").ToString) = 6, Mid(dt(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 5, Mid(dt(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 4, Mid(dt(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("請求額公費分").ToString, 1), ""))))
                        .Cells(46 + (58 * (JIRITU - 1)), 75) = IIf(Len(dt(0).Item("請求額公費分").ToString) = 6, Mid(dt(0).Item("請求額公費分").ToString, 5, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 5, Mid(dt(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 4, Mid(dt(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 3, Mid(dt(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("請求額公費分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("請求額公費分").ToString, 1), "")))))
                        ' As with the 公費 unit total, an amount equal to 0 leaves column 80 blank.
                        .Cells(46 + (58 * (JIRITU - 1)), 80) = IIf(dt(0).Item("請求額公費分").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("請求額公費分").ToString, 1))
                    End If
                End If
                '請求額公費分,利用者負担公費（保険制度外）----------------------------------------------------------------------------------
                If JIRITU = 2 Then
                    ' Amount for the second fund's copy: Int(units × unit price × (fund-2 rate
                    ' − insurance rate) / 100) − user burden. Example: 10000 units, price 10,
                    ' rates 100 and 90 give Int(10000 × 10 × 10 / 100) = 10000, and a burden
                    ' of 2000 leaves 8000. The two rates go through Val, so an empty rate
                    ' counts as 0. The other three fields are converted implicitly and must
                    ' hold numbers. Int rounds down before the subtraction.
                    Dim kawa3 As Integer = Int((dt(0).Item("単位数合計公費分").ToString) * (dt(0).Item("単位数単価保険分").ToString) * ((Val(dt(0).Item("公費2給付率").ToString)) - (Val(dt(0).Item("保険給付率").ToString))) / 100) - (dt(0).Item("利用者負担額公費分").ToString)
                    ' Int returns a Double that is converted on assignment, so the result must fit
                    ' in an Integer. A negative result keeps its minus sign as a character: -500
                    ' has length 4 and prints -, 5, 0, 0 in columns 65 to 80.
                    .Cells(46 + (58 * (JIRITU - 1)), 55) = IIf(Len(CStr(kawa3)) = 6, Microsoft.VisualBasic.Left(kawa3, 1), "")
                    .Cells(46 + (58 * (JIRITU - 1)), 60) = IIf(Len(CStr(kawa3)) = 6, Mid(kawa3, 2, 1), IIf(Len(CStr(kawa3)) = 5, Microsoft.VisualBasic.Left(kawa3, 1), ""))
                    .Cells(46 + (58 * (JIRITU - 1)), 65) = IIf(Len(CStr(kawa3)) = 6, Mid(kawa3, 3, 1), IIf(Len(CStr(kawa3)) = 5, Mid(kawa3, 2, 1), IIf(Len(CStr(kawa3)) = 4, Microsoft.VisualBasic.Left(kawa3, 1), "")))
                    .Cells(46 + (58 * (JIRITU - 1)), 70) = IIf(Len(CStr(kawa3)) = 6, Mid(kawa3, 4, 1), IIf(Len(CStr(kawa3)) = 5, Mid(kawa3, 3, 1), IIf(Len(CStr(kawa3)) = 4, Mid(kawa3, 2, 1), IIf(Len(CStr(kawa3)) = 3, Microsoft.VisualBasic.Left(kawa3, 1), ""))))
                    .Cells(46 + (58 * (JIRITU - 1)), 75) = IIf(Len(CStr(kawa3)) = 6, Mid(kawa3, 5, 1), IIf(Len(CStr(kawa3)) = 5, Mid(kawa3, 4, 1), IIf(Len(CStr(kawa3)) = 4, Mid(kawa3, 3, 1), IIf(Len(CStr(kawa3)) = 3, Mid(kawa3, 2, 1), IIf(Len(CStr(kawa3)) = 2, Microsoft.VisualBasic.Left(kawa3, 1), "")))))
                    ' A computed amount of 0 leaves every cell blank. CStr length drives the
                    ' alignment, so the digits fill from the right as for the stored amounts.
                    .Cells(46 + (58 * (JIRITU - 1)), 80) = IIf(kawa3 = 0, "", Microsoft.VisualBasic.Right(kawa3, 1))
                End If
            Next

            '保険分特定治療請求額（円単位11桁）----------------------------------------------------------------------------------
            For B230 = 1 To 2
                ' Columns 85 to 110 of row 46. A zero amount leaves the ones box blank.
                If dt(0).Item("保険分特定治療請求額").ToString <> "" Then
                    .Cells(46 + (58 * (B230 - 1)), 85) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")
                    .Cells(46 + (58 * (B230 - 1)), 90) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(46 + (58 * (B230 - 1)), 95) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(46 + (58 * (B230 - 1)), 100) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(46 + (58 * (B230 - 1)), 105) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 3, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(46 + (58 * (B230 - 1)), 110) = IIf(dt(0).Item("保険分特定治療請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("保険分特定治療請求額").ToString, 1))
                End If
            Next

        End With

        ' Alerts are turned off so that SaveAs and Close run without a prompt, then turned
        ' back on after the save.
        appXls.DisplayAlerts = False

        ' The .xlsx format needs Excel 12 (2007) or later. On an older Excel the filled
        ' workbook is not saved at all.
        If appXls.Version >= 12.0 Then
            ' The file name combines the resident's name and the month text from the form. It
            ' is the same path removed at the start, so change both together.
            File = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The earlier output was deleted before Excel started, so SaveAs normally finds no
            ' file at this path. With alerts off, no prompt appears even if one has been created
            ' since.
            appXls.ActiveWorkbook.SaveAs(File)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves again to the path just used by SaveAs.
            appXls.ActiveWorkbook.Close(True)
        End If
        ' Alerts come back on before Quit, whether or not the save branch ran.
        appXls.DisplayAlerts = True
        ' Quit closes the hidden instance started at the top.
        appXls.Quit()
        ' The application reference goes to MRComObject after Quit, as the last step.
        MRComObject(appXls)

    End Sub
End Module
