' Fills in a two-copy service provision certificate workbook for one client and one month from the
' 様式第三 table, then saves it over the same file. The sub opens the existing workbook in Documents
' through Excel automation and reads the matching row with an OLE DB query keyed on the month and
' reference number taken from the 提供サービス_実績フォロー form. It then writes each field into the first
' worksheet. Every block runs a 1-to-2 loop, so the same data lands in the upper copy and again in
' a lower copy 62 rows and 821.25 points further down; the one exception is the public-expense
' rate, where the first copy gets the 公費1 rate and the second gets the 公費2 rate. Numbers and dates
' are split into single characters so each sits in its own printed box, and choices are marked by
' drawing hollow ovals. The Finally block closes the connection and quits Excel whether or not
' filling succeeds.
Imports System.IO.Directory
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書4複数公費2作成
    ''' <summary>
    ''' Takes no arguments. The client name, month and reference number come from controls on
    ''' 提供サービス_実績フォロー, and the public-expense recipient numbers come from VALLATO.利用者登録, so those
    ''' forms must already hold values when it is called. The workbook must already exist in
    ''' Documents, because this sub only opens and overwrites it.
    ''' </summary>
    Public Sub 様式第三の二2()

        'サービス提供証明書4(複数公費版)を上書き保存で保存
        Dim conn As OleDbConnection = Nothing
        Dim da As OleDbDataAdapter
        ' The adapter fills dt once and every later read uses dt(0), so only the first matching
        ' row reaches the sheet.
        Dim dt As DataTable '作業用データテーブル

        ' The Excel objects form a chain: the application, its workbook collection, the opened
        ' workbook, its worksheets and the single sheet written to. Ovals are added to that
        ' sheet's Shapes collection.
        Dim myXLS As Microsoft.Office.Interop.Excel.Application
        Dim myXLSBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim myXLSBook As Microsoft.Office.Interop.Excel.Workbook
        Dim myXLSSheet As Microsoft.Office.Interop.Excel.Sheets
        Dim excel書込シート As Microsoft.Office.Interop.Excel.Worksheet
        Dim sFile As String
        Dim Shp As Microsoft.Office.Interop.Excel.Shape
        Dim Shapes As Microsoft.Office.Interop.Excel.Shapes

        ' Each of these integers is used only as a 1-to-2 loop counter: pass 1 writes the upper
        ' copy and pass 2 writes the lower copy.
        Dim i要介護状態, i認定有効期間開始1, i認定有効期間終了1, i居宅サービス計画, i計画単位数1, i計画単位数2, i計画単位数3 As Integer

        Dim i給付単位金額1 As Integer

        Dim i給付単位数保険分1, i給付単位数公費分1, i保険請求額保険分1 As Integer


        'Excel起動
        myXLS = New Microsoft.Office.Interop.Excel.Application

        ' Nothing inside this Try is caught, so an error goes to the caller, but only after the
        ' Finally block has closed the connection and shut down Excel.
        Try
        myXLSBooks = myXLS.Workbooks
        ' The workbook must already exist in Documents under this name, built from the client
        ' name and the chosen month. It is opened writable. The copy saved in Documents uses the
        ' same name built from the same two form fields.
        sFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        myXLSBook = myXLSBooks.Open(sFile, , False)
        myXLSSheet = myXLSBook.Worksheets
        ' Both copies of the form live on this one worksheet, which is why the second copy is
        ' reached by a row offset and not by another sheet.
        excel書込シート = myXLSSheet.Item(1)

        ' Excel runs hidden for the whole fill and save; the instance is ended only by the Quit in
        ' the Finally block.
        myXLS.Visible = False
        myXLS.Visible = False

        '-------------------
        'データベースへ接続
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection is opened before the adapter runs, and Fill leaves an already open
        ' connection open, so it stays open until Finally closes it.
        conn.Open()
        '--------------------------------------------
        'データテーブル様式第三から 対象利用者の情報を抽出
        da = New OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", conn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the reference-number text into a Double. Text that does not begin with digits
        ' becomes 0 and so matches only a row whose 整理番号 is 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        dt = New DataTable
        da.Fill(dt)

        ' Inside this block .Cells(row, column) addresses the sheet. The lower copy's row is the
        ' upper row plus 62, so row 14 becomes 76 on the second pass.
        With excel書込シート

            Shapes = excel書込シート.Shapes

            ' Each care level maps to a fixed horizontal position for the oval drawn over the
            ' printed digits 1 to 5. Support levels 1 and 2 reuse the positions of care levels 1
            ' and 2; only the label in each copy's row 14 differs. If the stored value matches
            ' none of the seven strings, no oval is drawn and the label stays as the template has
            ' it.
            For i要介護状態 = 1 To 2

                ' The seven checks are separate Ifs, not ElseIf, but since the seven strings all
                ' differ, at most one matches, so each copy gets at most one care-level oval.
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    ' Row 14, column 21 holds the printed label. Rewriting it switches the prefix
                    ' between 要支援 and 要介護, while the digits 1 to 5 that the oval circles stay
                    ' where they are.
                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    ' AddShape takes left, top, width and height in points. The top is 202.25 for
                    ' the first copy and 202.25 + 821.25 = 1023.5 for the second, which matches
                    ' the 62-row cell offset; the 12 by 12 circle sits around one printed digit.
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.0, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75


                End If
                ' Care levels 1 and 2 use the left positions 135.75 and 156.0, the same as support
                ' levels 1 and 2. Levels 3, 4 and 5 continue at 177.75, 198.75 and 219.75.
                If dt(0)("要介護状態区分").ToString = "要介護1" Then

                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75


                End If
                If dt(0)("要介護状態区分").ToString = "要介護2" Then

                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.0, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75


                End If

                If dt(0)("要介護状態区分").ToString = "要介護3" Then

                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75

                End If

                If dt(0)("要介護状態区分").ToString = "要介護4" Then

                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75


                End If
                If dt(0)("要介護状態区分").ToString = "要介護5" Then

                    .Cells(14 + (i要介護状態 - 1) * 62, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + (i要介護状態 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75

                End If


            Next


            '認定有効期間開始の日付
            For i認定有効期間開始1 = 1 To 2

                ' The date text is split by character position. Characters 2 and 3 go to columns
                ' 28 and 32, characters 5 and 6 to columns 40 and 44, character 8 to column 52,
                ' and the last character to column 56. Characters 1, 4 and 7 are never written, so
                ' a nine-character value shows six of its characters.
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (i認定有効期間開始1 - 1) * 62, 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間開始").ToString, 1))

            Next

            '認定更新期間の終了日付
            For i認定有効期間終了1 = 1 To 2

                ' Row 16 repeats the same character positions and columns for the end of the
                ' certification period.
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (i認定有効期間終了1 - 1) * 62, 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間終了").ToString, 1))

            Next


            For i居宅サービス計画 = 1 To 2

                ' Ten boxes five columns apart, from 95 to 140, each take one character: Left and
                ' Mid supply characters 1 to 9 and Right supplies the last. With a ten-character
                ' number each character appears exactly once; with a longer one the tenth box
                ' shows the final character and the ones between are not shown.
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (i居宅サービス計画 - 1) * 62, 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者事業所番号").ToString, 1))

            Next

            For i居宅サービス計画 = 1 To 2

                ' Text fields such as this office name go whole into a single cell with no
                ' splitting, in both copies.
                .Cells(9 + (i居宅サービス計画 - 1) * 62, 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            Next

            For i居宅サービス計画 = 1 To 2

                ' Character 4 is skipped. A value such as 123-4567 therefore puts 1, 2 and 3 in
                ' columns 99, 103 and 107, and 4, 5, 6 and 7 in columns 115 to 127, with the
                ' hyphen left out.
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (i居宅サービス計画 - 1) * 62, 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next

            For i居宅サービス計画 = 1 To 2

                .Cells(12 + (i居宅サービス計画 - 1) * 62, 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            Next


            For i居宅サービス計画 = 1 To 2

                ' The contact text goes whole into row 15, column 108, beside the office block.
                .Cells(15 + (i居宅サービス計画 - 1) * 62, 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)

            Next

            Shapes = excel書込シート.Shapes


            For i居宅サービス計画 = 1 To 2

                ' Either of the two 作成 values puts the oval at left 58.5. Any other value,
                ' including an empty field, falls to the Else and circles the position at 150.75.
                ' The top is 258.5 for the first copy and 1079.75 for the second.
                If dt(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then '居宅サービス計画

                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 258.5 + (i居宅サービス計画 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ


                    Shp.Line.Weight = 0.75
                Else

                    Shp = Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 150.75, 258.5 + (i居宅サービス計画 - 1) * 821.25, 12.0, 12.0)
                    '図形の塗りつぶしを透明にする
                    Shp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '枠の色を黒にする
                    Shp.Line.ForeColor.SchemeColor = 0
                    '枠の太さ
                    Shp.Line.Weight = 0.75
                End If


            Next

            'サービス事業者の事業所番号を分解して桝目に入れる

            For i居宅サービス計画 = 1 To 2

                ' This row writes 請求事業者事業所番号 again, the same field as row 7, into ten boxes four
                ' columns apart from 21 to 57, using the same character split.
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (i居宅サービス計画 - 1) * 62, 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next


            'サービス計画作成事業所（居宅給付）の名称を表示
            For i居宅サービス計画 = 1 To 2

                ' The plan office name goes whole into row 20, column 21, just below the number
                ' boxes filled above.
                .Cells(20 + (i居宅サービス計画 - 1) * 62, 21) = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString), "", dt(0)("居宅サービス計画事業所名称").ToString)
            Next

            For i居宅サービス計画 = 1 To 2
                ' Admission and discharge dates use the same character positions as the
                ' certification dates, going into columns 109 to 137 of rows 18 and 19.
                If IsDBNull(dt(0)("入所年月日").ToString) = False Then '入所年月日が入力されているとき
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 109) = Mid(dt(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 113) = Mid(dt(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 121) = Mid(dt(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 125) = Mid(dt(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 133) = Mid(dt(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + (i居宅サービス計画 - 1) * 62, 137) = Microsoft.VisualBasic.Right(dt(0)("入所年月日").ToString, 1)
                End If
            Next

            For i居宅サービス計画 = 1 To 2
                If IsDBNull(dt(0)("退所年月日").ToString) = False Then
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 109) = Mid(dt(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 113) = Mid(dt(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 121) = Mid(dt(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 125) = Mid(dt(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 133) = Mid(dt(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + (i居宅サービス計画 - 1) * 62, 137) = Microsoft.VisualBasic.Right(dt(0)("退所年月日").ToString, 1)
                End If
            Next


            For i居宅サービス計画 = 1 To 2

                ' There are two boxes. A two-digit count such as 15 puts 1 in column 137 and 5 in
                ' column 141. A one-digit count such as 7 leaves column 137 blank and puts 7 in
                ' column 141. Any longer value shows only its last digit.
                .Cells(20 + (i居宅サービス計画 - 1) * 62, 137) = IIf(Len(dt(0)("短期入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("短期入所実日数").ToString, 1), "")

                .Cells(20 + (i居宅サービス計画 - 1) * 62, 141) = Microsoft.VisualBasic.Right(dt(0)("短期入所実日数").ToString, 1)
            Next
            For i計画単位数1 = 1 To 2
                If IsDBNull(dt(0)("計画単位数").ToString) = False Then
                    ' The number is right-aligned into six boxes five columns apart, from 25 to
                    ' 50, and leading boxes are blank. For example, 1234 gives blank, blank, 1, 2,
                    ' 3, 4. Right always fills column 50, so 7 shows only there. A value longer
                    ' than six digits matches none of the length tests and shows only its last
                    ' digit.
                    .Cells(35 + (i計画単位数1 - 1) * 62, 25) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), "")

                    .Cells(35 + (i計画単位数1 - 1) * 62, 30) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Left(dt(0)("計画単位数").ToString, 1), ""))

                    .Cells(35 + (i計画単位数1 - 1) * 62, 35) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Left(dt(0)("計画単位数").ToString, 1), "")))

                    .Cells(35 + (i計画単位数1 - 1) * 62, 40) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Left(dt(0)("計画単位数").ToString, 1), ""))))

                    .Cells(35 + (i計画単位数1 - 1) * 62, 45) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 5, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 2, Left(dt(0)("計画単位数").ToString, 1), "")))))

                    .Cells(35 + (i計画単位数1 - 1) * 62, 50) = Microsoft.VisualBasic.Right(dt(0)("計画単位数").ToString, 1)
                End If
            Next

            For i計画単位数2 = 1 To 2
                If IsDBNull(dt(0)("限度額管理対象単位数").ToString) = False Then
                    ' Row 36 uses the same right-aligned six-box split as row 35, for the units
                    ' that count toward the limit.
                    .Cells(36 + (i計画単位数2 - 1) * 62, 25) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), "")

                    .Cells(36 + (i計画単位数2 - 1) * 62, 30) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))

                    .Cells(36 + (i計画単位数2 - 1) * 62, 35) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + (i計画単位数2 - 1) * 62, 40) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + (i計画単位数2 - 1) * 62, 45) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 2, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + (i計画単位数2 - 1) * 62, 50) = Microsoft.VisualBasic.Right(dt(0)("限度額管理対象単位数").ToString, 1)


                End If
            Next


            For i計画単位数3 = 1 To 2
                If IsDBNull(dt(0)("限度額管理対象外単位数").ToString) = False Then
                    ' Row 37 uses the same six-box split, for the units outside the limit.
                    .Cells(37 + (i計画単位数3 - 1) * 62, 25) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")

                    .Cells(37 + (i計画単位数3 - 1) * 62, 30) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))

                    .Cells(37 + (i計画単位数3 - 1) * 62, 35) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + (i計画単位数3 - 1) * 62, 40) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + (i計画単位数3 - 1) * 62, 45) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 2, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + (i計画単位数3 - 1) * 62, 50) = Microsoft.VisualBasic.Right(dt(0)("限度額管理対象外単位数").ToString, 1)


                End If

            Next

            For i給付単位数保険分1 = 1 To 2
                If IsDBNull(dt(0)("給付単位数保険分").ToString) = False Then
                    ' The insurance share of the benefit units goes into columns 25 to 50 of row
                    ' 38, using the same right-aligned split.
                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 25) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), "")

                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 30) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Left(dt(0)("給付単位数保険分").ToString, 1), ""))

                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 35) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Left(dt(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 40) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Left(dt(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 45) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 2, Left(dt(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + (i給付単位数保険分1 - 1) * 62, 50) = Microsoft.VisualBasic.Right(dt(0)("給付単位数保険分").ToString, 1)

                End If
            Next

            For i給付単位数公費分1 = 1 To 2
                If IsDBNull(dt(0)("給付単位数公費分").ToString) = False Then
                    ' The public-expense units use the same split shifted to columns 55 to 80 of
                    ' row 38, so the two shares sit side by side on one row.
                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 55) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), "")

                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 60) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Left(dt(0)("給付単位数公費分").ToString, 1), ""))

                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 65) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Left(dt(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 70) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Left(dt(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 75) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 2, Left(dt(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + (i給付単位数公費分1 - 1) * 62, 80) = Microsoft.VisualBasic.Right(dt(0)("給付単位数公費分").ToString, 1)


                End If
            Next

            ' The unit price is split into four boxes, columns 25 to 40 of row 39, and character 3
            ' is never written. Traced through: 10 gives 1, 0, 0, 0; 10.9 gives 1, 0, 9, 0,
            ' because a length of 4 forces a 0 into the last box; and 11.05 gives 1, 1, 0, 5.
            For i給付単位数保険分1 = 1 To 2
                '単位数単価
                .Cells(39 + (i給付単位数保険分1 - 1) * 62, 25) = Microsoft.VisualBasic.Left(dt(0)("単位数単価").ToString, 1)

                .Cells(39 + (i給付単位数保険分1 - 1) * 62, 30) = Microsoft.VisualBasic.Mid(dt(0)("単位数単価").ToString, 2, 1)

                .Cells(39 + (i給付単位数保険分1 - 1) * 62, 35) = IIf(Len(dt(0)("単位数単価").ToString) = 2, 0, Microsoft.VisualBasic.Mid(dt(0)("単位数単価").ToString, 4, 1))
                .Cells(39 + (i給付単位数保険分1 - 1) * 62, 40) = IIf(Len(dt(0)("単位数単価").ToString) = 4, 0, Microsoft.VisualBasic.Right(dt(0)("単位数単価").ToString, 1))
            Next

            For i給付単位金額1 = 1 To 2
                ' The insurance rate is held as a percent and split as it is, and the
                ' comparison turns the text into a number. 90 fills blank, 9,
                ' 0. 100 fills 1, 0, 0.
                .Cells(40 + (i給付単位金額1 - 1) * 62, 25) = IIf(dt(0)("保険給付率").ToString = 100, 1, "")
                ' A rate text that is not a number, such as an empty field, makes these
                ' comparisons with 100 raise an error, so the save below is never reached.
                .Cells(40 + (i給付単位金額1 - 1) * 62, 30) = IIf(dt(0)("保険給付率").ToString < 100, Microsoft.VisualBasic.Strings.Left(dt(0)("保険給付率").ToString, 1), 0)
                .Cells(40 + (i給付単位金額1 - 1) * 62, 35) = Microsoft.VisualBasic.Right(dt(0)("保険給付率").ToString, 1)
            Next

            ' Unlike the other blocks, the two passes write different data. The first copy's row
            ' 40 gets the 公費1 rate and the second copy's row 102 gets the 公費2 rate. Each is
            ' written only when that recipient number on VALLATO.利用者登録 is non-blank and the rate
            ' field is not null; otherwise columns 55 to 65 keep whatever the opened workbook
            ' already holds.
            For i給付単位金額1 = 1 To 2
                If i給付単位金額1 = 1 Then

                    If VALLATO.利用者登録.txt公費1受給者番号.Text <> "" Then
                        '公費1の受給者番号が空白でなかった
                        If IsDBNull(dt(0)("公費1給付率")) = False Then
                            ' This is the same three-box split as the insurance rate, into columns
                            ' 55, 60 and 65, so a rate of 100 gives 1, 0, 0.
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 60) = IIf(dt(0)("公費1給付率").ToString < 100, Microsoft.VisualBasic.Strings.Left(dt(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 65) = Microsoft.VisualBasic.Right(dt(0)("公費1給付率").ToString, 1)

                        End If

                        If IsDBNull(dt(0)("公費1給付率")) = False Then
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 60) = IIf(dt(0)("公費1給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 65) = Microsoft.VisualBasic.Right(dt(0)("公費1給付率").ToString, 1)

                        End If


                    End If
                End If

                ' On the second pass the 公費2 rate goes into the lower copy, under the same two
                ' conditions that apply to 公費1 on the first pass.
                If i給付単位金額1 = 2 Then
                    If VALLATO.利用者登録.txt公費2受給者番号.Text <> "" Then
                        '公費2の受給者番号が空白でなかった
                        If IsDBNull(dt(0)("公費2給付率")) = False Then
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 60) = IIf(dt(0)("公費2給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 65) = Microsoft.VisualBasic.Right(dt(0)("公費2給付率").ToString, 1)

                        End If

                        If IsDBNull(dt(0)("公費2給付率")) = False Then
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 60) = IIf(dt(0)("公費2給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + (i給付単位金額1 - 1) * 62, 65) = Microsoft.VisualBasic.Right(dt(0)("公費2給付率").ToString, 1)

                        End If

                    End If
                End If


            Next
            ' Row 41 carries the claimed amounts: the insurance part in columns 25 to 50 and the
            ' public-expense part in columns 55 to 80, both written in the same pass with the
            ' right-aligned six-box split. For example, 98765 gives blank, 9, 8, 7, 6, 5.
            For i保険請求額保険分1 = 1 To 2
                If IsDBNull(dt(0)("保険請求額保険分").ToString) = False Then
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 25) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), "")

                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 30) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Left(dt(0)("保険請求額保険分").ToString, 1), ""))

                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 35) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Left(dt(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 40) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Left(dt(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 45) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 2, Left(dt(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 50) = Microsoft.VisualBasic.Right(dt(0)("保険請求額保険分").ToString, 1)

                End If
                If IsDBNull(dt(0)("保険請求額公費分").ToString) = False Then
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 55) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険請求額公費分").ToString, 1), "")
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 60) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Left(dt(0)("保険請求額公費分").ToString, 1), ""))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 65) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Left(dt(0)("保険請求額公費分").ToString, 1), "")))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 70) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Left(dt(0)("保険請求額公費分").ToString, 1), ""))))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 75) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 2, Left(dt(0)("保険請求額公費分").ToString, 1), "")))))
                    .Cells(41 + (i保険請求額保険分1 - 1) * 62, 80) = Microsoft.VisualBasic.Right(dt(0)("保険請求額公費分").ToString, 1)
                End If
            Next
        End With


        ' Alerts are turned off so SaveAs can replace the existing file of the same name without
        ' Excel stopping for a confirmation.
        myXLS.DisplayAlerts = False

        ' The save runs only when Version compares as 12 or higher. Otherwise nothing is saved
        ' here, and the Quit in Finally runs with alerts off, so the filled-in sheet is discarded.
        If myXLS.Version >= 12 Then
            '上書き保存するときはSaveAs
            Call myXLS.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more before closing; the file already holds this content from
            ' SaveAs under the same name.
            myXLS.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored here, but the Finally block switches them off again so that Quit
        ' cannot stop on a save prompt.
        myXLS.DisplayAlerts = True
        Finally
            ' This runs on success and on any error. It closes the connection if one was created,
            ' quits Excel with alerts off so no prompt can hold the hidden instance open, and
            ' passes the application object to MRComObject.
            If conn IsNot Nothing Then conn.Close()
            myXLS.DisplayAlerts = False
            myXLS.Quit()
            MRComObject(myXLS)
        End Try
    End Sub
End Module
