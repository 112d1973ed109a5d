' Saves entries from the 提供サービス_実績フォロー and 利用者登録 forms into the Jet database, reading control
' values straight off those forms. Each visible form gets its own section. The section first
' queries whether a row already exists for that month, then either adds a new row through the
' form's typed dataset and table adapter or runs UPDATE commands on a short-lived connection. An
' insert failure shows a message and ends the whole method. An update failure shows a message and
' lets the method go on.
Imports System.Data.OleDb

Partial Module 保存
    ''' <summary>
    ''' Each section runs only while its form is visible, so a call with both forms open saves both,
    ''' in this order.
    ''' </summary>
    Public Sub 保存1()
        ' Used only by the adapters; Fill opens this closed connection itself and closes it again,
        ' so it is never opened here.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim r11 As 介護給付費請求業務_H27FYTrialDataSet.介護記録サブRow

        If 提供サービス_実績フォロー.Visible Then
            ' OleDb binds ? placeholders by position, so the two parameters below must stay in the
            ' order 氏名, then 実施年月.
            da = New OleDbDataAdapter("SELECT 介護記録サブ.* " & _
                                 "FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                                 "WHERE ((共通項目.氏名)= ?) AND (介護記録サブ.実施年月)=?", cn)
            da.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt = New DataTable
            da.Fill(dt)

            ' An empty result means this person has no 介護記録サブ row for the month yet, so one is
            ' inserted; otherwise the existing row's 割引率 is updated.
            If dt.Rows.Count = 0 Then

                r11 = 提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ.New介護記録サブRow
                Try
                    ' The key and month for the new row come from the 利用者登録 form, while the rate
                    ' comes from this form.
                    r11.整理番号 = 利用者登録.txt整理番号.Text
                    r11.実施年月 = 利用者登録.cbo実施年月.Text
                    ' An empty combo gives 0; otherwise Val takes the leading number, so "15"
                    ' gives 15 and text with no leading digits gives 0.
                    r11.割引率 = IIf(提供サービス_実績フォロー.cbo介護報酬割引率.Text = "", 0, Val(提供サービス_実績フォロー.cbo介護報酬割引率.Text))

                    提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ.Add介護記録サブRow(r11)
                    提供サービス_実績フォロー.介護記録サブTableAdapter.Update(提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ)
                Catch ex As Exception
                    ' Exit Sub here also skips the 利用者登録 section below.
                    MsgBox(ex.Message, , 提供サービス_実績フォロー.Text)
                    Exit Sub
                End Try

            Else

                ' A separate connection is opened for the command, and Using closes it even when
                ' the update throws.
                Using cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd11 As OleDbCommand = cn1.CreateCommand
                        cn1.Open()
                        ' The row is matched by 整理番号 alone, parsed with Val, so a blank or
                        ' non-numeric box yields 0.
                        cmd11.CommandText = "UPDATE 介護記録サブ SET 割引率 ='" & _
                                              IIf(提供サービス_実績フォロー.cbo介護報酬割引率.Text = "", 0, Val(提供サービス_実績フォロー.cbo介護報酬割引率.Text)) & "' " & _
                                              "WHERE 整理番号 =" & _
                                              Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd11.ExecuteNonQuery()
                    Catch ex As Exception
                        ' After this message, execution continues to the 利用者登録 section.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If
        End If

        If 利用者登録.Visible Then

            ' The month is bound as a parameter, while 整理番号 is concatenated as a Val number.
            da = New OleDbDataAdapter("SELECT 公費給付.* " & _
                                      "FROM 公費給付 " & _
                                      "WHERE 公費給付.実施年月=? " & _
                                      "AND 整理番号=" & Val(利用者登録.txt整理番号.Text), cn)
            da.SelectCommand.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
            dt = New DataTable
            da.Fill(dt)

            ' 記録数０
            If dt.Rows.Count = 0 Then
                ' With no existing row, a row is created only when 公費給付有 is checked; otherwise
                ' nothing is written to 公費給付.
                If 利用者登録.opt公費給付有.Checked Then
                    'データセットにレコード追加
                    Dim r As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row
                    r = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.公費給付.New公費給付Row

                    'テーブルアダプターによる更新処理
                    Try
                        r.整理番号 = 利用者登録.txt整理番号.Text
                        If 利用者登録.txt公費1給付率.Text <> "" Then
                            ' Rates are stored times 100. For example, "0.9" becomes 90. An empty
                            ' box leaves the column at whatever the new row defaults to.
                            r.公費給付率1 = Val(利用者登録.txt公費1給付率.Text) * 100
                        End If
                        If 利用者登録.txt公費2給付率.Text <> "" Then
                            r.公費給付率2 = Val(利用者登録.txt公費2給付率.Text) * 100
                        End If
                        If 利用者登録.txt公費3給付率.Text <> "" Then
                            r.公費給付率3 = Val(利用者登録.txt公費3給付率.Text) * 100
                        End If


                        r.実施年月 = 利用者登録.cbo実施年月.Text
                        ' Both numbers fall back to 0 when blank. IIf returns Object, so the text
                        ' is converted on assignment to the column type.
                        r.認定証公費負担者番号 = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, 利用者登録.txt公費1負担者番号.Text)
                        r.公費受給者番号 = IIf(利用者登録.txt公費1受給者番号.Text = "", 0, 利用者登録.txt公費1受給者番号.Text)
                        ' Every service flag on a new row starts as False.
                        r.訪問介護 = False
                        r.訪問入浴介護 = False
                        r.福祉用具貸与 = False
                        r.訪問看護 = False
                        r.訪問リハ = False
                        r.通所介護 = False
                        r.通所リハ = False
                        r.居宅療養管理指導 = False
                        r.短期入所生活介護 = False
                        r.短期入所療養介護 = False
                        r.痴呆対応型共同生活介護 = False
                        r.特定施設入所者生活介護 = False
                        r.介護老人福祉施設 = False
                        r.介護老人保健施設 = False
                        r.介護療養型医療施設 = False
                        r.居宅介護支援 = False


                        利用者登録.介護給付費請求業務_H27FYTrialDataSet.公費給付.Add公費給付Row(r)
                        利用者登録.公費給付TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.公費給付)
                    Catch ex As Exception
                        MsgBox(ex.Message, , 提供サービス_実績フォロー.Text)
                        Exit Sub
                    End Try
                End If
            Else
                    ' The row exists, so each field is updated in place with one reused command.
                    Using cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cmd11 As OleDbCommand = cn1.CreateCommand
                            cn1.Open()

                            ' Each non-empty rate is its own UPDATE limited to this 整理番号 and
                            ' month. CInt throws on a blank or non-numeric 整理番号, which jumps to
                            ' the catch below and skips every later statement.
                            If 利用者登録.txt公費1給付率.Text <> "" Then
                                cmd11.CommandText = "UPDATE 公費給付 SET 公費給付率1 ='" & Val(利用者登録.txt公費1給付率.Text) * 100 & _
                                                       "' WHERE 整理番号 =? AND 実施年月 =?"
                                ' The command object is reused, so earlier parameters must be
                                ' cleared or they would bind out of position.
                                cmd11.Parameters.Clear()
                                cmd11.Parameters.AddWithValue("@整理番号", CInt(利用者登録.txt整理番号.Text))
                                cmd11.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                                cmd11.ExecuteNonQuery()
                            End If
                            If 利用者登録.txt公費2給付率.Text <> "" Then
                                cmd11.CommandText = "UPDATE 公費給付 SET 公費給付率2 ='" & Val(利用者登録.txt公費2給付率.Text) * 100 & _
                                                      "' WHERE 整理番号 =? AND 実施年月 =?"
                                cmd11.Parameters.Clear()
                                cmd11.Parameters.AddWithValue("@整理番号", CInt(利用者登録.txt整理番号.Text))
                                cmd11.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                                cmd11.ExecuteNonQuery()
                            End If

                            If 利用者登録.txt公費3給付率.Text <> "" Then
                                cmd11.CommandText = "UPDATE 公費給付 SET 公費給付率3 ='" & Val(利用者登録.txt公費3給付率.Text) * 100 & _
                                                       "' WHERE 整理番号 =? AND 実施年月 =?"
                                cmd11.Parameters.Clear()
                                cmd11.Parameters.AddWithValue("@整理番号", CInt(利用者登録.txt整理番号.Text))
                                cmd11.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                                cmd11.ExecuteNonQuery()
                            End If
                            ' The parameters are added in placeholder order: 実施年月 first, then
                            ' 整理番号 and the month's 実施年月, so other months' rows stay.
                            cmd11.CommandText = "UPDATE 公費給付 SET 実施年月 =?" & _
                                                       " WHERE 整理番号 =? AND 実施年月 =?"
                            cmd11.Parameters.Clear()
                            cmd11.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                            cmd11.Parameters.AddWithValue("@整理番号", CInt(利用者登録.txt整理番号.Text))
                            cmd11.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                            cmd11.ExecuteNonQuery()

                            ' With 公費 the two numbers are written and the 介護券 service flags are left as they are.
                            If 利用者登録.opt公費給付有.Checked Then
                                ' This text has exactly the three placeholders that the shared
                                ' parameter block below fills.
                                cmd11.CommandText = "UPDATE 公費給付 SET 認定証公費負担者番号 =?, 公費受給者番号 =? WHERE 整理番号 =?"
                            Else
                            ' Without 公費, the two numbers are written and all sixteen service
                            ' flags are reset; False is concatenated, so each is sent as the
                            ' quoted text "False".
                            cmd11.CommandText = "UPDATE 公費給付 SET 認定証公費負担者番号 =?" & _
                                                           ", 公費受給者番号 =?" & _
                                                           ", 訪問介護 ='" & False & _
                                                           "', 訪問入浴介護 ='" & False & _
                                                           "', 福祉用具貸与 ='" & False & _
                                                           "', 訪問看護 ='" & False & _
                                                           "', 訪問リハ ='" & False & _
                                                           "', 通所介護 ='" & False & _
                                                           "', 通所リハ ='" & False & _
                                                           "', 居宅療養管理指導 ='" & False & _
                                                           "', 短期入所生活介護 ='" & False & _
                                                           "', 短期入所療養介護 ='" & False & _
                                                           "', 痴呆対応型共同生活介護 ='" & False & _
                                                           "', 特定施設入所者生活介護 ='" & False & _
                                                           "', 介護老人福祉施設 ='" & False & _
                                                           "', 介護老人保健施設 ='" & False & _
                                                           "', 介護療養型医療施設 ='" & False & _
                                                           "', 居宅介護支援 ='" & False & _
                                                           "' " & _
                                                           "WHERE 整理番号 =?"
                            End If
                            ' These three parameters serve both command texts above, bound in
                            ' placeholder order: 負担者番号, 受給者番号, 整理番号.
                            cmd11.Parameters.Clear()
                            ' A blank box binds 0; otherwise the raw text is bound.
                            cmd11.Parameters.AddWithValue("@認定証公費負担者番号", IIf(利用者登録.txt公費1負担者番号.Text = "", 0, 利用者登録.txt公費1負担者番号.Text))
                            cmd11.Parameters.AddWithValue("@公費受給者番号", IIf(利用者登録.txt公費1受給者番号.Text = "", 0, 利用者登録.txt公費1受給者番号.Text))
                            cmd11.Parameters.AddWithValue("@整理番号", CInt(利用者登録.txt整理番号.Text))

                            cmd11.ExecuteNonQuery()

                        Catch ex As Exception
                            ' Any failure in the block ends the remaining updates, but the
                            ' receipt-period update below still runs.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
            End If

            ' The receipt period is saved only when neither date box holds "0"; this runs whether
            ' or not the 公費給付 insert or update happened.
            If 利用者登録.txt受給開始日.Text <> "0" And 利用者登録.txt受給中止日.Text <> "0" Then

                ' This block has no Try, so a failure to open or execute propagates to the caller.
                Using cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd11 As OleDbCommand = cn1.CreateCommand
                    cn1.Open()
                    ' The period is written only while its panel is enabled.
                    If 利用者登録.pnl受給期間.Enabled And 利用者登録.txt受給開始日.Text <> "0" Then
                        cmd11.CommandText = "UPDATE 共通項目 SET 受給開始日 =?" & _
                                                           ", 受給中止日 =?" & _
                                                           " WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                        cmd11.Parameters.AddWithValue("@受給開始日", 利用者登録.txt受給開始日.Text)
                        cmd11.Parameters.AddWithValue("@受給中止日", 利用者登録.txt受給中止日.Text)
                        cmd11.ExecuteNonQuery()
                    End If
                End Using
            End If
        End If
    End Sub
End Module
