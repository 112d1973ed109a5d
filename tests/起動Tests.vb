' Drives the startup forms through their controls: the purchase-check form is filled in and
' confirmed with PerformClick, and the main menu's buttons open other forms. Each test starts from
' a new work folder and Reset in the constructor and ends with CloseAll in Dispose; test bodies
' run inside Run, with Pump called after clicks before checking Messages or visibility.
Imports VALLATO

''' <summary>The start: the purchase check (送金確認番号) and the main menu it leads to.</summary>
Public Class 起動Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own work folder and reset
    ''' state.
    ''' </summary>
    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub 間違った送金確認番号は断られて記録も消える()
        Run(Sub()
                Dim f As New インストールパスワード()
                f.Show()
                Pump()
                ' A non-empty number, so the check runs instead of the empty-input prompt.
                f.txtPassword.Text = "A0000001"
                f.cmdok.PerformClick()
                Pump()
                Assert.Contains("送金確認番号が間違っています。再度入力してください。", Messages)
                Assert.Equal("", f.txtPassword.Text)
                Assert.False(Application.OpenForms.OfType(Of LoginSeikyu)().Any(Function(m) m.Visible))
                ' The number was stored before the check and is deleted when refused: the next start asks again.
                f.ZstblPreloadFormsTableAdapter.Fill(f.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms)
                Assert.Equal(0, f.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub 空の送金確認番号は入力を求められる()
        Run(Sub()
                Dim f As New インストールパスワード()
                f.Show()
                Pump()
                ' Nothing is entered and no Pump follows, so the prompt is expected immediately.
                f.cmdok.PerformClick()
                Assert.Contains("送金確認番号を入力してください。", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub メインメニューから三つの画面が開く()
        Run(Sub()
                Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
                menu.Show()
                menu.cmd利用者登録.PerformClick()
                Pump()
                Assert.True(Global.VALLATO.My.MyProject.Forms.利用者登録.Visible)
                menu.cmd帳票抽出.PerformClick()
                Pump()
                Assert.True(Global.VALLATO.My.MyProject.Forms.帳票抽出.Visible)
                menu.cmd介護保険制度改訂に伴う保守.PerformClick()
                Pump()
                Assert.True(Global.VALLATO.My.MyProject.Forms.介護保険制度改訂に伴う保守.Visible)
            End Sub)
    End Sub
End Class
