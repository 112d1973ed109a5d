' Fills an existing Excel certificate workbook from one row of an Access table, then saves it back
' under the same name. The single routine opens the workbook through Excel automation and runs a
' parameterised query for the month and reference number shown on the 提供サービス_実績フォロー form. It then
' writes each field into the first worksheet. Every field is written three times, once per copy of
' the form on the sheet, with cell rows 62 apart and drawn ovals 821.25 points apart. Numbers are
' split one character per cell and right-aligned, and choices are marked by adding oval shapes at
' fixed point positions.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Partial Module 帳票サービス提供証明書2複数公費3作成

    ''' <summary>
    ''' Takes its inputs from controls on the 提供サービス_実績フォロー and 利用者登録 forms rather than from
    ''' parameters: 氏名 and cbo実施年月 build the file name, and cbo実施年月 and txt整理番号 select the database
    ''' row. Each call starts its own hidden Excel instance and asks it to quit at the end.
    ''' </summary>
    Public Sub 様式第二2()
        'EXCELファイルを開く
        Dim oApp As New Excel.Application
        ' Everything from opening the file to saving it runs under this Try, so an exception at
        ' any step goes straight to Finally, which quits Excel.
        Try
        Dim newbook As Excel.Workbook
        ' ebkBook is the application's Workbooks collection and is used only to open the template.
        Dim ebkBook As Excel.Workbooks = oApp.Workbooks
        Dim strFullPath As String
        ' The template must already exist in Documents under a name built from the recipient
        ' name and the month text. Open raises an error if it does not. Both texts end up in file
        ' names, so they must not contain characters Windows forbids in paths, such as "/" or ":".
        strFullPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument sets ReadOnly to False, because the filled workbook is later saved
        ' over this same file. If Open raises an error, for example because the file is missing,
        ' control jumps to Finally.
        newbook = ebkBook.Open(strFullPath, , False)
        Dim ebkSheets As Excel.Sheets
        Dim ebkSheet1 As Excel.Worksheet
        ebkSheets = newbook.Worksheets
        ' Only the first worksheet is written to. Every cell write and every added shape below
        ' goes through ebkSheet1, so any other sheets in the workbook keep their contents.
        ebkSheet1 = ebkSheets.Item(1)
        ' Excel stays hidden for the whole run, so no dialog can be answered by the user.
        ' DisplayAlerts is turned off further down before saving and again before quitting.
        oApp.Visible = False
        oApp.Visible = False

        '帳票に書き込み-----------------------------------------------------------------
        '--Access接続開始	
        Dim con As OleDb.OleDbConnection
        ' The Jet 4.0 OLE DB provider can be loaded only by 32-bit processes, so the program has
        ' to run as x86 for this connection to open. The database file path is fixed in the code.
        con = New System.Data.OleDb.OleDbConnection( _
                                    "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                                    "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Opened explicitly, so the connection stays open through the whole sheet fill and is
        ' closed only after the workbook has been saved.
        con.Open()

        'SELECT文の作成
        Dim sql As String = "SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

        'SELECT文を実行する準備
        Dim da As OleDb.OleDbDataAdapter
        ' The reference number is put into the SQL text through Val, which reads only leading
        ' digits. For example, "12ab" gives 12, and text with no leading digits gives 0. The query
        ' then selects by that number.
        da = New OleDb.OleDbDataAdapter(sql, con)
        ' OLE DB binds ? placeholders by position, not by name, so this single parameter fills the
        ' single ? for 実施年月. A new placeholder placed before it would take this value instead. The
        ' month is passed as the combo box text exactly as shown.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'データを取得する
        Dim dt As New DataTable
        ' Fill loads every matching row, but all the writes below read only the first row, dt(0).
        ' At least one row has to match, or the first read of dt(0) raises an error and control
        ' passes to Finally.
        da.Fill(dt)

        ' Every block below follows the same pattern. A loop over icnt from 1 to 3 writes the same
        ' value into the three copies of the form at row r + (icnt - 1) * 62, so a field on row 16
        ' lands on rows 16, 78 and 140. Columns are fixed for each field and each character
        ' position.
        With ebkSheet1
            For icnt = 1 To 3
                ' The 認定有効期間終了 text is split one character per box. Characters 2, 3, 5, 6 and 8,
                ' plus the last one, go to columns 28, 32, 40, 44, 52 and 56, and characters 1, 4
                ' and 7 are not written. For a nine-character text "abcdefghi", the boxes get b,
                ' c, e, f, h and i. A null field becomes "" through DBNull.ToString, and Mid of ""
                ' is "", so the boxes come out blank.
                .Cells(16 + (icnt - 1) * 62, 28).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (icnt - 1) * 62, 32).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (icnt - 1) * 62, 40).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (icnt - 1) * 62, 44).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (icnt - 1) * 62, 52).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                ' Right takes the final character whatever the length. With an eight-character
                ' text, character 8 appears both in column 52 and here. With a longer text, the
                ' characters between position 8 and the last one are not shown.
                .Cells(16 + (icnt - 1) * 62, 56).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Right(dt(0)("認定有効期間終了").ToString, 1))
            Next
            ' The 請求事業者事業所番号 is spread one character per box on row 7 of each copy (rows 7, 69 and
            ' 131), across columns 95 to 140, every fifth column.
            For icnt = 1 To 3
                ' Left and the Mid calls read characters 1 to 9 and Right reads the last one, so a
                ' ten-character number fills the ten boxes in order. A shorter number leaves its
                ' trailing Mid boxes blank and shows its last character twice, once in its own box
                ' and once in column 140. A longer number drops characters 10 onward except the
                ' last.
                .Cells(7 + (icnt - 1) * 62, 95).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (icnt - 1) * 62, 100).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (icnt - 1) * 62, 105).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (icnt - 1) * 62, 110).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (icnt - 1) * 62, 115).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (icnt - 1) * 62, 120).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (icnt - 1) * 62, 125).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (icnt - 1) * 62, 130).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (icnt - 1) * 62, 135).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (icnt - 1) * 62, 140).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next
            For icnt = 1 To 3
                ' The whole 請求事業者事業所名称 text goes into a single cell on row 9, column 95 of each
                ' copy. A null field is written as an empty string.
                .Cells(9 + (icnt - 1) * 62, 95).Value = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            Next
            For icnt = 1 To 3
                ' The 請求事業者郵便番号 fills seven boxes. Characters 1 to 3 go to columns 99, 103 and
                ' 107, then characters 5 to 7 and the last one go to columns 115 to 127, so
                ' character 4 is never written. For an eight-character text "abcdefgh", the boxes
                ' get a, b, c, e, f, g and h.
                .Cells(11 + (icnt - 1) * 62, 99).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (icnt - 1) * 62, 103).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (icnt - 1) * 62, 107).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (icnt - 1) * 62, 115).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (icnt - 1) * 62, 119).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (icnt - 1) * 62, 123).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (icnt - 1) * 62, 127).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next
            For icnt = 1 To 3
                ' The 請求事業者所在地 text goes whole into one cell on row 12, column 95 of each copy.
                .Cells(12 + (icnt - 1) * 62, 95).Value = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            Next
            'データを挿入
            For icnt = 1 To 3
                ' The 請求事業者連絡先 text goes whole into row 15, column 108 of each copy.
                .Cells(15 + (icnt - 1) * 62, 108).Value = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)
            Next

            ' Choices are marked with drawn shapes rather than cell values. Each oval is 12 by 12
            ' points, has no fill, a scheme colour 0 outline and a 0.75 point line weight.
            Dim shpShapes1 As Excel.Shapes
            Dim shpOval1 As Excel.Shape
            Dim icnt1 As Integer
            ' AddShape places shapes in points from the sheet's top-left corner, not by cell. The
            ' ovals therefore line up with the form only while the template's row heights and
            ' column widths stay as they are.
            shpShapes1 = ebkSheet1.Shapes
            ' One oval is drawn per copy. Top is 230.25 plus 821.25 points per copy, which gives
            ' 230.25, 1051.5 and 1872.75.
            For icnt1 = 1 To 3
                ' The choice comes from an option button on the 利用者登録 form, not from the query
                ' result. When the button is unchecked, the oval goes to Left 83.25; when it is
                ' checked, the oval goes to Left 211.5.
                If 利用者登録.opt介護予防支援事業所作成.Checked = False Then
                    ' AddShape only adds shapes. The workbook is saved over the file it was opened
                    ' from, so ovals saved by an earlier run on the same file stay in place, and
                    ' the new ones are drawn on top of them.
                    shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 83.25, 230.25 + (icnt1 - 1) * 821.25, 12, 12)
                    '塗りつぶしなし
                    shpOval1.Fill.Visible = MsoTriState.msoFalse
                    '枠線の色を黒に
                    shpOval1.Line.ForeColor.SchemeColor = 0
                    '枠線の太さを変更
                    shpOval1.Line.Weight = 0.75
                Else
                    shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 211.5, 230.25 + (icnt1 - 1) * 821.25, 12, 12)
                    '塗りつぶしなし
                    shpOval1.Fill.Visible = MsoTriState.msoFalse
                    '枠線の色を黒に
                    shpOval1.Line.ForeColor.SchemeColor = 0
                    '枠線の太さを変更
                    shpOval1.Line.Weight = 0.75
                End If
            Next

            ' The 請求事業者事業所番号 is written a second time, on row 19 across columns 37 to 73, every
            ' fourth column. It uses the same character split as on row 7.
            For icnt = 1 To 3
                .Cells(19 + (icnt - 1) * 62, 37).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (icnt - 1) * 62, 41).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (icnt - 1) * 62, 45).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (icnt - 1) * 62, 49).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (icnt - 1) * 62, 53).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (icnt - 1) * 62, 57).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (icnt - 1) * 62, 61).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (icnt - 1) * 62, 65).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (icnt - 1) * 62, 69).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (icnt - 1) * 62, 73).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next

            For icnt = 1 To 3
                ' The 居宅サービス計画事業所名称 text goes whole into row 19, column 96 of each copy.
                .Cells(19 + (icnt - 1) * 62, 96).Value = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString), "", dt(0)("居宅サービス計画事業所名称").ToString)
            Next

            For icnt = 1 To 3
                ' 受給開始日 uses the same character positions as 認定有効期間終了: characters 2, 3, 5, 6, 8
                ' and the last one. They go to columns 19, 25, 37, 43, 55 and 61 of row 22, in
                ' pairs six columns apart.
                .Cells(22 + (icnt - 1) * 62, 19).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 2, 1))
                .Cells(22 + (icnt - 1) * 62, 25).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 3, 1))
                .Cells(22 + (icnt - 1) * 62, 37).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 5, 1))
                .Cells(22 + (icnt - 1) * 62, 43).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 6, 1))
                .Cells(22 + (icnt - 1) * 62, 55).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 8, 1))
                .Cells(22 + (icnt - 1) * 62, 61).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Right(dt(0)("受給開始日").ToString, 1))
            Next

            For icnt = 1 To 3
                ' 受給中止日 shares row 22 with 受給開始日 and uses the same character positions, in columns
                ' 91, 97, 109, 115, 127 and 133. A null field gives six blank boxes.
                .Cells(22 + (icnt - 1) * 62, 91).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 2, 1))
                .Cells(22 + (icnt - 1) * 62, 97).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 3, 1))
                .Cells(22 + (icnt - 1) * 62, 109).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 5, 1))
                .Cells(22 + (icnt - 1) * 62, 115).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 6, 1))
                .Cells(22 + (icnt - 1) * 62, 127).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 8, 1))
                .Cells(22 + (icnt - 1) * 62, 133).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Right(dt(0)("受給中止日").ToString, 1))
            Next

            '中止理由を処理します
            For icnt = 1 To 3
                ' Each copy gets at most one oval for 中止理由. All of them sit at Top 296.25 plus
                ' 821.25 points per copy, and only Left depends on the code.
                If IsDBNull(dt(0)("中止理由").ToString) = False Then
                    ' The reason is compared as text, so "1" matches but "01" or " 1" do not. The
                    ' Left positions are 45 for 1, 85.5 for 3, 151.5 for 4, 183.75 for 5, 225 for
                    ' 6, 324 for 7 and 423 for 8. Any other value draws no oval, including "2" and
                    ' the empty string that a null field produces.
                    Select Case dt(0)("中止理由").ToString
                        '１　利用者の入院
                        Case "1"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 45, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '３　利用者の希望
                        Case "3"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '４　（　　　　　）サービスの長期入所→施設入所のため
                        Case "4"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '５　（　　　　　）サービスの利用者の入院期間が一ヶ月超
                        Case "5"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '６　（　　　　　）サービスの地域密着型への移行
                        Case "6"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 225, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '７　（　　　　　）サービスの入院期間が一ヶ月超　の場合は①当該入院が認定の有効期間内である場合２休止、認定の有効期間内ではない場合は３終了となるところですが、
                            '７ は終了ではないのです。
                        Case "7"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 324, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                            '８　（　　　　　）その他
                        Case "8"
                            '現在選択しているシートに丸を作成
                            shpOval1 = shpShapes1.AddShape(MsoAutoShapeType.msoShapeOval, 423, 296.25 + (icnt - 1) * 821.25, 12, 12)
                            '塗りつぶしなし
                            shpOval1.Fill.Visible = MsoTriState.msoFalse
                            '枠線の色を黒に
                            shpOval1.Line.ForeColor.SchemeColor = 0
                            '枠線の太さを変更
                            shpOval1.Line.Weight = 0.75
                    End Select
                End If
            Next

            'サービス種類１を処理します
            For icnt = 1 To 3
                ' Four service slots share rows 41 to 48. Slot n starts at column 25 + (n - 1) *
                ' 24, so the slots begin at 25, 49, 73 and 97. サービス種類 is written as two boxes at
                ' the slot start and start + 4: its first character and its last. For a
                ' two-character code "ab", the boxes get a and b. A one-character code appears in
                ' both boxes.
                If IsDBNull(dt(0)("サービス種類1").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 25) = Left(dt(0)("サービス種類1").ToString, 1)
                    .Cells(41 + (icnt - 1) * 62, 29) = Right(dt(0)("サービス種類1").ToString, 1)
                Else
                    .Cells(41 + (icnt - 1) * 62, 25) = ""
                    .Cells(41 + (icnt - 1) * 62, 29) = ""
                End If
            Next
            'サービス種類２を処理します
            For icnt = 1 To 3
                ' Slot 2 of row 41 is columns 49 and 53.
                If IsDBNull(dt(0)("サービス種類2").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 49) = Left(dt(0)("サービス種類2").ToString, 1)
                    .Cells(41 + (icnt - 1) * 62, 53) = Right(dt(0)("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + (icnt - 1) * 62, 49) = ""
                    .Cells(41 + (icnt - 1) * 62, 53) = ""
                End If
            Next
            'サービス種類３を処理します
            For icnt = 1 To 3
                ' Slot 3 of row 41 is columns 73 and 77.
                If IsDBNull(dt(0)("サービス種類3").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 73) = Left(dt(0)("サービス種類3").ToString, 1)
                    .Cells(41 + (icnt - 1) * 62, 77) = Right(dt(0)("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + (icnt - 1) * 62, 73) = ""
                    .Cells(41 + (icnt - 1) * 62, 77) = ""
                End If
            Next
            'サービス種類４を処理します
            For icnt = 1 To 3
                ' Slot 4 of row 41 is columns 97 and 101.
                If IsDBNull(dt(0)("サービス種類4").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 97) = Left(dt(0)("サービス種類4").ToString, 1)
                    .Cells(41 + (icnt - 1) * 62, 101) = Right(dt(0)("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + (icnt - 1) * 62, 97) = ""
                    .Cells(41 + (icnt - 1) * 62, 101) = ""
                End If
            Next

            'サービス事業者名称１を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("名称1").ToString) = False Then
                    ' Each slot's 名称 text goes whole into the cell eight columns right of the slot
                    ' start. The four cells are columns 33, 57, 81 and 105 on row 41.
                    .Cells(41 + (icnt - 1) * 62, 33) = dt(0)("名称1").ToString
                Else
                    .Cells(41 + (icnt - 1) * 62, 33) = ""
                End If
            Next
            'サービス事業者名称２を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("名称2").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 57) = dt(0)("名称2").ToString
                Else
                    .Cells(41 + (icnt - 1) * 62, 57) = ""
                End If
            Next
            'サービス事業者名称３を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("名称3").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 81) = dt(0)("名称3").ToString
                Else
                    .Cells(41 + (icnt - 1) * 62, 81) = ""
                End If
            Next
            'サービス事業者名称４を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("名称4").ToString) = False Then
                    .Cells(41 + (icnt - 1) * 62, 105) = dt(0)("名称4").ToString
                Else
                    .Cells(41 + (icnt - 1) * 62, 105) = ""
                End If
            Next

            'サービス実日数１を処理します
            For icnt = 1 To 3
                ' Row 42 holds the サービス実日数 for each slot, in the box pair at the slot start and
                ' start + 4.
                If IsDBNull(dt(0)("サービス実日数1").ToString) = False Then
                    ' Actual service days go to a tens cell and a units cell in row 42; a
                    ' one-digit value such as "5" leaves the tens cell blank.
                    .Cells(42 + (icnt - 1) * 62, 25) = IIf(Len(dt(0)("サービス実日数1").ToString) = 2, Left(dt(0)("サービス実日数1").ToString, 1), "")
                    ' Right writes the last character for any length. A three-character value such
                    ' as "123" therefore shows only "3", because the tens box is filled only when
                    ' the length is exactly 2.
                    .Cells(42 + (icnt - 1) * 62, 29) = Right(dt(0)("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + (icnt - 1) * 62, 25) = ""
                    .Cells(42 + (icnt - 1) * 62, 29) = ""
                End If
            Next

            'サービス実日数２を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("サービス実日数2").ToString) = False Then
                    .Cells(42 + (icnt - 1) * 62, 49) = IIf(Len(dt(0)("サービス実日数2").ToString) = 2, Left(dt(0)("サービス実日数2").ToString, 1), "")
                    .Cells(42 + (icnt - 1) * 62, 53) = Right(dt(0)("サービス実日数2").ToString, 1)
                End If
            Next
            'サービス実日数３を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("サービス実日数3").ToString) = False Then
                    .Cells(42 + (icnt - 1) * 62, 73) = IIf(Len(dt(0)("サービス実日数3").ToString) = 2, Left(dt(0)("サービス実日数3").ToString, 1), "")
                    .Cells(42 + (icnt - 1) * 62, 77) = Right(dt(0)("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + (icnt - 1) * 62, 73) = ""
                    .Cells(42 + (icnt - 1) * 62, 77) = ""
                End If
            Next
            'サービス実日数４を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("サービス実日数4").ToString) = False Then
                    .Cells(42 + (icnt - 1) * 62, 97) = IIf(Len(dt(0)("サービス実日数4").ToString) = 2, Left(dt(0)("サービス実日数4").ToString, 1), "")
                    .Cells(42 + (icnt - 1) * 62, 101) = Right(dt(0)("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + (icnt - 1) * 62, 97) = ""
                    .Cells(42 + (icnt - 1) * 62, 101) = ""
                End If
            Next

            '計画単位数１を処理します
            For icnt = 1 To 3
                ' 計画単位数 on row 43 is right-aligned into six boxes, from the slot start to start +
                ' 20, every fourth column. The last character always lands in the last box. Slot 1
                ' uses a separate If block for each length, while slots 2 to 4 reach the same
                ' layout with nested IIf.
                If IsDBNull(dt(0)("計画単位数1").ToString) = False Then
                    ' At most one of the four length tests can match. A value of seven or more
                    ' characters matches none of them, and the six boxes keep whatever the
                    ' workbook already held.
                    If Len(dt(0)("計画単位数1").ToString) = 6 Then
                        .Cells(43 + (icnt - 1) * 62, 25) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + (icnt - 1) * 62, 29) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (icnt - 1) * 62, 33) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (icnt - 1) * 62, 37) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (icnt - 1) * 62, 41) = Mid(dt(0)("計画単位数1").ToString, 5, 1)
                        .Cells(43 + (icnt - 1) * 62, 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' For five characters, column 25 is cleared and the rest shift one box right.
                    ' For example, "12345" gives blank, 1, 2, 3, 4, 5.
                    If Len(dt(0)("計画単位数1").ToString) = 5 Then
                        .Cells(43 + (icnt - 1) * 62, 25) = ""
                        .Cells(43 + (icnt - 1) * 62, 29) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + (icnt - 1) * 62, 33) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (icnt - 1) * 62, 37) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (icnt - 1) * 62, 41) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (icnt - 1) * 62, 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' For four characters, the two leading boxes are cleared. For example, "1234"
                    ' gives blank, blank, 1, 2, 3, 4.
                    If Len(dt(0)("計画単位数1").ToString) = 4 Then
                        .Cells(43 + (icnt - 1) * 62, 25) = ""
                        .Cells(43 + (icnt - 1) * 62, 29) = ""
                        .Cells(43 + (icnt - 1) * 62, 33) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + (icnt - 1) * 62, 37) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (icnt - 1) * 62, 41) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (icnt - 1) * 62, 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' Three or fewer characters clear the first three boxes and fill from the
                    ' right. This includes the empty string that a null field produces.
                    If Len(dt(0)("計画単位数1").ToString) <= 3 Then
                        .Cells(43 + (icnt - 1) * 62, 25) = ""
                        .Cells(43 + (icnt - 1) * 62, 29) = ""
                        .Cells(43 + (icnt - 1) * 62, 33) = ""
                        ' IIf evaluates all its arguments, so Left and Mid run even when their
                        ' result is not chosen. VB's Mid returns an empty string for a start past
                        ' the end of the text, and Left returns the whole text when it is shorter
                        ' than asked, so short values are handled without an error.
                        .Cells(43 + (icnt - 1) * 62, 37) = IIf(Len(dt(0)("計画単位数1").ToString) = 3, Left(dt(0)("計画単位数1").ToString, 1), "")
                        ' For "87", column 41 gets 8 and Right puts 7 in column 45. For "7",
                        ' column 41 is blank and column 45 gets 7. For an empty text, all six
                        ' boxes are blank.
                        .Cells(43 + (icnt - 1) * 62, 41) = IIf(Len(dt(0)("計画単位数1").ToString) = 3, Mid(dt(0)("計画単位数1").ToString, 2, 1), IIf(Len(dt(0)("計画単位数1").ToString) = 2, Left(dt(0)("計画単位数1").ToString, 1), ""))
                        .Cells(43 + (icnt - 1) * 62, 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                End If
            Next

            '計画単位数２を処理します
            For icnt = 1 To 3
                If IsDBNull(dt(0)("計画単位数2").ToString) = False Then
                    ' The nested IIf picks each box's character from the length. Box k of 6 (k = 1
                    ' to 5) gets character k - (6 - length) when that number is at least 1, and
                    ' blank otherwise. For "987", boxes 1 to 3 are blank, box 4 gets 9, box 5 gets
                    ' 8, and Right puts 7 in box 6.
                    .Cells(43 + (icnt - 1) * 62, 49).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Left(dt(0)("計画単位数2").ToString, 1), "")
                    .Cells(43 + (icnt - 1) * 62, 53).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Left(dt(0)("計画単位数2").ToString, 1), ""))
                    .Cells(43 + (icnt - 1) * 62, 57).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Left(dt(0)("計画単位数2").ToString, 1), "")))
                    .Cells(43 + (icnt - 1) * 62, 61).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 3, Left(dt(0)("計画単位数2").ToString, 1), ""))))
                    .Cells(43 + (icnt - 1) * 62, 65).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 5, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 4, 1),
                                                          IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 3, 1),
                                                             IIf(Len(dt(0)("計画単位数2").ToString) = 3, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 2, Left(dt(0)("計画単位数2").ToString, 1), "")))))
                    ' A value longer than six characters matches none of the IIf tests, so the
                    ' first five boxes are set to "" and only the last character shows. Slot 1
                    ' behaves differently: it leaves its boxes untouched for such a value.
                    .Cells(43 + (icnt - 1) * 62, 69) = Right(dt(0)("計画単位数2").ToString, 1)
                End If
            Next

            '計画単位数３を処理します
            For icnt = 1 To 3
                ' Slot 3 uses the same nested right alignment, shifted to columns 73 to 93 of row
                ' 43.
                If IsDBNull(dt(0)("計画単位数3").ToString) = False Then
                    .Cells(43 + (icnt - 1) * 62, 73).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Left(dt(0)("計画単位数3").ToString, 1), "")
                    .Cells(43 + (icnt - 1) * 62, 77).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Left(dt(0)("計画単位数3").ToString, 1), ""))
                    .Cells(43 + (icnt - 1) * 62, 81).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Left(dt(0)("計画単位数3").ToString, 1), "")))
                    .Cells(43 + (icnt - 1) * 62, 85).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 3, Left(dt(0)("計画単位数3").ToString, 1), ""))))
                    .Cells(43 + (icnt - 1) * 62, 89).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 5, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 4, 1),
                                                          IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 3, 1),
                                                          IIf(Len(dt(0)("計画単位数3").ToString) = 3, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 2, Left(dt(0)("計画単位数3").ToString, 1), "")))))
                    .Cells(43 + (icnt - 1) * 62, 93) = Right(dt(0)("計画単位数3").ToString, 1)
                End If
            Next

            '計画単位数４を処理します
            For icnt = 1 To 3
                ' Slot 4 of row 43 uses columns 97 to 117.
                If IsDBNull(dt(0)("計画単位数4").ToString) = False Then
                    .Cells(43 + (icnt - 1) * 62, 97).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Left(dt(0)("計画単位数4").ToString, 1), "")
                    .Cells(43 + (icnt - 1) * 62, 101).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Left(dt(0)("計画単位数4").ToString, 1), ""))
                    .Cells(43 + (icnt - 1) * 62, 105).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Left(dt(0)("計画単位数4").ToString, 1), "")))
                    .Cells(43 + (icnt - 1) * 62, 109).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 3, Left(dt(0)("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + (icnt - 1) * 62, 113).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 5, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 4, 1),
                                                          IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 3, 1),
                                                          IIf(Len(dt(0)("計画単位数4").ToString) = 3, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 2, Left(dt(0)("計画単位数4").ToString, 1), "")))))
                    .Cells(43 + (icnt - 1) * 62, 117) = Right(dt(0)("計画単位数4").ToString, 1)
                End If
            Next

            '限度額管理対象単位数１を処理します
            For icnt = 1 To 3
                ' 限度額管理対象単位数 on row 44 repeats the 計画単位数 layout of row 43 in the same columns.
                ' Slot 1 uses If blocks by length, and slots 2 to 4 use nested IIf.
                If IsDBNull(dt(0)("限度額管理対象単位数1").ToString) = False Then
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + (icnt - 1) * 62, 25) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (icnt - 1) * 62, 29) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (icnt - 1) * 62, 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (icnt - 1) * 62, 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (icnt - 1) * 62, 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + (icnt - 1) * 62, 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + (icnt - 1) * 62, 25) = ""
                        .Cells(44 + (icnt - 1) * 62, 29) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (icnt - 1) * 62, 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (icnt - 1) * 62, 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (icnt - 1) * 62, 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (icnt - 1) * 62, 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + (icnt - 1) * 62, 25) = ""
                        .Cells(44 + (icnt - 1) * 62, 29) = ""
                        .Cells(44 + (icnt - 1) * 62, 33) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (icnt - 1) * 62, 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (icnt - 1) * 62, 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (icnt - 1) * 62, 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' As on row 43, three or fewer characters clear the first three boxes. A value
                    ' of seven or more characters matches no block and leaves slot 1's boxes as
                    ' they were.
                    If Len(dt(0)("限度額管理対象単位数1").ToString) <= 3 Then
                        .Cells(44 + (icnt - 1) * 62, 25) = ""
                        .Cells(44 + (icnt - 1) * 62, 29) = ""
                        .Cells(44 + (icnt - 1) * 62, 33) = ""
                        .Cells(44 + (icnt - 1) * 62, 37) = IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 3, Left(dt(0)("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + (icnt - 1) * 62, 41) = IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 3, Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 2, Left(dt(0)("限度額管理対象単位数1").ToString, 1), ""))
                        .Cells(44 + (icnt - 1) * 62, 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                End If
            Next

            '限度額管理対象単位数２を処理します
            For icnt = 1 To 3
                ' For slot 2, columns 49 to 69, a null field becomes "". Every IIf then falls
                ' through to "" and Right("", 1) is "", so all six boxes are blank.
                If IsDBNull(dt(0)("限度額管理対象単位数2").ToString) = False Then
                    .Cells(44 + (icnt - 1) * 62, 49).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + (icnt - 1) * 62, 53).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + (icnt - 1) * 62, 57).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + (icnt - 1) * 62, 61).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + (icnt - 1) * 62, 65).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 2, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))))
                    .Cells(44 + (icnt - 1) * 62, 69) = Right(dt(0)("限度額管理対象単位数2").ToString, 1)
                End If
            Next

            '限度額管理対象単位数３を処理します
            For icnt = 1 To 3
                ' Slot 3 of row 44 uses columns 73 to 93.
                If IsDBNull(dt(0)("限度額管理対象単位数3").ToString) = False Then
                    .Cells(44 + (icnt - 1) * 62, 73).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + (icnt - 1) * 62, 77).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + (icnt - 1) * 62, 81).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + (icnt - 1) * 62, 85).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + (icnt - 1) * 62, 89).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 2, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + (icnt - 1) * 62, 93) = Right(dt(0)("限度額管理対象単位数3").ToString, 1)
                End If
            Next

            '限度額管理対象単位数４を処理します
            For icnt = 1 To 3
                ' Slot 4 of row 44 uses columns 97 to 117.
                If IsDBNull(dt(0)("限度額管理対象単位数4").ToString) = False Then
                    .Cells(44 + (icnt - 1) * 62, 97).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + (icnt - 1) * 62, 101).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + (icnt - 1) * 62, 105).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + (icnt - 1) * 62, 109).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + (icnt - 1) * 62, 113).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1),
                                                          IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 2, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))))
                    .Cells(44 + (icnt - 1) * 62, 117) = Right(dt(0)("限度額管理対象単位数4").ToString, 1)
                End If
            Next

            '給付単位数１を処理します
            For icnt = 1 To 3
                ' 給付単位数 on row 48 uses only the nested IIf form for all four slots. It has the
                ' same six-box right alignment and the same columns as rows 43 and 44.
                If IsDBNull(dt(0)("給付単位数1").ToString) = False Then
                    .Cells(48 + (icnt - 1) * 62, 25).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Left(dt(0)("給付単位数1").ToString, 1), "")
                    .Cells(48 + (icnt - 1) * 62, 29).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Left(dt(0)("給付単位数1").ToString, 1), ""))
                    .Cells(48 + (icnt - 1) * 62, 33).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Left(dt(0)("給付単位数1").ToString, 1), "")))
                    .Cells(48 + (icnt - 1) * 62, 37).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Left(dt(0)("給付単位数1").ToString, 1), ""))))
                    ' Box 5 takes the second-to-last character. For "120345" it gets 4; for "45",
                    ' Left gives 4; for "5" it is blank.
                    .Cells(48 + (icnt - 1) * 62, 41).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 5, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 2, Left(dt(0)("給付単位数1").ToString, 1), "")))))
                    ' Right always supplies the last character, so a value of any non-zero length
                    ' shows at least that character in column 45.
                    .Cells(48 + (icnt - 1) * 62, 45) = Right(dt(0)("給付単位数1").ToString, 1)
                End If
            Next
            '給付単位数２を処理します
            For icnt = 1 To 3
                ' Slot 2 of row 48 uses columns 49 to 69.
                If IsDBNull(dt(0)("給付単位数2").ToString) = False Then
                    .Cells(48 + (icnt - 1) * 62, 49).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Left(dt(0)("給付単位数2").ToString, 1), "")
                    .Cells(48 + (icnt - 1) * 62, 53).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Left(dt(0)("給付単位数2").ToString, 1), ""))
                    .Cells(48 + (icnt - 1) * 62, 57).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Left(dt(0)("給付単位数2").ToString, 1), "")))
                    .Cells(48 + (icnt - 1) * 62, 61).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 3, Left(dt(0)("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + (icnt - 1) * 62, 65).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 5, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 4, 1),
                                                          IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 3, 1),
                                                          IIf(Len(dt(0)("給付単位数2").ToString) = 3, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 2, Left(dt(0)("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + (icnt - 1) * 62, 69) = Right(dt(0)("給付単位数2").ToString, 1)
                End If
            Next
            '給付単位数３を処理します
            For icnt = 1 To 3
                ' Slot 3 of row 48 uses columns 73 to 93.
                If IsDBNull(dt(0)("給付単位数3").ToString) = False Then
                    .Cells(48 + (icnt - 1) * 62, 73).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Left(dt(0)("給付単位数3").ToString, 1), "")
                    .Cells(48 + (icnt - 1) * 62, 77).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Left(dt(0)("給付単位数3").ToString, 1), ""))
                    .Cells(48 + (icnt - 1) * 62, 81).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Left(dt(0)("給付単位数3").ToString, 1), "")))
                    .Cells(48 + (icnt - 1) * 62, 85).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 3, Left(dt(0)("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + (icnt - 1) * 62, 89).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 5, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 4, 1),
                                                          IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 3, 1),
                                                          IIf(Len(dt(0)("給付単位数3").ToString) = 3, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 2, Left(dt(0)("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + (icnt - 1) * 62, 93) = Right(dt(0)("給付単位数3").ToString, 1)
                End If
            Next
            '給付単位数４を処理します
            For icnt = 1 To 3
                ' Slot 4 of row 48 uses columns 97 to 117.
                If IsDBNull(dt(0)("給付単位数4").ToString) = False Then
                    .Cells(48 + (icnt - 1) * 62, 97).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Left(dt(0)("給付単位数4").ToString, 1), "")
                    .Cells(48 + (icnt - 1) * 62, 101).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Left(dt(0)("給付単位数4").ToString, 1), ""))
                    .Cells(48 + (icnt - 1) * 62, 105).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Left(dt(0)("給付単位数4").ToString, 1), "")))
                    .Cells(48 + (icnt - 1) * 62, 109).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 3, Left(dt(0)("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + (icnt - 1) * 62, 113).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 5, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 4, 1),
                                                          IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 3, 1),
                                                          IIf(Len(dt(0)("給付単位数4").ToString) = 3, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 2, Left(dt(0)("給付単位数4").ToString, 1), "")))))
                    .Cells(48 + (icnt - 1) * 62, 117) = Right(dt(0)("給付単位数4").ToString, 1)
                End If
            Next

        End With

        'EXCELファイルを終了
        oApp.DisplayAlerts = False
        ' oApp.Version is a text such as "16.0", and comparing it with 12 converts it to a number.
        ' Below 12, this block neither saves nor closes the workbook. Quit in Finally then ends
        ' Excel with alerts off, and the filled sheet is not written to disk.
        If oApp.Version >= 12 Then   'この条件をつけないと2003で動かない 
            ' The workbook goes back to the user's Documents folder with the same file name.
            ' DisplayAlerts is off, so the earlier file with that name is replaced without asking.
            Dim strFullPath2 As String = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書2複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments name the same folder, so
            ' strFullPath2 is the path that was opened. ActiveWorkbook here is the workbook that
            ' Open made active.
            oApp.ActiveWorkbook.SaveAs(strFullPath2)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves the workbook again to the path it now has, which is the file just
            ' written, before closing it.
            oApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on here, and Finally turns them off again right before Quit.
        oApp.DisplayAlerts = True
        ' This is reached only when every step above succeeded.
        con.Close()
        Finally
            ' Alerts are turned off again, so that Quit does not stop on a save prompt. This
            ' matters in particular when an exception left the workbook open with unsaved changes.
            oApp.DisplayAlerts = False
            ' Quit runs both on success and after any exception raised inside the Try. Each run
            ' therefore asks its hidden Excel instance to close.
            oApp.Quit()
            ' oApp is passed to MRComObject after Quit, which is the last use of oApp in this
            ' routine.
            MRComObject(oApp)
        End Try
    End Sub
End Module
