Imports System.Data.OleDb

''' <summary>
''' Area grades and unit prices: the bound tables 級地区分 and 地域区分 (grid and the サービス種類 / 1級地…その他
''' boxes, moved with ▲▼), saved by 更新; the area grade of a postal code or of a place picked by
''' prefecture, city and town name from YUBIN.
''' </summary>
Partial Public Class 級地区分単位数単価の保守
    Inherits System.Windows.Forms.Form

    Private helpFileName As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

    Private Sub 級地区分単位数単価の保守_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is bound again once its table is filled: a grid bound to the empty table takes its
        ' new-row line as current and (under Mono) adds that row to the table when the fill moves it.
        Me.地域区分DataGridView.DataSource = Nothing
        Me.級地区分TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.級地区分)
        Me.地域区分TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.地域区分)
        Me.地域区分DataGridView.DataSource = Me.地域区分BindingSource

        '単位数単価の欄は地域区分の現在の行
        txtサービス種類.DataBindings.Add("Text", 地域区分BindingSource, "サービス種類")
        txt1級地.DataBindings.Add("Text", 地域区分BindingSource, "1級地")
        txt2級地.DataBindings.Add("Text", 地域区分BindingSource, "2級地")
        txt3級地.DataBindings.Add("Text", 地域区分BindingSource, "3級地")
        txt4級地.DataBindings.Add("Text", 地域区分BindingSource, "4級地")
        txt5級地.DataBindings.Add("Text", 地域区分BindingSource, "5級地")
        txt6級地.DataBindings.Add("Text", 地域区分BindingSource, "6級地")
        txt7級地.DataBindings.Add("Text", 地域区分BindingSource, "7級地")
        txtその他.DataBindings.Add("Text", 地域区分BindingSource, "その他")

        HelpProvider1.HelpNamespace = helpFileName
    End Sub

    Private Sub cmd更新_Click(sender As Object, e As EventArgs) Handles cmd更新.Click, 級地区分BindingNavigatorSaveItem.Click
        Try
            Me.Validate()
            Me.級地区分BindingSource.EndEdit()
            Me.地域区分BindingSource.EndEdit()
            Me.級地区分TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.級地区分)
            Me.地域区分TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.地域区分)
            MsgBox("更新しました。")
        Catch ex As Exception
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdPrevious_Click(sender As Object, e As EventArgs) Handles cmdPrevious.Click
        Me.地域区分BindingSource.MovePrevious()
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        Me.地域区分BindingSource.MoveNext()
    End Sub

    Private Sub cmd閉じる_Click(sender As Object, e As EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

    Private Sub cmdヘルプ_Click(sender As Object, e As EventArgs) Handles cmdヘルプ.Click
        Try
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    '====〒⇒地域区分================================================
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' YUBIN is keyed by the seven digits, without the mask's hyphen.
        Dim da As New OleDbDataAdapter("SELECT * FROM YUBIN WHERE ZIPCODE=?", cn)
        da.SelectCommand.Parameters.AddWithValue("?", Strings.Left(txt郵便番号.Text, 3) & Strings.Right(txt郵便番号.Text, 4))
        Dim dt As New DataTable
        da.Fill(dt)
        地域区分表示(dt)
    End Sub

    ''' <summary>
    ''' Shows the first YUBIN row: postal code, place, and its 地域区分 (KUBUN; empty reads as その他, as
    ''' 利用者登録 reads it), and moves the grid to that grade's column.
    ''' </summary>
    Private Sub 地域区分表示(ByVal dt As DataTable)
        If dt.Rows.Count = 0 Then
            MsgBox("該当する地域がありません。")
            Exit Sub
        End If
        txt郵便番号.Text = dt.Rows(0)("ZIPCODE").ToString
        txt適用地域.Text = dt.Rows(0)("KEN_KANJI").ToString & dt.Rows(0)("SHI_KANJI").ToString & dt.Rows(0)("CHO_KANJI").ToString
        If dt.Rows(0)("KUBUN").ToString = "" Then
            txt地域区分.Text = "その他"
        Else
            txt地域区分.Text = dt.Rows(0)("KUBUN").ToString
        End If
        For Each col As DataGridViewColumn In 地域区分DataGridView.Columns
            If col.DataPropertyName = txt地域区分.Text AndAlso 地域区分DataGridView.CurrentRow IsNot Nothing Then
                地域区分DataGridView.CurrentCell = 地域区分DataGridView.CurrentRow.Cells(col.Index)
            End If
        Next
    End Sub

    '====〒番号不明：県名→市名→町名の順に検索================================
    ''' <summary>
    ''' The reading range of the checked kana button, as the 氏名 searches use it; や also takes ら and わ,
    ''' which have no button. すべて (or none) takes every reading.
    ''' </summary>
    Private Function 読み() As String
        If tglあ.Checked Then Return "[ア-オ]%"
        If tglか.Checked Then Return "[カ-ゴ]%"
        If tglさ.Checked Then Return "[サ-ゾ]%"
        If tglた.Checked Then Return "[タ-ド]%"
        If tglな.Checked Then Return "[ナ-ノ]%"
        If tglは.Checked Then Return "[ハ-ポ]%"
        If tglま.Checked Then Return "[マ-モ]%"
        If tglや.Checked Then Return "[ヤ-ン]%"
        Return "%"
    End Function

    ''' <summary>Fills a list with the distinct names of one YUBIN column that meet the condition.</summary>
    Private Sub 地名一覧(ByVal lst As ListBox, ByVal 列 As String, ByVal 条件 As String, ByVal ParamArray 値() As String)
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT " & 列 & " FROM YUBIN WHERE " & 条件 & " GROUP BY " & 列, cn)
        For Each v As String In 値
            da.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        lst.Items.Clear()
        For Each r As DataRow In dt.Rows
            lst.Items.Add(r(0).ToString)
        Next
    End Sub

    Private Sub 地名検索(sender As Object, e As EventArgs) Handles opt県名検索.CheckedChanged, opt市名検索.CheckedChanged, opt町名検索.CheckedChanged,
            tglあ.CheckedChanged, tglか.CheckedChanged, tglさ.CheckedChanged, tglた.CheckedChanged, tglな.CheckedChanged,
            tglは.CheckedChanged, tglま.CheckedChanged, tglや.CheckedChanged, tglすべて.CheckedChanged
        ' Each change fires for the button left as well; only the one turned on searches.
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        If opt県名検索.Checked Then
            地名一覧(lst県名, "KEN_KANJI", "KEN_KANA LIKE '" & 読み() & "'")
        ElseIf opt市名検索.Checked Then
            地名一覧(lst市名, "SHI_KANJI", "KEN_KANJI=? AND SHI_KANA LIKE '" & 読み() & "'", lst県名.Text)
        ElseIf opt町名検索.Checked Then
            地名一覧(lst町名, "CHO_KANJI", "KEN_KANJI=? AND SHI_KANJI=? AND CHO_KANA LIKE '" & 読み() & "'", lst県名.Text, lst市名.Text)
        End If
    End Sub

    Private Sub lst県名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst県名.SelectedIndexChanged
        ' Clearing the list also raises this event, with nothing chosen.
        If lst県名.SelectedIndex < 0 Then Exit Sub
        地名一覧(lst市名, "SHI_KANJI", "KEN_KANJI=?", lst県名.Text)
        lst町名.Items.Clear()
    End Sub

    Private Sub lst市名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst市名.SelectedIndexChanged
        If lst市名.SelectedIndex < 0 Then Exit Sub
        地名一覧(lst町名, "CHO_KANJI", "KEN_KANJI=? AND SHI_KANJI=?", lst県名.Text, lst市名.Text)
    End Sub

    Private Sub lst町名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst町名.SelectedIndexChanged
        If lst町名.SelectedIndex < 0 Then Exit Sub
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM YUBIN WHERE KEN_KANJI=? AND SHI_KANJI=? AND CHO_KANJI=?", cn)
        da.SelectCommand.Parameters.AddWithValue("?", lst県名.Text)
        da.SelectCommand.Parameters.AddWithValue("?", lst市名.Text)
        da.SelectCommand.Parameters.AddWithValue("?", lst町名.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        地域区分表示(dt)
    End Sub

End Class
