' Reads one 様式第二 row from the Access database through Jet OLE DB, keyed on the month and 整理番号
' shown on 提供サービス_実績フォロー, and writes it into a workbook opened in a hidden Excel instance that
' this method creates itself. Control runs straight through: open the book, run the query and
' close the connection, then fill the sheet one field at a time, each field in its own three-pass
' loop, then save and close. Values go one character per printed box, and numeric amounts are
' right-aligned by their length. Options are marked by adding oval shapes at fixed point
' positions, not by writing cells. The Try/Finally quits the Excel instance whether the fill
' completes or throws.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二の二複数公費3作成

    ''' <summary>
    ''' Fills the statement workbook for the client and month shown on 提供サービス_実績フォロー from one 様式第二
    ''' record. It writes every field into all three page copies on the first worksheet and circles
    ''' the chosen options. It then saves it back to the Documents folder. The workbook named from
    ''' the client and month must already exist in Documents.
    ''' </summary>
    Public Sub 様式第二2()
        ' cn2 is used only to fill ds2. It is opened just before the query and closed right after
        ' Fill, so every cell below is written from the in-memory table, and the database is not
        ' touched while Excel is being driven.
        Dim cn2 As System.Data.OleDb.OleDbConnection
        ' da2 carries the parameterised SELECT. Its SelectCommand runs on cn2, and Fill runs that
        ' command once.
        Dim da2 As System.Data.OleDb.OleDbDataAdapter
        ' ds2 holds every row the query returns, but each cell below reads only the first row,
        ' looked up again through AsEnumerable.ElementAtOrDefault(0) for every single value. Two
        ' matching rows for the same month and number raise no error; the second is simply
        ' ignored.
        Dim ds2 As DataTable
        ' The Excel instance is created with New before the Try begins. If Excel cannot be
        ' started, the exception leaves at once, and the Finally block that calls Quit on objXls
        ' is never reached.
        Dim objXls As New Excel.Application
        ' The Try has no Catch. A missing workbook, a failed connection, an empty result or a
        ' failed SaveAs all pass on to the caller, but only after the Finally block below has quit
        ' this Excel instance.
        Try
        ' objBooks is the Workbooks collection of the new instance. The Open call below adds the
        ' one book this method works on, and no other book is opened.
        Dim objBooks As Excel.Workbooks
        Dim objBook As Excel.Workbook
        ' fname0 is the path that is opened and fname the path that is saved to. Both are built
        ' from the same 氏名 and cbo実施年月 texts, so they are equal unless those controls change while
        ' the method runs, and SaveAs then writes over the file it opened.
        Dim fname0 As String
        Dim fname As String
        ' xlWs is the only worksheet written. The With block below resolves every .Cells call
        ' against it, and the Shapes collection is also taken from it.
        Dim xlWs As Excel.Worksheet
        Dim xlWss As Excel.Sheets

        ' xlpicts is the sheet's Shapes collection, fetched once before the circle loops. xlpict
        ' holds only the oval added most recently, so each AddShape result must be styled through
        ' it before the next AddShape call replaces it.
        Dim xlpict As Excel.Shape
        Dim xlpicts As Excel.Shapes
        ' Each counter from aa to LL1 serves only as the page-copy index, 1 to 3, of one loop
        ' below.
        Dim aa As Integer
        Dim bb As Integer
        Dim cc As Integer
        Dim dd As Integer
        Dim ee As Integer
        Dim ff As Integer
        Dim gg As Integer
        Dim hh As Integer
        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim ll As Integer
        Dim mm As Integer
        Dim nn As Integer
        Dim oo As Integer
        Dim pp As Integer
        Dim qq As Integer
        Dim rr As Integer
        Dim ss As Integer
        Dim tt As Integer
        Dim uu As Integer
        Dim vv As Integer
        Dim ww As Integer
        Dim xx As Integer
        Dim yy As Integer
        Dim zz As Integer
        Dim AA1 As Integer
        Dim BB1 As Integer
        Dim CC1 As Integer
        Dim DD1 As Integer
        Dim EE1 As Integer
        Dim FF1 As Integer
        Dim HH1 As Integer
        Dim JJ1 As Integer
        Dim KK1 As Integer
        Dim LL1 As Integer

        ' Workbooks belongs to the instance created above, so the workbook list here starts empty
        ' and holds only what this method opens.
        objBooks = objXls.Workbooks
        ' Open throws if no file with exactly this name exists. The name is built from the 氏名 and
        ' cbo実施年月 texts, so both must match what was used when the file was made.
        fname0 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument sets ReadOnly to False.
        objBook = objBooks.Open(fname0, , False)
        ' Item(1) is the sheet in first position in the workbook's tab order, not a sheet looked
        ' up by name. Moving or inserting a sheet in front of it in the template would send every
        ' write below to a different sheet.
        xlWss = objBook.Worksheets
        ' All three page copies live on this first worksheet, and no other sheet is touched.
        xlWs = xlWss.Item(1)
        ' The Excel instance created above stays hidden while the cells are filled.
        objXls.Visible = False

        objXls.Visible = False
        ''=====Create ADO Connection to database
        cn2 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        '' ======and open it
        cn2.Open()
        ' Jet OLE DB binds the ? markers by position, not by name. The two AddWithValue calls must
        ' stay in the same order as the markers in the SQL. The @ names play no part in matching.
        da2 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", cn2)
        ' The month is bound as the combo's text, a String, so a row matches only when Jet finds
        ' the stored 実施年月 equal to exactly that text. If the stored value is written differently,
        ' the query finds nothing, and the first .Item call below then throws.
        da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns a Double. "0012" gives 12 and "12a" gives 12. Text
        ' with no leading digit gives 0, which matches a record only if its 整理番号 is 0.
        da2.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A fresh DataTable is made on each call. Fill builds its columns from SELECT *, so every
        ' name read below, from 認定有効期間終了 to 給付単位数4, must be a column of 様式第二, or the .Item call
        ' for that name throws.
        ds2 = New DataTable()
        ' The connection was opened by hand, and Fill leaves a connection in the state in which it
        ' found it, so the connection stays open until the Close on the next line.
        da2.Fill(ds2)
        cn2.Close()

        With xlWs
            ' Each of the three page copies sits 62 rows below the previous one on the same sheet.
            ' Row 16 of copy 1 is row 78 on copy 2 and row 140 on copy 3. Every loop below repeats
            ' one field into the three copies with this offset.
            For aa = 1 To 3
                ' Only the first returned row is used. If the query finds no row,
                ' ElementAtOrDefault(0) yields Nothing and this first .Item call throws before any
                ' cell is written. A null column becomes an empty string through ToString, and Mid
                ' and Right return "" on it, so its boxes come out blank. The six boxes take
                ' characters 2, 3, 5, 6 and 8 and the last character. Characters 1, 4 and 7 are
                ' never written.
                .Cells(16 + (62 * (aa - 1)), 28) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (62 * (aa - 1)), 32) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 3, 1))
                ' The six boxes on row 16 sit at columns 28 and 32, 40 and 44, and 52 and 56. Each
                ' pair is four columns apart, and the eight-column jumps between pairs fall where
                ' characters 4 and 7 would otherwise go.
                .Cells(16 + (62 * (aa - 1)), 40) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (62 * (aa - 1)), 44) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 6, 1))
                ' For the eight-character text ABCDEFGH the boxes get B, C, E, F, H and H: Mid(…,
                ' 8, 1) and Right(…, 1) both reach the eighth character. For the ten-character
                ' text ABCDEFGHIJ they get B, C, E, F, H and J.
                .Cells(16 + (62 * (aa - 1)), 52) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 8, 1))
                ' Right always takes the last character, whatever the length. For a value longer
                ' than eight characters, column 52 keeps character 8 while column 56 jumps to the
                ' end of the text.
                .Cells(16 + (62 * (aa - 1)), 56) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 1))
            Next

            ' The office number goes on row 7 of each copy, that is rows 7, 69 and 131, in ten
            ' columns from 95 to 140.
            For bb = 1 To 3
                ' Ten boxes five columns apart take one character each. The layout expects exactly
                ' ten characters: Left gives character 1, Mid gives characters 2 to 9, and Right
                ' gives character 10.
                .Cells(7 + (62 * (bb - 1)), 95) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))
                ' The columns here step by five. The second copy of this number on row 19 steps by
                ' four, so the two blocks cannot share one loop body without a change to the
                ' column arithmetic.
                .Cells(7 + (62 * (bb - 1)), 100) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (62 * (bb - 1)), 105) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (62 * (bb - 1)), 110) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (62 * (bb - 1)), 115) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (62 * (bb - 1)), 120) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (62 * (bb - 1)), 125) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (62 * (bb - 1)), 130) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (62 * (bb - 1)), 135) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 9, 1))
                ' For a value shorter than ten characters, such as ABCDEFGH, boxes 1 to 8 get A to
                ' H. Box 9 gets an empty string, because Mid past the end returns one, and box 10
                ' gets H again through Right. For a value of twelve characters, characters 10 and
                ' 11 are dropped and box 10 shows character 12.
                .Cells(7 + (62 * (bb - 1)), 140) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            ' The office name goes in column 95 on rows 9, 71 and 133, the same column where the
            ' office number block starts two rows higher.
            For cc = 1 To 3
                ' The whole name goes into one cell. Wrapping and overflow follow that cell's
                ' format in the template.
                .Cells(9 + (62 * (cc - 1)), 95) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所名称").ToString), "", ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所名称").ToString)
            Next

            ' The postal code goes on rows 11, 73 and 135. Its boxes sit at columns 99, 103 and
            ' 107 and then 115 to 127. The eight-column step from 107 to 115, twice the usual
            ' four, sits where character 4 would go.
            For dd = 1 To 3
                ' Character 4 is skipped. A hyphenated value such as "123-4567" puts 1, 2 and 3 in
                ' the first three boxes and 4, 5, 6 and 7 in the last four.
                .Cells(11 + (62 * (dd - 1)), 99) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (62 * (dd - 1)), 103) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (62 * (dd - 1)), 107) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (62 * (dd - 1)), 115) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (62 * (dd - 1)), 119) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (62 * (dd - 1)), 123) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 7, 1))
                ' For a seven-digit value with no separator, such as 1234567, the boxes get 1, 2,
                ' 3, 5, 6, 7 and 7. Character 4 is lost and the last digit shows twice, so the
                ' stored text is expected to carry one character at position 4 that is meant to be
                ' skipped.
                .Cells(11 + (62 * (dd - 1)), 127) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 1))
            Next

            ' The address goes in column 95 on rows 12, 74 and 136, directly under the postal code
            ' row, as a single cell like the name.
            For ee = 1 To 3
                .Cells(12 + (62 * (ee - 1)), 95) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者所在地").ToString), "", ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者所在地").ToString)
            Next

            ' The contact text goes in column 108 on rows 15, 77 and 139, so it starts further
            ' right than the name and address, which start at column 95.
            For ff = 1 To 3
                ' The whole contact text goes into one cell.
                .Cells(15 + (62 * (ff - 1)), 108) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者連絡先").ToString), "", ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者連絡先").ToString)
            Next

            ' AddShape adds a new circle every run. Nothing here removes circles already present
            ' in the opened workbook.
            xlpicts = xlWs.Shapes

            ' Both branches draw the same 12-point circle and differ only in x. A checked
            ' 利用者登録.opt介護予防支援事業所作成 puts it at 211.5 instead of 83.25. The form's current state is
            ' read, so it must reflect this client when the method runs.
            For gg = 1 To 3
                ' The test reads a control on 利用者登録, not a column of ds2. The circle therefore
                ' follows what that form shows when this method runs, not what was stored with the
                ' record, so two runs for the same record can mark different options if the form
                ' changes in between.
                If 利用者登録.opt介護予防支援事業所作成.Checked = False Then
                    ' Circle positions are in points, not cells. The y step of 821.25 per copy
                    ' must stay in step with the 62-row cell offset. If the row heights in the
                    ' template change, the circles drift off their printed options. For copy 1 y
                    ' is 230.25, for copy 2 it is 1051.5 and for copy 3 it is 1872.75.
                    xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.25 + (821.25 * (gg - 1)), 12, 12)
                    ' The fill is turned off so the printed option under the circle stays
                    ' readable. Only the 0.75-point outline shows.
                    xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' Every circle in this method gets the same three settings right after
                    ' AddShape: no fill, line scheme color 0 and a 0.75-point line. A new circle
                    ' branch needs all three lines, or it keeps the shape's default fill and line
                    ' and hides the printed text under it.
                    xlpict.Line.ForeColor.SchemeColor = 0
                    xlpict.Line.Weight = 0.75
                Else
                    ' The Else circle sits 128.25 points to the right of the other choice (211.5 −
                    ' 83.25) at the same y, so both choices share one printed row and only one of
                    ' them is ever circled per copy.
                    xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.25 + (821.25 * (gg - 1)), 12, 12)
                    xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlpict.Line.ForeColor.SchemeColor = 0
                    xlpict.Line.Weight = 0.75
                End If
            Next

            For hh = 1 To 3
                ' The same office number is written again into a second block on row 19. Its ten
                ' boxes run from column 37 to column 73, four columns apart. It expects ten
                ' characters, as the block above does.
                .Cells(19 + (62 * (hh - 1)), 37) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))
                ' This second block is on row 19 of each copy, rows 19, 81 and 143, with boxes
                ' four columns apart. Shorter or longer values behave as in the row 7 block: Mid
                ' past the end gives blank boxes and Right always fills the last box.
                .Cells(19 + (62 * (hh - 1)), 41) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (62 * (hh - 1)), 45) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (62 * (hh - 1)), 49) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (62 * (hh - 1)), 53) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (62 * (hh - 1)), 57) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (62 * (hh - 1)), 61) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (62 * (hh - 1)), 65) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (62 * (hh - 1)), 69) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 9, 1))
                ' Each copy holds the office number twice, so it appears six times on the sheet. A
                ' change to how the number is split must be made in both the row 7 loop and this
                ' loop, or the two blocks on the same page disagree.
                .Cells(19 + (62 * (hh - 1)), 73) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            ' The plan office name goes in column 96 on rows 19, 81 and 143, on the same row as
            ' the office number block, which ends at column 73.
            For ii = 1 To 3
                .Cells(19 + (62 * (ii - 1)), 96) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("居宅サービス計画事業所名称").ToString), "", ds2.AsEnumerable.ElementAtOrDefault(0).Item("居宅サービス計画事業所名称").ToString)
            Next

            ' 受給開始日 is on row 22, rows 22, 84 and 146. Its boxes are at columns 19 and 25, 37 and
            ' 43, and 55 and 61: pairs six columns apart with twelve columns between pairs.
            For jj = 1 To 3
                ' The date boxes take the same character positions as 認定有効期間終了 above: 2, 3, 5, 6,
                ' 8 and the last.
                .Cells(22 + (62 * (jj - 1)), 19) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 2, 1))
                .Cells(22 + (62 * (jj - 1)), 25) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 3, 1))
                .Cells(22 + (62 * (jj - 1)), 37) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 5, 1))
                .Cells(22 + (62 * (jj - 1)), 43) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 6, 1))
                .Cells(22 + (62 * (jj - 1)), 55) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 8, 1))
                ' A one-character text such as A fills only column 61, because every Mid call past
                ' the end returns an empty string and only Right finds a character. An empty text
                ' leaves all six boxes blank.
                .Cells(22 + (62 * (jj - 1)), 61) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給開始日").ToString, 1))
            Next

            ' 受給中止日 shares row 22 with 受給開始日. Each of its six columns, 91, 97, 109, 115, 127 and
            ' 133, is exactly 72 columns to the right of the matching 受給開始日 box.
            For kk = 1 To 3
                ' These six boxes take characters 2, 3, 5, 6 and 8 and the last character of the
                ' stored text.
                .Cells(22 + (62 * (kk - 1)), 91) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 2, 1))
                .Cells(22 + (62 * (kk - 1)), 97) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 3, 1))
                .Cells(22 + (62 * (kk - 1)), 109) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 5, 1))
                .Cells(22 + (62 * (kk - 1)), 115) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 6, 1))
                .Cells(22 + (62 * (kk - 1)), 127) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 8, 1))
                ' When the stored text is empty, all six calls return an empty string, so the
                ' boxes are cleared instead of keeping whatever the template had there.
                .Cells(22 + (62 * (kk - 1)), 133) = IIf(IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("受給中止日").ToString, 1))
            Next

            ' The reason code is read again on each pass. A matching code therefore draws three
            ' circles, one per copy, all at the same x, while a code with no Case draws none on
            ' any copy.
            For ll = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("中止理由").ToString) Then
                    ' The comparison is on text. Codes "1", "3", "4", "5", "6", "7" and "8" each
                    ' circle one option at its own x position. Any other value draws no circle,
                    ' including "2", an empty string, "01" or " 1".
                    Select Case ds2.AsEnumerable.ElementAtOrDefault(0).Item("中止理由").ToString
                        ' These circles sit 66 points below the 利用者登録 circle (296.25 − 230.25) and
                        ' use the same 821.25-point step, so their y is 296.25 on copy 1, 1117.5
                        ' on copy 2 and 1938.75 on copy 3. Only x differs between the codes: 45,
                        ' 85.5, 151.5, 183.75, 225, 324 and 423 for codes 1 and 3 to 8.
                        Case "1"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        Case "3"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        Case "4"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        Case "5"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        Case "6"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        Case "7"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                        ' Each Case repeats the same four steps: AddShape, then fill off, then the
                        ' line color, then the line weight. A new code needs a new Case with its
                        ' own x and all four steps, or its circle will look different from the
                        ' others.
                        Case "8"
                            xlpict = xlpicts.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + (821.25 * (ll - 1)), 12, 12)
                            xlpict.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            xlpict.Line.ForeColor.SchemeColor = 0
                            xlpict.Line.Weight = 0.75
                    End Select
                End If
            Next

            ' The service type codes go on row 41 of each copy, rows 41, 103 and 165. The type,
            ' name and day rows below all use these same four slots.
            For mm = 1 To 3
                ' The four service slots start at columns 25, 49, 73 and 97, 24 columns apart.
                ' Inside a slot the boxes step by four columns. A type code is expected to be two
                ' characters: Left fills the first box and Right the second, so "12" gives 1 and
                ' 2.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類1").ToString) Then
                    .Cells(41 + (62 * (mm - 1)), 25) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類1").ToString, 1)
                    ' A one-character code such as 5 puts 5 in both boxes, because Left and Right
                    ' both return that single character. A three-character code such as 123 gives
                    ' 1 and 3 and drops the 2.
                    .Cells(41 + (62 * (mm - 1)), 29) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類1").ToString, 1)
                Else
                    ' Both boxes are cleared so that text already in the template cell does not
                    ' remain.
                    .Cells(41 + (62 * (mm - 1)), 25) = ""
                    .Cells(41 + (62 * (mm - 1)), 29) = ""
                End If
            Next

            ' The second slot uses columns 49 and 53, exactly 24 columns to the right of the first
            ' slot's 25 and 29.
            For nn = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類2").ToString) Then
                    .Cells(41 + (62 * (nn - 1)), 49) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類2").ToString, 1)
                    .Cells(41 + (62 * (nn - 1)), 53) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + (62 * (nn - 1)), 49) = ""
                    .Cells(41 + (62 * (nn - 1)), 53) = ""
                End If
            Next

            ' The third slot uses columns 73 and 77 on the same row 41.
            For oo = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類3").ToString) Then
                    .Cells(41 + (62 * (oo - 1)), 73) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類3").ToString, 1)
                    .Cells(41 + (62 * (oo - 1)), 77) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + (62 * (oo - 1)), 73) = ""
                    .Cells(41 + (62 * (oo - 1)), 77) = ""
                End If

            Next

            ' The fourth slot uses columns 97 and 101, the last of the four slots on the row.
            For pp = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類4").ToString) Then
                    .Cells(41 + (62 * (pp - 1)), 97) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類4").ToString, 1)
                    .Cells(41 + (62 * (pp - 1)), 101) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + (62 * (pp - 1)), 97) = ""
                    .Cells(41 + (62 * (pp - 1)), 101) = ""
                End If

            Next

            For qq = 1 To 3
                ' A name is written whole into one cell. The slot's boxes for the type code sit to
                ' its left in columns 25 and 29, so a long name runs on according to the template
                ' cell's format.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称1").ToString) Then
                    ' Each slot's name goes eight columns past the slot start: columns 33, 57, 81
                    ' and 105.
                    .Cells(41 + (62 * (qq - 1)), 33) = ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称1").ToString
                Else
                    .Cells(41 + (62 * (qq - 1)), 33) = ""
                End If
            Next

            For rr = 1 To 3
                ' The second name goes in column 57, eight columns past the second slot's start at
                ' 49.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称2").ToString) Then
                    .Cells(41 + (62 * (rr - 1)), 57) = ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称2").ToString
                Else
                    .Cells(41 + (62 * (rr - 1)), 57) = ""
                End If
            Next

            For ss = 1 To 3
                ' The third name goes in column 81, eight columns past column 73.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称3").ToString) Then
                    .Cells(41 + (62 * (ss - 1)), 81) = ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称3").ToString
                Else
                    .Cells(41 + (62 * (ss - 1)), 81) = ""
                End If

            Next

            For tt = 1 To 3
                ' The fourth name goes in column 105, eight columns past column 97.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称4").ToString) Then
                    .Cells(41 + (62 * (tt - 1)), 105) = ds2.AsEnumerable.ElementAtOrDefault(0).Item("名称4").ToString
                Else
                    .Cells(41 + (62 * (tt - 1)), 105) = ""
                End If

            Next

            ' The day counts go on row 42, directly under the type and name row, in the same slot
            ' columns.
            For uu = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数1").ToString) Then
                    ' A day count goes tens then units, so 12 gives 1 in column 25 and 2 in column
                    ' 29, and 5 leaves column 25 blank.
                    .Cells(42 + (62 * (uu - 1)), 25) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数1").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数1").ToString, 1), "")
                    ' Right always takes the units digit. A three-character count such as 100
                    ' gives a blank in column 25 and 0 in column 29, because the tens box is
                    ' filled only when the length is exactly 2.
                    .Cells(42 + (62 * (uu - 1)), 29) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + (62 * (uu - 1)), 25) = ""
                    .Cells(42 + (62 * (uu - 1)), 29) = ""
                End If

            Next

            ' The second slot's day count uses columns 49 and 53.
            For vv = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数2").ToString) Then
                    ' Unlike the other slots, this branch has no Else. A value that fails the
                    ' check leaves the template's cells as they were.
                    .Cells(42 + (62 * (vv - 1)), 49) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数2").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数2").ToString, 1), "")
                    ' Column 53 gets the last character of the count. For 7 it is 7, and the tens
                    ' box in column 49 is blank.
                    .Cells(42 + (62 * (vv - 1)), 53) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数2").ToString, 1)
                End If

            Next

            ' The third slot's day count uses columns 73 and 77.
            For ww = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数3").ToString) Then
                    .Cells(42 + (62 * (ww - 1)), 73) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数3").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数3").ToString, 1), "")
                    .Cells(42 + (62 * (ww - 1)), 77) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + (62 * (ww - 1)), 73) = ""
                    .Cells(42 + (62 * (ww - 1)), 77) = ""
                End If
            Next

            ' The fourth slot's day count uses columns 97 and 101.
            For xx = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数4").ToString) Then
                    .Cells(42 + (62 * (xx - 1)), 97) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数4").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数4").ToString, 1), "")
                    .Cells(42 + (62 * (xx - 1)), 101) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + (62 * (xx - 1)), 97) = ""
                    .Cells(42 + (62 * (xx - 1)), 101) = ""
                End If
            Next

            For yy = 1 To 3
                ' The six boxes are right-aligned, so the last character always lands in column
                ' 45. The length picks the first box used. For "1234", columns 25 and 29 are
                ' cleared and columns 33 to 45 get 1, 2, 3 and 4. A length above 6 matches
                ' no branch and leaves these six cells as the template had them.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) Then
                    ' The five length tests are separate If blocks, not ElseIf. Only one of them
                    ' can match any given length, so at most one branch writes on each pass. For
                    ' 123456 on copy 1, columns 25 to 45 of row 43 get 1 to 6.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) = 6 Then
                        .Cells(43 + (62 * (yy - 1)), 25) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (62 * (yy - 1)), 29) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (62 * (yy - 1)), 33) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (62 * (yy - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (62 * (yy - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 5, 1)
                        .Cells(43 + (62 * (yy - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                    End If
                    ' The first box is cleared because a shorter value must not leave behind a
                    ' digit from the template.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) = 5 Then
                        .Cells(43 + (62 * (yy - 1)), 25) = ""
                        .Cells(43 + (62 * (yy - 1)), 29) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (62 * (yy - 1)), 33) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (62 * (yy - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (62 * (yy - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (62 * (yy - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                    End If
                    ' For the four-character case only the first two boxes are cleared. Columns 33
                    ' to 45 are then written from the value itself.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) = 4 Then
                        .Cells(43 + (62 * (yy - 1)), 25) = ""
                        .Cells(43 + (62 * (yy - 1)), 29) = ""
                        .Cells(43 + (62 * (yy - 1)), 33) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (62 * (yy - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (62 * (yy - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (62 * (yy - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                    End If
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) = 3 Then
                        .Cells(43 + (62 * (yy - 1)), 25) = ""
                        .Cells(43 + (62 * (yy - 1)), 29) = ""
                        .Cells(43 + (62 * (yy - 1)), 33) = ""
                        .Cells(43 + (62 * (yy - 1)), 37) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (62 * (yy - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (62 * (yy - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                    End If
                    ' This branch covers lengths 0, 1 and 2. The value 50 gives 5 and 0 in columns
                    ' 41 and 45, the value 7 gives a blank and 7, and an empty value clears all
                    ' six boxes.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) < 3 Then
                        .Cells(43 + (62 * (yy - 1)), 25) = ""
                        .Cells(43 + (62 * (yy - 1)), 29) = ""
                        .Cells(43 + (62 * (yy - 1)), 33) = ""
                        .Cells(43 + (62 * (yy - 1)), 37) = ""
                        .Cells(43 + (62 * (yy - 1)), 41) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1), "")
                        .Cells(43 + (62 * (yy - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数1").ToString, 1)
                    End If
                End If
            Next

            For zz = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) Then
                    ' This is the same right-aligned layout as a nested IIf. Box k of 6 takes
                    ' character k − (6 − length) when that index is at least 1, and "" otherwise.
                    ' IIf evaluates every argument, but Mid and Left return "" past the end of a
                    ' string instead of throwing, so the unused branches do no harm. For "987",
                    ' columns 49, 53 and 57 get "", and columns 61, 65 and 69 get 9, 8 and 7. A
                    ' one-character value fills only column 69.
                    .Cells(43 + (62 * (zz - 1)), 49) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1), "")
                    ' Each box checks the length against each case in turn, so the innermost IIf
                    ' belongs to the shortest length that still reaches that box. Column 53 is
                    ' reached only by lengths 6 and 5.
                    .Cells(43 + (62 * (zz - 1)), 53) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1), ""))
                    .Cells(43 + (62 * (zz - 1)), 57) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1), "")))
                    .Cells(43 + (62 * (zz - 1)), 61) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1), ""))))
                    .Cells(43 + (62 * (zz - 1)), 65) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1), "")))))
                    ' Unlike the 計画単位数1 slot, this form writes every box for any length. A
                    ' seven-character value such as 1234567 matches none of the length tests, so
                    ' columns 49 to 65 become blank and column 69 shows only 7.
                    .Cells(43 + (62 * (zz - 1)), 69) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数2").ToString, 1)
                End If
            Next


            For AA1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) Then
                    ' The third slot uses the same rule as the second, shifted 24 columns to
                    ' columns 73 to 93.
                    .Cells(43 + (62 * (AA1 - 1)), 73) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1), "")
                    .Cells(43 + (62 * (AA1 - 1)), 77) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1), ""))
                    .Cells(43 + (62 * (AA1 - 1)), 81) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1), "")))
                    .Cells(43 + (62 * (AA1 - 1)), 85) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1), ""))))
                    .Cells(43 + (62 * (AA1 - 1)), 89) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1), "")))))
                    ' Column 93 always receives the last character, whatever the length, so the
                    ' rightmost box of this slot is never left as the template had it.
                    .Cells(43 + (62 * (AA1 - 1)), 93) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数3").ToString, 1)
                End If
            Next


            For BB1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) Then
                    ' The fourth slot uses columns 97 to 117, with the same right alignment.
                    .Cells(43 + (62 * (BB1 - 1)), 97) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1), "")
                    .Cells(43 + (62 * (BB1 - 1)), 101) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1), ""))
                    .Cells(43 + (62 * (BB1 - 1)), 105) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1), "")))
                    .Cells(43 + (62 * (BB1 - 1)), 109) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + (62 * (BB1 - 1)), 113) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1), "")))))
                    ' Column 117 is the rightmost box on row 43. The fourth slot ends 24 columns
                    ' after the third slot's last box at 93.
                    .Cells(43 + (62 * (BB1 - 1)), 117) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("計画単位数4").ToString, 1)
                End If
            Next

            For CC1 = 1 To 3
                ' The 限度額管理対象単位数 row is row 44 and uses the same explicit right alignment as
                ' 計画単位数1. A length above 6 leaves the cells untouched.
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) Then
                    ' For 123456 on copy 1, columns 25 to 45 of row 44 get 1 to 6. The five length
                    ' tests below are separate If blocks, exactly as in the 計画単位数1 loop.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + (62 * (CC1 - 1)), 25) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 29) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 33) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + (62 * (CC1 - 1)), 25) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 29) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 33) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + (62 * (CC1 - 1)), 25) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 29) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 33) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 37) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) = 3 Then
                        .Cells(44 + (62 * (CC1 - 1)), 25) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 29) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 33) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 37) = Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 41) = Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (62 * (CC1 - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' As on row 43, lengths 0 to 2 all land here. The value 50 puts 5 in column 41
                    ' and 0 in column 45 and clears the four boxes to their left.
                    If Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) < 3 Then
                        .Cells(44 + (62 * (CC1 - 1)), 25) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 29) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 33) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 37) = ""
                        .Cells(44 + (62 * (CC1 - 1)), 41) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + (62 * (CC1 - 1)), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                End If
            Next

            For DD1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) Then
                    ' This is the same nested-IIf right alignment as 計画単位数2, on row 44.
                    .Cells(44 + (62 * (DD1 - 1)), 49) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + (62 * (DD1 - 1)), 53) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + (62 * (DD1 - 1)), 57) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + (62 * (DD1 - 1)), 61) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + (62 * (DD1 - 1)), 65) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1), "")))))
                    ' The explicit-If form in slot 1 and the nested-IIf form in slots 2 to 4 give
                    ' the same boxes for lengths 0 to 6. They differ only above 6, where slot 1
                    ' leaves its cells unchanged and these slots blank all but the last box.
                    .Cells(44 + (62 * (DD1 - 1)), 69) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数2").ToString, 1)
                End If
            Next

            ' The third slot on row 44 uses columns 73 to 93, and rows 44, 106 and 168 across the
            ' three copies.
            For EE1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) Then
                    .Cells(44 + (62 * (EE1 - 1)), 73) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + (62 * (EE1 - 1)), 77) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + (62 * (EE1 - 1)), 81) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + (62 * (EE1 - 1)), 85) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + (62 * (EE1 - 1)), 89) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + (62 * (EE1 - 1)), 93) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数3").ToString, 1)
                End If
            Next

            ' The fourth slot on row 44 uses columns 97 to 117.
            For FF1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) Then
                    .Cells(44 + (62 * (FF1 - 1)), 97) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + (62 * (FF1 - 1)), 101) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + (62 * (FF1 - 1)), 105) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + (62 * (FF1 - 1)), 109) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + (62 * (FF1 - 1)), 113) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1), "")))))
                    .Cells(44 + (62 * (FF1 - 1)), 117) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("限度額管理対象単位数4").ToString, 1)
                End If
            Next

            For HH1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) Then
                    ' 給付単位数 is on row 48. (HH1 - 1) * 62 is the same per-copy offset, written in
                    ' the other order. The right alignment matches 計画単位数2, so "50" leaves columns
                    ' 25 to 37 blank and puts 5 and 0 in columns 41 and 45.
                    .Cells(48 + ((HH1 - 1) * 62), 25) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1), "")
                    .Cells(48 + ((HH1 - 1) * 62), 29) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1), ""))
                    .Cells(48 + ((HH1 - 1) * 62), 33) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1), "")))
                    .Cells(48 + ((HH1 - 1) * 62), 37) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + ((HH1 - 1) * 62), 41) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1), "")))))
                    ' Column 45 always gets the last character of the value. For 123456 on copy 1,
                    ' columns 25 to 45 of row 48 get 1 to 6.
                    .Cells(48 + ((HH1 - 1) * 62), 45) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数1").ToString, 1)
                End If
            Next

            ' The second 給付単位数 slot uses columns 49 to 69 on rows 48, 110 and 172.
            For JJ1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) Then
                    .Cells(48 + ((JJ1 - 1) * 62), 49) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1), "")
                    .Cells(48 + ((JJ1 - 1) * 62), 53) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1), ""))
                    .Cells(48 + ((JJ1 - 1) * 62), 57) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1), "")))
                    .Cells(48 + ((JJ1 - 1) * 62), 61) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + ((JJ1 - 1) * 62), 65) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + ((JJ1 - 1) * 62), 69) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数2").ToString, 1)
                End If
            Next

            ' The third slot uses columns 73 to 93 on row 48.
            For KK1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) Then
                    .Cells(48 + ((KK1 - 1) * 62), 73) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1), "")
                    .Cells(48 + ((KK1 - 1) * 62), 77) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1), ""))
                    .Cells(48 + ((KK1 - 1) * 62), 81) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1), "")))
                    .Cells(48 + ((KK1 - 1) * 62), 85) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + ((KK1 - 1) * 62), 89) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + ((KK1 - 1) * 62), 93) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数3").ToString, 1)
                End If
            Next

            ' The fourth slot uses columns 97 to 117 on row 48.
            For LL1 = 1 To 3
                If Not IsDBNull(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) Then
                    .Cells(48 + ((LL1 - 1) * 62), 97) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1), "")
                    .Cells(48 + ((LL1 - 1) * 62), 101) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1), ""))
                    .Cells(48 + ((LL1 - 1) * 62), 105) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1), "")))
                    .Cells(48 + ((LL1 - 1) * 62), 109) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + ((LL1 - 1) * 62), 113) = IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 6, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 5, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 5, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 4, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 4, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 3, Mid(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1), "")))))
                    ' Row 48 has no explicit-If variant. All four 給付単位数 slots, slot 1 included,
                    ' use the nested-IIf form, so a value longer than six characters in any slot
                    ' shows only its last character.
                    .Cells(48 + ((LL1 - 1) * 62), 117) = Microsoft.VisualBasic.Right(ds2.AsEnumerable.ElementAtOrDefault(0).Item("給付単位数4").ToString, 1)
                End If
            Next

        End With

        ' With alerts off, SaveAs replaces a file of the same name in Documents without asking.
        ' Alerts are turned back on after the save.
        objXls.DisplayAlerts = False
        ' Version is text such as "12.0". With Option Strict Off it is compared as a number.
        ' Version 12 is Excel 2007, the first to write .xlsx natively. On an older Excel nothing
        ' is saved here.
        If objXls.Version >= 12 Then
            ' Personal is the user's Documents folder. The file name repeats 氏名 and the month
            ' text, so a character that Windows does not allow in file names makes SaveAs fail.
            fname = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is objBook because this Excel instance was created in this method and
            ' has opened only that book. SaveAs writes the filled sheet back to its name.
            objXls.ActiveWorkbook.SaveAs(fname)  '(2009・2013用)

            提供サービス_実績フォロー.Cursor = Windows.Forms.Cursors.Default
            ' After SaveAs the workbook's name is fname, so Close(True) saves to that file again.
            objXls.ActiveWorkbook.Close(True)
        End If
        ' This runs only when no exception occurred, and the Finally block switches alerts off
        ' again right away, so the True state lasts only until Quit.
        objXls.DisplayAlerts = True
        Finally
            ' Alerts are off again so that Quit does not stop to ask about a workbook that is
            ' still open. This happens when the Version test failed or when an exception left the
            ' book unsaved. With alerts off, Quit closes such a book without saving it.
            objXls.DisplayAlerts = False
            ' Quit ends the Excel instance created with New at the top of this method. Because
            ' there is no Catch, an exception from the body continues to the caller once this line
            ' and the next have run.
            objXls.Quit()
            ' MRComObject receives objXls after Quit has run, and objXls is not used after this
            ' call.
            MRComObject(objXls)
        End Try

    End Sub
End Module
