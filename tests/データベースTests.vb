Imports VALLATO
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' The Jet SQL the program writes, run on a freshly created database through the screens that run
''' it: LIKE with kana ranges, DateDiff/Now on a date written as yyyy/MM/dd text, True/False
''' literals and Yes/No columns read as Boolean, table names holding parentheses, and &amp; joins.
''' </summary>
Public Class データベースTests
    Implements IDisposable

    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        帳票を消す("時間帯花子")
    End Sub

    ''' <summary>A recipient saved by the move to the provider tab, with the reading the user typed.</summary>
    Private Shared Sub 名前だけ登録する(f As 利用者登録, 氏名 As String, よみ As String)
        f.cmdAddNew.PerformClick()
        Pump()
        f.氏名.Text = 氏名
        f.よみ.Text = よみ
        f.rdb介護給付.PerformClick()
        介護の種類を選ぶ(f, "訪問介護")
        f.TabControl1.SelectedIndex = 2
        Pump()
    End Sub

    <Fact>
    Public Sub 読みの行で探すと平仮名や半角や濁音のよみもその行に入る()
        Run(Sub()
                Dim f = 利用者登録を開く()
                名前だけ登録する(f, "山田太郎", "ヤマダタロウ")
                名前だけ登録する(f, "佐藤花子", "さとうはなこ")
                名前だけ登録する(f, "鈴木一郎", "ｽｽﾞｷｲﾁﾛｳ")
                名前だけ登録する(f, "伊達政宗", "ダテマサムネ")
                Dim y = Global.VALLATO.My.MyProject.Forms.よみ選択
                f.tglサ.PerformClick()
                Pump()
                Assert.Equal({"佐藤花子", "鈴木一郎"}, y.ListBox1.Items.Cast(Of String)().ToArray())
                f.tglタ.PerformClick()
                Pump()
                Assert.Equal({"伊達政宗"}, y.ListBox1.Items.Cast(Of String)().ToArray())
                f.tglヤ.PerformClick()
                Pump()
                Assert.Equal({"山田太郎"}, y.ListBox1.Items.Cast(Of String)().ToArray())
                f.tglナ.PerformClick()
                Pump()
                Assert.Empty(y.ListBox1.Items)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 打った生年月日の年齢と真偽で保存した中止理由とはいいえの欄が読み戻る()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                ' The birthday typed over the dialog's: leaving the box counts the age with
                ' DATEDIFF('yyyy', '1940/10/20', Now()).
                OnDialog(Sub(d) CType(d, BirthdayDialog).Cancel_Button.PerformClick())
                日付欄に入る(f.txt生年月日)
                f.txt生年月日.Text = "S15.10.20"
                起こす(f.txt生年月日, "OnLeave", EventArgs.Empty)
                Assert.Equal(満年齢(#10/20/1940#), f.lbl年齢.Text)
                ' 死亡 saved as True by the reduction option's SQL (SET 死亡 = True).
                f.TabControl1.SelectedIndex = 1
                Pump()
                f.opt死亡1.PerformClick()
                f.opt社旗福祉法人等による軽減無.PerformClick()
                Assert.Empty(Messages)
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                ' The care record's Yes/No columns, left out when 登録1 added the row, read as No.
                Assert.True(g.opt緊急時施設治療無.Checked)
                Assert.True(g.opt特定診療無.Checked)
                g.TabControl1.SelectedIndex = 1
                Pump()
                Assert.True(g.opt死亡1.Checked)
                Assert.False(g.opt非該当.Checked)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 括弧のある表の名前からその月のサービスコードが並ぶ()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "伊達政宗", "介護老人福祉施設", "男", "0000000001", 25, 5)
                f.TabControl1.SelectedIndex = 1
                Pump()
                OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 2))
                日付欄に入る(f.txt入所日)
                f.txt外泊日数.Text = "0"
                f.opt居宅.PerformClick()
                f.btn提供サービス実績フォロー.PerformClick()
                Pump()
                ' 提供サービス_実績フォロー reads SELECT 介護老人福祉施設(2).* FROM 介護老人福祉施設(2) …
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                Assert.True(g.Visible, String.Join(" | ", Messages))
                Dim codes = Enumerable.Range(0, g.DataGridView1.RowCount).Select(Function(i) Convert.ToString(g.DataGridView1.Item(0, i).Value)).Where(Function(c) c <> "").ToArray()
                Assert.Equal({"511111", "511121"}, codes)
            End Sub)
    End Sub

    <Fact>
    Public Sub サービス提供票の時間帯は開始と区切りと終了をつないで書く()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "時間帯花子", "介護予防訪問介護", "女", "0000000001", 30, 20, 予防:=True)
                f.btn提供サービス実績フォロー.PerformClick()
                Pump()
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.txtサービスコード.Text = "611111"
                g.時間帯1.Text = "09:00"
                g.時間帯2.Text = "10:00"
                サービスを入力("611111", 1)
                g.TabControl1.SelectedIndex = 1
                Pump()
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                g.cmdサービス提供票.PerformClick()
                Pump()
                ' [時間帯開始] & '～' & [時間帯終了] AS 提供時間帯
                Dim 票 = 帳票を開く(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "サービス提供票(時間帯花子_" & g.cbo実施年月.Text & ").xlsx"))
                Assert.Equal("予防訪問介護1", 票.Cells(15, 3).Value)
                Assert.Equal("09:00～10:00", 票.Cells(15, 1).Value)
            End Sub)
    End Sub
End Class
