' Fills a two-copy Excel form for one care recipient and one service month, then saves it as an
' .xlsx file in the user's Documents folder. The single routine first deletes any earlier output
' for the same person and month. It then opens the template through Excel automation and reads one
' row from each of two Access tables over OLE DB. Each field goes into the worksheet, mostly one
' character per printed box. Everything is written twice, once at the top of the sheet and again
' 58 rows (771 points for shapes) lower, with the first public-funding set on copy 1 and the
' second on copy 2. Choices such as era, sex, care level and situation before and after the stay
' are marked with unfilled ovals at fixed coordinates, and the controls on 提供サービス_実績フォロー and 利用者登録
' must already hold the person's data when this runs.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core

Partial Module 帳票サービス提供証明書19複数公費2作成

    ''' <summary>
    ''' 帳票名 names both the template, C:\介護給付費請求業務体験版\&lt;帳票名&gt;.xltx, and the saved file,
    ''' &lt;帳票名&gt;(&lt;氏名&gt;_&lt;実施年月&gt;).xlsx in Documents. Any other template passed here must
    ''' share this exact cell layout, because every row, column and shape coordinate below is fixed.
    ''' </summary>
    Sub 様式第十1(Optional ByVal 帳票名 As String = "サービス提供証明書19複数公費")

        Dim cn As System.Data.OleDb.OleDbConnection
        ' da1/dt1 carry the main row from table 様式第十, which feeds almost every field. da2/dt2
        ' carry the row from 介護記録マスタ, which is read only for the situation before admission and
        ' after discharge.
        Dim da1, da2 As System.Data.OleDb.OleDbDataAdapter
        Dim dt1, dt2 As DataTable
        Dim xlToro As Excel.Workbooks
        Dim myBooksObjects As Excel.Workbook
        Dim myWorksheets As Excel.Sheets
        Dim myshape As Excel.Shape
        Dim myshapes As Excel.Shapes


        '①dataset利用

        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then

            ' Deleting the earlier file for the same person and month first leaves the path free
            ' for the SaveAs further down. The path built here must stay identical to strFile, or
            ' a stale file would remain beside the new one.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")

        End If

        ' Excel is started before the Try so that the Finally block can always reach xlApp to quit
        ' it. This holds even when opening the template, querying the database or writing a cell
        ' throws.
        Dim xlApp As New Excel.Application
        Try

        ' Workbooks collection of this private, hidden Excel instance; it holds no workbook until
        ' the template is opened.
        xlToro = xlApp.Workbooks

        'エクセルのファイル名
        Dim xlFile1 As String = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"

        ' Opens the .xltx template file itself, with the third argument (ReadOnly) set to False.
        ' The filled workbook is later written under a new name with SaveAs, so the template on
        ' disk keeps its blank form.
        myBooksObjects = xlToro.Open(xlFile1, , False)

        myWorksheets = myBooksObjects.Worksheets
        ' All output goes to the first worksheet; both copies of the form live on that one sheet,
        ' one above the other.
        Dim xlSheet = CType(myWorksheets.Item(1), Excel.Worksheet)

        ' The instance stays hidden for the whole run; the user only sees the saved file
        ' afterwards.
        xlApp.Visible = False

        ' The database path is fixed. The Jet 4.0 OLE DB provider opens .mdb files and is only
        ' available to 32-bit processes.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' 整理番号 is passed through Val and concatenated into the SQL, so text that is not a number
        ' becomes 0. 実施年月 goes in as the positional ? parameter. Every later dt1(0) read assumes
        ' at least one row comes back; with none, the index throws and the Finally block still
        ' shuts Excel down.
        da1 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb binds parameters by position, not by name, so the single ? receives this value
        ' whatever name is given here.
        da1.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt1 = New DataTable
        ' cn is already open, so Fill uses that connection and leaves it open for the second
        ' query.
        da1.Fill(dt1)

        ' Same filter as da1, on the other table. Only the first row of dt2 is ever read, so extra
        ' rows for the same month and number have no effect.
        da2 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt2 = New DataTable
        da2.Fill(dt2)


        '実施年月の抽出


        With xlSheet

            ' Service month on row 3, or row 61 for copy 2. Every field below uses this same
            ' 58-row step between the copies. Characters 2, 3 and 5 and the last character fill
            ' four boxes, skipping positions 1 and 4; a value shaped like H27.04 gives 2, 7, 0, 4
            ' in columns 113, 117, 129 and 133.
            For i = 1 To 2

                .Cells(3 + 58 * (i - 1), 113) = IIf(IsDBNull(dt1(0)("実施年月").ToString), "", Mid(dt1(0)("実施年月").ToString, 2, 1)) '10'
                .Cells(3 + 58 * (i - 1), 117) = IIf(IsDBNull(dt1(0)("実施年月").ToString), "", Mid(dt1(0)("実施年月").ToString, 3, 1)) '10'
                .Cells(3 + 58 * (i - 1), 129) = IIf(IsDBNull(dt1(0)("実施年月").ToString), "", Mid(dt1(0)("実施年月").ToString, 5, 1)) '10'

                .Cells(3 + 58 * (i - 1), 133) = IIf(IsDBNull(dt1(0)("実施年月").ToString), "", Right(dt1(0)("実施年月").ToString, 1)) '10'

            Next


            'もしかしたら()内に数字があるかもしれないので

            For I = 1 To 2

                ' Copy 1 shows the first public funding and copy 2 the second. Each set is written
                ' only when the matching text box on 利用者登録 is non-empty, but the digits themselves
                ' come from dt1, so both sources need to describe the same person. When the box is
                ' empty, that copy keeps the template's blank boxes.
                If I = 1 Then
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' Payer number, written left to right one character per box into eight
                        ' boxes five columns apart, from column 24 to column 59.
                        .Cells(3 + 58 * (I - 1), 24) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Left(dt1(0)("公費1負担者番号").ToString, 1))
                        .Cells(3 + 58 * (I - 1), 29) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 2, 1))
                        .Cells(3 + 58 * (I - 1), 34) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 3, 1))
                        .Cells(3 + 58 * (I - 1), 39) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 4, 1))
                        .Cells(3 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 5, 1))
                        .Cells(3 + 58 * (I - 1), 49) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 6, 1))
                        .Cells(3 + 58 * (I - 1), 54) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Mid(dt1(0)("公費1負担者番号").ToString, 7, 1))
                        .Cells(3 + 58 * (I - 1), 59) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Right(dt1(0)("公費1負担者番号").ToString, 1))
                    End If

                End If


                ' Same eight boxes on row 61 for the second copy, filled from the second payer
                ' number.
                If I = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells(3 + 58 * (I - 1), 24) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Left(dt1(0)("公費2負担者番号").ToString, 1))
                        .Cells(3 + 58 * (I - 1), 29) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 2, 1))
                        .Cells(3 + 58 * (I - 1), 34) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 3, 1))
                        .Cells(3 + 58 * (I - 1), 39) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 4, 1))
                        .Cells(3 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 5, 1))
                        .Cells(3 + 58 * (I - 1), 49) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 6, 1))
                        .Cells(3 + 58 * (I - 1), 54) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Mid(dt1(0)("公費2負担者番号").ToString, 7, 1))
                        .Cells(3 + 58 * (I - 1), 59) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Right(dt1(0)("公費2負担者番号").ToString, 1))
                    End If

                End If

            Next


            '公費1受給者番号の抽出

            For I = 1 To 2

                If I = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Recipient number: seven boxes one row below the payer number, columns 24
                        ' to 54, again left to right.
                        .Cells(4 + 58 * (I - 1), 24) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Left(dt1(0)("公費1受給者番号").ToString, 1))
                        .Cells(4 + 58 * (I - 1), 29) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Mid(dt1(0)("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + 58 * (I - 1), 34) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Mid(dt1(0)("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + 58 * (I - 1), 39) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Mid(dt1(0)("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Mid(dt1(0)("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + 58 * (I - 1), 49) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Mid(dt1(0)("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + 58 * (I - 1), 54) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString), "", Right(dt1(0)("公費1受給者番号").ToString, 1))
                    End If

                End If

                If I = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        ' Second copy's recipient number, taken from the 公費2 column and gated by
                        ' the 公費2 text box on 利用者登録.
                        .Cells(4 + 58 * (I - 1), 24) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Left(dt1(0)("公費2受給者番号").ToString, 1))
                        .Cells(4 + 58 * (I - 1), 29) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Mid(dt1(0)("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + 58 * (I - 1), 34) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Mid(dt1(0)("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + 58 * (I - 1), 39) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Mid(dt1(0)("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Mid(dt1(0)("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + 58 * (I - 1), 49) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Mid(dt1(0)("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + 58 * (I - 1), 54) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString), "", Right(dt1(0)("公費2受給者番号").ToString, 1))
                    End If

                End If

            Next


            '保険者番号

            For I = 1 To 2

                ' Insurer number: six boxes four columns apart on row 5, from column 121 to 141.
                ' Unlike the public-funding fields, both copies get the same value.
                .Cells(5 + 58 * (I - 1), 121) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Left(dt1(0)("保険者番号").ToString, 1)) '1'
                .Cells(5 + 58 * (I - 1), 125) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Mid(dt1(0)("保険者番号").ToString, 2, 1)) '2'
                .Cells(5 + 58 * (I - 1), 129) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Mid(dt1(0)("保険者番号").ToString, 3, 1)) '3'
                .Cells(5 + 58 * (I - 1), 133) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Mid(dt1(0)("保険者番号").ToString, 4, 1)) '4'
                .Cells(5 + 58 * (I - 1), 137) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Mid(dt1(0)("保険者番号").ToString, 5, 1)) '5'
                .Cells(5 + 58 * (I - 1), 141) = IIf(IsDBNull(dt1(0)("保険者番号").ToString), "", Right(dt1(0)("保険者番号").ToString, 1)) '6'

            Next

            '被保険者番号

            For I = 1 To 2
                ' 被保険者番号 comes straight from the 利用者登録 text box, not from dt1. An empty box leaves
                ' all ten cells blank, columns 21 to 66 in steps of five.
                .Cells(7 + 58 * (I - 1), 21) = IIf(利用者登録.txt被保険者番号.Text = "", "", Left(利用者登録.txt被保険者番号.Text, 1))
                .Cells(7 + 58 * (I - 1), 26) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 2, 1))
                .Cells(7 + 58 * (I - 1), 31) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 3, 1))
                .Cells(7 + 58 * (I - 1), 36) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 4, 1))
                .Cells(7 + 58 * (I - 1), 41) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 5, 1))
                .Cells(7 + 58 * (I - 1), 46) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 6, 1))
                .Cells(7 + 58 * (I - 1), 51) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 7, 1))
                .Cells(7 + 58 * (I - 1), 56) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 8, 1))
                .Cells(7 + 58 * (I - 1), 61) = IIf(利用者登録.txt被保険者番号.Text = "", "", Mid(利用者登録.txt被保険者番号.Text, 9, 1))
                .Cells(7 + 58 * (I - 1), 66) = IIf(利用者登録.txt被保険者番号.Text = "", "", Right(利用者登録.txt被保険者番号.Text, 1))
            Next



            'フリガナ・氏名

            For I = 1 To 2
                ' Furigana and name are each written whole into one cell, rows 9 and 10, rather
                ' than split into boxes.
                .Cells(9 + 58 * (I - 1), 21) = IIf(IsDBNull(dt1(0)("フリガナ").ToString), "", dt1(0)("フリガナ").ToString)
                .Cells(10 + 58 * (I - 1), 21) = IIf(IsDBNull(dt1(0)("氏名").ToString), "", dt1(0)("氏名").ToString)
            Next

            '性別・生年月日

            myshapes = xlSheet.Shapes

            ' Era of birth: the first character of 生年月日 picks one of three oval positions, x =
            ' 74.25, 108 or 141.75 points. Any other first character draws nothing. AddShape takes
            ' left, top, width and height in points, and the oval for the second copy sits 771
            ' points lower.
            For I = 1 To 2

                If Left(dt1(0)("生年月日").ToString, 1) = "M" Then


                    ' Each marker is a 12×12 oval with its fill hidden and a 0.75-point outline,
                    ' so the printed option text under it stays readable.
                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 74.25, 136.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If Left(dt1(0)("生年月日").ToString, 1) = "T" Then

                    ' Middle of the three positions; only the x coordinate differs between the
                    ' three era branches.
                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 108, 136.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If Left(dt1(0)("生年月日").ToString, 1) = "S" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 141.75, 136.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


            Next


            '生年月日

            For I = 1 To 2
                ' Birth date digits come from positions 2, 3, 5, 6, 8 and the last, with positions
                ' 1, 4 and 7 skipped. A value shaped like S12.03.04 puts 1, 2, 0, 3, 0, 4 into
                ' columns 21, 24, 30, 33, 39 and 42 of row 13.
                .Cells(13 + 58 * (I - 1), 21) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Mid(dt1(0)("生年月日").ToString, 2, 1))
                .Cells(13 + 58 * (I - 1), 24) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Mid(dt1(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 58 * (I - 1), 30) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Mid(dt1(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 58 * (I - 1), 33) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Mid(dt1(0)("生年月日").ToString, 6, 1))

                .Cells(13 + 58 * (I - 1), 39) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Mid(dt1(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 58 * (I - 1), 42) = IIf(IsDBNull(dt1(0)("生年月日").ToString), "", Right(dt1(0)("生年月日").ToString, 1))
            Next


            ''性別


            For J = 1 To 2

                ' Sex is matched against the exact strings 男 and 女, and any other value, including
                ' an empty one, draws no oval. These ovals sit at top 143.5, seven points below
                ' the era ovals.
                myshapes = xlSheet.Shapes

                If dt1(0)("性別").ToString = "男" Then

                    ' x = 197.25 for the first option and 228.75 for the second; the vertical step
                    ' between copies is 771 points, the same as for every other shape.
                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 197.25, 143.5 + (771) * (J - 1), 12, 12)


                    myshape.Fill.Visible = False

                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                If dt1(0)("性別").ToString = "女" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 228.75, 143.5 + (771) * (J - 1), 12, 12)


                    myshape.Fill.Visible = False

                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


            Next


            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 20

            ''要介護状態区分
            myshapes = xlSheet.Shapes

            For I = 1 To 2

                ' Care level: the row-14 cell is overwritten with the printed choice line for the
                ' matching family, 要支援 or 要介護, and an oval is then drawn over the grade. Grade
                ' ovals step 21 points right, from 135.75 for grade 1 to 219 for grade 5, so 要介護3
                ' lands at x = 177.75. A value matching none of the seven strings keeps the
                ' template's own text and draws nothing.
                If dt1(0)("要介護状態区分").ToString = "要支援1" Then

                    .Cells(14 + 58 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                ' 要支援2 reuses the x position of 要介護2 (156.75); only the text written into the cell
                ' tells the two families apart.
                If dt1(0)("要介護状態区分").ToString = "要支援2" Then

                    .Cells(14 + 58 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 58 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 156.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


                ' From here the 要介護 line replaces the cell text, and grades 1 to 5 use the full
                ' run of five positions.
                If dt1(0)("要介護状態区分").ToString = "要介護1" Then


                    .Cells(14 + 58 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                If dt1(0)("要介護状態区分").ToString = "要介護2" Then

                    .Cells(14 + 58 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 156.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


                If dt1(0)("要介護状態区分").ToString = "要介護3" Then


                    .Cells(14 + 58 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 177.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


                If dt1(0)("要介護状態区分").ToString = "要介護4" Then


                    .Cells(14 + 58 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 198.75, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If


                If dt1(0)("要介護状態区分").ToString = "要介護5" Then


                    .Cells(14 + 58 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 219, 169.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

            Next


            '認定有効期間開始


            For I = 1 To 2
                ' The start and end dates of the certification use the same character positions as
                ' the birth date. They go into columns 28, 32, 40, 44, 52 and 56, on row 15 for
                ' the start and row 16 for the end.
                .Cells(15 + 58 * (I - 1), 28) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Mid(dt1(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 58 * (I - 1), 32) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Mid(dt1(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 58 * (I - 1), 40) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Mid(dt1(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Mid(dt1(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 58 * (I - 1), 52) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Mid(dt1(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 58 * (I - 1), 56) = IIf(IsDBNull(dt1(0)("認定有効期間開始").ToString), "", Right(dt1(0)("認定有効期間開始").ToString, 1))
            Next

            '認定有効期間終了


            For I = 1 To 2

                .Cells(16 + 58 * (I - 1), 28) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Mid(dt1(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 58 * (I - 1), 32) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Mid(dt1(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 58 * (I - 1), 40) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Mid(dt1(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 58 * (I - 1), 44) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Mid(dt1(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 58 * (I - 1), 52) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Mid(dt1(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 58 * (I - 1), 56) = IIf(IsDBNull(dt1(0)("認定有効期間終了").ToString), "", Right(dt1(0)("認定有効期間終了").ToString, 1))
            Next

            ''請求事業者事業所番号（10）

            For I = 1 To 2



                ' Billing office number: ten boxes from column 95 to 140 in steps of five, on the
                ' same row as the insured person's number.
                .Cells(7 + 58 * (I - 1), 95) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Left(dt1(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 58 * (I - 1), 100) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 58 * (I - 1), 105) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 58 * (I - 1), 110) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 58 * (I - 1), 115) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 58 * (I - 1), 120) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 58 * (I - 1), 125) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 58 * (I - 1), 130) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 58 * (I - 1), 135) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Mid(dt1(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 58 * (I - 1), 140) = IIf(IsDBNull(dt1(0)("請求事業者事業所番号").ToString), "", Right(dt1(0)("請求事業者事業所番号").ToString, 1))

            Next

            ''請求事業者事業所名称（10）

            For I = 1 To 2

                ' The office name, address and contact number are written whole into single cells,
                ' at rows 9, 12 and 15 of the right-hand block.
                .Cells(9 + 58 * (I - 1), 95) = IIf(IsDBNull(dt1(0)("請求事業者事業所名称").ToString), "", dt1(0)("請求事業者事業所名称").ToString)

            Next


            ''請求事業者郵便番号


            For I = 1 To 2


                ' The postal code fills seven boxes. The wider gap between columns 107 and 115
                ' splits it into 3 + 4 digits: characters 1–3 and 5–8 of the stored "123-4567".
                .Cells(11 + 58 * (I - 1), 99) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Left(dt1(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 58 * (I - 1), 103) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Mid(dt1(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 58 * (I - 1), 107) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Mid(dt1(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 58 * (I - 1), 115) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Mid(dt1(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 58 * (I - 1), 119) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Mid(dt1(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 58 * (I - 1), 123) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Mid(dt1(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 58 * (I - 1), 127) = IIf(IsDBNull(dt1(0)("請求事業者郵便番号").ToString), "", Right(dt1(0)("請求事業者郵便番号").ToString, 1))

            Next


            '請求事業者事業所所在地


            For I = 1 To 2

                .Cells(12 + 58 * (I - 1), 95) = IIf(IsDBNull(dt1(0)("請求事業者所在地").ToString), "", dt1(0)("請求事業者所在地").ToString)

            Next

            '請求事業者連絡先

            For I = 1 To 2

                ' The contact number starts further right, at column 108, than the name and
                ' address, which start at column 95.
                .Cells(15 + 58 * (I - 1), 108) = IIf(IsDBNull(dt1(0)("請求事業者連絡先").ToString), "", dt1(0)("請求事業者連絡先").ToString)

            Next

            '入所年月日

            For I = 1 To 2


                ' Admission date: the same six character positions as the other dates, placed in
                ' columns 16, 19, 25, 28, 34 and 37 of row 18.
                If IsDBNull(dt1(0)("入所年月日").ToString) = False Then

                    .Cells(18 + 58 * (I - 1), 16) = Mid(dt1(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + 58 * (I - 1), 19) = Mid(dt1(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + 58 * (I - 1), 25) = Mid(dt1(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + 58 * (I - 1), 28) = Mid(dt1(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + 58 * (I - 1), 34) = Mid(dt1(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + 58 * (I - 1), 37) = Right(dt1(0)("入所年月日").ToString, 1)
                End If

            Next


            '退所

            For I = 1 To 2

                If IsDBNull(dt1(0)("退所年月日").ToString) = False Then

                    ' Discharge date shares row 18 with the admission date, in columns 52, 55, 61,
                    ' 64, 70 and 73.
                    .Cells(18 + 58 * (I - 1), 52) = Mid(dt1(0)("退所年月日").ToString, 2, 1)
                    .Cells(18 + 58 * (I - 1), 55) = Mid(dt1(0)("退所年月日").ToString, 3, 1)
                    .Cells(18 + 58 * (I - 1), 61) = Mid(dt1(0)("退所年月日").ToString, 5, 1)
                    .Cells(18 + 58 * (I - 1), 64) = Mid(dt1(0)("退所年月日").ToString, 6, 1)
                    .Cells(18 + 58 * (I - 1), 70) = Mid(dt1(0)("退所年月日").ToString, 8, 1)
                    .Cells(18 + 58 * (I - 1), 73) = Right(dt1(0)("退所年月日").ToString, 1)
                End If

            Next



            '入所実日数

            For I = 1 To 2

                ' Two right-aligned boxes. A one-digit count fills only the right box (5 gives
                ' blank, 5), and a two-digit count fills both (12 gives 1, 2). Val of an empty
                ' string is 0, so an empty value passes the check and writes two blanks.
                If Val(dt1(0)("入所実日数").ToString) >= 0 Then
                    .Cells(18 + 58 * (I - 1), 114) = IIf(Len(dt1(0)("入所実日数").ToString) = 2, Left(dt1(0)("入所実日数").ToString, 1), "")
                    .Cells(18 + 58 * (I - 1), 117) = Right(dt1(0)("入所実日数").ToString, 1)
                End If

            Next

            '外泊日数

            For I = 1 To 2

                If IsDBNull(dt1(0)("外泊日数").ToString) = False Then
                    .Cells(18 + 58 * (I - 1), 114) = IIf(Len(dt1(0)("外泊日数").ToString) = 2, Left(dt1(0)("外泊日数").ToString, 1), "")
                    .Cells(18 + 58 * (I - 1), 117) = Right(dt1(0)("外泊日数").ToString, 1)
                End If

            Next


            '入所前の状況

            For I = 1 To 2


                ' The situation before admission comes from dt2, not dt1, and each string must
                ' match exactly for its oval to be drawn. Options on the first printed line sit at
                ' top 242.5, and those on the second line at 252.5, each with its own x
                ' coordinate.
                If dt2(0)("入所前の状況").ToString = "居宅" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 262.25, 242.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If dt2(0)("入所前の状況").ToString = "医療機関" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 283.55, 242.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75
                End If

                If dt2(0)("入所前の状況").ToString = "介護老人福祉施設" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 319.5, 242.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If dt2(0)("入所前の状況").ToString = "介護老人福祉施設" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 384, 242.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                ' Second line of options, 10 points lower; x runs from 260.25 for 介護老人保健施設 to 513
                ' for 認知症対応型共同生活介護.
                If dt2(0)("入所前の状況").ToString = "介護老人保健施設" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 260.25, 252.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If dt2(0)("入所前の状況").ToString = "介護療養型医療施設" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 331.5, 252.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If dt2(0)("入所前の状況").ToString = "特定施設入居者生活介護" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 422.25, 252.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                If dt2(0)("入所前の状況").ToString = "認知症対応型共同生活介護" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 513, 252.5 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

            Next


            '退所後の状況


            For I = 1 To 2

                ' Situation after discharge: eight exact-match strings, all on one line at top
                ' 270. Their x positions rise from 75.75 for 居宅 to 509.25 for 介護療養型医療施設入院, and an
                ' unmatched value draws nothing.
                If dt2(0)("退所後の状況").ToString = "居宅" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 75.75, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                If dt2(0)("退所後の状況").ToString = "介護施設" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 103.5, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75


                End If

                If dt2(0)("退所後の状況").ToString = "医療機関入院" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 165.75, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

                If dt2(0)("退所後の状況").ToString = "死亡" Then

                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 192, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75
                End If
                If dt2(0)("退所後の状況").ToString = "その他" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 228, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75
                End If
                If dt2(0)("退所後の状況").ToString = "介護福祉施設入所" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 321.75, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75
                End If

                If dt2(0)("退所後の状況").ToString = "介護保険施設入所" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 415.5, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75
                End If
                If dt2(0)("退所後の状況").ToString = "介護療養型医療施設入院" Then


                    myshape = myshapes.AddShape(Office.MsoAutoShapeType.msoShapeOval, 509.25, 270 + (771) * (I - 1), 12, 12)

                    myshape.Fill.Visible = False
                    myshape.Line.ForeColor.SchemeColor = 0
                    myshape.Line.Weight = 0.75

                End If

            Next


            '単位数合計保険分

            For I = 1 To 2
                ' Six right-aligned boxes: for a value of n characters, box k shows character k −
                ' (6 − n), and it stays blank when that index is below 1. The last box always gets
                ' the final character. 12345 fills blank, 1, 2, 3, 4, 5, while 890 fills three
                ' blanks and then 8, 9, 0. An empty value skips the block and leaves the
                ' template's boxes untouched.
                If dt1(0)("単位数合計保険分").ToString <> "" Then

                    .Cells(43 + 58 * (I - 1), 25) = IIf(Len(dt1(0)("単位数合計保険分").ToString) = 6, Left(dt1(0)("単位数合計保険分").ToString, 1), "")
                    .Cells(43 + 58 * (I - 1), 30) = IIf(Len(dt1(0)("単位数合計保険分").ToString) = 6, Mid(dt1(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 5, Left(dt1(0)("単位数合計保険分").ToString, 1), ""))
                    .Cells(43 + 58 * (I - 1), 35) = IIf(Len(dt1(0)("単位数合計保険分").ToString) = 6, Mid(dt1(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 5, Mid(dt1(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 4, Left(dt1(0)("単位数合計保険分").ToString, 1), "")))
                    .Cells(43 + 58 * (I - 1), 40) = IIf(Len(dt1(0)("単位数合計保険分").ToString) = 6, Mid(dt1(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 5, Mid(dt1(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 4, Mid(dt1(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 3, Left(dt1(0)("単位数合計保険分").ToString, 1), ""))))
                    .Cells(43 + 58 * (I - 1), 45) = IIf(Len(dt1(0)("単位数合計保険分").ToString) = 6, Mid(dt1(0)("単位数合計保険分").ToString, 5, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 5, Mid(dt1(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 4, Mid(dt1(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 3, Mid(dt1(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計保険分").ToString) = 2, Left(dt1(0)("単位数合計保険分").ToString, 1), "")))))
                    ' The final box is filled unconditionally here, so a stored 0 prints a single
                    ' 0 in column 50.
                    .Cells(43 + 58 * (I - 1), 50) = Right(dt1(0)("単位数合計保険分").ToString, 1)

                End If

            Next

            '単位数合計公費分


            For I = 1 To 2
                If dt1(0)("単位数合計公費分").ToString <> "" Then

                    ' Same six-box rule in columns 55 to 80.
                    .Cells(43 + 58 * (I - 1), 55) = IIf(Len(dt1(0)("単位数合計公費分").ToString) = 6, Left(dt1(0)("単位数合計公費分").ToString, 1), "")
                    .Cells(43 + 58 * (I - 1), 60) = IIf(Len(dt1(0)("単位数合計公費分").ToString) = 6, Mid(dt1(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 5, Left(dt1(0)("単位数合計公費分").ToString, 1), ""))
                    .Cells(43 + 58 * (I - 1), 65) = IIf(Len(dt1(0)("単位数合計公費分").ToString) = 6, Mid(dt1(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 5, Mid(dt1(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 4, Left(dt1(0)("単位数合計公費分").ToString, 1), "")))
                    .Cells(43 + 58 * (I - 1), 70) = IIf(Len(dt1(0)("単位数合計公費分").ToString) = 6, Mid(dt1(0)("単位数合計公費分").ToString, 4, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 5, Mid(dt1(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 4, Mid(dt1(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 3, Left(dt1(0)("単位数合計公費分").ToString, 1), ""))))
                    .Cells(43 + 58 * (I - 1), 75) = IIf(Len(dt1(0)("単位数合計公費分").ToString) = 6, Mid(dt1(0)("単位数合計公費分").ToString, 5, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 5, Mid(dt1(0)("単位数合計公費分").ToString, 4, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 4, Mid(dt1(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 3, Mid(dt1(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt1(0)("単位数合計公費分").ToString) = 2, Left(dt1(0)("単位数合計公費分").ToString, 1), "")))))
                    ' The string is compared numerically with 0, so a zero total leaves the last
                    ' box blank too and the whole field prints nothing.
                    .Cells(43 + 58 * (I - 1), 80) = IIf(dt1(0)("単位数合計公費分").ToString = 0, "", Right(dt1(0)("単位数合計公費分").ToString, 1))

                End If

            Next


            '保険分特定治療単位数合計

            For I = 1 To 2

                If dt1(0)("保険分特定治療単位数合計").ToString <> "" Then

                    ' Insurance-side specific treatment units: the six-box rule in columns 85 to
                    ' 110, with the last box blank for zero.
                    .Cells(43 + 58 * (I - 1), 85) = IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 6, Left(dt1(0)("保険分特定治療単位数合計").ToString, 1), "")
                    .Cells(43 + 58 * (I - 1), 90) = IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 5, Left(dt1(0)("保険分特定治療単位数合計").ToString, 1), ""))
                    .Cells(43 + 58 * (I - 1), 95) = IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 4, Left(dt1(0)("保険分特定治療単位数合計").ToString, 1), "")))
                    .Cells(43 + 58 * (I - 1), 100) = IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 3, Left(dt1(0)("保険分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(43 + 58 * (I - 1), 105) = IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 3, Mid(dt1(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療単位数合計").ToString) = 2, Left(dt1(0)("保険分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(43 + 58 * (I - 1), 110) = IIf(dt1(0)("保険分特定治療単位数合計").ToString = 0, "", Right(dt1(0)("保険分特定治療単位数合計").ToString, 1))

                End If

            Next

            '公費分特定治療単位数合計

            For I = 1 To 2

                If dt1(0)("公費分特定治療単位数合計").ToString <> "" Then

                    ' Public-side specific treatment units: the six-box rule in columns 115 to
                    ' 140, with the last box blank for zero.
                    .Cells(43 + 58 * (I - 1), 115) = IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 6, Left(dt1(0)("公費分特定治療単位数合計").ToString, 1), "")
                    .Cells(43 + 58 * (I - 1), 120) = IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 5, Left(dt1(0)("公費分特定治療単位数合計").ToString, 1), ""))
                    .Cells(43 + 58 * (I - 1), 125) = IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 4, Left(dt1(0)("公費分特定治療単位数合計").ToString, 1), "")))
                    .Cells(43 + 58 * (I - 1), 130) = IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 3, Left(dt1(0)("公費分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(43 + 58 * (I - 1), 135) = IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 3, Mid(dt1(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費分特定治療単位数合計").ToString) = 2, Left(dt1(0)("公費分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(43 + 58 * (I - 1), 140) = IIf(dt1(0)("公費分特定治療単位数合計").ToString = 0, "", Right(dt1(0)("公費分特定治療単位数合計").ToString, 1))

                End If

            Next


            '単位数単価保険分

            For I = 1 To 2

                If dt1(0)("単位数単価保険分").ToString <> "" Then


                    ' Unit price: the first, second and last characters fill three boxes, and the
                    ' fourth box is always the number 0. A stored 10.5 shows as 1, 0, 5, 0.
                    .Cells(44 + 58 * (I - 1), 25) = Left(dt1(0)("単位数単価保険分").ToString, 1)
                    .Cells(44 + 58 * (I - 1), 30) = Mid(dt1(0)("単位数単価保険分").ToString, 2, 1)
                    .Cells(44 + 58 * (I - 1), 35) = Right(dt1(0)("単位数単価保険分").ToString, 1)
                    .Cells(44 + 58 * (I - 1), 40) = 0
                End If

            Next


            '保険給付率

            For I = 1 To 2


                If dt1(0)("保険給付率").ToString <> "" Then


                    ' Three right-aligned boxes for a rate: 90 fills blank, 9, 0, and 100 fills 1,
                    ' 0, 0. The last box always gets the final character.
                    .Cells(45 + 58 * (I - 1), 25) = IIf(Len(dt1(0)("保険給付率").ToString) = 3, Left(dt1(0)("保険給付率").ToString, 1), "")
                    .Cells(45 + 58 * (I - 1), 30) = IIf(Len(dt1(0)("保険給付率").ToString) = 3, Mid(dt1(0)("保険給付率").ToString, 2, 1), IIf(Len(dt1(0)("保険給付率").ToString) = 2, Left(dt1(0)("保険給付率").ToString, 1), ""))
                    .Cells(45 + 58 * (I - 1), 35) = Right(dt1(0)("保険給付率").ToString, 1)


                End If

            Next


            '公費1給付率(公費１・２給付率)

            For I = 1 To 2

                ' Copy 1 prints the first public-funding rate and copy 2 the second, in the same
                ' three boxes in columns 55, 60 and 65.
                If I = 1 Then
                    If dt1(0)("公費1給付率").ToString <> "" Then

                        .Cells(45 + 58 * (I - 1), 55) = IIf(Len(dt1(0)("公費1給付率").ToString) = 3, Left(dt1(0)("公費1給付率").ToString, 1), "")
                        .Cells(45 + 58 * (I - 1), 60) = IIf(Len(dt1(0)("公費1給付率").ToString) = 3, Mid(dt1(0)("公費1給付率").ToString, 2, 1), IIf(Len(dt1(0)("公費1給付率").ToString) = 2, Left(dt1(0)("公費1給付率").ToString, 1), ""))
                        .Cells(45 + 58 * (I - 1), 65) = Right(dt1(0)("公費1給付率").ToString, 1)
                    End If
                End If

                If I = 2 Then
                    If dt1(0)("公費2給付率").ToString <> "" Then

                        .Cells(45 + 58 * (I - 1), 55) = IIf(Len(dt1(0)("公費2給付率").ToString) = 3, Left(dt1(0)("公費2給付率").ToString, 1), "")
                        .Cells(45 + 58 * (I - 1), 60) = IIf(Len(dt1(0)("公費2給付率").ToString) = 3, Mid(dt1(0)("公費2給付率").ToString, 2, 1), IIf(Len(dt1(0)("公費2給付率").ToString) = 2, Left(dt1(0)("公費2給付率").ToString, 1), ""))
                        .Cells(45 + 58 * (I - 1), 65) = Right(dt1(0)("公費2給付率").ToString, 1)
                    End If
                End If
            Next

            '保険分特定診療費給付率

            For I = 1 To 2

                If dt1(0)("保険分特定診療費給付率").ToString <> "" Then

                    ' Insurance-side specific care rate: the three-box rule in columns 85, 90 and
                    ' 95.
                    .Cells(45 + 58 * (I - 1), 85) = IIf(Len(dt1(0)("保険分特定診療費給付率").ToString) = 3, Left(dt1(0)("保険分特定診療費給付率").ToString, 1), "")
                    .Cells(45 + 58 * (I - 1), 90) = IIf(Len(dt1(0)("保険分特定診療費給付率").ToString) = 3, Mid(dt1(0)("保険分特定診療費給付率").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定診療費給付率").ToString) = 2, Left(dt1(0)("保険分特定診療費給付率").ToString, 1), ""))
                    .Cells(45 + 58 * (I - 1), 95) = Right(dt1(0)("保険分特定診療費給付率").ToString, 1)

                End If

            Next

            '公費分特定診療費給付率

            For I = 1 To 2


                If IsDBNull(dt1(0)("公費分特定診療費給付率").ToString) = False Then

                    ' Public-side specific care rate: the three-box rule in columns 115, 120 and
                    ' 125.
                    .Cells(45 + 58 * (I - 1), 115) = IIf(Len(dt1(0)("公費分特定診療費給付率").ToString) = 3, Left(dt1(0)("公費分特定診療費給付率").ToString, 1), "")
                    .Cells(45 + 58 * (I - 1), 120) = IIf(Len(dt1(0)("公費分特定診療費給付率").ToString) = 3, Mid(dt1(0)("公費分特定診療費給付率").ToString, 2, 1), IIf(Len(dt1(0)("公費分特定診療費給付率").ToString) = 2, Left(dt1(0)("公費分特定診療費給付率").ToString, 1), ""))
                    .Cells(45 + 58 * (I - 1), 125) = Right(dt1(0)("公費分特定診療費給付率").ToString, 1)


                End If

            Next

            '請求額保険分


            For I = 1 To 2

                If dt1(0)("請求額保険分").ToString <> "" Then


                    ' Insurance-side claim amount on row 46 (row 104 on copy 2), using the same
                    ' six-box rule as the unit totals, with the last box always filled.
                    .Cells(46 + 58 * (I - 1), 25) = IIf(Len(dt1(0)("請求額保険分").ToString) = 6, Left(dt1(0)("請求額保険分").ToString, 1), "")
                    .Cells(46 + 58 * (I - 1), 30) = IIf(Len(dt1(0)("請求額保険分").ToString) = 6, Mid(dt1(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 5, Left(dt1(0)("請求額保険分").ToString, 1), ""))
                    .Cells(46 + 58 * (I - 1), 35) = IIf(Len(dt1(0)("請求額保険分").ToString) = 6, Mid(dt1(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 5, Mid(dt1(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 4, Left(dt1(0)("請求額保険分").ToString, 1), "")))
                    .Cells(46 + 58 * (I - 1), 40) = IIf(Len(dt1(0)("請求額保険分").ToString) = 6, Mid(dt1(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 5, Mid(dt1(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 4, Mid(dt1(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 3, Left(dt1(0)("請求額保険分").ToString, 1), ""))))
                    .Cells(46 + 58 * (I - 1), 45) = IIf(Len(dt1(0)("請求額保険分").ToString) = 6, Mid(dt1(0)("請求額保険分").ToString, 5, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 5, Mid(dt1(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 4, Mid(dt1(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 3, Mid(dt1(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt1(0)("請求額保険分").ToString) = 2, Left(dt1(0)("請求額保険分").ToString, 1), "")))))
                    .Cells(46 + 58 * (I - 1), 50) = Right(dt1(0)("請求額保険分").ToString, 1)


                End If
            Next


            '請求額公費分


            For I = 1 To 2

                ' On copy 1 the stored public-side claim amount is printed. On copy 2 the amount
                ' is computed from the stored totals and is not read from a column.
                If I = 1 Then
                    If dt1(0)("請求額公費分").ToString <> "" Then


                        .Cells(46 + 58 * (I - 1), 55) = IIf(Len(dt1(0)("請求額公費分").ToString) = 6, Left(dt1(0)("請求額公費分").ToString, 1), "")
                        .Cells(46 + 58 * (I - 1), 60) = IIf(Len(dt1(0)("請求額公費分").ToString) = 6, Mid(dt1(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 5, Left(dt1(0)("請求額公費分").ToString, 1), ""))
                        .Cells(46 + 58 * (I - 1), 65) = IIf(Len(dt1(0)("請求額公費分").ToString) = 6, Mid(dt1(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 5, Mid(dt1(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 4, Left(dt1(0)("請求額公費分").ToString, 1), "")))
                        .Cells(46 + 58 * (I - 1), 70) = IIf(Len(dt1(0)("請求額公費分").ToString) = 6, Mid(dt1(0)("請求額公費分").ToString, 4, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 5, Mid(dt1(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 4, Mid(dt1(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 3, Left(dt1(0)("請求額公費分").ToString, 1), ""))))
                        .Cells(46 + 58 * (I - 1), 75) = IIf(Len(dt1(0)("請求額公費分").ToString) = 6, Mid(dt1(0)("請求額公費分").ToString, 5, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 5, Mid(dt1(0)("請求額公費分").ToString, 4, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 4, Mid(dt1(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 3, Mid(dt1(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt1(0)("請求額公費分").ToString) = 2, Left(dt1(0)("請求額公費分").ToString, 1), "")))))
                        ' A zero amount leaves every box on copy 1's public-side claim blank.
                        .Cells(46 + 58 * (I - 1), 80) = IIf(dt1(0)("請求額公費分").ToString = 0, "", Right(dt1(0)("請求額公費分").ToString, 1))


                    End If
                End If

                If I = 2 Then


                    ' The string columns are turned into numbers by the arithmetic, and Int drops
                    ' the fraction before the user's public-side charge is subtracted. With 1000
                    ' units, unit price 10, rates 100 and 90 and a charge of 0, the result is
                    ' Int(1000 × 10 × 10 / 100) − 0 = 1000.
                    Dim ValX As Integer = Int(dt1(0)("単位数合計公費分").ToString * dt1(0)("単位数単価保険分").ToString * (Val(dt1(0)("公費2給付率").ToString) - Val(dt1(0)("保険給付率").ToString)) / 100) - dt1(0)("利用者負担額公費分").ToString

                    ' ValX is laid out with the six-box rule, using the length of CStr(ValX). A
                    ' result of 1000 gives blank, blank, 1, 0, 0, 0, and a result of 0 prints
                    ' nothing because the last box is blanked.
                    .Cells(46 + 58 * (I - 1), 55) = IIf(Len(CStr(ValX)) = 6, Left(ValX, 1), "")
                    .Cells(46 + 58 * (I - 1), 60) = IIf(Len(CStr(ValX)) = 6, Mid(ValX, 2, 1), IIf(Len(CStr(ValX)) = 5, Left(ValX, 1), ""))
                    .Cells(46 + 58 * (I - 1), 65) = IIf(Len(CStr(ValX)) = 6, Mid(ValX, 3, 1), IIf(Len(CStr(ValX)) = 5, Mid(ValX, 2, 1), IIf(Len(CStr(ValX)) = 4, Left(ValX, 1), "")))
                    .Cells(46 + 58 * (I - 1), 70) = IIf(Len(CStr(ValX)) = 6, Mid(ValX, 4, 1), IIf(Len(CStr(ValX)) = 5, Mid(ValX, 3, 1), IIf(Len(CStr(ValX)) = 4, Mid(ValX, 2, 1), IIf(Len(CStr(ValX)) = 3, Left(ValX, 1), ""))))
                    .Cells(46 + 58 * (I - 1), 75) = IIf(Len(CStr(ValX)) = 6, Mid(ValX, 5, 1), IIf(Len(CStr(ValX)) = 5, Mid(ValX, 4, 1), IIf(Len(CStr(ValX)) = 4, Mid(ValX, 3, 1), IIf(Len(CStr(ValX)) = 3, Mid(ValX, 2, 1), IIf(Len(CStr(ValX)) = 2, Left(ValX, 1), "")))))
                    .Cells(46 + 58 * (I - 1), 80) = IIf(ValX = 0, "", Right(ValX, 1))


                End If

            Next

            '保険分特定治療請求額

            For I = 1 To 2

                If dt1(0)("保険分特定治療請求額").ToString <> "" Then


                    ' Insurance-side specific treatment claim: the six-box rule in columns 85 to
                    ' 110, with the last box blank when the value is zero.
                    .Cells(46 + 58 * (I - 1), 85) = IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 6, Left(dt1(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(46 + 58 * (I - 1), 90) = IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 6, Mid(dt1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 5, Left(dt1(0)("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(46 + 58 * (I - 1), 95) = IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 6, Mid(dt1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 5, Mid(dt1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 4, Left(dt1(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(46 + 58 * (I - 1), 100) = IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 6, Mid(dt1(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 5, Mid(dt1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 4, Mid(dt1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 3, Left(dt1(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(46 + 58 * (I - 1), 105) = IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 6, Mid(dt1(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 5, Mid(dt1(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 4, Mid(dt1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 3, Mid(dt1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt1(0)("保険分特定治療請求額").ToString) = 2, Left(dt1(0)("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(46 + 58 * (I - 1), 110) = IIf(dt1(0)("保険分特定治療請求額").ToString = 0, "", Right(dt1(0)("保険分特定治療請求額").ToString, 1))

                End If

            Next


        End With

        ' Prompts are suppressed so that SaveAs cannot wait on a dialog in the hidden instance.
        xlApp.DisplayAlerts = False '上書き保存時のメッセージを非表示
        ' Version is a string such as 16.0, and comparing it with 12 converts it to a number.
        ' Below 12 nothing is saved, and the Finally block quits Excel without keeping the filled
        ' form.
        If xlApp.Version >= 12 Then   '//Excelのバージョンが2007以降の場合

            Dim strFile As String  '//ファイルの保存名称
            ' Must match the path deleted at the start, so the save never meets an existing file
            ' of the same name.
            strFile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is the template opened above, the only workbook in this hidden
            ' instance. SaveAs moves it to the Documents path before it is closed.
            xlApp.ActiveWorkbook.SaveAs(strFile)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            '//ここでファイルの上書き保存
            xlApp.ActiveWorkbook.Close(True)

        End If

        xlApp.DisplayAlerts = True   '上書き保存時のメッセージ表示をON
        cn.Close()
        Finally
            ' The Finally block runs on success and on any exception. Alerts are turned off again
            ' so Quit cannot raise a save prompt, then Excel exits and xlApp is passed to
            ' MRComObject.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try

    End Sub


End Module
