' Saves the care-management summary row for a user's service month when the service code begins
' with AF, taking the amounts from the first matching 様式第七の三 row. 新規保存 inserts a row only when
' none exists yet for that month and 被保険者番号. 更新保存 rewrites an existing row only when one does
' exist. Both read their inputs from the open forms 提供サービス_実績フォロー and 利用者登録. Both look up rows by
' the same two keys, so the service month has to be derived identically in each.
Imports System.Data.OleDb

Module 介護予防_日常生活支援総合事業_介護予防ケアマネジメント_集計情報保存

    ''' <summary>
    ''' Inserts a new summary row through 利用者登録's typed DataSet and TableAdapter, and only when the
    ''' month has no row yet and a 様式第七の三 row exists.
    ''' </summary>
    Public Sub 新規保存()


        Dim cn As New System.Data.OleDb.OleDbConnection(
          "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Codes not matching AF* leave both procedures doing nothing at all.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            ' OleDb binds ? placeholders by position and ignores the parameter names, so the
            ' AddWithValue calls must follow the placeholder order.
            Dim oleDa介護実績情報 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' The month key is built from characters 2–3 of cbo実施年月 as a number plus 1988,
            ' followed by its last two characters. For example, "27" and "04" give 2015 & "04" =
            ' "201504".
            oleDa介護実績情報.SelectCommand.Parameters.AddWithValue("サービス提供年月", (CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDa介護実績情報.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dt介護実績情報 As New DataTable()
            oleDa介護実績情報.Fill(dt介護実績情報)

            ' Val reads only the leading numeric part of 整理番号, so the filter compares against a
            ' number. Text with no leading digits yields 0.
            Dim oleDa予防実績情報 As New OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt予防実績情報 As New DataTable()
            oleDa予防実績情報.Fill(dt予防実績情報)

            ' An existing row for this month and 被保険者番号 means nothing is inserted here; changing
            ' it is left to 更新保存.
            If dt介護実績情報.Rows.Count = 0 Then

                ' Only Rows(0) of 様式第七の三 is used, even if several rows share the 整理番号.
                If 0 < dt予防実績情報.Rows.Count Then

                    With 利用者登録

                        ' The new row is detached until the Add call below, so a failure before
                        ' that leaves the DataSet table unchanged.
                        Dim NEW集計予祢 = .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.New介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row


                        Try


                            ' These fixed identifier and record-type values are the same ones 更新保存
                            ' writes in its first UPDATE.
                            NEW集計予祢.交換情報識別番号 = 8171

                            NEW集計予祢.レコード種別コード = "10"

                            ' This reads 利用者登録's own cbo実施年月, not the combo used in the lookup
                            ' above. The check at the top matches this row only if both combos
                            ' hold the same month.
                            NEW集計予祢.サービス提供年月 = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & Right(.cbo実施年月.Text, 2)
                            NEW集計予祢.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            NEW集計予祢.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            NEW集計予祢.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)

                            ' DBNull.ToString gives "", so a 様式第七の三 row without units saves only
                            ' the header fields.
                            If dt予防実績情報.Rows(0).Item("サービス単位数合計事業分").ToString <> "" Then
                                NEW集計予祢.サービス種類コード = "AF"
                                NEW集計予祢.保険単位数合計 = dt予防実績情報.Rows(0).Item("サービス単位数合計事業分").ToString
                                NEW集計予祢.保険単位数単価 = dt予防実績情報.Rows(0).Item("単位数単価事業分").ToString
                                NEW集計予祢.保険請求額 = dt予防実績情報.Rows(0).Item("事業費請求額事業分").ToString
                                NEW集計予祢.公費1単位数合計 = dt予防実績情報.Rows(0).Item("サービス単位数号家公費分").ToString
                                NEW集計予祢.公費1請求額 = dt予防実績情報.Rows(0).Item("事業費請求額公費分").ToString
                            End If

                            ' Add marks the row as Added, and Update then sends it as an INSERT
                            ' through the TableAdapter's commands.
                            .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row(NEW集計予祢)

                            .介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報)
                        Catch ex As Exception

                            ' If Update fails, the row stays in the DataSet in the Added state.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try


                    End With


                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Overwrites an existing summary row with two UPDATE statements. The header fields are always
    ''' rewritten; the amount fields are rewritten only when the 様式第七の三 row has a unit total.
    ''' </summary>
    Public Sub 更新保存()

        Dim cn As New System.Data.OleDb.OleDbConnection(
          "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            Dim oleDa介護実績情報 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            oleDa介護実績情報.SelectCommand.Parameters.AddWithValue("サービス提供年月", (CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDa介護実績情報.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dt介護実績情報 As New DataTable()
            oleDa介護実績情報.Fill(dt介護実績情報)

            Dim oleDa予防実績情報 As New OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)


            Dim dt予防実績情報 As New DataTable()
            oleDa予防実績情報.Fill(dt予防実績情報)


            ' Without an existing row, the UPDATE statements would match nothing, so the procedure
            ' skips them.
            If 0 < dt介護実績情報.Rows.Count Then

                If 0 < dt予防実績情報.Rows.Count Then

                    With 利用者登録


                        ' ExecuteNonQuery needs an open connection, unlike Fill, so cn2 is opened
                        ' explicitly. Using closes it even when an exception is thrown.
                        Using cn2 As New OleDbConnection(
                            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                            Try

                                Dim cmd2 = cn2.CreateCommand

                                cn2.Open()

                                ' The month is computed once so that the SET and WHERE values are
                                ' the same string.
                                Dim 提供年月 As String = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)

                                ' 被保険者番号 and サービス提供年月 are set to the same values the WHERE clause
                                ' matches on, so the row's keys stay unchanged.
                                cmd2.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報" &
                                                                " SET" &
                                                                " " & "被保険者番号" & " = ?, " &
                                                                "交換情報識別番号 ='8171', " &
                                                                "レコード種別コード = '10', " &
                                                                "サービス提供年月 = ?, " &
                                                                "事業所番号 = ?, " &
                                                                "証記載保険者番号 = ? " &
                                                                "WHERE 被保険者番号 = ? AND サービス提供年月 = ?"
                                ' The command object is reused for both statements, so the
                                ' parameters from the previous statement must be removed first.
                                cmd2.Parameters.Clear()
                                cmd2.Parameters.AddWithValue("被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                cmd2.Parameters.AddWithValue("サービス提供年月", 提供年月)
                                cmd2.Parameters.AddWithValue("事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                cmd2.Parameters.AddWithValue("証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                ' These last two parameters fill the two WHERE placeholders, which
                                ' come after the four SET placeholders.
                                cmd2.Parameters.AddWithValue("条件被保険者番号", .txt被保険者番号.Text)
                                cmd2.Parameters.AddWithValue("条件サービス提供年月", 提供年月)
                                ' Each ExecuteNonQuery takes effect on its own. A failure in the
                                ' second statement leaves this first update in place.
                                cmd2.ExecuteNonQuery()

                                ' As in 新規保存, the amounts are written when the 様式第七の三 row has units;
                                ' 保険利用者負担額 is left unchanged.
                                If dt予防実績情報.Rows(0).Item("サービス単位数合計事業分").ToString <> "" Then
                                    ' The service code is written as a literal, so it needs no
                                    ' parameter. The next seven parameters must follow this
                                    ' placeholder order.
                                    cmd2.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報" &
                                                                    " SET" &
                                                                    " " & "被保険者番号" & " = ?, " &
                                                                    "サービス種類コード ='" & "AF" & "', " &
                                                                    "保険単位数合計 =?, " &
                                                                    "保険単位数単価 =?, " &
                                                                    "保険請求額 =?, " &
                                                                    "公費1単位数合計 =?, " &
                                                                    "公費1請求額 =? " &
                                                                    "WHERE 被保険者番号 = ? AND サービス提供年月 = ?"
                                    cmd2.Parameters.Clear()
                                    cmd2.Parameters.AddWithValue("被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    ' A DBNull column gives an empty string through ToString, so
                                    ' every amount is sent as a string value.
                                    cmd2.Parameters.AddWithValue("保険単位数合計", IIf(dt予防実績情報.Rows(0).Item("サービス単位数合計事業分").ToString = "", "", dt予防実績情報.Rows(0).Item("サービス単位数合計事業分").ToString))
                                    cmd2.Parameters.AddWithValue("保険単位数単価", IIf(dt予防実績情報.Rows(0).Item("単位数単価事業分").ToString = "", "", dt予防実績情報.Rows(0).Item("単位数単価事業分").ToString))
                                    cmd2.Parameters.AddWithValue("保険請求額", IIf(dt予防実績情報.Rows(0).Item("事業費請求額事業分").ToString = "", "", dt予防実績情報.Rows(0).Item("事業費請求額事業分").ToString))
                                    cmd2.Parameters.AddWithValue("公費1単位数合計", IIf(dt予防実績情報.Rows(0).Item("サービス単位数号家公費分").ToString = "", "", dt予防実績情報.Rows(0).Item("サービス単位数号家公費分").ToString))
                                    cmd2.Parameters.AddWithValue("公費1請求額", IIf(dt予防実績情報.Rows(0).Item("事業費請求額公費分").ToString = "", "", dt予防実績情報.Rows(0).Item("事業費請求額公費分").ToString))
                                    cmd2.Parameters.AddWithValue("条件被保険者番号", .txt被保険者番号.Text)
                                    cmd2.Parameters.AddWithValue("条件サービス提供年月", 提供年月)
                                    cmd2.ExecuteNonQuery()

                                End If

                            Catch ex As Exception
                                ' Errors from Open or from either UPDATE are shown here. Nothing
                                ' follows the Try block, so no exit is needed.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try

                        End Using

                    End With


                End If
            End If

        End If
    End Sub

End Module
