Imports VALLATO

''' <summary>The maintenance menu (介護保険制度改訂に伴う保守) and the five screens it opens.</summary>
Public Class 保守Tests
    Implements IDisposable

    Private ReadOnly 作業 As String

    Public Sub New()
        作業 = NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function 保守メニュー() As 介護保険制度改訂に伴う保守
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd介護保険制度改訂に伴う保守.PerformClick()
        Pump()
        Return Global.VALLATO.My.MyProject.Forms.介護保険制度改訂に伴う保守
    End Function

    <Fact>
    Public Sub 事業者登録を保存すると開き直しても残る()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.txt事業所名.Text = "保守テスト介護センター"
                f.txt事業所番号.Text = "1312345678"
                f.TabControl1.SelectedIndex = 1
                f.chk13.Checked = True
                f.TabControl1.SelectedIndex = 2
                f.opt訪問看護施設等の区分2.Checked = True
                f.cmdデータベース登録.PerformClick()
                Pump()
            End Sub)
        Assert.Empty(Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                Assert.Equal("保守テスト介護センター", f.txt事業所名.Text)
                Assert.Equal("1312345678", f.txt事業所番号.Text)
                Assert.True(f.chk13.Checked)
                Assert.True(f.opt訪問看護施設等の区分2.Checked)
                Assert.Equal("   03-0000-0000", f.txt連絡先.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub 登録した事業者が請求書の様式第八に届く()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.txt事業所名.Text = "保守テスト介護センター"
                f.txt事業所番号.Text = "1312345678"
                f.cmdデータベース登録.PerformClick()
                Dim z = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                z.txt整理番号.Text = "1"
                z.氏名.Text = "保守 花子"
                z.cbo実施年月.Text = "H27.04"
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt整理番号.Text = "1"
                様式第八保存.様式第八1()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第八DataTable()
                Dim a As New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第八TableAdapter()
                a.Fill(t)
                Assert.Equal("保守テスト介護センター", t(0).請求事業者事業所名称)
                Assert.Equal("1312345678", t(0).請求事業者事業所番号)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub 事業所の郵便番号から所在地が入る()
        ' The postal CSV the user puts in C:\Windows\temp (Shift_JIS, fields 2, 7 and 8 read).
        Dim temp = Path.Combine(作業, "C:", "Windows", "temp")
        Directory.CreateDirectory(temp)
        File.WriteAllText(Path.Combine(temp, "temp1"), "13101,""100  "",""1000001"",""ﾄｳｷｮｳﾄ"",""ﾁﾖﾀﾞｸ"",""ﾁﾖﾀﾞ"",""東京都"",""千代田区"",""千代田"",0,0,0,0,0,0" & vbCrLf, Text.Encoding.GetEncoding("Shift_JIS"))
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.txt所在地.Text = ""
                f.事業所郵便番号.Text = "100-0001"
                f.btn事業所住所変換.PerformClick()
                Assert.Equal("千代田区千代田", f.txt所在地.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Enter pressed in a text box (raises its KeyPress as the keyboard does).</summary>
    Private Shared Sub Enter押下(ByVal t As Control)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub 介護支援事業者を二件登録して順に送れる()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.TabControl1.SelectedIndex = 8
                For Each 名 In {"あおば居宅支援", "みどり居宅支援"}
                    f.cmdAddNew.PerformClick()
                    f.txt介護支援事業所番号.Text = "13" & 名.Length & "0000001"
                    f.txt介護支援事業所名.Text = 名
                    f.txt介護支援事業所担当.Text = "担当 " & 名
                    Enter押下(f.txt介護支援事業所担当)
                Next
                Pump()
                f.cmdFirst.PerformClick()
                Assert.Equal("あおば居宅支援", f.txt介護支援事業所名.Text)
                f.cmdNext.PerformClick()
                Assert.Equal("みどり居宅支援", f.txt介護支援事業所名.Text)
                Assert.Equal("2", f.txt介護支援事業者整理番号.Text)
            End Sub)
        Assert.Empty(Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.TabControl1.SelectedIndex = 8
                Assert.Equal(2, f.介護支援事業者DataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal("あおば居宅支援", f.txt介護支援事業所名.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 探索()
        Run(Sub()
                Dim m = 保守メニュー()
                m.cmdサービス提供事業者.PerformClick()
                Pump()
                m.cmd種類支給限度基準額のの保守.PerformClick()
                Pump()
                m.cmd介護報酬単価の保守.PerformClick()
                Pump()
                m.cmd級地区分単価の保守.PerformClick()
                Pump()
                m.cmd支給限度基準額の保守.PerformClick()
                Pump()
                Assert.Empty(Messages)
                For Each f As Form In New Form() {Global.VALLATO.My.MyProject.Forms.F_事業者登録, Global.VALLATO.My.MyProject.Forms.種類支給限度基準額, Global.VALLATO.My.MyProject.Forms.介護報酬単価の保守, Global.VALLATO.My.MyProject.Forms.級地区分単位数単価の保守, Global.VALLATO.My.MyProject.Forms.支給限度基準額の保守}
                    f.BringToFront() : f.Activate() : Pump() : Threading.Thread.Sleep(300) : Pump()
                    Diagnostics.Process.Start("import", "-window root /tmp/rmaint_" & f.Name & ".png").WaitForExit()
                Next
            End Sub)
    End Sub
End Class
