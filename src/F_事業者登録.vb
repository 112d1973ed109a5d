Partial Public Class F_事業者登録
    Inherits System.Windows.Forms.Form

    Private Sub F_事業者登録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.事業者登録TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.事業者登録)
        Me.介護支援事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護支援事業者)
        Me.級地区分1TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.級地区分1)
        helpFileName = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

        ' The 施設等の区分 of 短期入所療養介護(医療施設等) and of 介護療養型医療施設 decide which panels pages 4 and 6
        ' enable; the page handler does not load them.
        If Me.介護給付費請求業務_H27FYTrialDataSet.事業者登録.Rows.Count > 0 Then
            Dim r As DataRow = Me.介護給付費請求業務_H27FYTrialDataSet.事業者登録.Rows(0)
            Dim 病院() As RadioButton = {opt短期入所療養病院施設等区分1, opt短期入所療養病院施設等区分2, opt短期入所療養病院施設等区分3, opt短期入所療養病院施設等区分4, opt短期入所療養病院施設等区分5, opt短期入所療養病院施設等区分6, opt短期入所療養病院施設等区分7}
            Dim 療養() As RadioButton = {opt介護療養型医療施設施設等の区分1, opt介護療養型医療施設施設等の区分2, opt介護療養型医療施設施設等の区分3, opt介護療養型医療施設施設等の区分4, opt介護療養型医療施設施設等の区分5, opt介護療養型医療施設施設等の区分6, opt介護療養型医療施設施設等の区分7, opt介護療養型医療施設施設等の区分8}
            Dim i As Integer = CInt(Val(r("短期入所療養介護診療所等施設等の区分").ToString))
            If i >= 1 And i <= 病院.Length Then 病院(i - 1).Checked = True
            i = CInt(Val(r("介護療養型医療施設施設等の区分").ToString))
            If i >= 1 And i <= 療養.Length Then 療養(i - 1).Checked = True
        End If

        ' Each page is filled by the page handler when it is selected. Selecting every page once fills them
        ' all, so that closing (which always saves) writes back what is stored, not unvisited blank pages.
        For p As Integer = 1 To Me.TabControl1.TabCount - 1
            Me.TabControl1.SelectedIndex = p
        Next
        Me.TabControl1.SelectedIndex = 0
    End Sub

End Class
