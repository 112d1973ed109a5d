' Copies one client's service rows and one database record onto the first worksheet of an existing
' Excel statement workbook, then saves that workbook under the same name. The form 提供サービス_実績フォロー
' supplies everything. Its 氏名 and cbo実施年月 text choose the workbook and the 様式第三 row, and txt整理番号
' narrows the query. Each DataGridView2 row is written into three sections, with multi-character
' values split one character per cell and right-aligned by padding with blank cells. The first
' query row then fills four name and code lines in each section. Any exception shows a message
' box, and the Finally block closes the connection and quits Excel whenever they were created.
Partial Module 帳票様式第三複数公費3作成

    ''' <summary>
    ''' Fills one client's statement. It opens the workbook named after the client and the 実施年月 from
    ''' Documents, and writes each DataGridView2 row into three sections starting at rows 26, 88 and
    ''' 135. It then writes the database record's service names and codes into each section and
    ''' saves it back to the user's Documents folder.
    ''' </summary>
    Public Sub 様式第三3()
        ' Starts as Nothing so the Finally block can tell whether the connection was ever created
        ' before closing it.
        Dim cn3 As OleDb.OleDbConnection = Nothing
        Dim da3 As OleDb.OleDbDataAdapter
        Dim dt3 As DataTable


        ' Also starts as Nothing, so if creating the Excel instance throws, Finally skips Quit;
        ' once assigned, Finally quits this instance on every path, exceptions included.
        Dim ExcelApp7 As Microsoft.Office.Interop.Excel.Application = Nothing  'EXCELオブジェクトpost
        Dim objBooks6 As Microsoft.Office.Interop.Excel.Workbooks
        Dim objBook6 As Microsoft.Office.Interop.Excel.Workbook
        Dim FileName7 As String
        Dim objSheet6 As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets6 As Microsoft.Office.Interop.Excel.Sheets
        Dim II15 As Integer
        Dim II16 As Integer
        Dim II17 As Integer
        Dim xSFile7 As String


        Try


            'Windows7版
            ExcelApp7 = New Microsoft.Office.Interop.Excel.Application

            ' Workbooks collection of the new hidden instance; the workbook opened from it becomes
            ' the active one, which the save step later reaches through ActiveWorkbook.
            objBooks6 = ExcelApp7.Workbooks()
            ' The client name and 実施年月 text from the form go straight into the path. The file must
            ' already exist in Documents under exactly this name, or Open throws and the Catch
            ' message is shown.
            FileName7 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The third argument is ReadOnly = False, so the file opens writable and can be saved
            ' over later; the skipped second argument leaves UpdateLinks at its default.
            objBook6 = objBooks6.Open(FileName7, , False)
            objSheets6 = objBook6.Worksheets
            ' Excel collections are 1-based, so index 1 is the first worksheet in tab order, and
            ' every cell write below goes to this sheet only.
            objSheet6 = objSheets6(1)
            ExcelApp7.Visible = False
            ExcelApp7.Visible = False


            '読み込むデータファイル設定（おまじない）

            cn3 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

            'データベースを開く
            cn3.Open()

            'データ取得（SQL SELECT文）
            da3 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cn3)
            ' OleDb binds ? placeholders by position, not by the names given here, so these two
            ' AddWithValue calls must stay in the same order as 実施年月 and 整理番号 in the SQL; 実施年月 is
            ' passed as the combo's String text.
            da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' Val reads the leading numeric part and returns a Double: "0123" gives 123, "12a"
            ' gives 12, and an empty or non-numeric box gives 0, so the query then looks for 整理番号
            ' 0 instead of failing.
            da3.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

            ' A fresh table for each call; only row 0 is read later, so when several records
            ' match, the rest are not used.
            dt3 = New DataTable()

            ' Every later dt3(0) assumes the query returned at least one row. With no row, dt3(0)
            ' throws and the Catch below shows the exception's message.
            da3.Fill(dt3)

            ' Each .Cells(row, column) below writes the first worksheet; single characters go to
            ' columns three apart, for example 35, 38, 41, so one value spans several cells.
            With objSheet6

                ' Grid row i goes to sheet row 26 + i, and an empty grid skips the loop. Nothing
                ' caps the count: grid row 19 lands on sheet row 45, the first of the lines the
                ' header loops below fill afterwards, and grid row 62 lands on 88, where the
                ' second section begins.
                For II15 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                    ' Cells(1) is written as is, so the sheet cell receives whatever value type
                    ' the grid cell holds.
                    .Cells(II15 + 26, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(1).Value

                    ' Splits Cells(2) into six single characters in columns 35 to 50, assuming a
                    ' six-character value: "123456" gives 1, 2, 3, 4, 5, 6. Right fills column 50
                    ' with the last character whatever the length.
                    .Cells(II15 + 26, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 1)
                    .Cells(II15 + 26, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 2, 1)
                    .Cells(II15 + 26, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 3, 1)
                    .Cells(II15 + 26, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 4, 1)
                    .Cells(II15 + 26, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 5, 1)
                    .Cells(II15 + 26, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(2).Value, 1)

                    '時間範囲From
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value) = 4 Then
                        ' A 4-character time such as "1430" fills columns 53, 56, 59 and 62 with
                        ' 1, 4, 3 and 0. Lengths of 0, 1 or more than 4 match no branch, so these
                        ' four cells keep what the template holds.
                        .Cells(II15 + 26, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                        .Cells(II15 + 26, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 2, 1)
                        .Cells(II15 + 26, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 3, 1)
                        .Cells(II15 + 26, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                    End If
                    ' A 3-character time such as "930" blanks column 53 and writes 9, 3 and 0 into
                    ' 56, 59 and 62, so the last digit always lands in column 62.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value) = 3 Then
                        .Cells(II15 + 26, 53) = ""
                        .Cells(II15 + 26, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                        .Cells(II15 + 26, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 2, 1)
                        .Cells(II15 + 26, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                    End If
                    ' A 2-character time such as "45" blanks 53 and 56 and puts 4 and 5 into 59
                    ' and 62.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value) = 2 Then
                        .Cells(II15 + 26, 53) = ""
                        .Cells(II15 + 26, 56) = ""
                        .Cells(II15 + 26, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                        .Cells(II15 + 26, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(3).Value, 1)
                    End If

                    '時間範囲To
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value) Then

                        ' Reached only for a non-DBNull Cells(4). Two characters fill 65 and 68,
                        ' so "15" gives 1 and 5.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value) = 2 Then
                            .Cells(II15 + 26, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value, 1)
                            .Cells(II15 + 26, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value, 1)
                        End If
                        ' One character is written to column 68 only; this branch does not touch
                        ' column 65, and other lengths write neither cell.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value) = 1 Then
                            .Cells(II15 + 26, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(II15 + 26, 65) = ""
                        .Cells(II15 + 26, 68) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) Then

                        ' The Cells(5) branches are chosen by length, and each writes all six
                        ' cells from 71 to 86.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) = 6 Then
                            ' Up to six characters are right-aligned across columns 71 to 86. For
                            ' 6- and 3-character values, a "0" in the first place prints
                            ' as blank, while the other lengths print every digit. The = 0 test
                            ' converts the character to a number, so a non-digit there throws and
                            ' ends in the Catch.
                            .Cells(II15 + 26, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1))
                            .Cells(II15 + 26, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 2, 1)
                            .Cells(II15 + 26, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 3, 1)
                            .Cells(II15 + 26, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 4, 1)
                            .Cells(II15 + 26, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 5, 1)
                            .Cells(II15 + 26, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                        End If
                        ' A 5-character value such as "12345" blanks 71 and writes 1 to 5 into 74
                        ' to 86. There is no zero test here, so "01234" prints its leading 0 in
                        ' column 74.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) = 5 Then
                            .Cells(II15 + 26, 71) = ""
                            .Cells(II15 + 26, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                            .Cells(II15 + 26, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 2, 1)
                            .Cells(II15 + 26, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 3, 1)
                            .Cells(II15 + 26, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 4, 1)
                            .Cells(II15 + 26, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                        End If
                        ' A 4-character value such as "2500" blanks 71 and 74, and 77 to 86 get 2,
                        ' 5, 0 and 0.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) = 4 Then
                            .Cells(II15 + 26, 71) = ""
                            .Cells(II15 + 26, 74) = ""
                            .Cells(II15 + 26, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                            .Cells(II15 + 26, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 2, 1)
                            .Cells(II15 + 26, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 3, 1)
                            .Cells(II15 + 26, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                        End If
                        ' A 3-character value such as "050" blanks 71 to 77, turns the leading "0"
                        ' into a blank in 80, and puts 5 and 0 into 83 and 86.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) = 3 Then
                            .Cells(II15 + 26, 71) = ""
                            .Cells(II15 + 26, 74) = ""
                            .Cells(II15 + 26, 77) = ""
                            .Cells(II15 + 26, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1))
                            .Cells(II15 + 26, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 2, 1)
                            .Cells(II15 + 26, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                        End If
                        ' A 2-character value such as "80" fills only 83 and 86. A 1-character
                        ' value, or one longer than 6, matches no branch and leaves all six cells
                        ' unchanged.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value) = 2 Then
                            .Cells(II15 + 26, 71) = ""
                            .Cells(II15 + 26, 74) = ""
                            .Cells(II15 + 26, 77) = ""
                            .Cells(II15 + 26, 80) = ""
                            .Cells(II15 + 26, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                            .Cells(II15 + 26, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull amount clears all six cells, while an unmatched length leaves
                        ' them as the template has them.
                        .Cells(II15 + 26, 71) = ""
                        .Cells(II15 + 26, 74) = ""
                        .Cells(II15 + 26, 77) = ""
                        .Cells(II15 + 26, 80) = ""
                        .Cells(II15 + 26, 83) = ""
                        .Cells(II15 + 26, 86) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value) Then

                        ' Cells(6) is right-aligned into 89 and 92: "7" gives a blank and 7, and
                        ' "12" gives 1 and 2. Other lengths write neither cell.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value) = 2 Then
                            .Cells(II15 + 26, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value, 1)
                            .Cells(II15 + 26, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value) = 1 Then
                            .Cells(II15 + 26, 89) = ""
                            .Cells(II15 + 26, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(II15 + 26, 89) = ""
                        .Cells(II15 + 26, 92) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) Then

                        ' Cells(7) is right-aligned across the five columns 95 to 107, so "1200"
                        ' gives a blank, then 1, 2, 0 and 0.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) = 5 Then
                            .Cells(II15 + 26, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                            .Cells(II15 + 26, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 2, 1)
                            .Cells(II15 + 26, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 3, 1)
                            .Cells(II15 + 26, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 4, 1)
                            .Cells(II15 + 26, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) = 4 Then
                            .Cells(II15 + 26, 95) = ""
                            .Cells(II15 + 26, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                            .Cells(II15 + 26, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 2, 1)
                            .Cells(II15 + 26, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 3, 1)
                            .Cells(II15 + 26, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) = 3 Then
                            .Cells(II15 + 26, 95) = ""
                            .Cells(II15 + 26, 98) = ""
                            .Cells(II15 + 26, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                            .Cells(II15 + 26, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 2, 1)
                            .Cells(II15 + 26, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) = 2 Then
                            .Cells(II15 + 26, 95) = ""
                            .Cells(II15 + 26, 98) = ""
                            .Cells(II15 + 26, 101) = ""
                            .Cells(II15 + 26, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                            .Cells(II15 + 26, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1)
                        End If
                        ' A single character is compared with 0, so "0" prints nothing and all
                        ' five cells end up blank, while "7" prints 7 in column 107. A non-digit
                        ' makes the numeric comparison throw, which ends in the Catch.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value) = 1 Then
                            .Cells(II15 + 26, 95) = ""
                            .Cells(II15 + 26, 98) = ""
                            .Cells(II15 + 26, 101) = ""
                            .Cells(II15 + 26, 104) = ""
                            .Cells(II15 + 26, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(II15 + 26, 95) = ""
                        .Cells(II15 + 26, 98) = ""
                        .Cells(II15 + 26, 101) = ""
                        .Cells(II15 + 26, 104) = ""
                        .Cells(II15 + 26, 107) = ""
                    End If

                    ' IIf turns a DBNull Cells(10) into "" before writing column 110; any other
                    ' value is written as is.
                    .Cells(II15 + 26, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(II15).Cells(10).Value)


                Next


                ' Second section: grid index i goes to row 88 + i. It uses the same column layout
                ' as the first section for the name, code, From time, Cells(6), Cells(7) and
                ' Cells(10).
                For II16 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' Grid row 13 lands on sheet row 101, the first of this section's header lines
                    ' filled later, and grid row 47 reaches 135, where the third section begins.
                    .Cells(II16 + 88, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(1).Value

                    .Cells(II16 + 88, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 1)
                    .Cells(II16 + 88, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 2, 1)
                    .Cells(II16 + 88, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 3, 1)
                    .Cells(II16 + 88, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 4, 1)
                    .Cells(II16 + 88, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 5, 1)
                    .Cells(II16 + 88, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(2).Value, 1)

                    '時間範囲From
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value) = 4 Then
                        ' The same right-aligned From-time split as the first section, on this
                        ' section's rows.
                        .Cells(II16 + 88, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                        .Cells(II16 + 88, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 2, 1)
                        .Cells(II16 + 88, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 3, 1)
                        .Cells(II16 + 88, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value) = 3 Then
                        .Cells(II16 + 88, 53) = ""
                        .Cells(II16 + 88, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                        .Cells(II16 + 88, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 2, 1)
                        .Cells(II16 + 88, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value) = 2 Then
                        .Cells(II16 + 88, 53) = ""
                        .Cells(II16 + 88, 56) = ""
                        .Cells(II16 + 88, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                        .Cells(II16 + 88, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(3).Value, 1)
                    End If

                    '時間範囲To
                    .Cells(II16 + 88, 65) = ""
                    ' Unlike the first section, the To-time columns are always blanked here, and
                    ' Cells(4) is never read.
                    .Cells(II16 + 88, 68) = ""


                    ' Cells(5) is not read in this section either; columns 71 to 86 are cleared
                    ' for every row whatever the grid holds.
                    .Cells(II16 + 88, 71) = ""
                    .Cells(II16 + 88, 74) = ""
                    .Cells(II16 + 88, 77) = ""
                    .Cells(II16 + 88, 80) = ""
                    .Cells(II16 + 88, 83) = ""
                    .Cells(II16 + 88, 86) = ""

                    ' From here to column 110 the handling matches the first section, so changing
                    ' how Cells(6), Cells(7) or Cells(10) print means changing all three loops
                    ' alike.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value) Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value) = 2 Then
                            .Cells(II16 + 88, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value, 1)
                            .Cells(II16 + 88, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value) = 1 Then
                            .Cells(II16 + 88, 89) = ""
                            .Cells(II16 + 88, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(II16 + 88, 89) = ""
                        .Cells(II16 + 88, 92) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) = 5 Then
                            .Cells(II16 + 88, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                            .Cells(II16 + 88, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 2, 1)
                            .Cells(II16 + 88, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 3, 1)
                            .Cells(II16 + 88, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 4, 1)
                            .Cells(II16 + 88, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) = 4 Then
                            .Cells(II16 + 88, 95) = ""
                            .Cells(II16 + 88, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                            .Cells(II16 + 88, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 2, 1)
                            .Cells(II16 + 88, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 3, 1)
                            .Cells(II16 + 88, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) = 3 Then
                            .Cells(II16 + 88, 95) = ""
                            .Cells(II16 + 88, 98) = ""
                            .Cells(II16 + 88, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                            .Cells(II16 + 88, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 2, 1)
                            .Cells(II16 + 88, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) = 2 Then
                            .Cells(II16 + 88, 95) = ""
                            .Cells(II16 + 88, 98) = ""
                            .Cells(II16 + 88, 101) = ""
                            .Cells(II16 + 88, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                            .Cells(II16 + 88, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value) = 1 Then
                            .Cells(II16 + 88, 95) = ""
                            .Cells(II16 + 88, 98) = ""
                            .Cells(II16 + 88, 101) = ""
                            .Cells(II16 + 88, 104) = ""
                            .Cells(II16 + 88, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(II16 + 88, 95) = ""
                        .Cells(II16 + 88, 98) = ""
                        .Cells(II16 + 88, 101) = ""
                        .Cells(II16 + 88, 104) = ""
                        .Cells(II16 + 88, 107) = ""
                    End If
                    ' Column 110 gets Cells(10), with DBNull written as "".
                    .Cells(II16 + 88, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(II16).Cells(10).Value)
                Next

                ' Third section: grid row i goes to sheet row 135 + i, and grid row 22 lands on
                ' 157, the first of this section's header lines filled later.
                For II17 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    .Cells(II17 + 135, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(1).Value
                    ' The same six-cell split of Cells(2) as in the other sections, with the same
                    ' reliance on Right for column 50.
                    .Cells(II17 + 135, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 1)
                    .Cells(II17 + 135, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 2, 1)
                    .Cells(II17 + 135, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 3, 1)
                    .Cells(II17 + 135, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 4, 1)
                    .Cells(II17 + 135, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 5, 1)
                    .Cells(II17 + 135, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(2).Value, 1)

                    '時間範囲From
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value) = 4 Then
                        .Cells(II17 + 135, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                        .Cells(II17 + 135, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 2, 1)
                        .Cells(II17 + 135, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 3, 1)
                        .Cells(II17 + 135, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value) = 3 Then
                        .Cells(II17 + 135, 53) = ""
                        .Cells(II17 + 135, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                        .Cells(II17 + 135, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 2, 1)
                        .Cells(II17 + 135, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value) = 2 Then
                        .Cells(II17 + 135, 53) = ""
                        .Cells(II17 + 135, 56) = ""
                        .Cells(II17 + 135, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                        .Cells(II17 + 135, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(3).Value, 1)
                    End If

                    '時間範囲To
                    .Cells(II17 + 135, 65) = ""
                    ' As in the second section, the To-time columns are blanked and Cells(4) is
                    ' not read.
                    .Cells(II17 + 135, 68) = ""

                    ' Cells(5) is not read here either, and columns 71 to 86 are cleared.
                    .Cells(II17 + 135, 71) = ""
                    .Cells(II17 + 135, 74) = ""
                    .Cells(II17 + 135, 77) = ""
                    .Cells(II17 + 135, 80) = ""
                    .Cells(II17 + 135, 83) = ""
                    .Cells(II17 + 135, 86) = ""

                    ' Cells(6) and Cells(7) are handled exactly as in the first two sections,
                    ' including the blank printed for a lone "0".
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value) Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value) = 2 Then
                            .Cells(II17 + 135, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value, 1)
                            .Cells(II17 + 135, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value) = 1 Then
                            .Cells(II17 + 135, 89) = ""
                            .Cells(II17 + 135, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(II17 + 135, 89) = ""
                        .Cells(II17 + 135, 92) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) = 5 Then
                            .Cells(II17 + 135, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                            .Cells(II17 + 135, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 2, 1)
                            .Cells(II17 + 135, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 3, 1)
                            .Cells(II17 + 135, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 4, 1)
                            .Cells(II17 + 135, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) = 4 Then
                            .Cells(II17 + 135, 95) = ""
                            .Cells(II17 + 135, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                            .Cells(II17 + 135, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 2, 1)
                            .Cells(II17 + 135, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 3, 1)
                            .Cells(II17 + 135, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) = 3 Then
                            .Cells(II17 + 135, 95) = ""
                            .Cells(II17 + 135, 98) = ""
                            .Cells(II17 + 135, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                            .Cells(II17 + 135, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 2, 1)
                            .Cells(II17 + 135, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) = 2 Then
                            .Cells(II17 + 135, 95) = ""
                            .Cells(II17 + 135, 98) = ""
                            .Cells(II17 + 135, 101) = ""
                            .Cells(II17 + 135, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                            .Cells(II17 + 135, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value) = 1 Then
                            .Cells(II17 + 135, 95) = ""
                            .Cells(II17 + 135, 98) = ""
                            .Cells(II17 + 135, 101) = ""
                            .Cells(II17 + 135, 104) = ""
                            .Cells(II17 + 135, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(II17 + 135, 95) = ""
                        .Cells(II17 + 135, 98) = ""
                        .Cells(II17 + 135, 101) = ""
                        .Cells(II17 + 135, 104) = ""
                        .Cells(II17 + 135, 107) = ""
                    End If
                    ' This is the last write for each row; after the final grid row, the header
                    ' loops below write their fixed rows, over any grid values already placed in
                    ' those cells.
                    .Cells(II17 + 135, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(II17).Cells(10).Value)

                Next

                '*****************************************************************
                '被保険者負担額
                '#1
                For II As Integer = 1 To 3
                    ' For II = 1, 2 and 3, the base row 45 + 56 × (II − 1) is 45, 101 and 157.
                    ' サービス内容1 to 4 go to that row plus 0 to 3. Every value comes from dt3(0), so
                    ' all three sections get identical text.
                    If Not IsDBNull(dt3(0).Item("サービス内容1").ToString) Then
                        ' A name of five or more characters ending in 食費 becomes "食費". Otherwise a
                        ' name ending in 室 becomes "居住費", and any other name is written unchanged.
                        ' A 4-character name ending in 食費 is written as is, and one ending in 個室
                        ' gives 居住費. The leading * in Like matches any prefix, including none.
                        .Cells(45 + 56 * (II - 1), 6) = IIf(Len(dt3(0).Item("サービス内容1").ToString) >= 5 And dt3(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(dt3(0).Item("サービス内容1").ToString Like "*室", "居住費", dt3(0).Item("サービス内容1").ToString))

                    End If

                    ' The same name mapping for サービス内容2, one row lower (46, 102 and 158).
                    If Not IsDBNull(dt3(0).Item("サービス内容2").ToString) Then
                        .Cells(46 + 56 * (II - 1), 6) = IIf(Len(dt3(0).Item("サービス内容2").ToString) >= 5 And dt3(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(dt3(0).Item("サービス内容2").ToString Like "*室", "居住費", dt3(0).Item("サービス内容2").ToString))

                    End If
                    If Not IsDBNull(dt3(0).Item("サービス内容3").ToString) Then
                        .Cells(47 + 56 * (II - 1), 6) = IIf(Len(dt3(0).Item("サービス内容3").ToString) >= 5 And dt3(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(dt3(0).Item("サービス内容3").ToString Like "*室", "居住費", dt3(0).Item("サービス内容3").ToString))

                    End If
                    If Not IsDBNull(dt3(0).Item("サービス内容4").ToString) Then
                        .Cells(48 + 56 * (II - 1), 6) = IIf(Len(dt3(0).Item("サービス内容4").ToString) >= 5 And dt3(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(dt3(0).Item("サービス内容4").ToString Like "*室", "居住費", dt3(0).Item("サービス内容4").ToString))

                    End If
                Next

                '#2

                For II2 As Integer = 1 To 3
                    ' Codes go to the same four rows as the names, one character per cell in
                    ' columns 25 to 40: "123456" gives 1 to 6, and Right again fills column 40
                    ' with the last character whatever the length.
                    If Not IsDBNull(dt3(0).Item("サービスコード1").ToString) Then
                        .Cells(45 + 56 * (II2 - 1), 25) = Left(dt3(0).Item("サービスコード1").ToString, 1)
                        .Cells(45 + 56 * (II2 - 1), 28) = Mid(dt3(0).Item("サービスコード1").ToString, 2, 1)
                        .Cells(45 + 56 * (II2 - 1), 31) = Mid(dt3(0).Item("サービスコード1").ToString, 3, 1)
                        .Cells(45 + 56 * (II2 - 1), 34) = Mid(dt3(0).Item("サービスコード1").ToString, 4, 1)
                        .Cells(45 + 56 * (II2 - 1), 37) = Mid(dt3(0).Item("サービスコード1").ToString, 5, 1)
                        .Cells(45 + 56 * (II2 - 1), 40) = Right(dt3(0).Item("サービスコード1").ToString, 1)
                    End If

                    ' The same split for サービスコード2 to 4, on rows 46 to 48 of each section (102 to
                    ' 104 and 158 to 160 for the later sections).
                    If Not IsDBNull(dt3(0).Item("サービスコード2").ToString) Then
                        .Cells(46 + 56 * (II2 - 1), 25) = Left(dt3(0).Item("サービスコード2").ToString, 1)
                        .Cells(46 + 56 * (II2 - 1), 28) = Mid(dt3(0).Item("サービスコード2").ToString, 2, 1)
                        .Cells(46 + 56 * (II2 - 1), 31) = Mid(dt3(0).Item("サービスコード2").ToString, 3, 1)
                        .Cells(46 + 56 * (II2 - 1), 34) = Mid(dt3(0).Item("サービスコード2").ToString, 4, 1)
                        .Cells(46 + 56 * (II2 - 1), 37) = Mid(dt3(0).Item("サービスコード2").ToString, 5, 1)
                        .Cells(46 + 56 * (II2 - 1), 40) = Right(dt3(0).Item("サービスコード2").ToString, 1)
                    End If

                    If Not IsDBNull(dt3(0).Item("サービスコード3").ToString) Then
                        .Cells(47 + 56 * (II2 - 1), 25) = Left(dt3(0).Item("サービスコード3").ToString, 1)
                        .Cells(47 + 56 * (II2 - 1), 28) = Mid(dt3(0).Item("サービスコード3").ToString, 2, 1)
                        .Cells(47 + 56 * (II2 - 1), 31) = Mid(dt3(0).Item("サービスコード3").ToString, 3, 1)
                        .Cells(47 + 56 * (II2 - 1), 34) = Mid(dt3(0).Item("サービスコード3").ToString, 4, 1)
                        .Cells(47 + 56 * (II2 - 1), 37) = Mid(dt3(0).Item("サービスコード3").ToString, 5, 1)
                        .Cells(47 + 56 * (II2 - 1), 40) = Right(dt3(0).Item("サービスコード3").ToString, 1)
                    End If

                    If Not IsDBNull(dt3(0).Item("サービスコード4").ToString) Then
                        .Cells(48 + 56 * (II2 - 1), 25) = Left(dt3(0).Item("サービスコード4").ToString, 1)
                        .Cells(48 + 56 * (II2 - 1), 28) = Mid(dt3(0).Item("サービスコード4").ToString, 2, 1)
                        .Cells(48 + 56 * (II2 - 1), 31) = Mid(dt3(0).Item("サービスコード4").ToString, 3, 1)
                        .Cells(48 + 56 * (II2 - 1), 34) = Mid(dt3(0).Item("サービスコード4").ToString, 4, 1)
                        .Cells(48 + 56 * (II2 - 1), 37) = Mid(dt3(0).Item("サービスコード4").ToString, 5, 1)
                        .Cells(48 + 56 * (II2 - 1), 40) = Right(dt3(0).Item("サービスコード4").ToString, 1)
                    End If
                Next


            End With

            ' Alerts are switched off so SaveAs to the path the workbook came from replaces the
            ' file without an overwrite prompt.
            ExcelApp7.DisplayAlerts = False
            ' Version is a string such as "12.0" and is compared as a number here. Below 12
            ' nothing is saved.
            If ExcelApp7.Version >= 12 Then
                ' The saved name repeats the pattern used to open the source file, with the same 氏名
                ' and 実施年月 parts, in Documents. If either form's text changes between open and save,
                ' the names no longer match.
                xSFile7 = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
                ' SpecialFolder.Personal, used to open the file, and MyDocuments are the same enum
                ' value. So while the form's text is unchanged, xSFile7 equals FileName7 and
                ' SaveAs writes over the source file. ActiveWorkbook is the book opened above,
                ' since Open makes it active.
                ExcelApp7.ActiveWorkbook.SaveAs(xSFile7)
                提供サービス_実績フォロー.Cursor = Cursors.Default   'なぜか２回目が動かない
                ' This close runs after SaveAs, so SaveChanges:=True writes to the Documents file
                ' again.
                ExcelApp7.ActiveWorkbook.Close(SaveChanges:=True)

            End If

            ' This line restores alerts only on the normal path; an exception skips it, and
            ' Finally turns alerts off again before quitting either way.
            ExcelApp7.DisplayAlerts = True
        Catch outpuExp1 As Exception
            ' Every exception in the Try lands here, including a missing source file, a database
            ' error or an empty query result. Each shows its own exception message and leaves the
            ' sub.
            MsgBox(outpuExp1.Message)
            ' Exit Sub inside Catch still runs the Finally block, so the connection and Excel are
            ' released after the message is dismissed.
            Exit Sub
        Finally
            ' The connection is closed whether or not the query succeeded; the Nothing test covers
            ' failures that occur before it is created, such as the workbook failing to open.
            If cn3 IsNot Nothing Then cn3.Close()
            If ExcelApp7 IsNot Nothing Then
                ' With alerts off, Quit closes any workbook still open with changes, such as when
                ' Version is below 12 or an exception skipped the save, without a save prompt, so
                ' those changes are discarded.
                ExcelApp7.DisplayAlerts = False
                ExcelApp7.Quit()
                ' MRComObject is called after Quit, with the Application object only.
                MRComObject(ExcelApp7)
            End If
        End Try

    End Sub


End Module
