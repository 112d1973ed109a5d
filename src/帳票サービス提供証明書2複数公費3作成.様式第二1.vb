' Fills a certificate sheet from an Excel template with one row of the 様式第二 table, then saves it
' as an .xlsx in the user's Documents folder. 様式第二1 first deletes any earlier output with the same
' name. It then starts a hidden Excel instance, opens the template and queries the database for
' the row matching the month and 整理番号 shown on the 提供サービス_実績フォロー form. The row is written three
' times on sheet 1, one block of 62 rows per copy, mostly one character per cell, and oval shapes
' are drawn over the template to circle the era, sex and care level. Public-expense payer and
' recipient numbers go only into the copy with the same index, and only when the matching text box
' on the 利用者登録 form is filled. The workbook is saved only when Excel reports version 12 or later,
' and the Finally block quits Excel whether or not filling and saving succeeded.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Module 帳票サービス提供証明書2複数公費3作成

    ''' <summary>
    ''' Takes no arguments and reads all its inputs from controls on the 提供サービス_実績フォロー and 利用者登録
    ''' forms, so both forms must hold the intended values when it is called.
    ''' </summary>
    Sub 様式第二1()

        ' The output path is built from 氏名 and cbo実施年月 in the same way here, in Kill and at
        ' SaveAs. The three expressions must stay identical so that the delete targets the file
        ' about to be written. This runs before Excel starts, so a locked file raises here before
        ' any Excel instance exists.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費1(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then

            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費1(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")

        End If

        '******************************** テンプレートエクセルファイルを開く ********************************
        Dim EXCELAPP As New Excel.Application
        ' The Try begins only after Excel has been created, so the Finally always has an instance
        ' to quit. An exception anywhere below still reaches Quit and then propagates to the
        ' caller.
        Try
        Dim WB As Excel.Workbook
        Dim WBS As Excel.Workbooks

        WBS = EXCELAPP.Workbooks

        ' Absolute path: if the template is missing, Open throws and the Finally still quits
        ' Excel.
        Dim TEMPFILENAME As String = "C:\介護給付費請求業務体験版\サービス提供証明書2複数公費1.xltx"

        ' ReadOnly:=False opens the template file itself for editing. The filled result goes to
        ' the .xlsx name given at SaveAs, not back to this path.
        WB = WBS.Open(TEMPFILENAME, ReadOnly:=False)

        '******************************** テンプレートを開きワークシート指定 ********************************
        Dim XLSS As Excel.Sheets

        Dim XLSST2   As Excel.Worksheet

        XLSS = WB.Worksheets

        ' All three copies of the form live on this first worksheet, and every Cells and Shapes
        ' call below goes to it.
        XLSST2 = XLSS(1)

        Dim shp As Excel.Shape

        Dim shps As Excel.Shapes

        ' Hidden so no window appears; together with DisplayAlerts off while saving, nothing waits
        ' on user input.
        EXCELAPP.Visible = False

        '******************************** CoType型配列にデータ格納 ********************************

        Dim Conn2 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Conn2.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OLE DB binds ? placeholders by position, so the parameter added next fills 実施年月
        ' regardless of its name. 整理番号 is concatenated as a number: Val turns "12" into 12, "12a"
        ' into 12, and empty or non-numeric text into 0, so the SQL always receives a numeric
        ' literal.
        Dim da2 As New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Conn2)
        da2.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt2 As New DataTable()
        ' Only dt2(0) is read below. With several matching rows, the first one returned is used,
        ' and there is no ORDER BY to fix which one that is. With no row, the first dt2(0) access
        ' throws and the Finally quits Excel.
        da2.Fill(dt2)

        Dim I As Integer
        ' Each copy is offset by 62 rows: the expression 3 + 62*(I-1) gives rows 3, 65 and 127 for
        ' copies 1 to 3, and every later row number follows the same pattern.
        With XLSST2

            ' ********************************空白 1連目　実施年月データ入力 ********************************
            For I = 1 To 3

                ' Writes characters 2, 3 and 5 and the last character of 実施年月 into four cells. For
                ' a six-character value, positions 1 and 4 are skipped; for a five-character
                ' value, position 5 and the last are the same character and appear twice. A DBNull
                ' field yields an empty string from ToString, and Mid or Right of an empty string
                ' is empty, so the cells come out blank.
                .Cells(3 + 62 * (I - 1), 113).Value _
                = IIf(IsDBNull(dt2(0)!実施年月.ToString()) = True, "", Mid(dt2(0)!実施年月.ToString(), 2, 1))


                .Cells(3 + 62 * (I - 1), 117).Value _
                = IIf(IsDBNull(dt2(0)!実施年月.ToString()) = True, "", Mid(dt2(0)!実施年月.ToString(), 3, 1))


                .Cells(3 + 62 * (I - 1), 129).Value _
                = IIf(IsDBNull(dt2(0)!実施年月.ToString()) = True, "", Mid(dt2(0)!実施年月.ToString(), 5, 1))


                .Cells(3 + 62 * (I - 1), 133).Value _
                = IIf(IsDBNull(dt2(0)!実施年月.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!実施年月.ToString(), 1))

            Next


            ' ******************************** 公費負担者番号 データ入力 ********************************
            For I = 1 To 3
                ' The payer number is spread one character per cell over columns 24 to 59 in steps
                ' of 5: Left takes character 1, Mid takes characters 2 to 7, and Right takes the
                ' last. An eight-digit value gives each cell a distinct digit; for a seven-digit
                ' value such as 1234567, columns 54 and 59 both show 7. The cells are written only
                ' when 利用者登録's 公費1 payer box is non-empty, even though the digits come from dt2.
                If I = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then

                    .Cells(3 + 62 * (I - 1), 24).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費1負担者番号.ToString(), 1))

                    .Cells(3 + 62 * (I - 1), 29).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 2, 1))

                    .Cells(3 + 62 * (I - 1), 34).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 3, 1))

                    .Cells(3 + 62 * (I - 1), 39).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 4, 1))


                    .Cells(3 + 62 * (I - 1), 44).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 5, 1))

                    .Cells(3 + 62 * (I - 1), 49).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 6, 1))

                    .Cells(3 + 62 * (I - 1), 54).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Mid(dt2(0)!公費1負担者番号.ToString(), 7, 1))

                    .Cells(3 + 62 * (I - 1), 59).Value _
                    = IIf(IsDBNull(dt2(0)!公費1負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費1負担者番号.ToString(), 1))
                End If
                ' Same column layout at row 65. When 利用者登録's 公費2 payer box is empty, the template
                ' cells for copy 2 are left untouched.
                If I = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then

                    ' Each copy takes its own payer: copy 1 公費1, copy 2 公費2 and copy 3 公費3,
                    ' as the recipient numbers below.
                    .Cells(3 + 62 * (I - 1), 24).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費2負担者番号.ToString(), 1))

                    .Cells(3 + 62 * (I - 1), 29).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 2, 1))

                    .Cells(3 + 62 * (I - 1), 34).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 3, 1))

                    .Cells(3 + 62 * (I - 1), 39).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 4, 1))


                    .Cells(3 + 62 * (I - 1), 44).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 5, 1))

                    .Cells(3 + 62 * (I - 1), 49).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 6, 1))

                    .Cells(3 + 62 * (I - 1), 54).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Mid(dt2(0)!公費2負担者番号.ToString(), 7, 1))

                    .Cells(3 + 62 * (I - 1), 59).Value _
                    = IIf(IsDBNull(dt2(0)!公費2負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費2負担者番号.ToString(), 1))
                End If
                ' Copy 3 at row 127, gated the same way on the 公費3 payer box.
                If I = 3 AndAlso 利用者登録.txt公費3負担者番号.Text <> "" Then

                    .Cells(3 + 62 * (I - 1), 24).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費3負担者番号.ToString(), 1))

                    .Cells(3 + 62 * (I - 1), 29).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 2, 1))

                    .Cells(3 + 62 * (I - 1), 34).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 3, 1))

                    .Cells(3 + 62 * (I - 1), 39).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 4, 1))


                    .Cells(3 + 62 * (I - 1), 44).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 5, 1))

                    .Cells(3 + 62 * (I - 1), 49).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 6, 1))

                    .Cells(3 + 62 * (I - 1), 54).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Mid(dt2(0)!公費3負担者番号.ToString(), 7, 1))

                    .Cells(3 + 62 * (I - 1), 59).Value _
                    = IIf(IsDBNull(dt2(0)!公費3負担者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費3負担者番号.ToString(), 1))
                End If

            Next

            ' ******************************** 公費受給者番号 データ入力 ********************************

            For I = 1 To 3
                ' Recipient numbers sit one row below the payer number, in seven cells at columns
                ' 24 to 54 step 5: characters 1 to 6, then the last. A seven-character value fills
                ' them one to one; for an eight-character value, character 7 is dropped because
                ' the final cell takes character 8.
                If I = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + 62 * (I - 1), 24).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費1受給者番号.ToString(), 1))

                        .Cells(4 + 62 * (I - 1), 29).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Mid(dt2(0)!公費1受給者番号.ToString(), 2, 1))

                        .Cells(4 + 62 * (I - 1), 34).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Mid(dt2(0)!公費1受給者番号.ToString(), 3, 1))

                        .Cells(4 + 62 * (I - 1), 39).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Mid(dt2(0)!公費1受給者番号.ToString(), 4, 1))


                        .Cells(4 + 62 * (I - 1), 44).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Mid(dt2(0)!公費1受給者番号.ToString(), 5, 1))

                        .Cells(4 + 62 * (I - 1), 49).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Mid(dt2(0)!公費1受給者番号.ToString(), 6, 1))

                        .Cells(4 + 62 * (I - 1), 54).Value _
                        = IIf(IsDBNull(dt2(0)!公費1受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費1受給者番号.ToString(), 1))
                    End If
                End If
                ' Copy 2 at row 66, gated on 利用者登録's 公費2 recipient box.
                If I = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + 62 * (I - 1), 24).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費2受給者番号.ToString(), 1))

                        .Cells(4 + 62 * (I - 1), 29).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Mid(dt2(0)!公費2受給者番号.ToString(), 2, 1))

                        .Cells(4 + 62 * (I - 1), 34).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Mid(dt2(0)!公費2受給者番号.ToString(), 3, 1))

                        .Cells(4 + 62 * (I - 1), 39).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Mid(dt2(0)!公費2受給者番号.ToString(), 4, 1))


                        .Cells(4 + 62 * (I - 1), 44).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Mid(dt2(0)!公費2受給者番号.ToString(), 5, 1))

                        .Cells(4 + 62 * (I - 1), 49).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Mid(dt2(0)!公費2受給者番号.ToString(), 6, 1))

                        .Cells(4 + 62 * (I - 1), 54).Value _
                        = IIf(IsDBNull(dt2(0)!公費2受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費2受給者番号.ToString(), 1))
                    End If
                End If
                ' Copy 3 at row 128, gated on the 公費3 recipient box.
                If I = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(4 + 62 * (I - 1), 24).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!公費3受給者番号.ToString(), 1))

                        .Cells(4 + 62 * (I - 1), 29).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Mid(dt2(0)!公費3受給者番号.ToString(), 2, 1))

                        .Cells(4 + 62 * (I - 1), 34).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Mid(dt2(0)!公費3受給者番号.ToString(), 3, 1))

                        .Cells(4 + 62 * (I - 1), 39).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Mid(dt2(0)!公費3受給者番号.ToString(), 4, 1))


                        .Cells(4 + 62 * (I - 1), 44).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Mid(dt2(0)!公費3受給者番号.ToString(), 5, 1))

                        .Cells(4 + 62 * (I - 1), 49).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Mid(dt2(0)!公費3受給者番号.ToString(), 6, 1))

                        .Cells(4 + 62 * (I - 1), 54).Value _
                        = IIf(IsDBNull(dt2(0)!公費3受給者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!公費3受給者番号.ToString(), 1))
                    End If
                End If

            Next

            ' ******************************** 保険者番号 データ入力 ********************************


            For I = 1 To 3

                ' 保険者番号 goes to row 5 of each copy, in columns 121 to 141 step 4: characters 1 to
                ' 5, then the last, so a six-character value fills the six cells exactly. Unlike
                ' the public-expense numbers, it is written to all three copies unconditionally.
                .Cells(5 + 62 * (I - 1), 121).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!保険者番号.ToString(), 1))

                .Cells(5 + 62 * (I - 1), 125).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Mid(dt2(0)!保険者番号.ToString(), 2, 1))


                .Cells(5 + 62 * (I - 1), 129).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Mid(dt2(0)!保険者番号.ToString(), 3, 1))

                .Cells(5 + 62 * (I - 1), 133).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Mid(dt2(0)!保険者番号.ToString(), 4, 1))


                .Cells(5 + 62 * (I - 1), 137).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Mid(dt2(0)!保険者番号.ToString(), 5, 1))

                .Cells(5 + 62 * (I - 1), 141).Value _
                = IIf(IsDBNull(dt2(0)!保険者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!保険者番号.ToString(), 1))

            Next

            ' ******************************** 被保険者番号 データ入力 ********************************


            For I = 1 To 3

                ' 被保険者番号 fills ten cells on row 7, columns 21 to 66 step 5: characters 1 to 9,
                ' then the last, which matches a ten-character value one to one.
                .Cells(7 + 62 * (I - 1), 21).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Microsoft.VisualBasic.Left(dt2(0)!被保険者番号.ToString(), 1))

                .Cells(7 + 62 * (I - 1), 26).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 2, 1))


                .Cells(7 + 62 * (I - 1), 31).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 3, 1))

                .Cells(7 + 62 * (I - 1), 36).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 4, 1))


                .Cells(7 + 62 * (I - 1), 41).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 5, 1))

                .Cells(7 + 62 * (I - 1), 46).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 6, 1))

                .Cells(7 + 62 * (I - 1), 51).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 7, 1))


                .Cells(7 + 62 * (I - 1), 56).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 8, 1))

                .Cells(7 + 62 * (I - 1), 61).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Mid(dt2(0)!被保険者番号.ToString(), 9, 1))


                .Cells(7 + 62 * (I - 1), 66).Value _
                = IIf(IsDBNull(dt2(0)!被保険者番号.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!被保険者番号.ToString(), 1))


            Next

            ' ******************************** フリガナ及び氏名 データ入力 ********************************

            For I = 1 To 3

                ' The reading and the name are written whole, not split, to rows 9 and 10 of each
                ' copy.
                .Cells(9 + 62 * (I - 1), 21).Value _
                = IIf(IsDBNull(dt2(0)!フリガナ.ToString()) = True, "", dt2(0)!フリガナ.ToString())

                .Cells(10 + 62 * (I - 1), 21).Value _
                = IIf(IsDBNull(dt2(0)!氏名.ToString()) = True, "", dt2(0)!氏名.ToString())


            Next


            '******************************** 元号 ********************************
            shps = XLSST2.Shapes

            ' The era is marked with an oval, not text. The first character of 生年月日 picks the x
            ' position: 74.25 for M, 108 for T, 141.75 for S. Any other letter, or an empty value,
            ' draws nothing. Shape positions are in points, so each copy's oval moves down 821.25
            ' points rather than 62 rows: tops of 150.75, 972 and 1793.25 for copies 1 to 3.
            For I = 1 To 3

                If Microsoft.VisualBasic.Left(dt2(0)!生年月日.ToString(), 1) = "M" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + 821.25 * (I - 1), 12, 12)
                    ' No fill keeps the printed character beneath visible; only the 0.75-point
                    ' outline of the 12-by-12 oval shows.
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75

                End If

                If Microsoft.VisualBasic.Left(dt2(0)!生年月日.ToString(), 1) = "T" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 108, 150.75 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If Microsoft.VisualBasic.Left(dt2(0)!生年月日.ToString(), 1) = "S" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 141.75, 150.75 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

            Next

            ' ******************************** 生年月日 データ入力 ********************************



            For I = 1 To 3

                ' Writes characters 2, 3, 5, 6 and 8 and the last character of 生年月日 into six cells
                ' on row 13. Characters 1, 4 and 7 are not written, character 1 being the era
                ' letter tested above. For a nine-character value, every character except 1, 4 and
                ' 7 lands in its own cell.
                .Cells(13 + 62 * (I - 1), 21).Value _
                = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Mid(dt2(0)!生年月日.ToString(), 2, 1))


                .Cells(13 + 62 * (I - 1), 24).Value _
                 = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Mid(dt2(0)!生年月日.ToString(), 3, 1))


                .Cells(13 + 62 * (I - 1), 30).Value _
                 = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Mid(dt2(0)!生年月日.ToString(), 5, 1))

                .Cells(13 + 62 * (I - 1), 33).Value _
                 = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Mid(dt2(0)!生年月日.ToString(), 6, 1))


                .Cells(13 + 62 * (I - 1), 39).Value _
                 = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Mid(dt2(0)!生年月日.ToString(), 8, 1))

                .Cells(13 + 62 * (I - 1), 42).Value _
                 = IIf(IsDBNull(dt2(0)!生年月日.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!生年月日.ToString(), 1))

            Next

            '******************************** 性別 ********************************
            For I = 1 To 3

                shps = XLSST2.Shapes


                ' Sex is circled at x 198 for 男 and x 228.75 for 女, 157.5 points down in copy 1
                ' and 821.25 points further for each later copy. Any other value leaves no mark.
                If dt2(0)!性別.ToString() = "男" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 198, 157.5 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75

                End If

                If dt2(0)!性別.ToString() = "女" Then
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 228.75, 157.5 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If


            Next

            ' ******************************** 要介護状態区分 丸囲い ******************************** 

            shps = XLSST2.Shapes

            For I = 1 To 3

                ' The care level both rewrites the label cell on row 14 with 支援 or 介護 wording and
                ' circles a digit: level 1 at x 135.75, 2 at 156.75, 3 at 177.75, 4 at 198.75 and
                ' 5 at 219, roughly 21 points apart. Both labels place their digits identically,
                ' so 要支援 and 要介護 share the positions for 1 and 2. A value matching none of the
                ' seven strings changes neither the cell nor the shapes.
                If dt2(0)!要介護状態区分.ToString() = "要支援1" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要支援2" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要介護1" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 135.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要介護2" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 156.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要介護3" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 177.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要介護4" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 198.75, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

                If dt2(0)!要介護状態区分.ToString() = "要介護5" Then
                    XLSST2.Cells(14 + 62 * (I - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(MsoAutoShapeType.msoShapeOval, 219, 183 + 821.25 * (I - 1), 12, 12)
                    shp.Fill.Visible = MsoTriState.msoFalse
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

            Next

            ' ******************************** 認定有効期間 データ入力 ********************************


            For I = 1 To 3

                ' 認定有効期間開始 uses the same character positions as 生年月日 (2, 3, 5, 6, 8 and the last),
                ' but on row 15 in columns 28 to 56. Its first character is neither written nor
                ' circled.
                .Cells(15 + 62 * (I - 1), 28).Value _
                = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Mid(dt2(0)!認定有効期間開始.ToString(), 2, 1))


                .Cells(15 + 62 * (I - 1), 32).Value _
                 = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Mid(dt2(0)!認定有効期間開始.ToString(), 3, 1))


                .Cells(15 + 62 * (I - 1), 40).Value _
                 = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Mid(dt2(0)!認定有効期間開始.ToString(), 5, 1))

                .Cells(15 + 62 * (I - 1), 44).Value _
                 = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Mid(dt2(0)!認定有効期間開始.ToString(), 6, 1))


                .Cells(15 + 62 * (I - 1), 52).Value _
                 = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Mid(dt2(0)!認定有効期間開始.ToString(), 8, 1))

                .Cells(15 + 62 * (I - 1), 56).Value _
                 = IIf(IsDBNull(dt2(0)!認定有効期間開始.ToString()) = True, "", Microsoft.VisualBasic.Right(dt2(0)!認定有効期間開始.ToString(), 1))

            Next

        End With

        ' Alerts are off so that SaveAs and Close do not wait on a dialog that the hidden window
        ' would never show.
        EXCELAPP.DisplayAlerts = False

        ' Version is a string such as "16.0" and is compared numerically here. Below 12, the
        ' workbook is neither saved nor closed, and Quit in the Finally discards it without a
        ' prompt.
        If EXCELAPP.Version >= 12 Then

            Dim FILENAME As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費1(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is the template opened above, the only workbook this instance opened.
            ' The name matches the file deleted at the start. The cursor reset that follows also
            ' happens only on this branch.
            EXCELAPP.ActiveWorkbook.SaveAs(FILENAME, AccessMode:=XlSaveAsAccessMode.xlNoChange)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves the changes once more, to the path just given by SaveAs, before
            ' closing.
            EXCELAPP.ActiveWorkbook.Close(True, )

        End If


        ' Alerts are restored only on the success path; the Finally turns them off again before
        ' Quit.
        EXCELAPP.DisplayAlerts = True
        Conn2.Close()
        Finally
            ' Turning alerts off again keeps Quit from asking to save a still-open workbook, as
            ' happens when the version check fails or an exception jumps here.
            EXCELAPP.DisplayAlerts = False
            EXCELAPP.Quit()
            MRComObject(EXCELAPP)
        End Try

    End Sub

End Module
