' Fills one Excel certificate sheet for the person and month selected on 提供サービス_実績フォロー and saves
' it as a workbook in the user's Documents folder. The work follows a fixed order. It deletes any
' earlier output, starts a hidden Excel instance, opens the template and queries the Access
' database. It then writes the header fields, the totals and one sheet row per DataGridView2 row,
' saves, hands each COM wrapper to MRComObject and quits Excel. Header values come from the first
' 様式第七の三 row, while 利用者登録 controls choose the 公費 columns and the row layout, and most numbers are
' split one character per printed box.
Partial Module 帳票サービス提供証明書22作成
    ''' <summary>
    ''' Builds the service provision certificate for the name and month shown on 提供サービス_実績フォロー. It
    ''' fills sheet 1 of the template from 様式第七の三 and DataGridView2, then saves the result as an
    ''' xlsx file in Documents.
    ''' </summary>
    Public Sub 作成()
        ' The five interop references are locals, set to Nothing here and assigned one by one
        ' below, so each call works on its own Excel objects. They are passed to MRComObject at
        ' the end in the reverse of the order they are assigned.
        Dim EXCEL1 As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim EXCEL_BOOK1 As Microsoft.Office.Interop.Excel.Workbook = Nothing 'bookの登録
        Dim EXCEL_BOOKS As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim EXCEL_SHEET1 As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim EXCEL_SHEETS As Microsoft.Office.Interop.Excel.Sheets = Nothing

        ' Any earlier file for the same name and month is deleted first, so the later SaveAs
        ' writes a fresh file. This path must stay identical to the one built in 名称.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\サービス提供証明書22(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx") = True Then
            ' Kill gets the same concatenated path as the existence test. The name embeds the 氏名
            ' and 実施年月 text exactly as it stands on the form, so the same name and month always
            ' map to one output file, and a second run replaces the first.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\サービス提供証明書22(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx")
        End If

        ' Each call starts its own hidden Excel instance, which is quit at the end of this method.
        EXCEL1 = New Microsoft.Office.Interop.Excel.Application
        ' Workbooks and Sheets are held in their own variables so that each COM wrapper can be
        ' handed to MRComObject at the end.
        EXCEL_BOOKS = EXCEL1.Workbooks
        ' The template path is absolute and fixed. If no file exists there, Workbooks.Open raises
        ' an error and the method stops before the database is opened. Opening an .xltx with the
        ' default Editable setting gives a new workbook based on the template, not the template
        ' file itself.
        Dim FION As String = "C:\介護給付費請求業務体験版\サービス提供証明書22.xltx"
        ' The template is only read from here. The save below writes to a different path in
        ' Documents.
        EXCEL_BOOK1 = EXCEL_BOOKS.Open(FION) 'テンプレートのパス　ワークシート取り込みのための準備
        ' Worksheets lists only worksheets, and Item is 1-based, so Item(1) below is the first
        ' worksheet in tab order of the new workbook.
        EXCEL_SHEETS = EXCEL_BOOK1.Worksheets
        ' The shape toggles below go through EXCEL1.ActiveSheet, not EXCEL_SHEET1. The template
        ' must therefore open with this first sheet active.
        EXCEL_SHEET1 = EXCEL_SHEETS.Item(1) 'テンプレートのシート指定

        ' The instance stays hidden from here until Quit, so the user sees the filled certificate
        ' only by opening the saved file.
        EXCEL1.Visible = False
        ' The Jet 4.0 provider is 32-bit only, so the process must run as x86 to open this
        ' database.
        Dim 接続文字列 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' The database path is fixed like the template path. The connection is opened once, before
        ' the With block, and both adapters use it.
        Dim 接続 As New OleDb.OleDbConnection(接続文字列)
        '接続オープン
        接続.Open()
        ' Both queries and every cell write sit inside this block, so the sheet is filled only
        ' after both DataTables are loaded.
        With EXCEL_SHEET1
            '提供表の印刷
            Dim データ1 As String = "SELECT * FROM 様式第七の三 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
            ' The adapter gets a connection that is already open, so Fill uses it as it is and
            ' leaves it open for the second adapter.
            Dim dps1 As New OleDb.OleDbDataAdapter(データ1, 接続)
            ' OleDb binds parameters by position, not by name. Parameters must be added in the
            ' same order as the ? marks.
            dps1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dst1 As New DataTable
            dps1.Fill(dst1)
            ' This query matches users on the exact 氏名 text and keeps only service codes beginning
            ' with AF, ordered by code.
            Dim データ2 As String = "SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like 'AF%'))ORDER BY 介護記録マスタ.サービスコード;"
            Dim dps2 As New OleDb.OleDbDataAdapter(データ2, 接続)
            dps2.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim dst2 As New DataTable
            dps2.Fill(dst2)

            ' Only the first row of 様式第七の三 is used; extra rows are ignored. There must be at least
            ' one row, or dst1(0) throws before anything is saved.
            .Cells(4, 113) = IIf(IsDBNull(dst1(0)("実施年月").ToString), "", Mid(dst1(0)("実施年月").ToString, 2, 1))
            ' Positions 2, 3 and 5 and the last character are copied; positions 1 and 4 are
            ' skipped. For "123456", the cells get 2, 3, 5, 6.
            .Cells(4, 117) = IIf(IsDBNull(dst1(0)("実施年月").ToString), "", Mid(dst1(0)("実施年月").ToString, 3, 1))
            .Cells(4, 129) = IIf(IsDBNull(dst1(0)("実施年月").ToString), "", Mid(dst1(0)("実施年月").ToString, 5, 1))
            .Cells(4, 133) = IIf(IsDBNull(dst1(0)("実施年月").ToString), "", Right(dst1(0)("実施年月").ToString, 1))

            ' The three 公費 負担者番号 blocks write the same eight cells. When more than one number is
            ' entered on 利用者登録, 公費3 overwrites 公費2, which overwrites 公費1. The check reads the
            ' registration form, but the digits come from the database row.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Eight boxes, five columns apart. A shorter value repeats its last digit: for
                ' "1234567", Mid(…, 7, 1) and Right both give 7.
                .Cells(4, 24) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Left(dst1(0)("公費1負担者番号").ToString, 1))
                ' A DBNull field reaches Left and Mid as the empty string from ToString, so every
                ' box in the group is written as "". IIf evaluates both of its branches before it
                ' picks one, so both expressions are computed on every line.
                .Cells(4, 29) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 6, 1))
                .Cells(4, 54) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Mid(dst1(0)("公費1負担者番号").ToString, 7, 1))
                ' Characters after the seventh, except the last one, are dropped: a ten-character
                ' "1234567890" fills the boxes with 1 to 7 and then 0.
                .Cells(4, 59) = IIf(IsDBNull(dst1(0)("公費1負担者番号").ToString), "", Right(dst1(0)("公費1負担者番号").ToString, 1))
            End If
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                ' If the 公費2 number is filled in on the form but the row's 公費2負担者番号 is DBNull, all
                ' eight boxes are rewritten as "". That clears any digits the 公費1 block wrote.
                .Cells(4, 24) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Left(dst1(0)("公費2負担者番号").ToString, 1))
                .Cells(4, 29) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 6, 1))
                .Cells(4, 54) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Mid(dst1(0)("公費2負担者番号").ToString, 7, 1))
                .Cells(4, 59) = IIf(IsDBNull(dst1(0)("公費2負担者番号").ToString), "", Right(dst1(0)("公費2負担者番号").ToString, 1))
            End If
            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                ' Because this block runs last, its digits, or its blanks when the column is
                ' empty, are what the eight boxes keep whenever txt公費3負担者番号 is filled in.
                .Cells(4, 24) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Left(dst1(0)("公費3負担者番号").ToString, 1))
                .Cells(4, 29) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 6, 1))
                .Cells(4, 54) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Mid(dst1(0)("公費3負担者番号").ToString, 7, 1))
                .Cells(4, 59) = IIf(IsDBNull(dst1(0)("公費3負担者番号").ToString), "", Right(dst1(0)("公費3負担者番号").ToString, 1))
            End If

            ' The 受給者番号 takes seven boxes on row 5, using the same last-wins order as the 負担者番号
            ' blocks above.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' With seven boxes, a six-character value repeats its last digit. For "123456",
                ' column 49 gets 6 from Mid and column 54 gets 6 again from Right.
                .Cells(5, 24) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Left(dst1(0)("公費1受給者番号").ToString, 1))
                .Cells(5, 29) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Mid(dst1(0)("公費1受給者番号").ToString, 2, 1))
                .Cells(5, 34) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Mid(dst1(0)("公費1受給者番号").ToString, 3, 1))
                .Cells(5, 39) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Mid(dst1(0)("公費1受給者番号").ToString, 4, 1))
                .Cells(5, 44) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Mid(dst1(0)("公費1受給者番号").ToString, 5, 1))
                .Cells(5, 49) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Mid(dst1(0)("公費1受給者番号").ToString, 6, 1))
                .Cells(5, 54) = IIf(IsDBNull(dst1(0)("公費1受給者番号").ToString), "", Right(dst1(0)("公費1受給者番号").ToString, 1))
            End If

            ' The test reads txt公費2受給者番号, not the 負担者番号 box. If only one of the two boxes is
            ' filled, the row 4 and row 5 groups can come from different 公費 numbers.
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                .Cells(5, 24) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Left(dst1(0)("公費2受給者番号").ToString, 1))
                .Cells(5, 29) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Mid(dst1(0)("公費2受給者番号").ToString, 2, 1))
                .Cells(5, 34) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Mid(dst1(0)("公費2受給者番号").ToString, 3, 1))
                .Cells(5, 39) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Mid(dst1(0)("公費2受給者番号").ToString, 4, 1))
                .Cells(5, 44) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Mid(dst1(0)("公費2受給者番号").ToString, 5, 1))
                .Cells(5, 49) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Mid(dst1(0)("公費2受給者番号").ToString, 6, 1))
                .Cells(5, 54) = IIf(IsDBNull(dst1(0)("公費2受給者番号").ToString), "", Right(dst1(0)("公費2受給者番号").ToString, 1))
            End If

            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                .Cells(5, 24) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Left(dst1(0)("公費3受給者番号").ToString, 1))
                .Cells(5, 29) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Mid(dst1(0)("公費3受給者番号").ToString, 2, 1))
                .Cells(5, 34) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Mid(dst1(0)("公費3受給者番号").ToString, 3, 1))
                .Cells(5, 39) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Mid(dst1(0)("公費3受給者番号").ToString, 4, 1))
                .Cells(5, 44) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Mid(dst1(0)("公費3受給者番号").ToString, 5, 1))
                .Cells(5, 49) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Mid(dst1(0)("公費3受給者番号").ToString, 6, 1))
                .Cells(5, 54) = IIf(IsDBNull(dst1(0)("公費3受給者番号").ToString), "", Right(dst1(0)("公費3受給者番号").ToString, 1))
            End If


            ' The 保険者番号 takes six boxes on row 6, four columns apart.
            .Cells(6, 121) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Left(dst1(0)("保険者番号").ToString, 1))
            ' A five-character value shows its last digit twice: Mid puts it in column 137 and
            ' Right puts it in column 141.
            .Cells(6, 125) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Mid(dst1(0)("保険者番号").ToString, 2, 1))
            .Cells(6, 129) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Mid(dst1(0)("保険者番号").ToString, 3, 1))
            .Cells(6, 133) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Mid(dst1(0)("保険者番号").ToString, 4, 1))
            .Cells(6, 137) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Mid(dst1(0)("保険者番号").ToString, 5, 1))
            .Cells(6, 141) = IIf(IsDBNull(dst1(0)("保険者番号").ToString), "", Right(dst1(0)("保険者番号").ToString, 1))

            ' The 被保険者番号 takes ten boxes on row 8, five columns apart, from column 21 to column
            ' 66.
            .Cells(8, 21) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Left(dst1(0)("被保険者番号").ToString, 1))
            ' A nine-character value repeats its last digit in columns 61 and 66. In a longer
            ' value, any characters after the ninth, except the last, are dropped.
            .Cells(8, 26) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 2, 1))
            .Cells(8, 31) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 3, 1))
            .Cells(8, 36) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 4, 1))
            .Cells(8, 41) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 5, 1))
            .Cells(8, 46) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 6, 1))
            .Cells(8, 51) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 7, 1))
            .Cells(8, 56) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 8, 1))
            .Cells(8, 61) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Mid(dst1(0)("被保険者番号").ToString, 9, 1))
            .Cells(8, 66) = IIf(IsDBNull(dst1(0)("被保険者番号").ToString), "", Right(dst1(0)("被保険者番号").ToString, 1))

            ' Text fields are written whole into a single cell, not split into boxes.
            .Cells(10, 21) = IIf(IsDBNull(dst1(0)("フリガナ").ToString), "", dst1(0)("フリガナ").ToString)
            ' The sheet shows the name from the database row, while the output file name uses the
            ' 氏名 text box on the form.
            .Cells(11, 21) = IIf(IsDBNull(dst1(0)("氏名").ToString), "", dst1(0)("氏名").ToString)

            With EXCEL_SHEET1.Shapes
                ' The three era tests are separate If blocks. A string has only one first
                ' character, so at most one of them runs. A DBNull birth date gives "" from
                ' ToString and matches none of them.
                If (Left(dst1(0)("生年月日").ToString, 1)) = "M" Then
                    ' The shape names must exist in the template, or Shapes(name) throws. An era
                    ' letter other than M, T or S leaves the three ovals as the template has them.
                    EXCEL1.ActiveSheet.Shapes("円/楕円 1").Visible = True  '明治
                    EXCEL1.ActiveSheet.Shapes("円/楕円 2").Visible = False '大正
                    EXCEL1.ActiveSheet.Shapes("円/楕円 3").Visible = False '昭和
                End If
                If (Left(dst1(0)("生年月日").ToString, 1)) = "T" Then
                    EXCEL1.ActiveSheet.Shapes("円/楕円 1").Visible = False '明治
                    EXCEL1.ActiveSheet.Shapes("円/楕円 2").Visible = True  '大正
                    EXCEL1.ActiveSheet.Shapes("円/楕円 3").Visible = False '昭和
                End If
                If (Left(dst1(0)("生年月日").ToString, 1)) = "S" Then
                    EXCEL1.ActiveSheet.Shapes("円/楕円 1").Visible = False '明治
                    EXCEL1.ActiveSheet.Shapes("円/楕円 2").Visible = False '大正
                    EXCEL1.ActiveSheet.Shapes("円/楕円 3").Visible = True  '昭和
                End If
            End With

            ' Positions 1, 4 and 7 are skipped, so the text must keep an era letter first and
            ' separators in positions 4 and 7. For "S45.06.07", the six cells get 4, 5, 0, 6, 0,
            ' 7.
            .Cells(14, 21) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Mid(dst1(0)("生年月日").ToString, 2, 1))
            ' The column gaps on row 14 (21 and 24, then 30 and 33, then 39 and 42) group the six
            ' characters into three pairs.
            .Cells(14, 24) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Mid(dst1(0)("生年月日").ToString, 3, 1))
            .Cells(14, 30) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Mid(dst1(0)("生年月日").ToString, 5, 1))
            .Cells(14, 33) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Mid(dst1(0)("生年月日").ToString, 6, 1))
            .Cells(14, 39) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Mid(dst1(0)("生年月日").ToString, 8, 1))
            .Cells(14, 42) = IIf(IsDBNull(dst1(0)("生年月日").ToString), "", Right(dst1(0)("生年月日").ToString, 1))

            ' Any value other than 男 or 女 leaves both ovals as the template has them.
            If dst1(0)("性別").ToString = "男" Then
                ' Shapes is reached through ActiveSheet, which is typed as Object and bound late,
                ' so a wrong shape name surfaces only at run time.
                EXCEL1.ActiveSheet.Shapes("円/楕円 4").Visible = True   '男
                EXCEL1.ActiveSheet.Shapes("円/楕円 5").Visible = False  '女
            End If
            ' The match is on the exact text, so a value with surrounding spaces sets neither
            ' oval.
            If dst1(0)("性別").ToString = "女" Then
                EXCEL1.ActiveSheet.Shapes("円/楕円 4").Visible = False   '男
                EXCEL1.ActiveSheet.Shapes("円/楕円 5").Visible = True  '女
            End If

            ' Every value other than the two 要支援 levels, including an empty one, shows oval 6.
            Select Case dst1(0)("要介護状態区分").ToString
                ' Case labels compare the whole text exactly. For 要支援1, only oval 7 is left
                ' visible.
                Case "要支援1"
                    EXCEL1.ActiveSheet.Shapes("円/楕円 6").Visible = False '要支援1
                    EXCEL1.ActiveSheet.Shapes("円/楕円 7").Visible = True '要支援1
                    EXCEL1.ActiveSheet.Shapes("円/楕円 8").Visible = False '要支援1
                Case "要支援2"
                    EXCEL1.ActiveSheet.Shapes("円/楕円 6").Visible = False '要支援2
                    EXCEL1.ActiveSheet.Shapes("円/楕円 7").Visible = False '要支援2
                    EXCEL1.ActiveSheet.Shapes("円/楕円 8").Visible = True '要支援2
                Case Else
                    EXCEL1.ActiveSheet.Shapes("円/楕円 6").Visible = True '事業対象者
                    EXCEL1.ActiveSheet.Shapes("円/楕円 7").Visible = False '事業対象者
                    EXCEL1.ActiveSheet.Shapes("円/楕円 8").Visible = False '事業対象者
            End Select

            ' The start and end dates use the same layout as 生年月日: positions 2, 3, 5, 6, 8 and the
            ' last character.
            .Cells(16, 28) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Mid(dst1(0)("認定有効期間開始").ToString, 2, 1))
            .Cells(16, 32) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Mid(dst1(0)("認定有効期間開始").ToString, 3, 1))
            .Cells(16, 40) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Mid(dst1(0)("認定有効期間開始").ToString, 5, 1))
            .Cells(16, 44) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Mid(dst1(0)("認定有効期間開始").ToString, 6, 1))
            .Cells(16, 52) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Mid(dst1(0)("認定有効期間開始").ToString, 8, 1))
            .Cells(16, 56) = IIf(IsDBNull(dst1(0)("認定有効期間開始").ToString), "", Right(dst1(0)("認定有効期間開始").ToString, 1))
            ' The end date repeats the start date's column layout one row lower, on row 17.
            .Cells(17, 28) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Mid(dst1(0)("認定有効期間終了").ToString, 2, 1))
            .Cells(17, 32) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Mid(dst1(0)("認定有効期間終了").ToString, 3, 1))
            .Cells(17, 40) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Mid(dst1(0)("認定有効期間終了").ToString, 5, 1))
            .Cells(17, 44) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Mid(dst1(0)("認定有効期間終了").ToString, 6, 1))
            .Cells(17, 52) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Mid(dst1(0)("認定有効期間終了").ToString, 8, 1))
            .Cells(17, 56) = IIf(IsDBNull(dst1(0)("認定有効期間終了").ToString), "", Right(dst1(0)("認定有効期間終了").ToString, 1))

            ' The 事業所番号 takes ten boxes on row 8, five columns apart, from column 95 to column
            ' 140.
            .Cells(8, 95) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Left(dst1(0)("請求事業者事業所番号").ToString, 1))
            .Cells(8, 100) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 2, 1))
            .Cells(8, 105) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 3, 1))
            .Cells(8, 110) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 4, 1))
            .Cells(8, 115) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 5, 1))
            .Cells(8, 120) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 6, 1))
            .Cells(8, 125) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 7, 1))
            .Cells(8, 130) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 8, 1))
            .Cells(8, 135) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Mid(dst1(0)("請求事業者事業所番号").ToString, 9, 1))
            .Cells(8, 140) = IIf(IsDBNull(dst1(0)("請求事業者事業所番号").ToString), "", Right(dst1(0)("請求事業者事業所番号").ToString, 1))

            ' The name is written whole into column 95, the column where the 事業所番号 boxes start two
            ' rows above.
            .Cells(10, 95) = IIf(IsDBNull(dst1(0)("請求事業者事業所名称").ToString), "", dst1(0)("請求事業者事業所名称").ToString)
            ' There is a gap between columns 107 and 115, so the first three digits and the last
            ' four digits of the postal code land in separate groups.
            .Cells(12, 99) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Left(dst1(0)("請求事業者郵便番号").ToString, 1))
            ' For "1234567", the boxes get 1, 2, 3 and then 4, 5, 6, 7. For "123-4567", the hyphen
            ' lands in column 115, columns 119 and 123 get 4 and 5, Right gives 7, and the 6 is
            ' dropped.
            .Cells(12, 103) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Mid(dst1(0)("請求事業者郵便番号").ToString, 2, 1))
            .Cells(12, 107) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Mid(dst1(0)("請求事業者郵便番号").ToString, 3, 1))
            .Cells(12, 115) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Mid(dst1(0)("請求事業者郵便番号").ToString, 4, 1))
            .Cells(12, 119) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Mid(dst1(0)("請求事業者郵便番号").ToString, 5, 1))
            .Cells(12, 123) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Mid(dst1(0)("請求事業者郵便番号").ToString, 6, 1))
            .Cells(12, 127) = IIf(IsDBNull(dst1(0)("請求事業者郵便番号").ToString), "", Right(dst1(0)("請求事業者郵便番号").ToString, 1))

            ' The address here and the contact on row 16 are each written whole into one cell,
            ' like the office name.
            .Cells(13, 95) = IIf(IsDBNull(dst1(0)("請求事業者所在地").ToString), "", dst1(0)("請求事業者所在地").ToString)

            .Cells(16, 108) = IIf(IsDBNull(dst1(0)("請求事業者連絡先").ToString), "", dst1(0)("請求事業者連絡先").ToString)

            ' Each amount is right-aligned into six fixed boxes. Its length decides which box gets
            ' the first digit, and unused leading boxes are blanked. For "1234", columns 35 and 41
            ' get "", then 47=1, 53=2, 59=3, 65=4. A one-character value fills only column 65. A
            ' value longer than six characters leaves every leading box blank and shows only its
            ' last digit.
            If Not IsDBNull(dst1(0)("サービス単位数合計事業分").ToString) Then
                .Cells(39, 35) = IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 6, Left(dst1(0)("サービス単位数合計事業分").ToString, 1), "")
                .Cells(39, 41) = IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 6, Mid(dst1(0)("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 5, Left(dst1(0)("サービス単位数合計事業分").ToString, 1), ""))
                .Cells(39, 47) = IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 6, Mid(dst1(0)("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 5, Mid(dst1(0)("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 4, Left(dst1(0)("サービス単位数合計事業分").ToString, 1), "")))
                .Cells(39, 53) = IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 6, Mid(dst1(0)("サービス単位数合計事業分").ToString, 4, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 5, Mid(dst1(0)("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 4, Mid(dst1(0)("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 3, Left(dst1(0)("サービス単位数合計事業分").ToString, 1), ""))))
                .Cells(39, 59) = IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 6, Mid(dst1(0)("サービス単位数合計事業分").ToString, 5, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 5, Mid(dst1(0)("サービス単位数合計事業分").ToString, 4, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 4, Mid(dst1(0)("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 3, Mid(dst1(0)("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数合計事業分").ToString) = 2, Left(dst1(0)("サービス単位数合計事業分").ToString, 1), "")))))
                ' Right runs without a length check. Any non-empty value therefore fills this last
                ' box, and an empty value blanks it.
                .Cells(39, 65) = Right(dst1(0)("サービス単位数合計事業分").ToString, 1)
            End If

            ' The 公費 units use the same right-alignment as the amount before them, moved to
            ' columns 71 to 101 on the same row 39.
            If Not IsDBNull(dst1(0)("サービス単位数号家公費分").ToString) Then
                .Cells(39, 71) = IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 6, Left(dst1(0)("サービス単位数号家公費分").ToString, 1), "")
                .Cells(39, 77) = IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 6, Mid(dst1(0)("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 5, Left(dst1(0)("サービス単位数号家公費分").ToString, 1), ""))
                .Cells(39, 83) = IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 6, Mid(dst1(0)("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 5, Mid(dst1(0)("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 4, Left(dst1(0)("サービス単位数号家公費分").ToString, 1), "")))
                .Cells(39, 89) = IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 6, Mid(dst1(0)("サービス単位数号家公費分").ToString, 4, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 5, Mid(dst1(0)("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 4, Mid(dst1(0)("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 3, Left(dst1(0)("サービス単位数号家公費分").ToString, 1), ""))))
                .Cells(39, 95) = IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 6, Mid(dst1(0)("サービス単位数号家公費分").ToString, 5, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 5, Mid(dst1(0)("サービス単位数号家公費分").ToString, 4, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 4, Mid(dst1(0)("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 3, Mid(dst1(0)("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dst1(0)("サービス単位数号家公費分").ToString) = 2, Left(dst1(0)("サービス単位数号家公費分").ToString, 1), "")))))
                .Cells(39, 101) = Right(dst1(0)("サービス単位数号家公費分").ToString, 1)
            End If

            ' The unit price is read as text with a separator in position 3, which is skipped.
            ' "11.05" gives 1, 1, 0, 5. "10.2" (length 4) gives 1, 0, 2, 0. "10" (length 2) gives
            ' 1, 0, 0, 0, because Mid past the end returns "" and the last box repeats Right.
            .Cells(40, 25) = Left(dst1(0)("単位数単価事業分").ToString, 1)
            .Cells(40, 30) = Mid(dst1(0)("単位数単価事業分").ToString, 2, 1)
            ' Both branches of IIf are evaluated, and Mid past the end of a short value returns
            ' "". A two-character price such as "10" therefore goes to the 0 branch without
            ' raising an error.
            .Cells(40, 35) = IIf(Len(dst1(0)("単位数単価事業分").ToString) = 2, 0, Mid(dst1(0)("単位数単価事業分").ToString, 4, 1))
            ' For a four-character value such as "10.2", Right would repeat the 2 already in
            ' column 35, so 0 is written here instead.
            .Cells(40, 40) = IIf(Len(dst1(0)("単位数単価事業分").ToString) = 4, 0, Right(dst1(0)("単位数単価事業分").ToString, 1))

            ' The rate text is compared with the number 100, which converts the text to a number.
            ' An empty or non-numeric value throws here. "100" gives 1, 0, 0 and "90" gives "", 9,
            ' 0. The three 公費 blocks below write the same three cells, so the last block whose
            ' number is filled in decides what stays.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                If Not IsDBNull(dst1(0)("給付率公費分").ToString) Then
                    ' The = 100 test turns the text into a number first. "100.0" also counts as
                    ' 100, so column 71 gets 1, column 77 gets 0 and column 83 gets 0.
                    .Cells(41, 71) = IIf(dst1(0)("給付率公費分").ToString = 100, 1, "")
                    ' A one-digit rate such as "5" is below 100. Column 77 gets its first
                    ' character, 5, and column 83 gets 5 again from Right.
                    .Cells(41, 77) = IIf(dst1(0)("給付率公費分").ToString < 100, Left(dst1(0)("給付率公費分").ToString, 1), 0)
                    .Cells(41, 83) = Right(dst1(0)("給付率公費分").ToString, 1)
                End If
            End If

            ' This block reads the same 給付率公費分 column as the 公費1 block. When both run, it writes
            ' the same three values again.
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                If Not IsDBNull(dst1(0)("給付率公費分").ToString) Then
                    .Cells(41, 71) = IIf(dst1(0)("給付率公費分").ToString = 100, 1, "")
                    .Cells(41, 77) = IIf(dst1(0)("給付率公費分").ToString < 100, Left(dst1(0)("給付率公費分").ToString, 1), 0)
                    .Cells(41, 83) = Right(dst1(0)("給付率公費分").ToString, 1)
                End If
            End If

            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                If Not IsDBNull(dst1(0)("給付率公費分").ToString) Then
                    .Cells(41, 71) = IIf(dst1(0)("給付率公費分").ToString = 100, 1, "")
                    .Cells(41, 77) = IIf(dst1(0)("給付率公費分").ToString < 100, Left(dst1(0)("給付率公費分").ToString, 1), 0)
                    .Cells(41, 83) = Right(dst1(0)("給付率公費分").ToString, 1)
                End If
            End If

            ' The 事業分 amount uses the six-box right-alignment of the row 39 totals, on row 42 in
            ' the same columns, 35 to 65.
            If Not IsDBNull(dst1(0)("事業費請求額事業分").ToString) Then
                .Cells(42, 35) = IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 6, Left(dst1(0)("事業費請求額事業分").ToString, 1), "")
                .Cells(42, 41) = IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 6, Mid(dst1(0)("事業費請求額事業分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 5, Left(dst1(0)("事業費請求額事業分").ToString, 1), ""))
                .Cells(42, 47) = IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 6, Mid(dst1(0)("事業費請求額事業分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 5, Mid(dst1(0)("事業費請求額事業分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 4, Left(dst1(0)("事業費請求額事業分").ToString, 1), "")))
                .Cells(42, 53) = IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 6, Mid(dst1(0)("事業費請求額事業分").ToString, 4, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 5, Mid(dst1(0)("事業費請求額事業分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 4, Mid(dst1(0)("事業費請求額事業分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 3, Left(dst1(0)("事業費請求額事業分").ToString, 1), ""))))
                .Cells(42, 59) = IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 6, Mid(dst1(0)("事業費請求額事業分").ToString, 5, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 5, Mid(dst1(0)("事業費請求額事業分").ToString, 4, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 4, Mid(dst1(0)("事業費請求額事業分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 3, Mid(dst1(0)("事業費請求額事業分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額事業分").ToString) = 2, Left(dst1(0)("事業費請求額事業分").ToString, 1), "")))))
                .Cells(42, 65) = Right(dst1(0)("事業費請求額事業分").ToString, 1)
            End If

            ' The 公費 amount uses columns 71 to 101 on row 42, directly under the 公費 units on row
            ' 39.
            If Not IsDBNull(dst1(0)("事業費請求額公費分").ToString) Then
                .Cells(42, 71) = IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 6, Left(dst1(0)("事業費請求額公費分").ToString, 1), "")
                .Cells(42, 77) = IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 6, Mid(dst1(0)("事業費請求額公費分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 5, Left(dst1(0)("事業費請求額公費分").ToString, 1), ""))
                .Cells(42, 83) = IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 6, Mid(dst1(0)("事業費請求額公費分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 5, Mid(dst1(0)("事業費請求額公費分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 4, Left(dst1(0)("事業費請求額公費分").ToString, 1), "")))
                .Cells(42, 89) = IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 6, Mid(dst1(0)("事業費請求額公費分").ToString, 4, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 5, Mid(dst1(0)("事業費請求額公費分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 4, Mid(dst1(0)("事業費請求額公費分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 3, Left(dst1(0)("事業費請求額公費分").ToString, 1), ""))))
                .Cells(42, 95) = IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 6, Mid(dst1(0)("事業費請求額公費分").ToString, 5, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 5, Mid(dst1(0)("事業費請求額公費分").ToString, 4, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 4, Mid(dst1(0)("事業費請求額公費分").ToString, 3, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 3, Mid(dst1(0)("事業費請求額公費分").ToString, 2, 1), IIf(Len(dst1(0)("事業費請求額公費分").ToString) = 2, Left(dst1(0)("事業費請求額公費分").ToString, 1), "")))))
                .Cells(42, 101) = Right(dst1(0)("事業費請求額公費分").ToString, 1)
            End If

            ' The first grid row maps to sheet row 20, and each further row goes one sheet row
            ' lower. This loop runs after the totals on rows 39–42 are written. A grid with 20 or
            ' more rows therefore reaches row 39 and overwrites those totals in the shared
            ' columns.
            If Not 利用者登録.opt住所地特例対象者.Checked Then
                ' For an empty grid, RowCount - 1 is -1, so the loop runs zero times. The rows
                ' from 20 down stay as the template has them, and the two cells on row 49 are
                ' still set.
                For 行index As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' Cell 1 goes onto the sheet as its own value, with no splitting and no DBNull
                    ' test.
                    .Cells(20 + 行index, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(1).Value
                    ' The six-character service code is split across six boxes, three columns
                    ' apart.
                    .Cells(20 + 行index, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 1)
                    .Cells(20 + 行index, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 2, 1)
                    .Cells(20 + 行index, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 3, 1)
                    .Cells(20 + 行index, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 4, 1)
                    .Cells(20 + 行index, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 5, 1)
                    ' A code shorter than six characters repeats its last character. For "12345",
                    ' columns 47 and 50 both get 5.
                    .Cells(20 + 行index, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 1)
                    ' Cell 3 is right-aligned into four boxes for lengths 2 to 4. Any other length
                    ' leaves these boxes as they were.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value) = 4 Then
                        .Cells(20 + 行index, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(20 + 行index, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 2, 1)
                        .Cells(20 + 行index, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 3, 1)
                        .Cells(20 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    ' For the value 123, CStr gives "123". Column 53 is blanked, and columns 56,
                    ' 59 and 62 get 1, 2 and 3.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value)) = 3 Then
                        .Cells(20 + 行index, 53) = ""
                        .Cells(20 + 行index, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(20 + 行index, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 2, 1)
                        .Cells(20 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    ' For 45, columns 53 and 56 are blanked, and columns 59 and 62 get 4 and 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value)) = 2 Then
                        .Cells(20 + 行index, 53) = ""
                        .Cells(20 + 行index, 56) = ""
                        .Cells(20 + 行index, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(20 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    ' Cell 4 holds up to two digits. A one-digit value writes only column 68 and
                    ' leaves column 65 untouched. DBNull clears both boxes.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value) Then
                        ' For 12, column 65 gets 1 and column 68 gets 2. A value longer than two
                        ' characters matches no branch and leaves both boxes unchanged.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value)) = 2 Then
                            .Cells(20 + 行index, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                            .Cells(20 + 行index, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value)) = 1 Then
                            .Cells(20 + 行index, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(20 + 行index, 65) = ""
                        .Cells(20 + 行index, 68) = ""
                    End If
                    ' Cell 5 is right-aligned into six boxes for lengths 2 to 6. A length of 1, or
                    ' more than 6, leaves the boxes as they were. DBNull clears all six.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value) Then
                        ' The first-digit test compares text with 0, which converts the text to a
                        ' number, so the first character must be a digit. For "012345", column 71
                        ' is blank and columns 74 to 86 get 1 to 5. For "001234", only the first
                        ' zero is hidden, and column 74 shows 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 6 Then
                            .Cells(20 + 行index, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1))
                            .Cells(20 + 行index, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(20 + 行index, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(20 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 4, 1)
                            .Cells(20 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 5, 1)
                            .Cells(20 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        ' For "12345", column 71 is blanked and columns 74 to 86 get 1, 2, 3, 4,
                        ' 5. At this length no leading-zero test is made, so "01234" shows its 0
                        ' in column 74.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 5 Then
                            .Cells(20 + 行index, 71) = ""
                            .Cells(20 + 行index, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(20 + 行index, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(20 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(20 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 4, 1)
                            .Cells(20 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        ' For "1234", columns 71 and 74 are blanked and the four digits fill
                        ' columns 77 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 4 Then
                            .Cells(20 + 行index, 71) = ""
                            .Cells(20 + 行index, 74) = ""
                            .Cells(20 + 行index, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(20 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(20 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(20 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 3 Then
                            .Cells(20 + 行index, 71) = ""
                            .Cells(20 + 行index, 74) = ""
                            .Cells(20 + 行index, 77) = ""
                            ' Only this length and length 6 hide a leading zero. "045" leaves
                            ' columns 71 to 80 blank, then 83 and 86 get 4 and 5.
                            .Cells(20 + 行index, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1))
                            .Cells(20 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(20 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        ' For "45", the first four boxes are blanked, and columns 83 and 86 get 4
                        ' and 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 2 Then
                            .Cells(20 + 行index, 71) = ""
                            .Cells(20 + 行index, 74) = ""
                            .Cells(20 + 行index, 77) = ""
                            .Cells(20 + 行index, 80) = ""
                            .Cells(20 + 行index, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(20 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                    Else
                        .Cells(20 + 行index, 71) = ""
                        .Cells(20 + 行index, 74) = ""
                        .Cells(20 + 行index, 77) = ""
                        .Cells(20 + 行index, 80) = ""
                        .Cells(20 + 行index, 83) = ""
                        .Cells(20 + 行index, 86) = ""
                    End If
                    ' Cell 6 holds up to two digits. Unlike cell 4, a one-digit value also clears
                    ' column 89.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value) Then
                        ' For 12, columns 89 and 92 get 1 and 2. A value longer than two
                        ' characters leaves both boxes as they were.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value)) = 2 Then
                            .Cells(20 + 行index, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                            .Cells(20 + 行index, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value)) = 1 Then
                            .Cells(20 + 行index, 89) = ""
                            .Cells(20 + 行index, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(20 + 行index, 89) = ""
                        .Cells(20 + 行index, 92) = ""
                    End If
                    ' Cell 7 is right-aligned into five boxes for lengths 1 to 5. A single-digit
                    ' value leaves only column 107 in use.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value) Then
                        ' For "12345", columns 95 to 107 get 1 to 5. A value longer than five
                        ' characters matches no branch and leaves the boxes unchanged.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 5 Then
                            .Cells(20 + 行index, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(20 + 行index, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(20 + 行index, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 3, 1)
                            .Cells(20 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 4, 1)
                            .Cells(20 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 4 Then
                            .Cells(20 + 行index, 95) = ""
                            .Cells(20 + 行index, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(20 + 行index, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(20 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 3, 1)
                            .Cells(20 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        ' For "123", columns 95 and 98 are blanked, and columns 101, 104 and 107
                        ' get 1, 2 and 3.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 3 Then
                            .Cells(20 + 行index, 95) = ""
                            .Cells(20 + 行index, 98) = ""
                            .Cells(20 + 行index, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(20 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(20 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 2 Then
                            .Cells(20 + 行index, 95) = ""
                            .Cells(20 + 行index, 98) = ""
                            .Cells(20 + 行index, 101) = ""
                            .Cells(20 + 行index, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(20 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 1 Then
                            .Cells(20 + 行index, 95) = ""
                            .Cells(20 + 行index, 98) = ""
                            .Cells(20 + 行index, 101) = ""
                            .Cells(20 + 行index, 104) = ""
                            ' A lone 0 is shown as blank, so "0" leaves all five boxes empty. This
                            ' is the only length for cell 7 that hides a zero.
                            .Cells(20 + 行index, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(20 + 行index, 95) = ""
                        .Cells(20 + 行index, 98) = ""
                        .Cells(20 + 行index, 101) = ""
                        .Cells(20 + 行index, 104) = ""
                        .Cells(20 + 行index, 107) = ""
                    End If

                    ' Cell 10 is written whole, and DBNull becomes an empty cell.
                    .Cells(20 + 行index, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(10).Value)
                Next
                ' These two cells are set only after a layout branch has run.
                .Cells(49, 119) = 1
                .Cells(49, 132) = 1
            End If
            ' This layout starts at sheet row 31, so a grid row 8 or higher reaches row 39 and
            ' overwrites the totals written above.
            If 利用者登録.opt住所地特例対象者.Checked = True Then
                ' Checked is a Boolean, so exactly one of the two layout blocks runs on each call.
                ' This loop repeats the one above with a row offset of 31 instead of 20 and writes
                ' cell 1 to column 12 instead of column 6. Every other column is the same.
                For 行index As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    .Cells(31 + 行index, 12) = 提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(1).Value
                    .Cells(31 + 行index, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 1)
                    .Cells(31 + 行index, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 2, 1)
                    .Cells(31 + 行index, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 3, 1)
                    .Cells(31 + 行index, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 4, 1)
                    .Cells(31 + 行index, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 5, 1)
                    .Cells(31 + 行index, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(2).Value, 1)
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value) = 4 Then
                        .Cells(31 + 行index, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(31 + 行index, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 2, 1)
                        .Cells(31 + 行index, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 3, 1)
                        .Cells(31 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value)) = 3 Then
                        .Cells(31 + 行index, 53) = ""
                        .Cells(31 + 行index, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(31 + 行index, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 2, 1)
                        .Cells(31 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value)) = 2 Then
                        .Cells(31 + 行index, 53) = ""
                        .Cells(31 + 行index, 56) = ""
                        .Cells(31 + 行index, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                        .Cells(31 + 行index, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(3).Value, 1)
                    End If
                    ' For 3, column 68 gets 3, and column 65 keeps whatever was already there. For
                    ' DBNull, both boxes are cleared.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value)) = 2 Then
                            .Cells(31 + 行index, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                            .Cells(31 + 行index, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value)) = 1 Then
                            .Cells(31 + 行index, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(31 + 行index, 65) = ""
                        .Cells(31 + 行index, 68) = ""
                    End If
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 6 Then
                            .Cells(31 + 行index, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1))
                            .Cells(31 + 行index, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(31 + 行index, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(31 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 4, 1)
                            .Cells(31 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 5, 1)
                            .Cells(31 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        ' For "54321", column 71 is blanked and columns 74 to 86 get 5, 4, 3, 2,
                        ' 1.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 5 Then
                            .Cells(31 + 行index, 71) = ""
                            .Cells(31 + 行index, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(31 + 行index, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(31 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(31 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 4, 1)
                            .Cells(31 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 4 Then
                            .Cells(31 + 行index, 71) = ""
                            .Cells(31 + 行index, 74) = ""
                            .Cells(31 + 行index, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(31 + 行index, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(31 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 3, 1)
                            .Cells(31 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 3 Then
                            .Cells(31 + 行index, 71) = ""
                            .Cells(31 + 行index, 74) = ""
                            .Cells(31 + 行index, 77) = ""
                            .Cells(31 + 行index, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1))
                            .Cells(31 + 行index, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 2, 1)
                            .Cells(31 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value)) = 2 Then
                            .Cells(31 + 行index, 71) = ""
                            .Cells(31 + 行index, 74) = ""
                            .Cells(31 + 行index, 77) = ""
                            .Cells(31 + 行index, 80) = ""
                            .Cells(31 + 行index, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                            .Cells(31 + 行index, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(5).Value, 1)
                        End If
                    Else
                        .Cells(31 + 行index, 71) = ""
                        .Cells(31 + 行index, 74) = ""
                        .Cells(31 + 行index, 77) = ""
                        .Cells(31 + 行index, 80) = ""
                        .Cells(31 + 行index, 83) = ""
                        .Cells(31 + 行index, 86) = ""
                    End If
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value)) = 2 Then
                            .Cells(31 + 行index, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                            .Cells(31 + 行index, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                        End If
                        ' For 7, column 89 is cleared and column 92 gets 7.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value)) = 1 Then
                            .Cells(31 + 行index, 89) = ""
                            .Cells(31 + 行index, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(31 + 行index, 89) = ""
                        .Cells(31 + 行index, 92) = ""
                    End If
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 5 Then
                            .Cells(31 + 行index, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(31 + 行index, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(31 + 行index, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 3, 1)
                            .Cells(31 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 4, 1)
                            .Cells(31 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 4 Then
                            .Cells(31 + 行index, 95) = ""
                            .Cells(31 + 行index, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(31 + 行index, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(31 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 3, 1)
                            .Cells(31 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 3 Then
                            .Cells(31 + 行index, 95) = ""
                            .Cells(31 + 行index, 98) = ""
                            .Cells(31 + 行index, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(31 + 行index, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 2, 1)
                            .Cells(31 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 2 Then
                            .Cells(31 + 行index, 95) = ""
                            .Cells(31 + 行index, 98) = ""
                            .Cells(31 + 行index, 101) = ""
                            .Cells(31 + 行index, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                            .Cells(31 + 行index, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value)) = 1 Then
                            .Cells(31 + 行index, 95) = ""
                            .Cells(31 + 行index, 98) = ""
                            .Cells(31 + 行index, 101) = ""
                            .Cells(31 + 行index, 104) = ""
                            ' For "5", only column 107 shows 5. For "0", all five boxes in this
                            ' row are blank.
                            .Cells(31 + 行index, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(31 + 行index, 95) = ""
                        .Cells(31 + 行index, 98) = ""
                        .Cells(31 + 行index, 101) = ""
                        .Cells(31 + 行index, 104) = ""
                        .Cells(31 + 行index, 107) = ""
                    End If
                    .Cells(31 + 行index, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(行index).Cells(10).Value)
                Next
                .Cells(49, 119) = 1
                .Cells(49, 132) = 1
            End If
        End With

        ' Alerts are turned off so that SaveAs and Close do not stop on a dialog in the hidden
        ' instance. They are turned back on after the save.
        EXCEL1.DisplayAlerts = False

        ' Version is text such as "12.0", and comparing it with 12 converts it to a number. Excel
        ' 12 is the first version that writes the xlsx format, so the workbook is saved only from
        ' that version on.
        If EXCEL1.Version >= 12 Then
            ' The file name must match the one checked and deleted at the start of this method.
            Dim 名称 As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\サービス提供証明書22(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
            ' ActiveWorkbook is the workbook this method opened from the template. With alerts
            ' off, SaveAs would replace an existing file without a prompt, though the start of the
            ' method has already deleted it.
            EXCEL1.ActiveWorkbook.SaveAs(名称)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) tells Excel to save any pending changes. The workbook was just saved
            ' under 名称, so it closes without a dialog.
            EXCEL1.ActiveWorkbook.Close(True)
        End If

        ' The alert setting is restored on this instance before it is quit.
        EXCEL1.DisplayAlerts = True

        ' The COM wrappers are released from the innermost object outward: sheet, sheets, book,
        ' books.
        MRComObject(EXCEL_SHEET1, False)
        MRComObject(EXCEL_SHEETS, False)
        MRComObject(EXCEL_BOOK1, False)
        ' The Workbooks collection is passed after the workbook opened through it.
        MRComObject(EXCEL_BOOKS, False)

        ' Quit is called while the Application reference is still live, and only then is that
        ' wrapper released.
        EXCEL1.Quit()
        ' The Application wrapper is handed over last, because every other wrapper was obtained
        ' through it.
        MRComObject(EXCEL1, False)
    End Sub
End Module
