' Fills an Excel claim-form template with one record read from an Access database and saves the
' result as a workbook in the user's Documents folder. 様式第三の二1 reads its keys (service month,
' record number, person's name) from the 提供サービス_実績フォロー form. It decides which public-expense
' blocks to fill from text boxes on the 利用者登録 form. The same values go into three stacked copies
' of the form on the first worksheet, 62 rows apart, and ovals drawn over the sheet mark the era
' of birth and the sex. Excel runs hidden, and the Finally block quits it and passes it to
' MRComObject whether or not filling succeeded.
Partial Module 帳票様式第三の二複数公費3作成

    ''' <summary>
    ''' Expects both forms to hold their current values and the query to match at least one row.
    ''' Only the first matching row is used.
    ''' </summary>
    Public Sub 様式第三の二1()

        'DB接続文字列定義
        Dim cnDB As System.Data.OleDb.OleDbConnection
        Dim adapter As System.Data.OleDb.OleDbDataAdapter
        Dim Datatable As System.Data.DataTable

        Dim oXls As Microsoft.Office.Interop.Excel.Application

        Dim oWBs As Microsoft.Office.Interop.Excel.Workbooks
        Dim oWB As Microsoft.Office.Interop.Excel.Workbook

        Dim Form_path As String

        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

        Dim oShape As Microsoft.Office.Interop.Excel.Shape
        Dim oShapes As Microsoft.Office.Interop.Excel.Shapes

        'エクセルのバージョンを判定する(2007以降のバージョンであればマクロなしのブックを作成する)
        Dim fname As String

        ' The output path is built from My Documents, the form's name text and the selected month,
        ' and the same expression is rebuilt for the save further down, so the two must change
        ' together. Deleting the earlier file first means the later SaveAs writes to a path that
        ' no longer holds an older workbook with the same name.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & _
            "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & _
            "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & _
            "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & _
            "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'Excelオープン
        oXls = New Microsoft.Office.Interop.Excel.Application
        ' The Try starts right after Excel is created, so a missing template, a database error or
        ' an empty result still reaches the Finally that quits Excel. The exception then
        ' propagates to the caller.
        Try
        oWBs = oXls.Workbooks

        Form_path = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第三の二複数公費1）.xltx"

        ' The template path is absolute, so the program only works where this folder exists.
        oWB = oWBs.Open(Form_path, , False)

        oSheets = oWB.Worksheets
        ' All three copies of the form sit on this first worksheet, and the code touches no other
        ' sheet.
        oSheet = oSheets(1)

        ' Excel stays hidden for the whole run, and the user never sees the workbook being filled.
        oXls.Visible = False

        'DB接続文字列設定
        cnDB = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'DBオープン
        cnDB.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' 実施年月 goes in as a positional OLE DB parameter, where the "?" is matched by order and not
        ' by name. 整理番号 is concatenated as a number through Val, so text such as "12abc" becomes
        ' 12 and non-numeric text becomes 0.
        adapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnDB)
        adapter.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        Datatable = New System.Data.DataTable()
        ' After Fill the data lives in Datatable, so the connection can close at once and all
        ' sheet writing happens without the database.
        adapter.Fill(Datatable)
        cnDB.Close()

        With oSheet

            ' Each copy of the form is 62 rows below the previous one: i = 1, 2, 3 gives rows 3,
            ' 65 and 127 here. Every loop below uses the same offset.
            For i As Integer = 1 To 3

                ' Characters 2, 3, 5 and the last one of 実施年月 go to columns 113, 117, 129 and 133.
                ' For a six-character value c1..c6 the cells get c2, c3, c5 and c6. A DBNull
                ' column turns into an empty string through ToString, so each cell then receives
                ' "".
                .Cells(3 + (62 * (i - 1)), 113) = IIf(IsDBNull(Datatable(0).Item("実施年月").ToString), "", Mid(Datatable(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + (62 * (i - 1)), 117) = IIf(IsDBNull(Datatable(0).Item("実施年月").ToString), "", Mid(Datatable(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + (62 * (i - 1)), 129) = IIf(IsDBNull(Datatable(0).Item("実施年月").ToString), "", Mid(Datatable(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + (62 * (i - 1)), 133) = IIf(IsDBNull(Datatable(0).Item("実施年月").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("実施年月").ToString, 1))

            Next

            ' Unlike the other fields, each copy gets a different public-expense payer: copy 1
            ' gets 公費1, copy 2 gets 公費2, copy 3 gets 公費3. The test is on the 利用者登録 text box, not
            ' on the database column, and when the box is empty that copy's cells keep whatever
            ' the template holds.
            For i As Integer = 1 To 3

                '公費負担者番号
                If i = 1 Then
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' Eight characters go to columns 24 to 59 in steps of 5, using Left for
                        ' the first, Mid for positions 2 to 7 and Right for the last. The value
                        ' "abcdefgh" fills the eight cells with a through h.
                        .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費1負担者番号").ToString, 1))
                        .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 2, 1))
                        .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 3, 1))
                        .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 4, 1))
                        .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 5, 1))
                        .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 6, 1))
                        .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Mid(Datatable(0).Item("公費1負担者番号").ToString, 7, 1))
                        .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(Datatable(0).Item("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費1負担者番号").ToString, 1))

                    End If
                End If

                If i = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費2負担者番号").ToString, 1))
                        .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 2, 1))
                        .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 3, 1))
                        .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 4, 1))
                        .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 5, 1))
                        .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 6, 1))
                        .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Mid(Datatable(0).Item("公費2負担者番号").ToString, 7, 1))
                        .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(Datatable(0).Item("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費2負担者番号").ToString, 1))
                    End If
                End If

                If i = 3 Then
                    If 利用者登録.txt公費3負担者番号.Text <> "" Then
                        .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費3負担者番号").ToString, 1))
                        .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 2, 1))
                        .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 3, 1))
                        .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 4, 1))
                        .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 5, 1))
                        .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 6, 1))
                        .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Mid(Datatable(0).Item("公費3負担者番号").ToString, 7, 1))
                        .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(Datatable(0).Item("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費3負担者番号").ToString, 1))
                    End If
                End If

            Next

            ' Recipient numbers follow the same per-copy rule on the next row (4, 66, 128), but
            ' with seven characters across columns 24 to 54.
            For i As Integer = 1 To 3

                '公費受給者番号
                If i = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費1受給者番号").ToString, 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Mid(Datatable(0).Item("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Mid(Datatable(0).Item("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Mid(Datatable(0).Item("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Mid(Datatable(0).Item("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Mid(Datatable(0).Item("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費1受給者番号").ToString, 1))
                    End If
                End If

                If i = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費2受給者番号").ToString, 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Mid(Datatable(0).Item("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Mid(Datatable(0).Item("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Mid(Datatable(0).Item("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Mid(Datatable(0).Item("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Mid(Datatable(0).Item("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費2受給者番号").ToString, 1))
                    End If
                End If

                If i = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("公費3受給者番号").ToString, 1))
                        .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Mid(Datatable(0).Item("公費3受給者番号").ToString, 2, 1))
                        .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Mid(Datatable(0).Item("公費3受給者番号").ToString, 3, 1))
                        .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Mid(Datatable(0).Item("公費3受給者番号").ToString, 4, 1))
                        .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Mid(Datatable(0).Item("公費3受給者番号").ToString, 5, 1))
                        .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Mid(Datatable(0).Item("公費3受給者番号").ToString, 6, 1))
                        .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(Datatable(0).Item("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("公費3受給者番号").ToString, 1))
                    End If
                End If

            Next

            For i As Integer = 1 To 3

                '保険者番号
                .Cells(5 + (62 * (i - 1)), 121) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("保険者番号").ToString, 1))
                .Cells(5 + (62 * (i - 1)), 125) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Mid(Datatable(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + (62 * (i - 1)), 129) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Mid(Datatable(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + (62 * (i - 1)), 133) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Mid(Datatable(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + (62 * (i - 1)), 137) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Mid(Datatable(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + (62 * (i - 1)), 141) = IIf(IsDBNull(Datatable(0).Item("保険者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("保険者番号").ToString, 1))

            Next

            For i As Integer = 1 To 3

                '被保険者番号
                .Cells(7 + (62 * (i - 1)), 21) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Microsoft.VisualBasic.Left(Datatable(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + (62 * (i - 1)), 26) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + (62 * (i - 1)), 31) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + (62 * (i - 1)), 36) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + (62 * (i - 1)), 41) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + (62 * (i - 1)), 46) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + (62 * (i - 1)), 51) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + (62 * (i - 1)), 56) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + (62 * (i - 1)), 61) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Mid(Datatable(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + (62 * (i - 1)), 66) = IIf(IsDBNull(Datatable(0).Item("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("被保険者番号").ToString, 1))

            Next

            For i As Integer = 1 To 3

                'フリガナ
                .Cells(9 + (62 * (i - 1)), 21) = IIf(IsDBNull(Datatable(0).Item("フリガナ").ToString), "", Datatable(0).Item("フリガナ").ToString)
            Next

            For i As Integer = 1 To 3

                '氏名
                .Cells(10 + (62 * (i - 1)), 21) = IIf(IsDBNull(Datatable(0).Item("氏名").ToString), "", Datatable(0).Item("氏名").ToString)

            Next

            ' Ovals are free-floating shapes placed in points, not cell values. Their fit depends
            ' on the template's row heights and column widths, and the 821.25-point step per copy
            ' matches its 62-row block.
            oShapes = oSheet.Shapes

            For i As Integer = 1 To 3


                '生年月日() MTS 9/29
                If Microsoft.VisualBasic.Left(Datatable(0).Item("生年月日").ToString, 1) = "M" Then
                    ' AddShape takes left, top, width and height in points, giving a 12-point
                    ' circle. With its fill hidden, the printed text underneath stays visible, and
                    ' only a 0.75-point outline in scheme color 0 is drawn.
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 158.25 + (821.25 * (i - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If
                If Microsoft.VisualBasic.Left(Datatable(0).Item("生年月日").ToString, 1) = "T" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 158.25 + (821.25 * (i - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If Microsoft.VisualBasic.Left(Datatable(0).Item("生年月日").ToString, 1) = "S" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 158.25 + (821.25 * (i - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

            Next

            For i As Integer = 1 To 3

                '生年月日
                .Cells(13 + (62 * (i - 1)), 21) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Mid(Datatable(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + (62 * (i - 1)), 24) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Mid(Datatable(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + (62 * (i - 1)), 30) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Mid(Datatable(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + (62 * (i - 1)), 33) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Mid(Datatable(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + (62 * (i - 1)), 39) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Mid(Datatable(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + (62 * (i - 1)), 42) = IIf(IsDBNull(Datatable(0).Item("生年月日").ToString), "", Microsoft.VisualBasic.Right(Datatable(0).Item("生年月日").ToString, 1))
            Next

            For i As Integer = 1 To 3

                oShapes = oSheet.Shapes

                '性別 "男"
                If Datatable(0).Item("性別").ToString = "男" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 167.5 + (821.25 * (i - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                '性別 "女"
                If Datatable(0).Item("性別").ToString = "女" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 167.5 + (821.25 * (i - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

            Next

        End With

        'Excelのアラートを消す
        oXls.DisplayAlerts = False

        'バージョンが12以上ならマクロなしのブックを作成する
        If CDbl(oXls.Version) >= 12 Then
            ' This is the same path that was deleted at the start. The save only happens when
            ' Excel reports a version of 12 or higher. Otherwise the filled workbook is never
            ' written and is discarded when Excel quits.
            fname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & _
            "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & _
            "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            'ファイル名を指定して保存する
            oXls.ActiveWorkbook.SaveAs(fname)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            'Bookを閉じる
            oXls.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on only on the successful path. The Finally turns them off again
        ' in every case.
        oXls.DisplayAlerts = True
        Finally
            ' Alerts are switched off before Quit, so Excel does not stop to ask about an unsaved
            ' workbook left open after an error or on an older version. Without this, the hidden
            ' instance could wait on a prompt nobody can see.
            oXls.DisplayAlerts = False
            oXls.Quit()
            MRComObject(oXls)
        End Try

    End Sub

End Module
