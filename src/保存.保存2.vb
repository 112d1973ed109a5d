' Synchronises the care-record table in a Jet database with the service rows on the 提供サービス_実績フォロー
' form and the recipient settings on the 利用者登録 form. It takes no parameters and reads both forms'
' controls directly, so both forms must be loaded and filled in before the call. For each grid row
' it looks the record up, then either inserts it through the form's typed dataset and table
' adapter or overwrites it with an OleDb UPDATE, and then reads it back. When the read-back finds
' the record, it loads the limit rows for all seven care levels and writes the certification
' period and one limit amount onto the recipient's records.
Imports System.Data.OleDb

Partial Module 保存

    ''' <summary>
    ''' For each service row of the month in the grid, this adds a 介護記録マスタ record when none exists
    ''' for that code, month and 整理番号, and updates the existing one otherwise. Then it writes the care
    ''' level's limit and the certification period to the recipient's records (cmd入力 calls it after
    ''' saving a line).
    ''' </summary>
    Public Sub 保存2()
        ' The adapters below all share this connection. OleDbDataAdapter.Fill opens a closed
        ' connection itself and closes it again, so this one is never opened explicitly. The
        ' UPDATE statements each create their own connection instead.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da提供 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (共通項目.氏名) = ? AND (介護記録マスタ.実施年月)=?", con)
        da提供.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        da提供.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt提供 As New DataTable
        da提供.Fill(dt提供)

            Dim row As Integer = 0
            ' The loop stops at RowCount - 2, so the last grid row is never processed; when the
            ' grid allows adding rows, that row is the blank entry row. Each pass runs its own
            ' lookup, write, read-back and limit update for one row.
            For row = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 2

                ' Tests whether this row already has a record. The code comes from column index 2
                ' of the grid row and the month from the month combo box. The number is spliced in
                ' through Val, which yields 0 for text that does not start with digits, so such
                ' text matches only records numbered 0.
                Dim da同一項目 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ " _
                                                        & "Where サービスコード=? And 実施年月=? AND 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
                ' OleDb binds ? markers by position, not by name, so these two AddWithValue calls
                ' must stay in the order of サービスコード and 実施年月 in the WHERE clause.
                da同一項目.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(row).Cells(2).Value))
                da同一項目.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                Dim dt同一項目 As New DataTable
                da同一項目.Fill(dt同一項目)

                ' No record exists for this code, month and number, so a new typed row is built,
                ' filled and saved through the form's table adapter.
                If dt同一項目.Rows.Count = 0 Then

                    ' New介護記録マスタRow creates a detached row with the table's schema. It reaches the
                    ' database only after the Add and Update calls at the end of this Try.
                    Dim newRow As 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタRow = 提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.New介護記録マスタRow
                    Try

                        ' CInt throws on text that is not numeric. The exception lands in the
                        ' catch below, which ends the whole method and leaves the later grid rows
                        ' unprocessed.
                        newRow.整理番号 = CInt(提供サービス_実績フォロー.txt整理番号.Text)
                        newRow.サービスコード = CStr(提供サービス_実績フォロー.DataGridView2.Rows(row).Cells(2).Value)
                        newRow.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text

                        ' Every flag column of the new record starts as False. The UPDATE branch
                        ' fills the same columns from the 利用者登録 option buttons instead.
                        newRow.入院有 = False
                        newRow.入院無 = False
                        newRow.緊急時診療有 = False
                        newRow.緊急時診療無 = False
                        newRow.申請中 = False
                        newRow.低所得者対策 = False

                        newRow.特定診療有 = False
                        newRow.特定診療無 = False
                        Dim router As Integer = 0
                        For router = 0 To dt同一項目.Rows.Count - 1


                            If 利用者登録.cbo認定1.Text = "認定済" Then
                                newRow.認定要否1 = "認定済"
                            End If
                            If 利用者登録.cbo認定2.Text = "申請中" Then
                                newRow.認定要否2 = "申請中"
                            End If

                            If 利用者登録.opt特定診療有.Checked = True Then
                                newRow.特定診療有 = True
                            End If

                            If 利用者登録.opt特定診療無.Checked = True Then
                                newRow.特定診療無 = True
                            End If

                        Next
                        提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.Add介護記録マスタRow(newRow)
                        提供サービス_実績フォロー.介護記録マスタTableAdapter.Update(提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)
                    Catch x As Exception
                        ' An insert failure shows the exception text under the form's caption and
                        ' leaves the method at once. Records already written for earlier grid rows
                        ' stay in the database, because each Update call has already sent its row.
                        MsgBox(x.Message, MsgBoxStyle.OkOnly, 提供サービス_実績フォロー.Text)
                        Exit Sub
                    End Try

                Else

                    ' The record already exists, so it is overwritten with a hand-built UPDATE on
                    ' a separate connection. That connection is opened here and disposed in
                    ' Finally whether or not the statement succeeds.
                    Dim connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim rowEXCIndex As Integer = 提供サービス_実績フォロー.DataGridView1.CurrentCell.RowIndex
                        Dim command As System.Data.OleDb.OleDbCommand = connection.CreateCommand
                        connection.Open()

                        ' The four treatment flags take the checked state of the 利用者登録 option
                        ' buttons, written as the text True or False inside quotes, while 入院有,
                        ' 入院無, 申請中 and 低所得者対策 are reset to False. 認定要否1 becomes 認定済 when that
                        ' combo box says so and 申請中 otherwise. The WHERE clause matches on code
                        ' and number alone, so every record with this code for the recipient,
                        ' whatever its month, receives these values.
                        command.CommandText = "UPDATE 介護記録マスタ SET " &
                            "サービスコード =?, " &
                            "実施年月=?, " &
                            "入院有=False , " &
                            "入院無=False , " &
                            "緊急時診療有='" & IIf(利用者登録.opt緊急時施設治療有.Checked = True, True, False) & "', " &
                            "緊急時診療無='" & IIf(利用者登録.opt緊急時施設治療無.Checked = True, True, False) & "', " &
                            "特定診療有='" & IIf(利用者登録.opt特定診療有.Checked = True, True, False) & "', " &
                            "特定診療無='" & IIf(利用者登録.opt特定診療無.Checked = True, True, False) & "', " &
                            "申請中=False, " &
                            "認定要否1='" & IIf(利用者登録.cbo認定1.Text = "認定済", "認定済", "申請中") & "' , " &
                            "認定要否2='" & IIf(利用者登録.cbo認定2.Text = "申請中", "申請中", "") & "', " &
                            "低所得者対策=False  " &
                            "WHERE サービスコード =? AND 整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' The three positional parameters fill the ? markers in text order: the
                        ' code, then the month from the 利用者登録 form's combo box rather than this
                        ' form's, then the code again for the WHERE clause.
                        command.Parameters.AddWithValue("?", Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(row).Cells(2).Value))
                        command.Parameters.AddWithValue("?", 利用者登録.cbo実施年月.Text)
                        command.Parameters.AddWithValue("?", Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(row).Cells(2).Value))

                        command.ExecuteNonQuery()
                    Catch ex As Exception
                        ' Unlike the insert branch, a failed update only reports the error. The
                        ' remaining steps for this row and all later rows still run.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        If Not connection Is Nothing Then
                            connection.Dispose()
                        End If
                    End Try
                End If

                提供サービス_実績フォロー.DataGridView2.Refresh()

                ' Reads the record back for this month, code and number after the write. The limit
                ' step below runs only if a matching record is found.
                Dim da選択項目 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ " &
                                                        "Where 介護記録マスタ.実施年月=? And サービスコード=? And 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録マスタ.サービスコード;", con)
                ' The month comes first and the code second here, matching the marker order in
                ' this query, which is the reverse of the existence check above.
                da選択項目.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                da選択項目.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(row).Cells(2).Value))
                Dim dt提供項目 As New DataTable
                da選択項目.Fill(dt提供項目)

                ' Each of these seven tables is filtered by one 介護区分 text. All seven are filled
                ' again on every pass of the loop, and the code below reads only row 0 of each.
                Dim da区分支給限度基準額要1 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要支援1'", con)
                Dim dt区分支給限度基準額1 As New DataTable
                da区分支給限度基準額要1.Fill(dt区分支給限度基準額1)

                Dim da区分支給限度基準額要2 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要支援2'", con)
                Dim dt区分支給限度基準額2 As New DataTable
                da区分支給限度基準額要2.Fill(dt区分支給限度基準額2)

                Dim da区分支給限度基準額要介護1 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護1'", con)
                Dim dt区分支給限度基準額要介護1 As New DataTable
                da区分支給限度基準額要介護1.Fill(dt区分支給限度基準額要介護1)


                Dim da区分支給限度基準額要介護2 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護2'", con)
                Dim dt区分支給限度基準額要介護2 As New DataTable
                da区分支給限度基準額要介護2.Fill(dt区分支給限度基準額要介護2)

                Dim da区分支給限度基準額要介護3 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護3'", con)
                Dim dt区分支給限度基準額要介護3 As New DataTable
                da区分支給限度基準額要介護3.Fill(dt区分支給限度基準額要介護3)

                Dim da区分支給限度基準額要介護4 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護4'", con)
                Dim dt区分支給限度基準額要介護4 As New DataTable
                da区分支給限度基準額要介護4.Fill(dt区分支給限度基準額要介護4)

                Dim da区分支給限度基準額要介護5 As New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護5'", con)
                Dim dt要介護5 As New DataTable
                da区分支給限度基準額要介護5.Fill(dt要介護5)


                ' Two switches choose among four branches. The care type decides which limit
                ' column is read and which record column receives it: 外部サービス利用型の限度額 goes into
                ' 指定居宅特定施設入居者生活介護費 for 特定施設入居者生活介護, and 区分支給限度基準額 goes into 区分支給限度基準額 otherwise.
                ' rdb予防給付 selects the 要支援 tables over the 要介護 ones.
                If (dt提供項目.Rows.Count <> 0) Then

                    If 利用者登録.cbo介護の種類.Text = "特定施設入居者生活介護" Then

                        If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then


                            ' Each limit branch opens its own connection and disposes it in
                            ' Finally. A failure is reported, and the loop carries on with the
                            ' next grid row.
                            Dim connection2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try
                                Dim command2 As System.Data.OleDb.OleDbCommand = connection2.CreateCommand
                                connection2.Open()

                                ' Each period date is cut from the certification text: characters
                                ' 2–3 plus 1988 give the year, characters 5–6 the month and the
                                ' last two the day. For text whose characters 2–3 are 27, 5–6 are
                                ' 04 and last two are 01, the year is 27 + 1988 = 2015, and
                                ' DateSerial gives 1 April 2015, which is then written as text
                                ' inside quotes. IIf evaluates all its arguments, so both 要支援
                                ' tables must hold a row, or indexing row 0 throws into the catch.
                                command2.CommandText = "UPDATE 介護記録マスタ SET " &
                                    "限度額適用期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                    "限度額適用期間終了 ='" & DateSerial((Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                            "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要支援1", dt区分支給限度基準額1.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要支援2", dt区分支給限度基準額2.AsEnumerable()(0)("外部サービス利用型の限度額"), "")) & "' " &
                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                                command2.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            Finally

                                If Not connection2 Is Nothing Then
                                    connection2.Dispose()
                                End If

                            End Try
                        Else


                            Dim connection3 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try
                                Dim command3 As System.Data.OleDb.OleDbCommand = connection3.CreateCommand
                                connection3.Open()

                                ' The dates are the same as in the 予防給付 branch; here the amount is
                                ' picked from the five 要介護 tables by the 介護区分 combo box. IIf
                                ' evaluates every nested argument, so all five tables need a row 0
                                ' even though only one value is used. For 要介護3, the third table's
                                ' 外部サービス利用型の限度額 is written.
                                command3.CommandText = "UPDATE 介護記録マスタ SET " &
                                    "限度額適用期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                    "限度額適用期間終了 ='" & DateSerial((Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                            "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要介護1", dt区分支給限度基準額要介護1.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護2", dt区分支給限度基準額要介護2.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護3", dt区分支給限度基準額要介護3.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護4", dt区分支給限度基準額要介護4.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護5", dt要介護5.AsEnumerable()(0)("外部サービス利用型の限度額"), ""))))) & "' " &
                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                                command3.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            Finally
                                If Not connection3 Is Nothing Then
                                    connection3.Dispose()
                                End If
                            End Try

                        End If

                    Else

                        ' For other care types, the same choice between 要支援 and 要介護 tables
                        ' applies, but the standard 区分支給限度基準額 column is read and written.
                        If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then


                            Dim connection2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try
                                Dim command2 As System.Data.OleDb.OleDbCommand = connection2.CreateCommand
                                connection2.Open()

                                ' Writes the same dates as the other branches and, for 要支援1 or
                                ' 要支援2, that level's 区分支給限度基準額. The WHERE clause matches by 整理番号
                                ' only, so every record of the recipient, in every month and for
                                ' every code, receives the same dates and amount.
                                command2.CommandText = "UPDATE 介護記録マスタ SET " &
                                    "限度額適用期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                    "限度額適用期間終了 ='" & DateSerial((Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                            "区分支給限度基準額 ='" & IIf(利用者登録.cbo介護区分.Text = "要支援1", dt区分支給限度基準額1.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要支援2", dt区分支給限度基準額2.AsEnumerable()(0)("区分支給限度基準額"), "")) & "' " &
                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                                command2.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            Finally

                                If Not connection2 Is Nothing Then
                                    connection2.Dispose()
                                End If

                            End Try
                        Else


                            Dim connection3 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try
                                Dim command3 As System.Data.OleDb.OleDbCommand = connection3.CreateCommand
                                connection3.Open()

                                ' In this 要介護 counterpart, the 介護区分 text selects among the five
                                ' tables through nested IIf. Each table is indexed at row 0
                                ' whether or not its value is chosen.
                                command3.CommandText = "UPDATE 介護記録マスタ SET " &
                                    "限度額適用期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                    "限度額適用期間終了 ='" & DateSerial((Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                                     "限度額管理期間開始='" & DateSerial((Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " &
                            "区分支給限度基準額 ='" & IIf(利用者登録.cbo介護区分.Text = "要介護1", dt区分支給限度基準額要介護1.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護2", dt区分支給限度基準額要介護2.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護3", dt区分支給限度基準額要介護3.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護4", dt区分支給限度基準額要介護4.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護5", dt要介護5.AsEnumerable()(0)("区分支給限度基準額"), ""))))) & "' " &
                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                                command3.ExecuteNonQuery()
                            Catch ex As Exception
                                ' The error is reported and not rethrown. The next grid row
                                ' repeats all seven limit lookups and issues the same UPDATE
                                ' against the same 整理番号.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            Finally
                                If Not connection3 Is Nothing Then
                                    connection3.Dispose()
                                End If
                            End Try

                        End If


                    End If

                End If

            Next


    End Sub

End Module
