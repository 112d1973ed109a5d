' Event handlers in the form's input fields fill in related fields, save values or move focus
' through the form when Enter is pressed or a field loses focus. Lookups read tables from a Jet
' database file through OleDbDataAdapter.Fill, which opens and closes the connection itself, and
' copy matching column values into other text boxes. Some handlers call the form's 登録1, 登録2 and
' kanjiTokana routines before or instead of any lookup. The care-type radio buttons rebind the
' care-kind combo box to one column of 介護の種類 and refill both care-level lists.
Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is needed here so that the Handles clauses below can attach to these text boxes.
    ''' </summary>
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents 保険者名 As System.Windows.Forms.TextBox
    Friend WithEvents 保険者番号 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' On Enter, 登録2 runs before the 公費給付適用区分 form is shown, so its work is done before that form
    ''' opens. Other keys pass through unchanged.
    ''' </summary>
    Private Sub txt公費日数の割合2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt公費日数の割合2.KeyPress
        If e.KeyChar = vbCr Then
            登録2()
            公費給付適用区分.Show()
        End If
    End Sub

    Private Sub txt公費日数の割合3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt公費日数の割合3.KeyPress
        If e.KeyChar = vbCr Then
            登録2()
        End If
    End Sub

    ''' <summary>
    ''' Enter runs kanjiTokana, and leaving the field runs it again (see 氏名_Leave), so pressing
    ''' Enter and then tabbing away calls it twice.
    ''' </summary>
    Private Sub 氏名_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 氏名.KeyPress
        If e.KeyChar = vbCr Then
            kanjiTokana()
        End If
    End Sub

    Private Sub 居宅サービス業者番号_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 居宅サービス業者番号.Leave

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H274FY.mdb")
        Dim da1 As New OleDbDataAdapter("SELECT * FROM サービス提供事業者", db1)
        Dim dt1 As New DataTable
        ' The whole サービス提供事業者 table is loaded and searched here in memory instead of being
        ' filtered by a WHERE clause.
        da1.Fill(dt1)

        If dt1.Rows.Count > 0 Then
            For I = 0 To dt1.Rows.Count - 1
                ' The match is an exact string comparison, so "0012" does not match "12". If
                ' several rows match, the last one's values stay in the fields. If none match, the
                ' six fields keep whatever they held before.
                If dt1(I)("居宅サービス業者番号").ToString = 居宅サービス業者番号.Text Then
                    居宅サービス業者事業所名.Text = dt1(I)("居宅サービス業者事業所名").ToString
                    郵便番号.Text = dt1(I)("郵便番号").ToString
                    居宅サービス業者事業所所在地.Text = dt1(I)("居宅サービス業者事業所所在地").ToString
                    居宅サービス業者事業所連絡先.Text = dt1(I)("居宅サービス業者事業所連絡先").ToString
                    txt級地区分.Text = dt1(I)("級地区分").ToString
                    cboサービス識別.Text = dt1(I)("サービス識別").ToString
                End If
            Next
        End If

    End Sub

    Private Sub 保険者番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 保険者番号.KeyPress

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da1 As New OleDbDataAdapter("SELECT * FROM 共通項目", db1)
        Dim dt1 As New DataTable
        ' The table is read on every keystroke, before the Enter check, not only when Enter is
        ' pressed.
        da1.Fill(dt1)

        If e.KeyChar = vbCr Then
            If dt1.Rows.Count > 0 Then
                ' Only the first row of 共通項目 is compared. If row 0 holds a different 保険者番号, 保険者名
                ' is left as it was, even when a later row matches.
                If dt1(0)("保険者番号").ToString = 保険者番号.Text Then
                    保険者名.Text = dt1(0)("保険者名").ToString
                End If

            End If
        End If

    End Sub


    Private Sub 保険者番号_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保険者番号.Leave

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da1 As New OleDbDataAdapter("SELECT * FROM 共通項目", db1)
        Dim dt1 As New DataTable
        da1.Fill(dt1)

        If dt1.Rows.Count > 0 Then
            ' Same first-row comparison as the KeyPress handler, so the name also fills in when
            ' focus leaves by Tab or mouse without Enter.
            If dt1(0)("保険者番号").ToString = 保険者番号.Text Then
                保険者名.Text = dt1(0)("保険者名").ToString
            End If

        End If

    End Sub

    Private Sub txt前月までの短期入所利用日数_Leave(sender As System.Object, e As System.EventArgs) Handles txt前月までの短期入所利用日数.Leave

        登録1()

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Val turns the text into a number: "" gives 0 and "12abc" gives 12. The query therefore
        ' always gets a numeric 整理番号.
        Dim da1 As New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(txt整理番号.Text), db1)
        Dim dt1 As New DataTable
        da1.Fill(dt1)

        If dt1.Rows.Count > 0 Then
            ' The stored day count replaces the text only when the text is exactly "0". Text such
            ' as "00", "" or "5" is left as typed.
            If txt前月までの短期入所利用日数.Text = "0" Then
                txt前月までの短期入所利用日数.Text = dt1(0)("前月までの短期入所利用日数").ToString
            End If

        End If

    End Sub

    Private Sub txt公費1負担者番号_Leave(sender As System.Object, e As System.EventArgs) Handles txt公費1負担者番号.Leave

        ' Like "10*" matches any text that starts with "10". The four If blocks are tested
        ' independently. Text with none of these prefixes, including empty text, leaves both
        ' options' visibility and labels as they were.
        If txt公費1負担者番号.Text Like "10*" Or txt公費1負担者番号.Text Like "21*" Or txt公費1負担者番号.Text Like "15*" Or txt公費1負担者番号.Text Like "19*" _
        Or txt公費1負担者番号.Text Like "86*" Or txt公費1負担者番号.Text Like "87*" Or txt公費1負担者番号.Text Like "66*" Or txt公費1負担者番号.Text Like "58*" _
        Or txt公費1負担者番号.Text Like "25*" Or txt公費1負担者番号.Text Like "12*" Then
            opt特定疾患11.Visible = False
            opt特定疾患12.Visible = False
        End If

        ' For this prefix and the two below, both options are shown and relabelled with a pair of
        ' captions specific to that prefix.
        If txt公費1負担者番号.Text Like "51*" Then
            opt特定疾患11.Text = "特定疾患"
            opt特定疾患12.Text = "先天性血液凝固因子障害等"
            opt特定疾患11.Visible = True
            opt特定疾患12.Visible = True
        End If

        If txt公費1負担者番号.Text Like "88*" Then
            opt特定疾患11.Text = "水俣病"
            opt特定疾患12.Text = "メチル水銀"
            opt特定疾患11.Visible = True
            opt特定疾患12.Visible = True
        End If

        If txt公費1負担者番号.Text Like "81*" Then
            opt特定疾患11.Text = "原爆・訪問介護"
            opt特定疾患12.Text = "原爆・訪問介護以外"
            opt特定疾患11.Visible = True
            opt特定疾患12.Visible = True
        End If

    End Sub

    Private Sub txt公費2負担者番号_Leave(sender As System.Object, e As System.EventArgs) Handles txt公費2負担者番号.Leave

        ' Same prefix rules as the 公費1 handler, applied to the opt特定疾患21/22 pair.
        If txt公費2負担者番号.Text Like "10*" Or txt公費2負担者番号.Text Like "21*" Or txt公費2負担者番号.Text Like "15*" Or txt公費2負担者番号.Text Like "19*" _
        Or txt公費2負担者番号.Text Like "86*" Or txt公費2負担者番号.Text Like "87*" Or txt公費2負担者番号.Text Like "66*" Or txt公費2負担者番号.Text Like "58*" _
        Or txt公費2負担者番号.Text Like "25*" Or txt公費2負担者番号.Text Like "12*" Then
            opt特定疾患21.Visible = False
            opt特定疾患22.Visible = False
        End If


        If txt公費2負担者番号.Text Like "51*" Then
            opt特定疾患21.Text = "特定疾患"
            opt特定疾患22.Text = "先天性血液凝固因子障害等"
            opt特定疾患21.Visible = True
            opt特定疾患22.Visible = True
        End If

        If txt公費2負担者番号.Text Like "88*" Then
            opt特定疾患21.Text = "水俣病"
            opt特定疾患22.Text = "メチル水銀"
            opt特定疾患21.Visible = True
            opt特定疾患22.Visible = True
        End If

        If txt公費2負担者番号.Text Like "81*" Then
            opt特定疾患21.Text = "原爆・訪問介護"
            opt特定疾患22.Text = "原爆・訪問介護以外"
            opt特定疾患21.Visible = True
            opt特定疾患22.Visible = True
        End If

    End Sub

    Private Sub txt公費3負担者番号_Leave(sender As System.Object, e As System.EventArgs) Handles txt公費3負担者番号.Leave

        ' Same prefix rules again, applied to the opt特定疾患31/32 pair.
        If txt公費3負担者番号.Text Like "10*" Or txt公費3負担者番号.Text Like "21*" Or txt公費3負担者番号.Text Like "15*" Or txt公費3負担者番号.Text Like "19*" _
        Or txt公費3負担者番号.Text Like "86*" Or txt公費3負担者番号.Text Like "87*" Or txt公費3負担者番号.Text Like "66*" Or txt公費3負担者番号.Text Like "58*" _
        Or txt公費3負担者番号.Text Like "25*" Or txt公費3負担者番号.Text Like "12*" Then
            opt特定疾患31.Visible = False
            opt特定疾患32.Visible = False
        End If

        If txt公費3負担者番号.Text Like "51*" Then
            opt特定疾患31.Text = "特定疾患"
            opt特定疾患32.Text = "先天性血液凝固因子障害等"
            opt特定疾患31.Visible = True
            opt特定疾患32.Visible = True
        End If

        If txt公費3負担者番号.Text Like "88*" Then
            opt特定疾患31.Text = "水俣病"
            opt特定疾患32.Text = "メチル水銀"
            opt特定疾患31.Visible = True
            opt特定疾患32.Visible = True
        End If

        If txt公費3負担者番号.Text Like "81*" Then
            opt特定疾患31.Text = "原爆・訪問介護"
            opt特定疾患32.Text = "原爆・訪問介護以外"
            opt特定疾患31.Visible = True
            opt特定疾患32.Visible = True
        End If

    End Sub

    Private Sub 利用者連絡先FAX_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles 利用者連絡先FAX.KeyPress

        ' Enter opens the care-level list. Choosing an entry then opens cbo認定1 through
        ' cbo介護区分_SelectedIndexChanged, so the keyboard flow moves on without a mouse.
        If e.KeyChar = vbCr Then
            cbo介護区分.DroppedDown = True
        End If

    End Sub

    Private Sub cbo介護区分_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo介護区分.SelectedIndexChanged

        ' This fires on any change of selected index, including changes made by code, so the
        ' dropdown can also open when the selection is set programmatically.
        cbo認定1.DroppedDown = True

    End Sub

    Private Sub cbo変更後介護区分_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo変更後介護区分.SelectedIndexChanged

        cbo認定2.DroppedDown = True

    End Sub

    Private Sub rdb介護給付_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rdb介護給付.MouseClick
        ' A mouse click raises both Click and MouseClick, so rdb介護給付_Click runs alongside this
        ' button's Click handler.
        rdb介護給付_Click(sender, e)
    End Sub

    Private Sub rdb予防給付_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rdb予防給付.MouseClick
        ' This also calls rdb介護給付_Click, so a mouse click on rdb予防給付 runs that routine as well as
        ' rdb予防給付_Click1.
        rdb介護給付_Click(sender, e)
    End Sub

    Private Sub rdb地域密着型_Click(sender As Object, e As System.EventArgs) Handles rdb地域密着型.Click

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The combo box is rebound only while the button is checked. Display and value both use
        ' the 地域密着型 column, so the selected value is the shown text.
        If rdb地域密着型.Checked = True Then
            Dim da1 As New OleDbDataAdapter("SELECT 地域密着型 FROM 介護の種類", db1)
            Dim dt1 As New DataTable
            da1.Fill(dt1)

            cbo介護の種類.DataSource = dt1
            cbo介護の種類.DisplayMember = "地域密着型"
            cbo介護の種類.ValueMember = "地域密着型"

        End If

        ' Both lists are cleared and refilled on every click, whether or not the button is
        ' checked. The first list gets 7 entries; the changed-level list gets 6, because it starts
        ' at 要支援2.
        cbo介護区分.Items.Clear()
        cbo介護区分.Items.Add("要支援1")
        cbo介護区分.Items.Add("要支援2")
        cbo介護区分.Items.Add("要介護1")
        cbo介護区分.Items.Add("要介護2")
        cbo介護区分.Items.Add("要介護3")
        cbo介護区分.Items.Add("要介護4")
        cbo介護区分.Items.Add("要介護5")

        cbo変更後介護区分.Items.Clear()
        cbo変更後介護区分.Items.Add("要支援2")
        cbo変更後介護区分.Items.Add("要介護1")
        cbo変更後介護区分.Items.Add("要介護2")
        cbo変更後介護区分.Items.Add("要介護3")
        cbo変更後介護区分.Items.Add("要介護4")
        cbo変更後介護区分.Items.Add("要介護5")

    End Sub

    Private Sub rdb介護給付_Click_1(sender As System.Object, e As System.EventArgs) Handles rdb介護給付.Click

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Same binding pattern as rdb地域密着型_Click, using the 介護給付 column of 介護の種類.
        If rdb介護給付.Checked = True Then
            Dim da1 As New OleDbDataAdapter("SELECT 介護給付 FROM 介護の種類", db1)
            Dim dt1 As New DataTable
            da1.Fill(dt1)

            cbo介護の種類.DataSource = dt1
            cbo介護の種類.DisplayMember = "介護給付"
            cbo介護の種類.ValueMember = "介護給付"

        End If

        cbo介護区分.Items.Clear()
        cbo介護区分.Items.Add("要支援1")
        cbo介護区分.Items.Add("要支援2")
        cbo介護区分.Items.Add("要介護1")
        cbo介護区分.Items.Add("要介護2")
        cbo介護区分.Items.Add("要介護3")
        cbo介護区分.Items.Add("要介護4")
        cbo介護区分.Items.Add("要介護5")

        cbo変更後介護区分.Items.Clear()
        cbo変更後介護区分.Items.Add("要支援2")
        cbo変更後介護区分.Items.Add("要介護1")
        cbo変更後介護区分.Items.Add("要介護2")
        cbo変更後介護区分.Items.Add("要介護3")
        cbo変更後介護区分.Items.Add("要介護4")
        cbo変更後介護区分.Items.Add("要介護5")

    End Sub

    Private Sub rdb予防給付_Click1(sender As System.Object, e As System.EventArgs) Handles rdb予防給付.Click

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Same binding pattern again, using the 予防給付 column.
        If rdb予防給付.Checked = True Then
            Dim da1 As New OleDbDataAdapter("SELECT 予防給付 FROM 介護の種類", db1)
            Dim dt1 As New DataTable
            da1.Fill(dt1)

            cbo介護の種類.DataSource = dt1
            cbo介護の種類.DisplayMember = "予防給付"
            cbo介護の種類.ValueMember = "予防給付"

        End If

        cbo介護区分.Items.Clear()
        cbo介護区分.Items.Add("要支援1")
        cbo介護区分.Items.Add("要支援2")
        cbo介護区分.Items.Add("要介護1")
        cbo介護区分.Items.Add("要介護2")
        cbo介護区分.Items.Add("要介護3")
        cbo介護区分.Items.Add("要介護4")
        cbo介護区分.Items.Add("要介護5")

        cbo変更後介護区分.Items.Clear()
        cbo変更後介護区分.Items.Add("要支援2")
        cbo変更後介護区分.Items.Add("要介護1")
        cbo変更後介護区分.Items.Add("要介護2")
        cbo変更後介護区分.Items.Add("要介護3")
        cbo変更後介護区分.Items.Add("要介護4")
        cbo変更後介護区分.Items.Add("要介護5")

    End Sub

    Private Sub 氏名_Leave(sender As System.Object, e As System.EventArgs) Handles 氏名.Leave

        kanjiTokana()

    End Sub

    ''' <summary>
    ''' 登録1 runs both on a click and on a selection change, so one mouse selection can call it
    ''' twice.
    ''' </summary>
    Private Sub ComboBox1_Click(sender As System.Object, e As System.EventArgs) Handles ComboBox1.Click

        登録1()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        登録1()

    End Sub

    Private Sub txt被保険者番号_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt被保険者番号.KeyPress

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da1 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.整理番号=" & Val(txt整理番号.Text), db1)
        Dim dt1 As New DataTable
        ' The record is read on every keystroke, but the update below runs only on Enter and only
        ' when a row for this 整理番号 already exists. No row is ever inserted.
        da1.Fill(dt1)

        If e.KeyChar = vbCr Then
            If dt1.Rows.Count > 0 Then
                ' The connection is newly created and Fill leaves it closed, so the Close branch
                ' does not run here and Open always follows.
                If db1.State = ConnectionState.Open Then db1.Close()
                db1.Open()
                Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 被保険者番号=?" _
                                            & " WHERE 整理番号=?", db1)
                ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue
                ' calls must stay in the same order as the placeholders in the SQL.
                cmd.Parameters.AddWithValue("@被保険者番号", txt被保険者番号.Text)
                cmd.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))

                cmd.ExecuteNonQuery()

            End If

        End If

    End Sub

    Private Sub txt被保険者番号_Leave(sender As System.Object, e As System.EventArgs) Handles txt被保険者番号.Leave

        Dim db1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da1 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.整理番号=" & Val(txt整理番号.Text), db1)
        Dim dt1 As New DataTable
        da1.Fill(dt1)

        ' Writes the typed 被保険者番号 whenever focus leaves, with no Enter needed. If a row exists,
        ' the same update as the KeyPress handler runs. If no row exists, nothing is written.
        If dt1.Rows.Count > 0 Then
            If db1.State = ConnectionState.Open Then db1.Close()
            db1.Open()
            Dim cmd As New OleDbCommand("UPDATE 共通項目 SET 被保険者番号=?" _
                                        & " WHERE 整理番号=?", db1)
            cmd.Parameters.AddWithValue("@被保険者番号", txt被保険者番号.Text)
            cmd.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))

            ' ExecuteNonQuery updates every row whose 整理番号 equals the numeric Val result; with
            ' empty text that value is 0.
            cmd.ExecuteNonQuery()

        End If

    End Sub

End Class
