' Handles the back and help buttons of 保険優先公費一覧. On back, it looks up the 公費給付 row for the period
' and 整理番号 shown on 公費給付適用区分. If 利用者登録 is visible, it inserts a new row through the typed dataset
' and table adapter when none exists, or else moves the existing row to this form's period and
' rewrites its rates with direct OleDb commands. It then closes the form. Each rate is written
' only for a slot whose 負担者番号 is filled: 95 when opt保険優先公費1 is checked, otherwise 100.
Imports System.Data.OleDb

Partial Public Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form


    Private Sub btn戻る_Click(sender As System.Object, e As System.EventArgs) Handles btn戻る.Click
        Dim cnm As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnm.Open()

        Dim daa1 As New OleDbDataAdapter _
            ("SELECT 公費給付.* FROM 公費給付 WHERE 公費給付.実施年月=? AND Val(公費給付.整理番号)=?", cnm)
        ' OleDb binds ? placeholders by position, so the values must be added in the SQL's order:
        ' 実施年月 first, then 整理番号.
        daa1.SelectCommand.Parameters.AddWithValue("?", 公費給付適用区分.実施年月.Text)
        daa1.SelectCommand.Parameters.AddWithValue("?", 公費給付適用区分.整理番号.Text)
        Dim dta1 As New DataTable()
        daa1.Fill(dta1)
        ' The rows only serve as an existence check: their count decides below between insert and
        ' update.
        cnm.Close()

        ' When 利用者登録 is hidden, nothing is written and the form just closes.
        If 利用者登録.Visible = True Then

            If (dta1.Rows.Count = 0) Then

                With Me
                    ' The new row is detached from the table until Add公費給付Row is called further
                    ' down.
                    Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row = .介護給付費請求業務_H27FYTrialDataSet.公費給付.New公費給付Row()
                    Try
                        row1.整理番号 = 利用者登録.txt整理番号.Text
                        row1.実施年月 = 利用者登録.cbo実施年月.Text
                        ' For example, if slot 1 is filled and the option is checked, 公費給付率1
                        ' becomes "95". If slot 2 is empty, 公費給付率2 is left unset on the new row.
                        If Not 利用者登録.txt公費1負担者番号.Text = "" Then
                            If opt保険優先公費1.Checked = True Then
                                row1.公費給付率1 = "95"
                            Else
                                row1.公費給付率1 = "100"
                            End If

                        End If
                        If Not 利用者登録.txt公費2負担者番号.Text = "" Then
                            If opt保険優先公費1.Checked = True Then
                                row1.公費給付率2 = "95"
                            Else
                                row1.公費給付率2 = "100"
                            End If

                        End If
                        If Not 利用者登録.txt公費3負担者番号.Text = "" Then
                            If opt保険優先公費1.Checked = True Then
                                row1.公費給付率3 = "95"
                            Else
                                row1.公費給付率3 = "100"
                            End If

                        End If

                        ' Every service flag starts False on a newly created row.
                        row1.訪問介護 = False
                        row1.訪問入浴介護 = False
                        row1.福祉用具貸与 = False
                        row1.訪問看護 = False
                        row1.訪問リハ = False
                        row1.通所介護 = False
                        row1.通所リハ = False
                        row1.居宅療養管理指導 = False
                        row1.短期入所生活介護 = False
                        row1.短期入所療養介護 = False
                        row1.痴呆対応型共同生活介護 = False
                        row1.特定施設入所者生活介護 = False
                        row1.介護老人福祉施設 = False
                        row1.介護老人保健施設 = False
                        row1.介護療養型医療施設 = False
                        row1.居宅介護支援 = False

                        .介護給付費請求業務_H27FYTrialDataSet.公費給付.Add公費給付Row(row1)
                        ' Update sends the added row to the database, together with any other
                        ' pending changes in that table.
                        .公費給付TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.公費給付)

                    Catch ex As Exception
                        MsgBox(ex.Message, , .Text)
                        ' Exit Sub skips Me.Close, so the form stays open after a failed insert.
                        Exit Sub
                    End Try
                End With

            Else
                With Me
                    Using cnn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            ' One command object is reused for every statement that follows.
                            Dim cmm As OleDbCommand = cnn.CreateCommand
                            cnn.Open()
                            ' This matches on 整理番号 and the period that was looked up, so only
                            ' that row gets the new period.
                            cmm.CommandText = "UPDATE 公費給付 SET 実施年月 =? WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                            ' The new period comes from this form and the old one from 公費給付適用区分,
                            ' in the same order as the SET and WHERE placeholders.
                            cmm.Parameters.AddWithValue("?", .実施年月.Text)
                            cmm.Parameters.AddWithValue("?", 公費給付適用区分.実施年月.Text)
                            cmm.ExecuteNonQuery()
                            ' The rate statements below take only the new period, so the
                            ' parameters are reset to that one value.
                            cmm.Parameters.Clear()
                            cmm.Parameters.AddWithValue("?", .実施年月.Text)

                            If Not 利用者登録.txt公費1負担者番号.Text = "" Then
                                ' The first UPDATE has already moved the row, so WHERE must use
                                ' the new period. For example, with the option unchecked and 整理番号
                                ' "12", the text becomes SET 公費給付率1='100' WHERE 整理番号=12 AND
                                ' 実施年月=?.
                                cmm.CommandText = "UPDATE 公費給付 SET 公費給付率1='" & IIf(.opt保険優先公費1.Checked = True, 95, 100) & "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                                cmm.ExecuteNonQuery()
                            End If

                            If Not 利用者登録.txt公費2負担者番号.Text = "" Then
                                cmm.CommandText = "UPDATE 公費給付 SET 公費給付率2='" & IIf(.opt保険優先公費1.Checked = True, 95, 100) & "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                                cmm.ExecuteNonQuery()
                            End If

                            If Not 利用者登録.txt公費3負担者番号.Text = "" Then
                                cmm.CommandText = "UPDATE 公費給付 SET 公費給付率3 ='" & IIf(.opt保険優先公費1.Checked = True, 95, 100) & "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                                cmm.ExecuteNonQuery()
                            End If

                        Catch ex As Exception
                            ' Unlike the insert branch, a failure here still falls through to
                            ' Me.Close.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try

                    End Using
                End With
            End If
        End If

        ' This line is reached after a successful insert, after the update branch whether it
        ' succeeded or failed, and whenever 利用者登録 is hidden.
        Me.Close()

    End Sub


    Private Sub btnヘルプ_Click(sender As System.Object, e As System.EventArgs) Handles btnヘルプ.Click
        Try
            ' Any exception from ShowHelp is reported as a missing help file.
            System.Windows.Forms.Help.ShowHelp(Me, helpFileName)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show("ヘルプファイルが見つかりません")
        End Try

    End Sub

End Class
