' Builds a service certificate workbook for one recipient and month from a single row of the 様式第三
' table and saves it under the user's Personal folder as an .xlsx named from the form's name and
' month fields. The sub opens a fixed .xltx template in a hidden Excel instance and reads the row
' through a Jet OLE DB connection. It then writes the row's characters into the sheet one per
' cell, and draws unfilled ovals to mark the era, sex and care level. The sheet holds three
' stacked copies, so most blocks loop i from 1 to 3 and shift rows and shape tops by a fixed
' stride per copy. The Finally block quits Excel whether or not the writes succeed.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Partial Module 帳票サービス提供証明書3複数公費3作成
    ''' <summary>
    ''' Fills all three copies of the certificate from one 様式第三 row and saves it as an .xlsx named
    ''' after the recipient and month.
    ''' </summary>
    Public Sub 様式第三1()
        'データベース接続文字列定義
        Dim cn1 As OleDb.OleDbConnection
        Dim da1 As OleDb.OleDbDataAdapter
        Dim ds1 As DataTable
        ' The output path joins the Personal folder with the recipient name and month text from
        ' the 提供サービス_実績フォロー form, so the same two values always map to the same file; the same
        ' expression is rebuilt at save time.
        Dim fname As String = "" & Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' An existing file of that name is deleted first, so the later SaveAs writes a new file
        ' instead of meeting an existing one.
        If System.IO.File.Exists(fname) = True Then
            Kill("" & Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        Dim xlApp As Excel.Application
        xlApp = New Excel.Application
        Try
        Dim Fbook As Excel.Workbook
        Dim Fsheet1 As Excel.Worksheet
        Dim objexcel As Excel.Workbooks
        objexcel = xlApp.Workbooks
        Dim targetName As String
        targetName = "C:\介護給付費請求業務体験版\サービス提供証明書3複数公費1.xltx"
        ' The template file itself is opened with ReadOnly set to False rather than added as a new
        ' workbook; it stays unchanged on disk only because the result is saved under a different
        ' name.
        Fbook = objexcel.Open(targetName, , False)
        Dim FSheets As Excel.Sheets
        FSheets = Fbook.Worksheets
        Fsheet1 = FSheets.Item(1)
        xlApp.Visible = False
        ' The database and template paths are fixed absolute paths, so both files must exist there
        ' or Open throws before any cell is written.
        cn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'データベースをオープンし、SELECT文を実行
        cn1.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' 実施年月 goes in as a positional parameter, while 整理番号 is passed through Val and appended as
        ' a number, so text that does not start with digits becomes 0 and matches the row whose
        ' 整理番号 is 0.
        da1 = New OleDb.OleDbDataAdapter("SELECT * FROM " & _
                     "様式第三 WHERE 実施年月=? AND 整理番号 =" & ((Val(提供サービス_実績フォロー.txt整理番号.Text))), cn1)
        ' The parameter is bound from the month combo box text, so it must match the stored 実施年月
        ' text exactly for the row to be found.
        da1.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        'データテーブルオブジェクトの生成
        ds1 = New DataTable
        'データ取得
        da1.Fill(ds1)
        ' The connection is closed right after Fill, and every later read uses the in-memory
        ' table; ds1(0) assumes at least one row, and if none matched the first index throws, the
        ' Finally block quits Excel, and nothing is saved.
        cn1.Close()
        With Fsheet1
            ' Copy i writes to row 3 + xlExcel8 * (i - 1), so the copies sit the same distance
            ' apart and the same column numbers serve all three.
            For i = 1 To 3
                ' Only characters 2, 3, 5 and the last of 実施年月 are written; for a six-character
                ' value c1..c6 the cells at columns 113, 117, 129 and 133 get c2, c3, c5 and c6.
                ' Mid past the end gives empty text, so a shorter value leaves cells blank.
                .Cells(3 + xlExcel8 * (i - 1), 113).Value = IIf(IsDBNull(ds1(0)("実施年月").ToString), "", Mid(ds1(0)("実施年月").ToString, 2, 1))
                .Cells(3 + xlExcel8 * (i - 1), 117).Value = IIf(IsDBNull(ds1(0)("実施年月").ToString), "", Mid(ds1(0)("実施年月").ToString, 3, 1))
                .Cells(3 + xlExcel8 * (i - 1), 129).Value = IIf(IsDBNull(ds1(0)("実施年月").ToString), "", Mid(ds1(0)("実施年月").ToString, 5, 1))
                .Cells(3 + xlExcel8 * (i - 1), 133).Value = IIf(IsDBNull(ds1(0)("実施年月").ToString), "", Right(ds1(0)("実施年月").ToString, 1))
            Next
        End With
        ' Whether to write each payer number depends on the text box on the 利用者登録 form, not on the
        ' database row, so that form must hold the same recipient's data for the output to be
        ' consistent.
        If 利用者登録.txt公費1負担者番号.Text <> "" Then
            '単位数 "負担者番号
            With Fsheet1
                ' The payer number is split one character per cell at columns 24 to 59 in steps of
                ' 5; the last cell takes Right(…, 1), so a value longer than eight characters
                ' loses its 8th to next-to-last characters, and a DBNull value turns into empty
                ' text and blank cells.
                .Cells(3, 24).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Left(ds1(0)("公費1負担者番号").ToString, 1))
                .Cells(3, 29).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 2, 1))
                .Cells(3, 34).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 3, 1))
                .Cells(3, 39).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 4, 1))
                .Cells(3, 44).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 5, 1))
                .Cells(3, 49).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 6, 1))
                .Cells(3, 54).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Mid(ds1(0)("公費1負担者番号").ToString, 7, 1))
                .Cells(3, 59).Value = IIf(IsDBNull(ds1(0)("公費1負担者番号").ToString), "", Right(ds1(0)("公費1負担者番号").ToString, 1))
            End With
        End If
        If 利用者登録.txt公費2負担者番号.Text <> "" Then
            '単位数 "負担者番号
            With Fsheet1
                ' The second payer number goes to the fixed row 59 and the third to row 115, so
                ' each payer number appears only in the copy its number matches rather than in all
                ' three copies.
                .Cells(59, 24).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Left(ds1(0)("公費2負担者番号").ToString, 1))
                .Cells(59, 29).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 2, 1))
                .Cells(59, 34).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 3, 1))
                .Cells(59, 39).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 4, 1))
                .Cells(59, 44).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 5, 1))
                .Cells(59, 49).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 6, 1))
                .Cells(59, 54).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Mid(ds1(0)("公費2負担者番号").ToString, 7, 1))
                .Cells(59, 59).Value = IIf(IsDBNull(ds1(0)("公費2負担者番号").ToString), "", Right(ds1(0)("公費2負担者番号").ToString, 1))
            End With
        End If
        If 利用者登録.txt公費3負担者番号.Text <> "" Then
            '単位数 "負担者番号
            With Fsheet1
                .Cells(115, 24).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Left(ds1(0)("公費3負担者番号").ToString, 1))
                .Cells(115, 29).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 2, 1))
                .Cells(115, 34).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 3, 1))
                .Cells(115, 39).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 4, 1))
                .Cells(115, 44).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 5, 1))
                .Cells(115, 49).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 6, 1))
                .Cells(115, 54).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Mid(ds1(0)("公費3負担者番号").ToString, 7, 1))
                .Cells(115, 59).Value = IIf(IsDBNull(ds1(0)("公費3負担者番号").ToString), "", Right(ds1(0)("公費3負担者番号").ToString, 1))
            End With
        End If
        ' The loop index chooses both the copy and the fund: copy 1 gets 公費1受給者番号, copy 2 gets 公費2
        ' and copy 3 gets 公費3, each gated by its own 利用者登録 text box.
        For i = 1 To 3 Step 1
            If i = 1 Then
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    '単位数
                    With Fsheet1
                        ' The recipient number is spread over seven cells, columns 24 to 54 in
                        ' steps of 5, with the last cell taking the final character; for a
                        ' seven-character value each character lands in its own cell.
                        .Cells(4 + xlExcel8 * (i - 1), 24).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Left(ds1(0)("公費1受給者番号").ToString, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 29).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Mid(ds1(0)("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 34).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Mid(ds1(0)("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 39).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Mid(ds1(0)("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 44).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Mid(ds1(0)("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 49).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Mid(ds1(0)("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 54).Value = IIf(IsDBNull(ds1(0)("公費1受給者番号").ToString), "", Right(ds1(0)("公費1受給者番号").ToString, 1))
                    End With
                End If
            End If
            If i = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    '単位数
                    With Fsheet1
                        .Cells(4 + xlExcel8 * (i - 1), 24).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Left(ds1(0)("公費2受給者番号").ToString, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 29).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Mid(ds1(0)("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 34).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Mid(ds1(0)("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 39).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Mid(ds1(0)("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 44).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Mid(ds1(0)("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 49).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Mid(ds1(0)("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 54).Value = IIf(IsDBNull(ds1(0)("公費2受給者番号").ToString), "", Right(ds1(0)("公費2受給者番号").ToString, 1))
                    End With
                End If
            End If
            If i = 3 Then
                If 利用者登録.txt公費3受給者番号.Text <> "" Then
                    '単位数
                    With Fsheet1
                        .Cells(4 + xlExcel8 * (i - 1), 24).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Left(ds1(0)("公費3受給者番号").ToString, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 29).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Mid(ds1(0)("公費3受給者番号").ToString, 2, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 34).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Mid(ds1(0)("公費3受給者番号").ToString, 3, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 39).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Mid(ds1(0)("公費3受給者番号").ToString, 4, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 44).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Mid(ds1(0)("公費3受給者番号").ToString, 5, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 49).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Mid(ds1(0)("公費3受給者番号").ToString, 6, 1))
                        .Cells(4 + xlExcel8 * (i - 1), 54).Value = IIf(IsDBNull(ds1(0)("公費3受給者番号").ToString), "", Right(ds1(0)("公費3受給者番号").ToString, 1))
                    End With
                End If
            End If
        Next
        ' The insurer number goes into six cells on row 5 of each copy, columns 121 to 141 in
        ' steps of 4, with the final cell taking the last character.
        For i = 1 To 3
            '保険者番号
            With Fsheet1
                .Cells(5 + xlExcel8 * (i - 1), 121).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Left(ds1(0)("保険者番号").ToString, 1))
                .Cells(5 + xlExcel8 * (i - 1), 125).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Mid(ds1(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + xlExcel8 * (i - 1), 129).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Mid(ds1(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + xlExcel8 * (i - 1), 133).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Mid(ds1(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + xlExcel8 * (i - 1), 137).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Mid(ds1(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + xlExcel8 * (i - 1), 141).Value = IIf(IsDBNull(ds1(0)("保険者番号").ToString), "", Right(ds1(0)("保険者番号").ToString, 1))
            End With
        Next
        For i = 1 To 3 Step 1
            '被保険者番号
            With Fsheet1
                ' The insured number fills ten cells on row 7 of each copy, characters 1 to 9 at
                ' five-column steps and the last character in column 66.
                .Cells(7 + xlExcel8 * (i - 1), 21).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Left(ds1(0)("被保険者番号").ToString, 1))
                .Cells(7 + xlExcel8 * (i - 1), 26).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + xlExcel8 * (i - 1), 31).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + xlExcel8 * (i - 1), 36).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + xlExcel8 * (i - 1), 41).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + xlExcel8 * (i - 1), 46).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + xlExcel8 * (i - 1), 51).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 7, 1))
                ' The same xlExcel8 constant used as the row stride is also used here as the
                ' column of the eighth character.
                .Cells(7 + xlExcel8 * (i - 1), xlExcel8).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + xlExcel8 * (i - 1), 61).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Mid(ds1(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + xlExcel8 * (i - 1), 66).Value = IIf(IsDBNull(ds1(0)("被保険者番号").ToString), "", Right(ds1(0)("被保険者番号").ToString, 1))
            End With
        Next
        For i = 1 To 3
            'フリガナ
            With Fsheet1
                ' The kana reading and the name are written whole into one cell each, rows 9 and
                ' 10 of each copy.
                .Cells(9 + xlExcel8 * (i - 1), 21).Value = IIf(IsDBNull(ds1(0)("フリガナ").ToString), "", ds1(0)("フリガナ").ToString)
            End With
        Next
        For i = 1 To 3
            '氏名
            With Fsheet1
                .Cells(10 + xlExcel8 * (i - 1), 21).Value = IIf(IsDBNull(ds1(0)("氏名").ToString), "", ds1(0)("氏名").ToString)
            End With
        Next
        ' Shape coordinates are in points; each copy's shapes are lowered by 792.75 per copy, so
        ' for copy 3 the era oval's top is 156.25 + 792.75 × 2 = 1741.75.
        With Fsheet1.Shapes
            For i = 1 To 3
                '生年月日
                If Left(ds1(0)("生年月日").ToString, 1) = "M" Then
                    With .AddShape(MsoAutoShapeType.msoShapeOval, 75.75, 156.25 + 792.75 * (i - 1), 12, 12)
                        ' Each oval has no fill and a thin outline, so it circles the printed
                        ' choice beneath it without hiding it.
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
                If Left(ds1(0)("生年月日").ToString, 1) = "T" Then
                    With .AddShape(MsoAutoShapeType.msoShapeOval, 108.75, 156.25 + 792.75 * (i - 1), 12, 12)
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
                If Left(ds1(0)("生年月日").ToString, 1) = "S" Then
                    With .AddShape(MsoAutoShapeType.msoShapeOval, 141, 156.25 + 792.75 * (i - 1), 12, 12)
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
            Next
        End With
        For i = 1 To 3
            '生年 
            With Fsheet1
                ' After the era letter, characters 2, 3, 5, 6, 8 and the last are written;
                ' positions 4 and 7 are skipped, so the value must keep that fixed layout for the
                ' digits to fall in the right cells.
                .Cells(13 + xlExcel8 * (i - 1), 21).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Mid(ds1(0)("生年月日").ToString, 2, 1))
                .Cells(13 + xlExcel8 * (i - 1), 24).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Mid(ds1(0)("生年月日").ToString, 3, 1))
                .Cells(13 + xlExcel8 * (i - 1), 30).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Mid(ds1(0)("生年月日").ToString, 5, 1))
                .Cells(13 + xlExcel8 * (i - 1), 33).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Mid(ds1(0)("生年月日").ToString, 6, 1))
                .Cells(13 + xlExcel8 * (i - 1), 39).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Mid(ds1(0)("生年月日").ToString, 8, 1))
                .Cells(13 + xlExcel8 * (i - 1), 42).Value = IIf(IsDBNull(ds1(0)("生年月日").ToString), "", Right(ds1(0)("生年月日").ToString, 1))
            End With
        Next
        For i = 1 To 3
            '性別
            With Fsheet1.Shapes
                ' Sex is matched exactly against 男 or 女, each drawing an oval at its own left
                ' edge; any other value draws none.
                If ds1(0)("性別").ToString = "男" Then
                    With .AddShape(MsoAutoShapeType.msoShapeOval, 198, 168 + 792.75 * (i - 1), 12, 12)
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
                If ds1(0)("性別").ToString = "女" Then
                    With .AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 168 + 792.75 * (i - 1), 12, 12)
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
            End With
        Next
        ' Each care level sets the cell on row 14 of the copy to the label for its group and
        ' circles one digit of that label; a value matching none of the seven texts changes
        ' nothing and draws no oval.
        For i = 1 To 3 Step 1
            '要介護度
            If ds1(0)("要介護状態区分").ToString = "要支援1" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                ' 要支援1 and 要介護1 share the left edge 135.75, and the two level-2 values share 156,
                ' because the oval marks a digit position in the label while the label text itself
                ' tells the two groups apart.
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要支援2" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要介護1" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要介護2" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 156, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要介護3" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                ' Levels 3, 4 and 5 move the oval to 177.75, 198.75 and 219.75; example: 要介護4 in
                ' copy 2 puts the oval at left 198.75, top 202.25 + 792.75 = 995.
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要介護4" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
            If ds1(0)("要介護状態区分").ToString = "要介護5" Then
                Fsheet1.Cells(14 + xlExcel8 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                With Fsheet1.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 792.75 * (i - 1), 12, 12)
                    .Fill.Visible = MsoTriState.msoFalse
                    .Line.ForeColor.SchemeColor = 0
                    .Line.Weight = 0.75
                End With
            End If
        Next
        ' Only the local sheet reference is dropped here; the workbook is still open and is saved
        ' through ActiveWorkbook.
        Fsheet1 = Nothing
        ' With alerts off, SaveAs and Close raise no dialogs in the hidden instance.
        xlApp.DisplayAlerts = False
        '2012対応
        If xlApp.Version >= 12 Then 'EXCEL2007～
            Dim fname1 As String = "" & Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template opened above, since it is the only workbook this
            ' instance opened; SaveAs gives it the new path, so the template file is not
            ' overwritten.
            xlApp.ActiveWorkbook.SaveAs(fname1)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook is closed after SaveAs so that Quit in Finally does not find it still
            ' open.
            xlApp.ActiveWorkbook.Close(True)
        End If
        xlApp.DisplayAlerts = True
        Finally
            ' The Finally block runs on success and on any exception above, so the hidden Excel
            ' process is shut down even when a row is missing or a cell write fails; MRComObject
            ' receives the application object only after Quit.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub
End Module
