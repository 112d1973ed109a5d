' Lets the user choose one of the opt保険優先公費 options for the person open on 利用者登録 and stores the
' matching 公費給付 row for that person and month. On load it fills the typed dataset's 公費給付 table,
' copies number, name and month from 利用者登録, and preselects radio buttons from the first two digits
' of the three 負担者番号 fields. The 生活保護対象者 button then inserts or updates the 公費給付 row and opens
' 生活保護法介護券. Whether a row already exists is looked up with the month and number held on the
' 公費給付適用区分 form, so that form must be filled before this button is used.
Partial Public Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True near the end of Load, after the radio buttons have been preselected.
    ''' </summary>
    Dim SW As Boolean

    Friend WithEvents opt保険優先公費9 As System.Windows.Forms.RadioButton
    Friend WithEvents opt保険優先公費8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents 実施年月 As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents btn生活保護対象者 As System.Windows.Forms.Button
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    ''' <summary>
    ''' Load fills the dataset's 公費給付 table through this adapter, and the button handler's insert
    ''' path writes its new row back through the same adapter's Update.
    ''' </summary>
    Friend WithEvents 公費給付TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    Private Sub 保険優先公費一覧_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.公費給付TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)

        ' Prefilling happens only while 利用者登録 is visible; otherwise the text boxes and radio
        ' buttons keep their designer state and only the button and help setup below runs.
        If 利用者登録.Visible = True Then

            Dim olecn As System.Data.OleDb.OleDbConnection
            Dim cmd20 As System.Data.OleDb.OleDbDataAdapter
            Dim dt2 As DataTable


            'ADO.NET 2.0文法
            olecn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

            olecn.Open()

            cmd20 = New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 WHERE 公費給付.実施年月=? AND 公費給付.整理番号=?", olecn)
            cmd20.SelectCommand.Parameters.AddWithValue("?", 公費給付適用区分.実施年月.Text)
            ' Val turns the number text into a number, so "00123" is passed as 123 and text with
            ' no leading digits as 0, while the month is passed as text.
            cmd20.SelectCommand.Parameters.AddWithValue("?", Val(公費給付適用区分.整理番号.Text))

            dt2 = New DataTable
            cmd20.Fill(dt2)

            整理番号.Text = 利用者登録.txt整理番号.Text
            氏名.Text = 利用者登録.氏名.Text
            実施年月.Text = 利用者登録.cbo実施年月.Text

            ' Like "12*" is a prefix test: "12345678" and "1234" match, "312" does not. Only the
            ' first 負担者番号 decides the button here; a "12" in the second or third number enables it
            ' later through opt保険優先公費16.
            If 利用者登録.txt公費1負担者番号.Text Like "12*" Then
                btn生活保護対象者.Enabled = True
            Else
                btn生活保護対象者.Enabled = False
            End If

            ' Each prefix selects one radio button, and the same table is repeated for the second
            ' and third 負担者番号. The tests run in order without stopping at a match, so if these
            ' buttons share a container, the last matching test across all three numbers is the
            ' one left checked.
            If 利用者登録.txt公費1負担者番号.Text Like "10*" Then
                opt保険優先公費1.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "21*" Then
                opt保険優先公費2.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "15*" Then
                opt保険優先公費3.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "19*" Then
                opt保険優先公費4.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "86*" Then
                opt保険優先公費5.Checked = True
            End If

            ' Prefixes 51, 88 and 81 also need the slot's 特定疾患 option: "51…" with opt特定疾患11 checks
            ' button 6, with opt特定疾患12 checks button 7, and with neither checks nothing.
            If 利用者登録.txt公費1負担者番号.Text Like "51*" And 利用者登録.opt特定疾患11.Checked = True Then
                opt保険優先公費6.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "51*" And 利用者登録.opt特定疾患12.Checked = True Then
                opt保険優先公費7.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "88*" And 利用者登録.opt特定疾患11.Checked = True Then
                opt保険優先公費8.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "88*" And 利用者登録.opt特定疾患12.Checked = True Then
                opt保険優先公費9.Checked = True
            End If

            If 利用者登録.txt公費1負担者番号.Text Like "87*" Then
                opt保険優先公費10.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "66*" Then
                opt保険優先公費11.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "58*" Then
                opt保険優先公費12.Checked = True
            End If

            If 利用者登録.txt公費1負担者番号.Text Like "81*" And 利用者登録.opt特定疾患11.Checked = True Then
                opt保険優先公費13.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "81*" And 利用者登録.opt特定疾患12.Checked = True Then
                opt保険優先公費14.Checked = True
            End If
            If 利用者登録.txt公費1負担者番号.Text Like "25*" Then
                opt保険優先公費15.Checked = True
            End If

            If 利用者登録.txt公費1負担者番号.Text Like "12*" Then
                opt保険優先公費16.Checked = True
            End If
            '
            If 利用者登録.txt公費2負担者番号.Text Like "10*" Then
                opt保険優先公費1.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "21*" Then
                opt保険優先公費2.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "15*" Then
                opt保険優先公費3.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "19*" Then
                opt保険優先公費4.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "86*" Then
                opt保険優先公費5.Checked = True
            End If


            ' Same split as for the first number, but read from the slot-2 特定疾患 options (21 and
            ' 22); slot 3 uses 31 and 32.
            If 利用者登録.txt公費2負担者番号.Text Like "51*" And 利用者登録.opt特定疾患21.Checked = True Then
                opt保険優先公費6.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "51*" And 利用者登録.opt特定疾患22.Checked = True Then
                opt保険優先公費7.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "88*" And 利用者登録.opt特定疾患21.Checked = True Then
                opt保険優先公費8.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "88*" And 利用者登録.opt特定疾患22.Checked = True Then
                opt保険優先公費9.Checked = True
            End If

            If 利用者登録.txt公費2負担者番号.Text Like "87*" Then
                opt保険優先公費10.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "66*" Then
                opt保険優先公費11.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "58*" Then
                opt保険優先公費12.Checked = True
            End If

            If 利用者登録.txt公費2負担者番号.Text Like "81*" And 利用者登録.opt特定疾患21.Checked = True Then
                opt保険優先公費13.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "81*" And 利用者登録.opt特定疾患22.Checked = True Then
                opt保険優先公費14.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "25*" Then
                opt保険優先公費15.Checked = True
            End If
            If 利用者登録.txt公費2負担者番号.Text Like "12*" Then
                opt保険優先公費16.Checked = True
            End If
            '
            If 利用者登録.txt公費3負担者番号.Text Like "10*" Then
                opt保険優先公費1.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "21*" Then
                opt保険優先公費2.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "15*" Then
                opt保険優先公費3.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "19*" Then
                opt保険優先公費4.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "86*" Then
                opt保険優先公費5.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "51*" And 利用者登録.opt特定疾患31.Checked = True Then
                opt保険優先公費6.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "51*" And 利用者登録.opt特定疾患32.Checked = True Then
                opt保険優先公費7.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "88*" And 利用者登録.opt特定疾患31.Checked = True Then
                opt保険優先公費8.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "88*" And 利用者登録.opt特定疾患32.Checked = True Then
                opt保険優先公費9.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "87*" Then
                opt保険優先公費10.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "66*" Then
                opt保険優先公費11.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "58*" Then
                opt保険優先公費12.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "81*" And 利用者登録.opt特定疾患31.Checked = True Then
                opt保険優先公費13.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "81*" And 利用者登録.opt特定疾患32.Checked = True Then
                opt保険優先公費14.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "25*" Then
                opt保険優先公費15.Checked = True
            End If
            If 利用者登録.txt公費3負担者番号.Text Like "12*" Then
                opt保険優先公費16.Checked = True
            End If

        End If

        ' Covers what the earlier first-number test misses: if only the second or third 負担者番号
        ' starts with "12", button 16 was checked above and the button is enabled here even though
        ' the first number had disabled it.
        If opt保険優先公費16.Checked = True Then
            btn生活保護対象者.Enabled = True
        End If

        SW = True
        Me.Refresh()

        ' The help file path is fixed; SetShowHelp makes F1 on this form open that file.
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        HelpProvider1.SetShowHelp(Me, True)

    End Sub

    ''' <summary>
    ''' Draws Label1's text twice in 28pt bold: dark gray at (390,40), then purple at (386,36), so
    ''' the purple copy sits 4 pixels up and left over a gray shadow. The font and brushes are
    ''' created on each call and disposed before returning.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim fnt As New Font("MS UI Gothic", 28, FontStyle.Bold)
        Dim gBrush1 As New SolidBrush(Color.DarkGray)
        Dim gBrush2 As New SolidBrush(Color.Purple)

        Dim disp As String = Me.Label1.Text
        e.Graphics.DrawString(disp, fnt, gBrush1, 390, 40)  'Label1
        e.Graphics.DrawString(disp, fnt, gBrush2, 386, 36)
        fnt.Dispose()
        gBrush1.Dispose()
        gBrush2.Dispose()
    End Sub

    Private Sub VScrollBar1_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll

        ' Moves Panel3 opposite to the bar: at Value 0 its Top is 17, at Value 100 it is -83, so
        ' lower parts of the panel scroll into view.
        Panel3.Top = 17 - VScrollBar1.Value
    End Sub

    ''' <summary>
    ''' The existence check uses the month and number from 公費給付適用区分, but a new row takes its number
    ''' and month from 利用者登録, and the update path rewrites the stored month to this form's 実施年月.
    ''' </summary>
    Private Sub btn生活保護対象者_Click(sender As Object, e As System.EventArgs) Handles btn生活保護対象者.Click

        Dim olecn As System.Data.OleDb.OleDbConnection
        Dim cmd20 As System.Data.OleDb.OleDbDataAdapter
        Dim dt2 As DataTable

        olecn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        olecn.Open()

        cmd20 = New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 WHERE 公費給付.実施年月=? AND 公費給付.整理番号=?", olecn)
        cmd20.SelectCommand.Parameters.AddWithValue("?", 公費給付適用区分.実施年月.Text)
        cmd20.SelectCommand.Parameters.AddWithValue("?", Val(公費給付適用区分.整理番号.Text))

        dt2 = New DataTable
        cmd20.Fill(dt2)

        ' When 利用者登録 is hidden, nothing is written and the handler goes straight to opening
        ' 生活保護法介護券.
        If 利用者登録.Visible = True Then

            If dt2.Rows.Count = 0 Then
                'レコードセット"データがなかったら新規で保存、
                Dim newRow As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row
                ' New公費給付Row only builds a detached row with the table's schema; the row joins the
                ' table at Add公費給付Row.
                newRow = 介護給付費請求業務_H27FYTrialDataSet.公費給付.New公費給付Row
                Try
                    'フィールドに値を設定する
                    newRow.整理番号 = 利用者登録.txt整理番号.Text
                    newRow.実施年月 = 利用者登録.cbo実施年月.Text
                    ' A rate is written only for a slot whose 負担者番号 is filled, and every filled
                    ' slot's rate depends on opt保険優先公費1 alone: with it checked each filled slot
                    ' gets "95", with any other button "100".
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        If opt保険優先公費1.Checked = True Then
                            newRow.公費給付率1 = "95"
                        Else
                            newRow.公費給付率1 = "100"
                        End If
                    End If
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        If opt保険優先公費1.Checked = True Then
                            newRow.公費給付率2 = "95"
                        Else
                            newRow.公費給付率2 = "100"
                        End If
                    End If
                    If 利用者登録.txt公費3負担者番号.Text <> "" Then
                        If opt保険優先公費1.Checked = True Then
                            newRow.公費給付率3 = "95"
                        Else
                            newRow.公費給付率3 = "100"
                        End If
                    End If
                    ' Every service flag starts as False on a new row.
                    newRow.訪問介護 = False
                    newRow.訪問入浴介護 = False
                    newRow.福祉用具貸与 = False
                    newRow.訪問看護 = False
                    newRow.訪問リハ = False
                    newRow.通所介護 = False
                    newRow.通所リハ = False
                    newRow.居宅療養管理指導 = False
                    newRow.短期入所生活介護 = False
                    newRow.短期入所療養介護 = False
                    newRow.痴呆対応型共同生活介護 = False
                    newRow.特定施設入所者生活介護 = False
                    newRow.介護老人福祉施設 = False
                    newRow.介護老人保健施設 = False
                    newRow.介護療養型医療施設 = False
                    newRow.居宅介護支援 = False


                    '新しく作成したレコードをテーブルに追加する
                    Me.介護給付費請求業務_H27FYTrialDataSet.公費給付.Add公費給付Row(newRow)
                    'テーブルアダプタを使ってデータベースを更新する
                    Me.公費給付TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)
                Catch ex As Exception
                    ' Returning here means a failed insert does not open 生活保護法介護券, unlike the
                    ' update branch's catch, which falls through and opens it.
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
                    Return
                End Try
            Else
                'レコードセットがあれば更新する
                Using olecn2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        'ADO.NET 2.0文法
                        Dim cmd As System.Data.OleDb.OleDbCommand = olecn2.CreateCommand
                        olecn2.Open()
                        ' This matches on 整理番号 and the month that was looked up, so only that row
                        ' gets the month from this screen.
                        cmd.CommandText = "UPDATE 公費給付 SET 実施年月 =? WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                        cmd.Parameters.AddWithValue("?", 実施年月.Text)
                        cmd.Parameters.AddWithValue("?", 公費給付適用区分.実施年月.Text)
                        cmd.ExecuteNonQuery()
                        ' The statements that follow take only the new month, so the parameters
                        ' are reset to that one value.
                        cmd.Parameters.Clear()
                        ' The rate updates below find the row by the new month, so they depend on
                        ' the month update having run first; in the other order they would miss
                        ' the row whenever the month changed.
                        cmd.Parameters.AddWithValue("?", 実施年月.Text)

                        If 利用者登録.txt公費1負担者番号.Text <> "" Then
                            ' IIf yields 95 or 100 and the concatenation quotes it, giving e.g.
                            ' SET 公費給付率1='95'. The single month parameter set above serves each of
                            ' the three statements.
                            cmd.CommandText = "UPDATE 公費給付 SET 公費給付率1='" & _
                                                      IIf(opt保険優先公費1.Checked = True, 95, 100) & _
                                                     "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                            cmd.ExecuteNonQuery()
                        End If
                        If 利用者登録.txt公費2負担者番号.Text <> "" Then
                            cmd.CommandText = "UPDATE 公費給付 SET 公費給付率2='" & _
                                                     IIf(opt保険優先公費1.Checked = True, 95, 100) & _
                                                    "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                            cmd.ExecuteNonQuery()
                        End If
                        If 利用者登録.txt公費3負担者番号.Text <> "" Then
                            cmd.CommandText = "UPDATE 公費給付 SET 公費給付率3 ='" & _
                                                      IIf(opt保険優先公費1.Checked = True, 95, 100) & _
                                                      "' WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text) & " AND 実施年月=?"
                            cmd.ExecuteNonQuery()
                        End If
                    Catch ex As Exception
                        ' Execution continues after the message, so 生活保護法介護券 still opens, and any
                        ' statements that ran before the failure stay applied.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try

                End Using
            End If
        End If

        生活保護法介護券.Show()

    End Sub

End Class
