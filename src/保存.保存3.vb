' Saves the care record chosen on the 提供サービス_実績フォロー form, then fills in its limit-period and
' limit-amount columns. A parameterized lookup on person name, service code and month decides
' between two paths: inserting a new 介護記録マスタ row through the form's typed DataSet and
' TableAdapter, or overwriting the existing row with a direct OleDb UPDATE. Flag values come from
' option buttons and a combo box on the 利用者登録 form. Afterwards it reloads that person's records
' for the month and reads the 区分支給限度基準額 row for each care level. It then writes the certification
' dates and one limit amount back to the table.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Partial Module 保存

    Public Sub 保存3()

        ' Only the data adapters use this connection. Fill opens it when it is closed and closes
        ' it again, so it is never opened here. Each update below uses its own connection inside a
        ' Using block instead.
        Dim cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim ad As OleDbDataAdapter
        Dim dt As DataTable
        ' There is one adapter and table per care level, filled the same way further down. The
        ' update statements read only the first row of each table.
        Dim ad区分支給限度基準額要支援1 As OleDbDataAdapter
        Dim dt区分支給限度基準額要支援1 As DataTable
        Dim ad区分支給限度基準額要支援2 As OleDbDataAdapter
        Dim dt区分支給限度基準額要支援2 As DataTable
        Dim ad区分支給限度基準額要介護1 As OleDbDataAdapter
        Dim dt区分支給限度基準額要介護1 As DataTable
        Dim ad区分支給限度基準額要介護2 As OleDbDataAdapter
        Dim dt区分支給限度基準額要介護2 As DataTable
        Dim ad区分支給限度基準額要介護3 As OleDbDataAdapter
        Dim dt区分支給限度基準額要介護3 As DataTable
        Dim ad区分支給限度基準額要介護4 As OleDbDataAdapter
        Dim dt区分支給限度基準額要介護4 As DataTable
        Dim ad区分支給限度基準額要介護5 As OleDbDataAdapter
        Dim dt区分支給限度基準額要介護5 As DataTable

        ' The join lets the form's displayed name select records keyed by 整理番号. Parameters bind by
        ' position: name, then service code, then month.
        ad = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " &
                                  "Where (共通項目.氏名) = ? And サービスコード=? AND (介護記録マスタ.実施年月)=?", cn)
        ad.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        ad.SelectCommand.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
        ad.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ad.Fill(dt)
        ' No match means this service code has no record for the month yet, so a new row is added.
        ' Otherwise the existing record is overwritten.
        If dt.Rows.Count = 0 Then

            ' The row is built in the form's own DataSet. After Add, the Update call sends it to
            ' the database as an INSERT, and the row stays in the form's table.
            Dim 利用者登録Row As 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタRow
            利用者登録Row = 提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.New介護記録マスタRow

            ' An error while filling the row, not only one raised during Update, lands in the
            ' Catch below.
            Try

                利用者登録Row.整理番号 = 提供サービス_実績フォロー.txt整理番号.Text                     '整理番号
                利用者登録Row.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text                     '実施年月
                利用者登録Row.サービスコード = 提供サービス_実績フォロー.cboサービスコード.Text         'サービスコード
                利用者登録Row.入院有 = False    '入院
                利用者登録Row.入院無 = False
                利用者登録Row.緊急時診療有 = IIf(利用者登録.opt緊急時施設治療有.Checked = True, True, False)  '緊急時施設診療
                利用者登録Row.緊急時診療無 = IIf(利用者登録.opt緊急時施設治療無.Checked = True, True, False)
                利用者登録Row.申請中 = False    '申請中
                利用者登録Row.低所得者対策 = False             '低所得段階
                利用者登録Row.認定要否1 = IIf(利用者登録.cbo認定1.Text = "認定済", "認定済", "")         '認定済
                利用者登録Row.認定要否2 = IIf(利用者登録.cbo認定1.Text = "申請中", "申請中", "")         '申請中(2か所目に、申請中がはいる）
                利用者登録Row.特定診療有 = IIf(利用者登録.opt特定診療有.Checked = True, True, False)
                利用者登録Row.特定診療無 = IIf(利用者登録.opt特定診療無.Checked = True, True, False)

                提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.Add介護記録マスタRow(利用者登録Row)
                提供サービス_実績フォロー.介護記録マスタTableAdapter.Update(提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)

            Catch EX As Exception
                ' Exit Sub skips all the limit updates below. A failed UPDATE in the other branch
                ' behaves differently: it only shows a message and carries on.
                MsgBox(EX.Message, , 提供サービス_実績フォロー.Text)
                Exit Sub
            End Try
        Else

            ' The WHERE clause matches on 整理番号, service code and month, so only the matched
            ' record gets these values.
            Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim cm2 = cn2.CreateCommand()
                    cn2.Open()

                    ' Booleans are concatenated as text, so the flag columns receive quoted 'True'
                    ' or 'False' strings. 整理番号 goes through Val, which reads leading digits and
                    ' gives 0 for non-numeric text. So "0012" is compared as 12.
                    cm2.CommandText = "UPDATE 介護記録マスタ SET サービスコード = ?, " &
                                                              "実施年月 = ?, " &
                                                              "入院有 ='" & CStr(False) & "', " &
                                                              "入院無 ='" & CStr(False) & "', " &
                                                              "緊急時診療有 ='" & IIf(利用者登録.opt緊急時施設治療有.Checked = True, True, False) & "', " &
                                                              "緊急時診療無 ='" & IIf(利用者登録.opt緊急時施設治療無.Checked = True, True, False) & "',  " &
                                                              "申請中 ='" & CStr(False) & "', " &
                                                              "低所得者対策 ='" & CStr(False) & "', " &
                                                              "認定要否1 ='" & IIf(利用者登録.cbo認定1.Text = "認定済", "認定済", "") & "', " &
                                                              "認定要否2 ='" & IIf(利用者登録.cbo認定1.Text = "申請中", "申請中", "") & "', " &
                                                              "特定診療有 ='" & IIf(利用者登録.opt特定診療有.Checked = True, True, False) & "', " &
                                                              "特定診療無 ='" & IIf(利用者登録.opt特定診療無.Checked = True, True, False) & "' " &
                                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " AND サービスコード = ? AND 実施年月 = ?"
                    ' OleDb binds ? placeholders by position, not by name. These four values fill
                    ' the four placeholders, in this order. Every other value is written into
                    ' the SQL text.
                    cm2.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
                    cm2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cm2.Parameters.AddWithValue("@条件サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
                    cm2.Parameters.AddWithValue("@条件実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    ' The affected-row count is not examined. If the WHERE clause matches nothing,
                    ' no row changes and no message appears.
                    cm2.ExecuteNonQuery()

                Catch ex As Exception

                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                End Try

            End Using

        End If

        ' This is the same join without the service code filter. So dt now holds every record of
        ' this person for the month, including a row just inserted. Its row count sets how many
        ' times the loop below runs.
        ad = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (共通項目.氏名) = ? And (介護記録マスタ.実施年月)=?", cn)
        ad.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        ad.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ad.Fill(dt)

        ' Each care level is read with its own query. Every one of these tables needs at least one
        ' row, or the (0) element access in the updates fails.
        ad区分支給限度基準額要支援1 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要支援1'", cn)
        dt区分支給限度基準額要支援1 = New DataTable
        ad区分支給限度基準額要支援1.Fill(dt区分支給限度基準額要支援1)
        ad区分支給限度基準額要支援2 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要支援2'", cn)
        dt区分支給限度基準額要支援2 = New DataTable
        ad区分支給限度基準額要支援2.Fill(dt区分支給限度基準額要支援2)

        ad区分支給限度基準額要介護1 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護1'", cn)
        dt区分支給限度基準額要介護1 = New DataTable
        ad区分支給限度基準額要介護1.Fill(dt区分支給限度基準額要介護1)
        ad区分支給限度基準額要介護2 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護2'", cn)
        dt区分支給限度基準額要介護2 = New DataTable
        ad区分支給限度基準額要介護2.Fill(dt区分支給限度基準額要介護2)
        ad区分支給限度基準額要介護3 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護3'", cn)
        dt区分支給限度基準額要介護3 = New DataTable
        ad区分支給限度基準額要介護3.Fill(dt区分支給限度基準額要介護3)
        ad区分支給限度基準額要介護4 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護4'", cn)
        dt区分支給限度基準額要介護4 = New DataTable
        ad区分支給限度基準額要介護4.Fill(dt区分支給限度基準額要介護4)
        ad区分支給限度基準額要介護5 = New OleDbDataAdapter("SELECT * FROM 区分支給限度基準額 WHERE 介護区分='要介護5'", cn)
        dt区分支給限度基準額要介護5 = New DataTable
        ad区分支給限度基準額要介護5.Fill(dt区分支給限度基準額要介護5)

        ' The loop body never reads row i. Each pass builds and runs the same UPDATE from form
        ' values, and that UPDATE matches all records with the 整理番号 and month.
        For i = 0 To dt.Rows.Count - 1
            ' Codes starting with 33 in the text box, or with 35 in the combo, take the
            ' 外部サービス利用型の限度額 column. All other codes take the 区分支給限度基準額 column.
            If 提供サービス_実績フォロー.txtサービスコード.Text Like "33*" Or 提供サービス_実績フォロー.cboサービスコード.Text Like "35*" Then
                ' When 予防給付 is checked, only the two 要支援 levels are looked up. Otherwise the five
                ' 要介護 levels are used. A level text outside the looked-up set writes an empty
                ' string to 指定居宅特定施設入居者生活介護費.
                If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then
                    ' Every update opens a separate connection. Using closes it even when the
                    ' command throws.
                    Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cm2 = cn2.CreateCommand()
                            cn2.Open()
                            ' The date is built from fixed character positions. Characters 2-3
                            ' plus 1988 give the year, characters 5-6 give the month, and the last
                            ' two give the day. For example, "27", "04" and "01" give
                            ' DateSerial(2015, 4, 1). 限度額適用期間終了 takes the end date, read the
                            ' same way, and the two start columns the start date. Text that is
                            ' shorter or not numeric makes the conversion fail; only the message shows.
                            cm2.CommandText = "UPDATE 介護記録マスタ SET 限度額適用期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "限度額適用期間終了 ='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " & _
                                                                        "限度額管理期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要支援1", dt区分支給限度基準額要支援1.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要支援2", dt区分支給限度基準額要支援2.AsEnumerable()(0)("外部サービス利用型の限度額"), "")) & "' " & _
                                            "WHERE 整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text) & " AND 実施年月 = ?"
                            ' The month is the only positional parameter. 整理番号 is concatenated
                            ' into the text through Val, as in the first UPDATE.
                            cm2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm2.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                Else
                    Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cm2 = cn2.CreateCommand()
                            cn2.Open()
                            ' The dates are built the same way as in the 予防給付 branch. IIf
                            ' evaluates every argument, so all five 要介護 tables are indexed even
                            ' though only one level applies. An empty table raises an error that
                            ' lands in the Catch. Each Date is turned into text in the current
                            ' culture's date format before being quoted.
                            cm2.CommandText = "UPDATE 介護記録マスタ SET 限度額適用期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "限度額適用期間終了 ='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " & _
                                                                        "限度額管理期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要介護1", dt区分支給限度基準額要介護1.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護2", dt区分支給限度基準額要介護2.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護3", dt区分支給限度基準額要介護3.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護4", dt区分支給限度基準額要介護4.AsEnumerable()(0)("外部サービス利用型の限度額"), IIf(利用者登録.cbo介護区分.Text = "要介護5", dt区分支給限度基準額要介護5.AsEnumerable()(0)("外部サービス利用型の限度額"), ""))))) & "' " & _
                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " AND 実施年月 = ?"
                            cm2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm2.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End If
            Else

                ' This branch covers codes outside 33 and 35. The amount comes from the 区分支給限度基準額
                ' column instead of the external-service column.
                If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then
                    Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cm2 = cn2.CreateCommand()
                            cn2.Open()
                            ' This is the 要支援 form of the statement. Both 要支援 tables are indexed
                            ' on every run, because IIf evaluates both choices.
                            cm2.CommandText = "UPDATE 介護記録マスタ SET 限度額適用期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "限度額適用期間終了 ='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " & _
                                                                        "限度額管理期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要支援1", dt区分支給限度基準額要支援1.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要支援2", dt区分支給限度基準額要支援2.AsEnumerable()(0)("区分支給限度基準額"), "")) & "' " & _
                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " AND 実施年月 = ?"
                            cm2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm2.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                Else
                    Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cm2 = cn2.CreateCommand()
                            cn2.Open()
                            ' This is the 要介護 counterpart, nesting five IIf calls. With no
                            ' matching level, the column is set to an empty string.
                            cm2.CommandText = "UPDATE 介護記録マスタ SET 限度額適用期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "限度額適用期間終了 ='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間終了.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間終了.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間終了.Text, 2))) & "', " & _
                                                                        "限度額管理期間開始='" & DateSerial(CInt(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988), CInt(Mid(利用者登録.txt認定有効期間開始.Text, 5, 2)), CInt(Right(利用者登録.txt認定有効期間開始.Text, 2))) & "', " & _
                                                                        "指定居宅特定施設入居者生活介護費 ='" & IIf(利用者登録.cbo介護区分.Text = "要介護1", dt区分支給限度基準額要介護1.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護2", dt区分支給限度基準額要介護2.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護3", dt区分支給限度基準額要介護3.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護4", dt区分支給限度基準額要介護4.AsEnumerable()(0)("区分支給限度基準額"), IIf(利用者登録.cbo介護区分.Text = "要介護5", dt区分支給限度基準額要介護5.AsEnumerable()(0)("区分支給限度基準額"), ""))))) & "' " & _
                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " AND 実施年月 = ?"
                            cm2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm2.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The message is shown once per loop pass. A person with three records
                            ' in the month can see the same failure three times.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End If
            End If


        Next
    End Sub
End Module
