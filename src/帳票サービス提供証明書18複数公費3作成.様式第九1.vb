' Fills an Excel claim form with one person's record for the chosen month and saves it to the
' user's Documents folder. The procedure looks up the record in an Access database by the month
' and reference number from the service follow-up form. It writes the same fields into three
' stacked copies of the form on the first worksheet, each 61 rows and 758.25 points below the
' last. Copies one, two and three carry the first, second and third public-fund details, each only
' when the matching box on the user registration form is filled. Choices are marked by drawing
' empty ovals over the printed options.
Partial Module 帳票サービス提供証明書18複数公費3作成


    ''' <summary>
    ''' 帳票名 is used twice: as the template's file name in the install folder and as the start of the
    ''' output name. A caller passing another title therefore needs a matching .xltx there. The
    ''' output name also embeds the person's name and the month text from the follow-up form, giving
    ''' 帳票名(氏名_month).xlsx.
    ''' </summary>
    Sub 様式第九1(Optional ByVal 帳票名 As String = "居宅サービス介護給付費明細書（様式第九複数公費1）")

        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        Dim wbBook As Microsoft.Office.Interop.Excel.Workbook
        Dim wbBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strFile As String

        ' c, and aa further down, both serve as the copy index 1 to 3. Every cell row below is
        ' base + 61 * (index - 1), so copy 2 of a field on row 3 lands on row 64.
        Dim c As Integer

        Dim aWS As Microsoft.Office.Interop.Excel.Worksheet
        Dim aSheets As Microsoft.Office.Interop.Excel.Sheets

        ' d1 holds the worksheet's Shapes collection that every oval is added to, and refShape is
        ' reused for each oval just drawn.
        Dim refShape As Microsoft.Office.Interop.Excel.Shape
        Dim d1 As Microsoft.Office.Interop.Excel.Shapes

        'ファイルを消去

        Dim 書込1 As String


        ' An earlier output for the same title, person and month is removed before Excel starts,
        ' so the later SaveAs finds no file at that name. The path built here must match,
        ' character for character, the one built for saving below.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
            "\" & 帳票名 & "(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            ' Kill runs outside the Try block, so a failure here stops the procedure before any
            ' Excel instance exists.
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
           "\" & 帳票名 & "(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'Excelインスタンスの生成
        appExcel = New Microsoft.Office.Interop.Excel.Application
        ' Everything from here runs inside Try, so the Finally block still quits the Excel
        ' instance when a lookup, cell write or save throws.
        Try

        wbBooks = appExcel.Workbooks
        ' This template path and the database path below both point at the same fixed install
        ' folder.
        strFile = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"

        'ブックを開く
        wbBook = wbBooks.Open(strFile, , False)
        ' The template is opened with ReadOnly set to False. Every write goes to the first
        ' worksheet, which holds all three copies.
        aSheets = wbBook.Worksheets
        aWS = aSheets(1)

        ' Excel stays hidden for the whole run, so the user never sees the form while it is being
        ' filled.
        appExcel.Visible = False

        '↑ここからデータベース接続
        Dim cnn As System.Data.OleDb.OleDbConnection
        ' The adapter fills a disconnected DataTable, and every field below is read from that
        ' table rather than from the open connection.
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable
        '接続文字列
        cnn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'データベース接続
        cnn.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb ignores parameter names and binds by position. The two AddWithValue calls must
        ' therefore stay in the same order as the ? placeholders: month first, then reference
        ' number.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", cnn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the reference-number text into a Double, keeping leading digits and giving 0
        ' for non-numeric text. The month is passed as the raw combo-box text.
        da.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable
        ' Only the first row of the result is read anywhere below. Any further rows for the same
        ' month and number are ignored.
        da.Fill(dt)


        With aWS
            ' The month digits come from character positions 2, 3, 5 and the last, so positions 1
            ' and 4 are never shown. A DBNull column becomes empty text through ToString, and Mid
            ' or Right of empty text leave the box blank.
            For c = 1 To 3
                .Cells(3 + 61 * (c - 1), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 2, 1))
                .Cells(3 + 61 * (c - 1), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 3, 1))
                .Cells(3 + 61 * (c - 1), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 5, 1))
                .Cells(3 + 61 * (c - 1), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Right(dt(0)("実施年月").ToString, 1))
            Next

            ' Row 3 of each copy takes the payer number of the fund that copy stands for: copy 1
            ' uses fund 1, copy 2 fund 2, copy 3 fund 3. A copy's boxes keep their template
            ' content when the matching payer-number box on the registration form is empty, even
            ' if the database holds a value.
            For c = 1 To 3
                If c = 1 Then
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' Eight boxes, five columns apart from 24 to 59, each take one character,
                        ' with Left for the first and Right for the last.
                        .Cells(3 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Left(dt(0)("公費1負担者番号").ToString, 1))
                        .Cells(3 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))
                        .Cells(3 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))
                        .Cells(3 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))
                        .Cells(3 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))
                        .Cells(3 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))
                        .Cells(3 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))
                        .Cells(3 + 61 * (c - 1), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Right(dt(0)("公費1負担者番号").ToString, 1))
                    End If
                End If
                ' Copy 2's test reads the registration form's fund 2 payer box, not anything in
                ' the database row.
                If c = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells(3 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Left(dt(0)("公費2負担者番号").ToString, 1))
                        .Cells(3 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))
                        .Cells(3 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))
                        .Cells(3 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))
                        .Cells(3 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))
                        .Cells(3 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))
                        .Cells(3 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))
                        .Cells(3 + 61 * (c - 1), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Right(dt(0)("公費2負担者番号").ToString, 1))
                    End If
                End If
                ' Copy 3 follows the same rule with the fund 3 payer box.
                If c = 3 Then
                    If 利用者登録.txt公費3負担者番号.Text <> "" Then
                        .Cells(3 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Left(dt(0)("公費3負担者番号").ToString, 1))
                        .Cells(3 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 2, 1))
                        .Cells(3 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 3, 1))
                        .Cells(3 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 4, 1))
                        .Cells(3 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 5, 1))
                        .Cells(3 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 6, 1))
                        .Cells(3 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Mid(dt(0)("公費3負担者番号").ToString, 7, 1))
                        .Cells(3 + 61 * (c - 1), 59) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString) = True, "", Right(dt(0)("公費3負担者番号").ToString, 1))
                    End If
                End If

            Next
            ' Row 4 takes the recipient number per fund in the same way, but in seven boxes
            ' (columns 24 to 54), each gated by that fund's recipient-number box.
            For c = 1 To 3
                If c = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Left(dt(0)("公費1受給者番号").ToString, 1))
                        .Cells(4 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))
                        ' The seventh box uses Right, so it always shows the last character of the
                        ' value.
                        .Cells(4 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Right(dt(0)("公費1受給者番号").ToString, 1))
                    End If
                End If
                If c = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Left(dt(0)("公費2受給者番号").ToString, 1))
                        .Cells(4 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Right(dt(0)("公費2受給者番号").ToString, 1))
                    End If
                End If
                If c = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + 61 * (c - 1), 24) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Left(dt(0)("公費3受給者番号").ToString, 1))
                        .Cells(4 + 61 * (c - 1), 29) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Mid(dt(0)("公費3受給者番号").ToString, 2, 1))
                        .Cells(4 + 61 * (c - 1), 34) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Mid(dt(0)("公費3受給者番号").ToString, 3, 1))
                        .Cells(4 + 61 * (c - 1), 39) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Mid(dt(0)("公費3受給者番号").ToString, 4, 1))
                        .Cells(4 + 61 * (c - 1), 44) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Mid(dt(0)("公費3受給者番号").ToString, 5, 1))
                        .Cells(4 + 61 * (c - 1), 49) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Mid(dt(0)("公費3受給者番号").ToString, 6, 1))
                        .Cells(4 + 61 * (c - 1), 54) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString) = True, "", Right(dt(0)("公費3受給者番号").ToString, 1))
                    End If
                End If

            Next
            ' The insurer number fills six boxes on row 5, four columns apart from 121 to 141, and
            ' is the same on all three copies with no gating.
            For c = 1 To 3
                .Cells(5 + 61 * (c - 1), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Left(dt(0)("保険者番号").ToString, 1))
                .Cells(5 + 61 * (c - 1), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + 61 * (c - 1), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + 61 * (c - 1), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + 61 * (c - 1), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + 61 * (c - 1), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Right(dt(0)("保険者番号").ToString, 1))
            Next

            ' The insured-person number fills ten boxes on row 7, columns 21 to 66 in steps of
            ' five.
            For c = 1 To 3
                .Cells(7 + 61 * (c - 1), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Left(dt(0)("被保険者番号").ToString, 1))
                .Cells(7 + 61 * (c - 1), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + 61 * (c - 1), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + 61 * (c - 1), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + 61 * (c - 1), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + 61 * (c - 1), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + 61 * (c - 1), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + 61 * (c - 1), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + 61 * (c - 1), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + 61 * (c - 1), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Right(dt(0)("被保険者番号").ToString, 1))
            Next


            ' The reading goes to row 9 and the name to row 10, each as a whole string in column
            ' 21.
            For c = 1 To 3
                .Cells(9 + 61 * (c - 1), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString) = True, "", dt(0)("フリガナ").ToString)
                .Cells(10 + 61 * (c - 1), 21) = IIf(IsDBNull(dt(0)("氏名").ToString) = True, "", dt(0)("氏名").ToString)
            Next

            '生年月日の元号


            d1 = aWS.Shapes

            Dim aa As Integer

            ' The first character of the birth date picks which era label gets circled. M, T and S
            ' place a 12-point oval at x 75, 108 or 141.75, and any other first character,
            ' including empty text, draws nothing. The oval's top is 126.75 + 758.25 * (aa - 1),
            ' so on copy 2 it sits at 885.
            For aa = 1 To 3

                If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                    ' Each oval is unfilled, with a 0.75-point outline in scheme colour 0, so the
                    ' printed option stays readable inside the ring. The same four steps repeat
                    ' for every oval in this procedure.
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
            Next aa


            ' Birth-date digits come from positions 2, 3, 5, 6, 8 and the last. A stored value
            ' shaped like S12.03.05 gives 1, 2, 0, 3, 0, 5. The era letter at position 1 appears
            ' only through the oval drawn above.
            For aa = 1 To 3
                .Cells(13 + 61 * (aa - 1), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 2, 1))
                .Cells(13 + 61 * (aa - 1), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 61 * (aa - 1), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 61 * (aa - 1), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 6, 1))
                .Cells(13 + 61 * (aa - 1), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 61 * (aa - 1), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Right(dt(0)("生年月日").ToString, 1))
            Next

            '性別
            For aa = 1 To 3
                ' Sex is matched against the exact strings 男 and 女: male rings x 198 and female x
                ' 228.75, both with top 132.75 plus the copy offset. Any other value leaves both
                ' options unmarked.
                d1 = aWS.Shapes
                If dt(0)("性別").ToString = "男" Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("性別").ToString = "女" Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
            Next aa


            ' Row 14 is overwritten with the full printed scale for either 要支援 or 要介護, and an oval
            ' is placed over the level digit. Both scales share x 135.75 and 156 for levels 1 and
            ' 2, and 要介護 3 to 5 use 177.75, 198.75 and 219, all at top 158.25 plus the copy
            ' offset. A value matching none of these strings writes no label and draws no oval.
            d1 = aWS.Shapes
            For aa = 1 To 3
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                ' 要支援2 writes the same 要支援 scale as 要支援1 and moves the oval one step right, to x
                ' 156.
                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (aa - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                ' 要介護1 reuses the x position of 要支援1. Only the label text written into the cell
                ' tells the two scales apart.
                If dt(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 61 * (aa - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 158.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
            Next aa


            ' The certification start date uses the same digit positions as the birth date (2, 3,
            ' 5, 6, 8, last), on row 15 in columns 28 to 56.
            For aa = 1 To 3
                .Cells(15 + 61 * (aa - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 61 * (aa - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 61 * (aa - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 61 * (aa - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 61 * (aa - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 61 * (aa - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Right(dt(0)("認定有効期間開始").ToString, 1))
            Next

            ' The certification end date mirrors the start date one row lower, on row 16.
            For aa = 1 To 3
                .Cells(16 + 61 * (aa - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 61 * (aa - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 61 * (aa - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 61 * (aa - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 61 * (aa - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 61 * (aa - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "",
                Right(dt(0)("認定有効期間終了").ToString, 1))
            Next

            ' The billing office number fills ten boxes on row 7 of the right-hand block, columns
            ' 95 to 140 in steps of five.
            For aa = 1 To 3
                .Cells(7 + 61 * (aa - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 61 * (aa - 1), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 61 * (aa - 1), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 61 * (aa - 1), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 61 * (aa - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 61 * (aa - 1), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 61 * (aa - 1), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 61 * (aa - 1), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 61 * (aa - 1), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 61 * (aa - 1), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next
            ' The office name, address and contact each go into a single cell as a whole string,
            ' on rows 9, 12 and 15 respectively.
            For aa = 1 To 3
                .Cells(9 + 61 * (aa - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString) = True, "", dt(0)("請求事業者事業所名称").ToString)
            Next

            ' The seven postcode boxes sit four columns apart, with an eight-column jump from 107
            ' to 115 between the two groups.
            For aa = 1 To 3
                ' A postcode goes in as three digits, then a gap in the form, then four digits.
                ' For example, the stored "123-4567" gives 1, 2, 3 | 4, 5, 6, 7; the hyphen takes no box.
                .Cells(11 + 61 * (aa - 1), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 61 * (aa - 1), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 61 * (aa - 1), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 61 * (aa - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 61 * (aa - 1), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 61 * (aa - 1), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 61 * (aa - 1), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next

            For aa = 1 To 3
                .Cells(12 + 61 * (aa - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString) = True, "", dt(0)("請求事業者所在地").ToString)
            Next

            For aa = 1 To 3
                .Cells(15 + 61 * (aa - 1), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString) = True, "", dt(0)("請求事業者連絡先").ToString)
            Next

            For aa = 1 To 3
                ' The admission date fills row 18, columns 16 to 37, from the usual date
                ' positions. A missing date becomes empty text, for which Mid and Right return
                ' empty strings, so the boxes stay blank.
                If IsDBNull(dt(0)("入所年月日").ToString) = False Then
                    .Cells(18 + 61 * (aa - 1), 16) = Mid(dt(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + 61 * (aa - 1), 19) = Mid(dt(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + 61 * (aa - 1), 25) = Mid(dt(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + 61 * (aa - 1), 28) = Mid(dt(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + 61 * (aa - 1), 34) = Mid(dt(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + 61 * (aa - 1), 37) = Right(dt(0)("入所年月日").ToString, 1)
                End If
            Next

            For aa = 1 To 3
                ' The discharge date fills the same row in columns 52 to 73, under the same rule.
                If IsDBNull(dt(0)("退所年月日").ToString) = False Then
                    .Cells(18 + 61 * (aa - 1), 52) = Mid(dt(0)("退所年月日").ToString, 2, 1)
                    .Cells(18 + 61 * (aa - 1), 55) = Mid(dt(0)("退所年月日").ToString, 3, 1)
                    .Cells(18 + 61 * (aa - 1), 61) = Mid(dt(0)("退所年月日").ToString, 5, 1)
                    .Cells(18 + 61 * (aa - 1), 64) = Mid(dt(0)("退所年月日").ToString, 6, 1)
                    .Cells(18 + 61 * (aa - 1), 70) = Mid(dt(0)("退所年月日").ToString, 8, 1)
                    .Cells(18 + 61 * (aa - 1), 73) = Right(dt(0)("退所年月日").ToString, 1)
                End If
            Next

            '入所実日数
            For aa = 1 To 3
                ' Actual days of stay use two boxes. The tens box gets the first character only
                ' when the value has exactly two characters, so 7 gives blank and 7, while 30
                ' gives 3 and 0.
                .Cells(18 + 61 * (aa - 1), 97) = IIf(Len(dt(0)("入所実日数").ToString) = 2, Left(dt(0)("入所実日数").ToString, 1), "")
                .Cells(18 + 61 * (aa - 1), 100) = Right(dt(0)("入所実日数").ToString, 1)
            Next

            ' Days away are split the same way, into columns 114 and 117.
            For aa = 1 To 3
                .Cells(18 + 61 * (aa - 1), 114) = IIf(Len(dt(0)("外泊日数").ToString) = 2, Left(dt(0)("外泊日数").ToString, 1), "")
                .Cells(18 + 61 * (aa - 1), 117) = Right(dt(0)("外泊日数").ToString, 1)
            Next

            ' The days-away value also selects one of eight ovals. Values 1 to 4 sit at top 230 (x
            ' 260.25, 283.5, 319.5, 384) and 5 to 8 at top 239.25 (x 260.25, 331.5, 422.25,
            ' 500.5). The text is converted to a number for each comparison, so 0 or anything
            ' above 8 draws no oval.
            For aa = 1 To 3

                If dt(0)("外泊日数").ToString = 1 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 230 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 2 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 283.5, 230 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 3 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 319.5, 230 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 4 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 384, 230 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                ' Value 5 starts the second line back at x 260.25, directly below the oval for
                ' value 1.
                If dt(0)("外泊日数").ToString = 5 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 239.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 6 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 331.5, 239.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 7 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 422.25, 239.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("外泊日数").ToString = 8 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 500.5, 239.25 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
            Next aa

            ' The after-discharge code rings one option at top 257.75 plus the copy offset. Codes
            ' 1, 3, 4, 5, 6, 7 and 8 have positions from x 75.75 to 416.25, and code 2 or any
            ' other value draws no oval.
            For aa = 1 To 3

                If dt(0)("退所後の状況").ToString = 1 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75.75, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 3 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 104.25, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 4 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 165, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 5 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 192.75, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 6 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 7 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 321, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If

                If dt(0)("退所後の状況").ToString = 8 Then
                    refShape = d1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 416.25, 257.75 + 758.25 * (aa - 1), 12, 12)
                    refShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    refShape.Line.ForeColor.SchemeColor = 0
                    refShape.Line.Weight = 0.75
                End If
            Next aa


            ' Amounts are right-aligned in six boxes five columns apart, and each box picks the
            ' character that lands there for the value's length. For 1234 the boxes read blank,
            ' blank, 1, 2, 3, 4. A value of seven or more characters leaves the first five boxes
            ' blank and shows only its last character.
            For aa = 1 To 3
                If IsDBNull(dt(0)("単位数合計保険分").ToString) = False Then
                    .Cells(48 + 61 * (aa - 1), 25) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Left(dt(0)("単位数合計保険分").ToString, 1), "")
                    .Cells(48 + 61 * (aa - 1), 30) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Left(dt(0)("単位数合計保険分").ToString, 1), ""))
                    .Cells(48 + 61 * (aa - 1), 35) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Left(dt(0)("単位数合計保険分").ToString, 1), "")))
                    .Cells(48 + 61 * (aa - 1), 40) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 3, Left(dt(0)("単位数合計保険分").ToString, 1), ""))))
                    .Cells(48 + 61 * (aa - 1), 45) = IIf(Len(dt(0)("単位数合計保険分").ToString) = 6, Mid(dt(0)("単位数合計保険分").ToString, 5, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 5, Mid(dt(0)("単位数合計保険分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 4, Mid(dt(0)("単位数合計保険分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 3, Mid(dt(0)("単位数合計保険分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計保険分").ToString) = 2, Left(dt(0)("単位数合計保険分").ToString, 1), "")))))
                    ' The last box is written unconditionally, so a total of 0 prints 0 here while
                    ' the other five boxes stay blank.
                    .Cells(48 + 61 * (aa - 1), 50) = Right(dt(0)("単位数合計保険分").ToString, 1)
                End If
            Next

            ' The public-fund unit total uses the same right alignment on columns 55 to 80. The
            ' DBNull test here is on the raw column value, so a DBNull total skips the whole
            ' block.
            For aa = 1 To 3
                If IsDBNull(dt(0)("単位数合計公費分")) = False Then
                    .Cells(48 + 61 * (aa - 1), 55) = IIf(Len(dt(0)("単位数合計公費分").ToString) = 6, Left(dt(0)("単位数合計公費分").ToString, 1), "")
                    .Cells(48 + 61 * (aa - 1), 60) = IIf(Len(dt(0)("単位数合計公費分").ToString) = 6, Mid(dt(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 5, Left(dt(0)("単位数合計公費分").ToString, 1), ""))
                    .Cells(48 + 61 * (aa - 1), 65) = IIf(Len(dt(0)("単位数合計公費分").ToString) = 6, Mid(dt(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 5, Mid(dt(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 4, Left(dt(0)("単位数合計公費分").ToString, 1), "")))
                    .Cells(48 + 61 * (aa - 1), 70) = IIf(Len(dt(0)("単位数合計公費分").ToString) = 6, Mid(dt(0)("単位数合計公費分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 5, Mid(dt(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 4, Mid(dt(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 3, Left(dt(0)("単位数合計公費分").ToString, 1), ""))))
                    .Cells(48 + 61 * (aa - 1), 75) = IIf(Len(dt(0)("単位数合計公費分").ToString) = 6, Mid(dt(0)("単位数合計公費分").ToString, 5, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 5, Mid(dt(0)("単位数合計公費分").ToString, 4, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 4, Mid(dt(0)("単位数合計公費分").ToString, 3, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 3, Mid(dt(0)("単位数合計公費分").ToString, 2, 1), IIf(Len(dt(0)("単位数合計公費分").ToString) = 2, Left(dt(0)("単位数合計公費分").ToString, 1), "")))))
                    ' The last box is blanked when the value is 0, so a zero public total leaves
                    ' the entire field empty.
                    .Cells(48 + 61 * (aa - 1), 80) = IIf(dt(0)("単位数合計公費分").ToString = 0, "", Right(dt(0)("単位数合計公費分").ToString, 1))
                End If
            Next

            ' The special-treatment unit total for insurance follows the same pattern on columns
            ' 85 to 110, including the blank for 0.
            For aa = 1 To 3
                If IsDBNull(dt(0)("保険分特定治療単位数合計")) = False Then
                    .Cells(48 + 61 * (aa - 1), 85) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 6, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")
                    .Cells(48 + 61 * (aa - 1), 90) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))
                    .Cells(48 + 61 * (aa - 1), 95) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")))
                    .Cells(48 + 61 * (aa - 1), 100) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(48 + 61 * (aa - 1), 105) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 6, Mid(dt(0)("保険分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 2, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(48 + 61 * (aa - 1), 110) = IIf(dt(0)("保険分特定治療単位数合計").ToString = 0, "", Right(dt(0)("保険分特定治療単位数合計").ToString, 1))
                End If
            Next

            ' The public special-treatment unit total uses columns 115 to 140 in the same way.
            For aa = 1 To 3
                If IsDBNull(dt(0)("公費分特定治療単位数合計")) = False Then
                    .Cells(48 + 61 * (aa - 1), 115) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 6, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), "")
                    .Cells(48 + 61 * (aa - 1), 120) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), ""))
                    .Cells(48 + 61 * (aa - 1), 125) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), "")))
                    .Cells(48 + 61 * (aa - 1), 130) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0)("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 3, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), ""))))
                    .Cells(48 + 61 * (aa - 1), 135) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 6, Mid(dt(0)("公費分特定治療単位数合計").ToString, 5, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 3, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 2, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), "")))))
                    .Cells(48 + 61 * (aa - 1), 140) = IIf(dt(0)("公費分特定治療単位数合計").ToString = 0, "", Right(dt(0)("公費分特定治療単位数合計").ToString, 1))
                End If
            Next

            ' The unit price fills four boxes: the first two characters, then position 4 and the
            ' last, so position 3 is never shown. The value 10 gives 1, 0, 0, 0, the value 10.5
            ' gives 1, 0, 5, 0, and the value 10.14 gives 1, 0, 1, 4.
            For aa = 1 To 3
                .Cells(49 + 61 * (aa - 1), 25) = Left(dt(0)("単位数単価保険分").ToString, 1)
                .Cells(49 + 61 * (aa - 1), 30) = Mid(dt(0)("単位数単価保険分").ToString, 2, 1)
                ' For a two-character value the third box is forced to 0, because position 4 does
                ' not exist.
                .Cells(49 + 61 * (aa - 1), 35) = IIf(Len(dt(0)("単位数単価保険分").ToString) = 2, 0, Mid(dt(0)("単位数単価保険分").ToString, 4, 1))
                ' For a four-character value the fourth box is forced to 0, since Right would
                ' repeat the third box's character.
                .Cells(49 + 61 * (aa - 1), 40) = IIf(Len(dt(0)("単位数単価保険分").ToString) = 4, 0, Right(dt(0)("単位数単価保険分").ToString, 1))
            Next

            ' Benefit rates take three boxes. The hundreds box shows 1 only for 100, the tens box
            ' shows the first digit when the rate is under 100 and 0 otherwise, and the ones box
            ' shows the last digit. So 90 gives blank, 9, 0 and 100 gives 1, 0, 0.
            For aa = 1 To 3
                .Cells(50 + 61 * (aa - 1), 25) = IIf(dt(0)("保険給付率").ToString = 100, 1, "")
                ' The rate text is converted to a number for the < 100 comparison, as it is for
                ' the = 100 test above.
                .Cells(50 + 61 * (aa - 1), 30) = IIf(dt(0)("保険給付率").ToString < 100, Left(dt(0)("保険給付率").ToString, 1), 0)
                .Cells(50 + 61 * (aa - 1), 35) = Right(dt(0)("保険給付率").ToString, 1)
            Next

            ' Each copy gets its own fund's rate in columns 55 to 65, again only when that fund's
            ' recipient-number box on the registration form is filled.
            For aa = 1 To 3
                If aa = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(50 + 61 * (aa - 1), 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                        .Cells(50 + 61 * (aa - 1), 60) = IIf(dt(0)("公費1給付率").ToString < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                        .Cells(50 + 61 * (aa - 1), 65) = Right(dt(0)("公費1給付率").ToString, 1)
                    End If
                End If
                If aa = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(50 + 61 * (aa - 1), 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                        .Cells(50 + 61 * (aa - 1), 60) = IIf(dt(0)("公費2給付率").ToString < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                        .Cells(50 + 61 * (aa - 1), 65) = Right(dt(0)("公費2給付率").ToString, 1)
                    End If
                End If
                If aa = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(50 + 61 * (aa - 1), 55) = IIf(dt(0)("公費3給付率").ToString = 100, 1, "")
                        .Cells(50 + 61 * (aa - 1), 60) = IIf(dt(0)("公費3給付率").ToString < 100, Left(dt(0)("公費3給付率").ToString, 1), 0)
                        .Cells(50 + 61 * (aa - 1), 65) = Right(dt(0)("公費3給付率").ToString, 1)
                    End If
                End If
            Next

            ' The insurance special-treatment rate is written on every copy, but only when the
            ' fund 2 recipient box is filled.
            For aa = 1 To 3
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    .Cells(50 + 61 * (aa - 1), 85) = IIf(dt(0)("保険分特定治療給付率").ToString = 100, 1, "")
                    .Cells(50 + 61 * (aa - 1), 90) = IIf(dt(0)("保険分特定治療給付率").ToString < 100, Left(dt(0)("保険分特定治療給付率").ToString, 1), 0)
                    .Cells(50 + 61 * (aa - 1), 95) = Right(dt(0)("保険分特定治療給付率").ToString, 1)
                End If
            Next

            ' The public special-treatment rate depends on the fund 3 recipient box in the same
            ' way and uses columns 115 to 125.
            For aa = 1 To 3
                If 利用者登録.txt公費3受給者番号.Text <> "" Then
                    .Cells(50 + 61 * (aa - 1), 115) = IIf(dt(0)("公費分特定治療給付率").ToString = 100, 1, "")
                    .Cells(50 + 61 * (aa - 1), 120) = IIf(dt(0)("公費分特定治療給付率").ToString < 100, Left(dt(0)("公費分特定治療給付率").ToString, 1), 0)
                    .Cells(50 + 61 * (aa - 1), 125) = Right(dt(0)("公費分特定治療給付率").ToString, 1)
                End If
            Next

            ' The insured claim amount on row 51 uses the same right-aligned six-box layout as the
            ' unit totals.
            For aa = 1 To 3
                If IsDBNull(dt(0)("請求額保険分").ToString) = False Then
                    .Cells(51 + 61 * (aa - 1), 25) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Left(dt(0)("請求額保険分").ToString, 1), "")
                    .Cells(51 + 61 * (aa - 1), 30) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Left(dt(0)("請求額保険分").ToString, 1), ""))
                    .Cells(51 + 61 * (aa - 1), 35) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Left(dt(0)("請求額保険分").ToString, 1), "")))
                    .Cells(51 + 61 * (aa - 1), 40) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 3, Left(dt(0)("請求額保険分").ToString, 1), ""))))
                    .Cells(51 + 61 * (aa - 1), 45) = IIf(Len(dt(0)("請求額保険分").ToString) = 6, Mid(dt(0)("請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 5, Mid(dt(0)("請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 4, Mid(dt(0)("請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 3, Mid(dt(0)("請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("請求額保険分").ToString) = 2, Left(dt(0)("請求額保険分").ToString, 1), "")))))
                    .Cells(51 + 61 * (aa - 1), 50) = Right(dt(0)("請求額保険分").ToString, 1)
                End If
            Next

            ' The public-fund claim differs by copy: copy 1 prints the stored amount, copy 2
            ' prints an amount computed below, and copy 3 leaves these boxes untouched.
            For aa = 1 To 3
                If aa = 1 Then
                    ' The stored amount is skipped only when its text is empty, and a DBNull value
                    ' converts to empty text, so it skips too.
                    If dt(0)("請求額公費分").ToString <> "" Then
                        .Cells(51 + 61 * (aa - 1), 55) = IIf(Len(dt(0)("請求額公費分").ToString) = 6, Left(dt(0)("請求額公費分").ToString, 1), "")
                        .Cells(51 + 61 * (aa - 1), 60) = IIf(Len(dt(0)("請求額公費分").ToString) = 6, Mid(dt(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 5, Left(dt(0)("請求額公費分").ToString, 1), ""))
                        .Cells(51 + 61 * (aa - 1), 65) = IIf(Len(dt(0)("請求額公費分").ToString) = 6, Mid(dt(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 5, Mid(dt(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 4, Left(dt(0)("請求額公費分").ToString, 1), "")))
                        .Cells(51 + 61 * (aa - 1), 70) = IIf(Len(dt(0)("請求額公費分").ToString) = 6, Mid(dt(0)("請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 5, Mid(dt(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 4, Mid(dt(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 3, Left(dt(0)("請求額公費分").ToString, 1), ""))))
                        .Cells(51 + 61 * (aa - 1), 75) = IIf(Len(dt(0)("請求額公費分").ToString) = 6, Mid(dt(0)("請求額公費分").ToString, 5, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 5, Mid(dt(0)("請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 4, Mid(dt(0)("請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 3, Mid(dt(0)("請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("請求額公費分").ToString) = 2, Left(dt(0)("請求額公費分").ToString, 1), "")))))
                        .Cells(51 + 61 * (aa - 1), 80) = Right(dt(0)("請求額公費分").ToString, 1)
                    End If
                End If

                ' myitem is an Integer, so the computed amount is rounded into that type when
                ' assigned.
                If aa = 2 Then
                    Dim myitem As Integer
                    ' Fund 2's share is the public units times the insured unit price times the
                    ' rate gap between fund 2 and insurance, as a percentage. Int rounds it down,
                    ' and the stored public user charge is then subtracted. For 1000 units, price
                    ' 10, fund 2 at 100, insurance at 90 and no charge: 1000 * 10 * 10 / 100 =
                    ' 1000, so the boxes read blank, blank, 1, 0, 0, 0.
                    myitem = Int((dt(0)("単位数合計公費分").ToString) * (dt(0)("単位数単価保険分").ToString) * ((Val(dt(0)("公費2給付率").ToString)) - Val(dt(0)("保険給付率").ToString)) / 100) - dt(0)("利用者負担額公費分").ToString

                    ' The computed amount goes into the same right-aligned boxes. A negative
                    ' result's minus sign counts as a character, so -50 puts the minus in column
                    ' 70, then 5 and 0.
                    .Cells(51 + 61 * (aa - 1), 55) = IIf(Len(myitem.ToString) = 6, Left(myitem.ToString, 1), "")
                    .Cells(51 + 61 * (aa - 1), 60) = IIf(Len(myitem.ToString) = 6, Mid(myitem.ToString, 2, 1), IIf(Len(myitem.ToString) = 5, Left(myitem.ToString, 1), ""))
                    .Cells(51 + 61 * (aa - 1), 65) = IIf(Len(myitem.ToString) = 6, Mid(myitem.ToString, 3, 1), IIf(Len(myitem.ToString) = 5, Mid(myitem.ToString, 2, 1), IIf(Len(myitem.ToString) = 4, Left(myitem.ToString, 1), "")))
                    .Cells(51 + 61 * (aa - 1), 70) = IIf(Len(myitem.ToString) = 6, Mid(myitem.ToString, 4, 1), IIf(Len(myitem.ToString) = 5, Mid(myitem.ToString, 3, 1), IIf(Len(myitem.ToString) = 4, Mid(myitem.ToString, 2, 1), IIf(Len(myitem.ToString) = 3, Left(myitem.ToString, 1), ""))))
                    .Cells(51 + 61 * (aa - 1), 75) = IIf(Len(myitem.ToString) = 6, Mid(myitem.ToString, 5, 1), IIf(Len(myitem.ToString) = 5, Mid(myitem.ToString, 4, 1), IIf(Len(myitem.ToString) = 4, Mid(myitem.ToString, 3, 1), IIf(Len(myitem.ToString) = 3, Mid(myitem.ToString, 2, 1), IIf(Len(myitem.ToString) = 2, Left(myitem.ToString, 1), "")))))
                    .Cells(51 + 61 * (aa - 1), 80) = Right(myitem.ToString, 1)
                End If
            Next

        End With

        ' アラート表示を無効にする（上書きの確認ダイアログを消去する）
        appExcel.DisplayAlerts = False

        ' The version text is converted to a number for the comparison. Only version 12 or later
        ' leads to a save; otherwise nothing is written, and the instance is just quit in Finally.
        If appExcel.Version >= 12 Then  '2007以降の場合
            書込1 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
            "\" & 帳票名 & "(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook here is the workbook opened from the template. SaveAs writes it under
            ' the .xlsx name in Documents, and alerts are off, so no overwrite prompt can appear.
            appExcel.ActiveWorkbook.SaveAs(書込1)
            ' The follow-up form's cursor is reset to the default only on this save path.
            VALLATO.提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves once more, now to the new .xlsx path, before closing the workbook.
            appExcel.ActiveWorkbook.Close(True)
        End If
        ' アラート表示を有効に戻す
        appExcel.DisplayAlerts = True
        ' The connection is closed once every cell has been written, since the DataTable already
        ' holds the row.
        cnn.Close()
        Finally
            ' Finally runs on both success and failure. Alerts are turned off again so that Quit
            ' shows no save prompt for a workbook left unsaved, and then the instance is shut
            ' down.
            appExcel.DisplayAlerts = False
            appExcel.Quit()
            ' The Application reference is handed to MRComObject only after Quit, so nothing calls
            ' into Excel afterwards.
            MRComObject(appExcel)
        End Try
    End Sub

End Module
