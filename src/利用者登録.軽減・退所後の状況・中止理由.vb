' Saves parts of this registration form into the 共通項目 table of a Jet database, always addressing
' the row whose 整理番号 is the numeric value of txt整理番号. The two reduction-option handlers and the
' 退所後の状況 handler write the admission dates, the overnight-stay count and the status panels that
' are currently visible, so panel visibility decides which sections are stored. The 退所後の状況 handler
' then pushes the bound DataSet through the TableAdapter, and the 中止理由 handler rewrites all eight
' reason flags in one statement. Each handler opens its own connection to the same fixed .mdb path
' and shares only the form's controls and bound data.
Imports System.Data.OleDb
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the "no reduction" option is clicked and saves the visible sections before the
    ''' option is checked again at the end. Each UPDATE targets the row whose 整理番号 equals
    ''' Val(txt整理番号.Text). Val reads leading digits and returns 0 for empty or non-numeric text, so
    ''' "12abc" targets row 12 and "" targets row 0.
    ''' </summary>
    Private Sub opt社旗福祉法人等による軽減無_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt社旗福祉法人等による軽減無.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                      "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim cmd As OleDbCommand

        ' Every statement below sits inside this Try, so the first failing UPDATE skips the rest
        ' and shows its message. Statements that already ran stay written, because no transaction
        ' is used.
        Try
            With Me

                ' The admission dates and the overnight-stay count are written only while their
                ' panel is shown. The connection is closed and reopened before each statement.
                If .pnl入所期間.Visible = True Then

                    ' An empty box leaves the stored date unchanged. Any non-empty text is passed
                    ' as a string parameter and converted by the provider, so text it cannot
                    ' convert raises the error shown in the Catch.
                    If .txt入所日.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 入所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.Parameters.AddWithValue("入所年月日", .txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .txt退所日.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 退所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.Parameters.AddWithValue("退所年月日", .txt退所日.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    ' Unlike the two dates, an empty overnight-stay box is not skipped. The Else
                    ' branch stores 0, so clearing the box resets the column.
                    If .txt外泊日数.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 外泊日数 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.Parameters.AddWithValue("外泊日数", .txt外泊日数.Text)
                        cmd.ExecuteNonQuery()
                    Else
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 外泊日数 =0" & " WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                End If

                ' Only checked reasons are written, and only as True. A reason column that is
                ' already True stays True here even if its button is now unchecked; opt中止理由_Click
                ' is the handler that also writes False.
                If .pnl中止理由.Visible = True Then

                    If .opt非該当.Checked = True Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 非該当 = True WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt医療機関入院1.Checked = True Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 医療機関入院 = True WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If


                    If .opt介護施設1.Checked = True Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 介護保険施設 = True WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt死亡1.Checked = True Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET 死亡 = True WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                    If .optその他1.Checked = True Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        cmd = New OleDbCommand("UPDATE 共通項目 SET その他 = True WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                End If

                ' The nested IIf picks the first checked button in the listed order and yields its
                ' code from 1 to 8, or 0 when none is checked. The code is concatenated inside
                ' quotes, so the SQL reads, for example, 入所前の状況 ='3' when rdo介護老人福祉施設 is checked.
                If .pnl入所前の状況.Visible = True Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                    cn.Open()
                    cmd = New OleDbCommand("UPDATE 共通項目 SET 入所前の状況 ='" & _
                                           IIf(.rdo居宅.Checked, 1, _
                                             IIf(.rdo医療機関.Checked, 2, _
                                              IIf(.rdo介護老人福祉施設.Checked, 3, _
                                               IIf(.rdo介護老人保健施設.Checked, 4, _
                                                IIf(.rdo介護療養型医療施設.Checked, 5, _
                                                 IIf(.rdo認知症対応型共同生活介護.Checked, 6, _
                                                  IIf(.rdo特定施設入居者生活介護.Checked, 7, _
                                                   IIf(.rdoその他.Checked, 8, 0)))))))) & _
                                           "' WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                    cmd.ExecuteNonQuery()
                End If

                ' Same coding as the panel above, with the 退所後の状況 buttons mapped to 1–8 and 0 when
                ' none is checked. For example, opt死亡2 checked gives 退所後の状況 ='4'.
                If .pnl退所後の状況.Visible = True Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                    cn.Open()
                    cmd = New OleDbCommand("UPDATE 共通項目 SET 退所後の状況 ='" & _
                                           IIf(.opt居宅.Checked, 1, _
                                             IIf(.opt介護施設2.Checked, 2, _
                                              IIf(.opt医療機関入院2.Checked, 3, _
                                               IIf(.opt死亡2.Checked, 4, _
                                                IIf(.optその他2.Checked, 5, _
                                                 IIf(.opt介護福祉施設入所2.Checked, 6, _
                                                  IIf(.opt介護保険施設入所2.Checked, 7, _
                                                   IIf(.opt介護療養型医療施設入院2.Checked, 8, 0)))))))) & _
                                           "' WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                    cmd.ExecuteNonQuery()
                End If

            End With
        Catch ex As Exception
            ' The error is shown but not rethrown, so execution continues to the line that
            ' re-checks the option even when a save failed.
            MessageBox.Show(ex.Message, "エラー通知")
        End Try
        ' The sender is set to checked after the save attempt, whether or not it succeeded.
        opt社旗福祉法人等による軽減無.Checked = True
    End Sub

    ''' <summary>
    ''' Saves the same sections as the "no reduction" handler, but with one open connection and one
    ''' reused command. This handler has no Try, so a database error leaves the handler before the
    ''' option is re-checked at the end.
    ''' </summary>
    Private Sub opt社旗福祉法人等による軽減有_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt社旗福祉法人等による軽減有.Click

        ' Using disposes the connection when the block exits, whether it ends normally or by an
        ' exception.
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                        "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Dim cmd As OleDbCommand = cn.CreateCommand()
            cn.Open()

            With Me
                If .pnl入所期間.Visible = True Then

                    If .txt入所日.Text <> "" Then
                        ' The single ? is bound by position. The parameter name given to
                        ' AddWithValue is only a label for OleDb.
                        cmd.CommandText = "UPDATE 共通項目 SET 入所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", .txt入所日.Text)
                        cmd.ExecuteNonQuery()
                        ' The reused command keeps its parameter list, so it is cleared after each
                        ' parameterized UPDATE. Without this, the next command would carry the
                        ' previous value as an extra positional parameter.
                        cmd.Parameters.Clear()
                    End If

                    If .txt退所日.Text <> "" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("退所年月日", .txt退所日.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                    If .txt外泊日数.Text <> "" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 外泊日数 =? WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("外泊日数", .txt外泊日数.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    Else
                        ' Stores 0 for an empty overnight-stay box. This UPDATE has no
                        ' placeholder, so no parameter is added and none has to be cleared.
                        cmd.CommandText = "UPDATE 共通項目 SET 外泊日数 =0" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                End If
                ' As in the first handler, checked reasons are set to True and unchecked ones are
                ' left as they are.
                If .pnl中止理由.Visible = True Then

                    If .opt非該当.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 非該当 = True WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt医療機関入院1.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 医療機関入院 = True WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If


                    If .opt介護施設1.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 介護保険施設 = True WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt死亡1.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 死亡 = True WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .optその他1.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET その他 = True WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                End If
                ' Here each checked button writes its own unquoted code, and the UPDATEs run in
                ' the listed order, so if several were checked the last one wins. When none is
                ' checked nothing is written; the IIf version instead writes '0'.
                If .pnl入所前の状況.Visible = True Then
                    If .rdo居宅.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =1" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo医療機関.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =2" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo介護老人福祉施設.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =3" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo介護老人保健施設.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =4" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo介護療養型医療施設.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =5" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo認知症対応型共同生活介護.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =6" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdo特定施設入居者生活介護.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =7" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .rdoその他.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 入所前の状況 =8" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                End If

                ' Same pattern for 退所後の状況, with codes 1–8 written only for checked buttons and no
                ' write when none is checked.
                If .pnl退所後の状況.Visible = True Then
                    If .opt居宅.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =1" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt介護施設2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =2" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt医療機関入院2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =3" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt死亡2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =4" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .optその他2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =5" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt介護福祉施設入所2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =6" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt介護保険施設入所2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =7" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If .opt介護療養型医療施設入院2.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 退所後の状況 =8" & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                End If

            End With
        End Using

        ' Reached only when every statement above succeeded, because an exception leaves the Using
        ' block and the handler.
        opt社旗福祉法人等による軽減有.Checked = True
    End Sub

    ''' <summary>
    ''' Saves the admission period and both situation panels, then commits the bound DataSet. It
    ''' handles all eight 退所後の状況 buttons, so when that panel is visible a click on one of them
    ''' writes its code, such as 退所後の状況 ='1' for opt居宅.
    ''' </summary>
    Private Sub opt居宅_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt居宅.Click, opt介護施設2.Click, opt医療機関入院2.Click, opt死亡2.Click, optその他2.Click, opt介護福祉施設入所2.Click, opt介護保険施設入所2.Click, opt介護療養型医療施設入院2.Click
        ' Any of the eight buttons lands here. By the time Click is raised, the clicked button is
        ' already checked, which is why the IIf chain below sees the new choice.
        Dim cn As New OleDbConnection( _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' This first Open is outside the Try, so a failure to open is not caught by the message
        ' box below. Each later step closes and reopens the connection.
        cn.Open()

        Try
            With Me
                ' Both date boxes are skipped when empty. The overnight-stay count falls back to
                ' 0, as in the other handlers.
                If .pnl入所期間.Visible = True Then
                    If .txt入所日.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        Dim cmd1 As New OleDbCommand("UPDATE 共通項目 SET 入所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd1.Parameters.AddWithValue("入所年月日", .txt入所日.Text)
                        cmd1.ExecuteNonQuery()
                    End If

                    If .txt退所日.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()
                        Dim cmd1 As New OleDbCommand("UPDATE 共通項目 SET 退所年月日 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd1.Parameters.AddWithValue("退所年月日", .txt退所日.Text)
                        cmd1.ExecuteNonQuery()
                    End If


                    If .txt外泊日数.Text <> "" Then
                        If cn.State = ConnectionState.Open Then cn.Close()
                        cn.Open()

                        Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 外泊日数 =? WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.Parameters.AddWithValue("外泊日数", .txt外泊日数.Text)
                        cmd.ExecuteNonQuery()
                    Else
                        ' This branch does not reopen the connection. It relies on the connection
                        ' still being open from the Open before the Try or from a date step above.
                        Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 外泊日数 =0" & " WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                        cmd.ExecuteNonQuery()
                    End If

                End If

                ' When nothing is checked the code is 0, and the first checked button in the
                ' listed order wins. The value is written quoted, for example '2' for rdo医療機関.
                If .pnl入所前の状況.Visible = True Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                    cn.Open()
                    Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 入所前の状況 ='" & _
                                           IIf(.rdo居宅.Checked, 1, _
                                             IIf(.rdo医療機関.Checked, 2, _
                                              IIf(.rdo介護老人福祉施設.Checked, 3, _
                                               IIf(.rdo介護老人保健施設.Checked, 4, _
                                                IIf(.rdo介護療養型医療施設.Checked, 5, _
                                                 IIf(.rdo認知症対応型共同生活介護.Checked, 6, _
                                                  IIf(.rdo特定施設入居者生活介護.Checked, 7, _
                                                   IIf(.rdoその他.Checked, 8, 0)))))))) & _
                                           "' WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                    cmd.ExecuteNonQuery()
                End If

                ' The clicked button is already checked at this point, so its code is what gets
                ' stored.
                If .pnl退所後の状況.Visible = True Then
                    If cn.State = ConnectionState.Open Then cn.Close()
                    cn.Open()
                    Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 退所後の状況 ='" & _
                                           IIf(.opt居宅.Checked, 1, _
                                             IIf(.opt介護施設2.Checked, 2, _
                                              IIf(.opt医療機関入院2.Checked, 3, _
                                               IIf(.opt死亡2.Checked, 4, _
                                                IIf(.optその他2.Checked, 5, _
                                                 IIf(.opt介護福祉施設入所2.Checked, 6, _
                                                  IIf(.opt介護保険施設入所2.Checked, 7, _
                                                   IIf(.opt介護療養型医療施設入院2.Checked, 8, 0)))))))) & _
                                           "' WHERE 整理番号=" & Val(.txt整理番号.Text), cn)
                    cmd.ExecuteNonQuery()
                End If
                ' As EndEdit does under .NET (Mono's does not): every bound box into the row first.
                For Each b As Binding In BindingContext(共通項目BindingSource).Bindings : b.WriteValue() : Next
                共通項目BindingSource.EndEdit()
                ' Runs after the direct UPDATEs and sends the pending changes of the bound 共通項目
                ' table to the database. It relies on the loop and EndEdit above having copied the
                ' bound boxes into the current row first.
                Me.共通項目TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー通知")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the 中止理由 (reason the benefit stopped) when one of its eight buttons is clicked: the
    ''' checked reason's column becomes True and the other seven False, so only one reason is stored.
    ''' </summary>
    Private Sub opt中止理由_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt非該当.Click, opt医療機関入院1.Click, opt介護施設1.Click, opt死亡1.Click, optその他1.Click, opt介護福祉施設入所1.Click, opt介護保険施設入所1.Click, opt介護療養型医療施設入院1.Click
        ' Unlike the other handlers, this one writes every reason column on each click, so
        ' unchecking is persisted as False.
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                        "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                cn.Open()
                Dim cmd As OleDbCommand = cn.CreateCommand()
                ' All nine values are bound by position to the ? marks, in the order they are
                ' added below. Reordering either the SQL or the AddWithValue calls would shift
                ' values into the wrong columns.
                cmd.CommandText = "UPDATE 共通項目 SET 非該当 =?, 医療機関入院 =?, 介護保険施設 =?, 死亡 =?, その他 =?, " & _
                                  "介護老人福祉施設入所 =?, 介護老人保健施設入所 =?, 介護療養型医療施設入院 =? WHERE 整理番号=?"
                ' Each Checked value is sent as a Boolean. Note the pairing as written: opt介護施設1
                ' feeds 介護保険施設, and opt介護保険施設入所1 feeds 介護老人保健施設入所.
                cmd.Parameters.AddWithValue("非該当", opt非該当.Checked)
                cmd.Parameters.AddWithValue("医療機関入院", opt医療機関入院1.Checked)
                cmd.Parameters.AddWithValue("介護保険施設", opt介護施設1.Checked)
                cmd.Parameters.AddWithValue("死亡", opt死亡1.Checked)
                cmd.Parameters.AddWithValue("その他", optその他1.Checked)
                cmd.Parameters.AddWithValue("介護老人福祉施設入所", opt介護福祉施設入所1.Checked)
                cmd.Parameters.AddWithValue("介護老人保健施設入所", opt介護保険施設入所1.Checked)
                cmd.Parameters.AddWithValue("介護療養型医療施設入院", opt介護療養型医療施設入院1.Checked)
                ' Val returns a Double, so an empty or non-numeric box binds 0 and the UPDATE
                ' matches the row with 整理番号 0, if one exists.
                cmd.Parameters.AddWithValue("整理番号", Val(txt整理番号.Text))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' Failures, including a failed Open, are shown here, and Using still disposes the
                ' connection.
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End Using
    End Sub
End Class
