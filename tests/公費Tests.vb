' Drives the program's own forms through simulated clicks and keystrokes to check that
' public-expense, voucher, special-care and emergency-care data entered from 利用者登録 end up in the
' database tables and in the 明細書 output. Each test seeds a recipient with 利用者がいる or the shared
' registration helpers, opens 利用者登録 from the menu, steps through the chain of forms with
' PerformClick followed by Pump, and then reads the saved rows back through fresh table adapters.
' Several tests use two Run blocks separated by CloseAll, so the second block sees only what was
' persisted and reloaded. The constructor calls NewWorkFolder and Reset before every test, and
' Dispose calls CloseAll and removes the 公費特定 reports.
Imports System.Reflection
Imports VALLATO
Imports VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters

''' <summary>
''' The forms 利用者登録 opens for public expense and medical care: 公費給付適用区分 → 保険優先公費一覧 →
''' 生活保護法介護券 (公費給付), 特定診療費 (様式第五), 緊急時施設診療費 and 特定入所者介護サービス費
''' (介護記録マスタ, read by the 様式第四 builder).
''' </summary>
Public Class 公費Tests
    Implements IDisposable

    ''' <summary>
    ''' Every seeded row and every lookup uses this service month. 公費給付 and 介護記録マスタ filter on it, so
    ''' a row saved under any other month is invisible to them.
    ''' </summary>
    Private Const 月 As String = "H27.08"
    ''' <summary>
    ''' Written to 共通項目 and copied into 提供サービス_実績フォロー by 実績フォローの月, so the builders see the same name
    ''' the recipient row holds.
    ''' </summary>
    Private Const 氏名 As String = "公費花子"

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this setup runs before every Fact and every
    ''' Theory case.
    ''' </summary>
    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test. Forms are closed before the report is deleted, so the
    ''' next test starts with no form left open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        帳票を消す("公費特定")
    End Sub

    ''' <summary>
    ''' A recipient as 利用者登録 and 提供サービス_実績フォロー leave one: the 共通項目 row, the provider of
    ''' the month and the month's service line (介護記録マスタ and 介護記録サブ) with the code given.
    ''' </summary>
    Private Shared Sub 利用者がいる(ByVal 整理番号 As Integer, ByVal 種類 As String, ByVal コード As String)
        ' The typed DataSet only stages the rows. Each table is written through its own adapter's
        ' Update right after its row is added.
        Dim ds As New 介護給付費請求業務_H27FYTrialDataSet
        Dim k = ds.共通項目.New共通項目Row
        ' Boolean columns are preset to False so that no flag in the new row is left DBNull. Typed
        ' row properties throw when they read DBNull.
        For Each c As DataColumn In ds.共通項目.Columns
            If c.DataType Is GetType(Boolean) Then k(c) = False
        Next
        k.整理番号 = 整理番号 : k.氏名 = 氏名 : k.よみ = "ｺｳﾋﾊﾅｺ" : k.介護の種類 = 種類 : k.性別 = "女"
        k.生年月日 = "S10.01.01" : k.介護区分 = "要介護３" : k.被保険者番号 = "0000012345" : k.保険者番号 = "131011" : k.保険給付率 = 90
        k.認定 = "認定済" : k.認定有効期間開始 = "H27.04.01" : k.認定有効期間終了 = "H28.03.31"
        ds.共通項目.Add共通項目Row(k)
        Call New 共通項目TableAdapter().Update(ds.共通項目)
        Dim j = ds.サービス提供事業者.Newサービス提供事業者Row
        ' The provider row for the same number and month. Its 1級地 matches what the 様式第四 tests
        ' later type into 利用者登録.
        j.整理番号 = 整理番号 : j.実施年月 = 月 : j.居宅サービス業者番号 = "1370000002" : j.居宅サービス業者事業所名 = "さくら" : j.級地区分 = "1級地"
        ds.サービス提供事業者.Addサービス提供事業者Row(j)
        Call New サービス提供事業者TableAdapter().Update(ds.サービス提供事業者)
        Dim m = ds.介護記録マスタ.New介護記録マスタRow
        m.整理番号 = 整理番号 : m.サービスコード = コード : m.実施年月 = 月
        ' 緊急時診療無 and 特定診療無 are set True so the recipient opens without either option chosen. The
        ' reopen block of the 緊急時 test shows that 緊急時診療有 would check the option and open its form.
        m.入院有 = False : m.入院無 = False : m.緊急時診療有 = False : m.緊急時診療無 = True : m.申請中 = False
        m.低所得者対策 = False : m.特定診療有 = False : m.特定診療無 = True
        ds.介護記録マスタ.Add介護記録マスタRow(m)
        Call New 介護記録マスタTableAdapter().Update(ds.介護記録マスタ)
        Dim b = ds.介護記録サブ.New介護記録サブRow
        ' The month's service line, keyed by the same number, code and month as the master row: 10
        ' as 実績計 and 750 as 合成単位数.
        b.整理番号 = 整理番号 : b.サービスコード = コード : b.実施年月 = 月 : b.実績計 = 10 : b.合成単位数 = 750
        ds.介護記録サブ.Add介護記録サブRow(b)
        Call New 介護記録サブTableAdapter().Update(ds.介護記録サブ)
    End Sub

    ''' <summary>
    ''' Opens the form through the menu button, as a user would, and then takes the same default
    ''' instance from My.Forms. Visible is asserted before the care type is set, which confirms the
    ''' click really opened it.
    ''' </summary>
    Private Shared Function 利用者登録を開く(ByVal 種類 As String) As 利用者登録
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd利用者登録.PerformClick()
        Pump()
        Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
        Assert.True(r.Visible)
        r.cbo介護の種類.Text = 種類
        Return r
    End Function

    ''' <summary>Enter typed into a box (its KeyPress handler is what the program joins).</summary>
    Private Shared Sub Enterを押す(ByVal c As Control)
        ' OnKeyPress is protected, so it is reached through reflection. Calling it raises KeyPress
        ' with ChrW(13), the Enter character, which setting Text alone never does. Pump then lets
        ' any forms opened by the handler appear.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyPressEventArgs(ChrW(13))})
        Pump()
    End Sub

    ''' <summary>
    ''' The 明細書 builders read the recipient, month and code from 提供サービス_実績フォロー as its month
    ''' list shows them. The month is chosen before the number so that the list's own display does not run.
    ''' </summary>
    Private Shared Sub 実績フォローの月(ByVal 整理番号 As Integer, ByVal コード As String)
        ' Clearing the number before the month and writing it back afterwards is the ordering the
        ' summary relies on. Setting the number while the old month is still shown would start the
        ' list display.
        Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        f.txt整理番号.Text = ""
        f.cbo実施年月.Text = 月
        f.txt整理番号.Text = CStr(整理番号)
        f.氏名.Text = 氏名
        f.txtサービスコード.Text = コード
    End Sub

    ''' <summary>
    ''' 様式第四 as the 明細書 of 短期入所療養介護(介護老人保健施設) builds it (帳票作成.介護給付費明細書 runs
    ''' 保存 and 保存2). 保存2 is run twice, as a second click of the 明細書 button: its first run on a new
    ''' 様式第四 row stops at the unit price it has not read back yet.
    ''' </summary>
    Private Shared Function 様式第四() As DataRow
        実績フォローの月(2, "221111")
        様式第四保存.保存()
        様式第四保存.保存2()
        様式第四保存.保存2()
        ' The row is read back from the database through a fresh adapter, not from a form, so this
        ' checks what was persisted. Single fails if recipient 2 has no row or has more than one.
        Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第四DataTable
        Call New 様式第四TableAdapter().Fill(t)
        Return t.Single(Function(x) x.整理番号 = 2)
    End Function

    ''' <summary>
    ''' Returns Nothing when the month has no row, which the voucher test uses for recipient 1. If a
    ''' save had added a second row for the same number and month, SingleOrDefault would throw, so
    ''' every test that reads through here also checks that re-saving updates the existing row.
    ''' </summary>
    Private Shared Function 公費給付(ByVal 整理番号 As Integer) As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row
        Dim t As New 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable
        Call New 公費給付TableAdapter().Fill(t)
        Return t.SingleOrDefault(Function(x) x.整理番号 = 整理番号 AndAlso x.実施年月 = 月)
    End Function

    ''' <summary>
    ''' Single on recipient 2 and 月. 利用者がいる creates one master row per recipient, code and month, so
    ''' a save that added rows would fail here.
    ''' </summary>
    Private Shared Function 介護記録マスタ() As DataRow
        Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタDataTable
        Call New 介護記録マスタTableAdapter().Fill(t)
        Return t.Single(Function(x) x.整理番号 = 2 AndAlso x.実施年月 = 月)
    End Function

    <Fact>
    Public Sub 公費日数の割合でEnterを押すと適用区分から保険優先公費一覧の給付率が明細書に届く()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                ' The 10-series payer number decides the rate chosen in 保険優先公費一覧 further down.
                r.txt公費1負担者番号.Text = "10136012"
                r.txt公費1受給者番号.Text = "1234567"
                ' The typed rate of 1 is not what gets saved. The assertions below expect 95, so
                ' the list step overrides this box.
                r.txt公費1給付率.Text = "1"
                r.txt公費日数の割合1.Text = "1"
                Enterを押す(r.txt公費日数の割合1)
                Dim k = Global.VALLATO.My.MyProject.Forms.公費給付適用区分
                Assert.True(k.Visible)
                ' 公費給付適用区分 receives the recipient and month from 利用者登録: "2" is the seeded number
                ' and H27.08 the month.
                Assert.Equal("2", k.整理番号.Text)
                Assert.Equal(月, k.実施年月.Text)
                k.btn保険優先公費一覧.PerformClick()
                Pump()
                Dim h = Global.VALLATO.My.MyProject.Forms.保険優先公費一覧
                Assert.True(h.Visible)
                ' 10 (感染症): insurance first, 95 % by the public expense
                Assert.True(h.opt保険優先公費1.Checked)
                h.btn戻る.PerformClick()
                Pump()
                Assert.False(h.Visible)
                Assert.Empty(Messages)
                ' The same 95 appears in the 公費給付 table and in the 様式第四 built afterwards, so the
                ' rate flows from the table into the builder.
                Assert.Equal(95.0, 公費給付(2).公費給付率1)
                Assert.Equal(95.0, CDbl(様式第四()("公費1給付率")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 給付率を保存し直すと同じ行が新しい率になる()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                r.txt公費1負担者番号.Text = "10136012"
                ' This test clicks 公費給付有 instead of pressing Enter. Only the payer number changes
                ' between the two rounds.
                r.opt公費給付有.PerformClick()
                Pump()
                Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
                Global.VALLATO.My.MyProject.Forms.保険優先公費一覧.btn戻る.PerformClick()
                Pump()
                ' 21 (精神通院): the rest after insurance, 100 %; saved over the row of the month
                r.txt公費1負担者番号.Text = "21136010"
                r.opt公費給付有.PerformClick()
                Pump()
                Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
                Global.VALLATO.My.MyProject.Forms.保険優先公費一覧.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                ' The second save has to overwrite the month's row. A duplicate row would make
                ' 公費給付's SingleOrDefault throw, and the rate now reads 100 for the 21-series
                ' number.
                Assert.Equal(100.0, 公費給付(2).公費給付率1)
            End Sub)
    End Sub

    <Fact>
    Public Sub 給付率を保存し直しても前の月の公費給付は残る()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                ' The previous month's row is inserted directly, with its Booleans defaulted to
                ' False as in 利用者がいる, so the test can show that saving H27.08 leaves H27.07 alone.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable
                Dim 前月 = t.New公費給付Row
                For Each c As DataColumn In t.Columns
                    If c.DataType Is GetType(Boolean) Then 前月(c) = False
                Next
                前月.整理番号 = 2 : 前月.実施年月 = "H27.07" : 前月.公費給付率1 = 100
                t.Add公費給付Row(前月)
                Call New 公費給付TableAdapter().Update(t)
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                r.txt公費1負担者番号.Text = "10136012"
                ' Two identical rounds save the same month twice. The 10-series number gives 95
                ' each time.
                For i = 1 To 2
                    r.opt公費給付有.PerformClick()
                    Pump()
                    Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
                    Global.VALLATO.My.MyProject.Forms.保険優先公費一覧.btn戻る.PerformClick()
                    Pump()
                Next
                Assert.Empty(Messages)
                Assert.Equal(95.0, 公費給付(2).公費給付率1)
                t = New 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable
                Call New 公費給付TableAdapter().Fill(t)
                ' The H27.07 row keeps its seeded 100, so the save is keyed by month as well as by
                ' recipient.
                Assert.Equal(100.0, t.Single(Function(x) x.整理番号 = 2 AndAlso x.実施年月 = "H27.07").公費給付率1)
            End Sub)
    End Sub

    ''' <summary>利用者登録 → 公費 numbers → Enter on 公費日数の割合1, or a click on 公費給付有 (登録2 saves 共通項目) → 適用区分 → 保険優先公費一覧 → 戻る.</summary>
    Private Shared Function 公費を適用区分から保存する(Optional ByVal 有を押す As Boolean = False) As 利用者登録
        利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
        Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
        ' A 10-series number again, so 95 is the expected rate for every test that uses this
        ' helper.
        r.txt公費1負担者番号.Text = "10131015"
        r.txt公費1受給者番号.Text = "1234567"
        r.txt公費日数の割合1.Text = "1"
        ' In this single-line If, both statements after Then belong to the true branch. Else only
        ' presses Enter.
        If 有を押す Then r.opt公費給付有.PerformClick() : Pump() Else Enterを押す(r.txt公費日数の割合1)
        Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
        Pump()
        Global.VALLATO.My.MyProject.Forms.保険優先公費一覧.btn戻る.PerformClick()
        Pump()
        Return r
    End Function

    <Theory, InlineData(False), InlineData(True)>
    Public Sub 適用区分から保存した公費は開き直しても利用者登録と明細書に出る(ByVal 有を押す As Boolean)
        ' The first Run saves and CloseAll shuts every form, so the 利用者登録 opened in the second Run
        ' has to reload from the database.
        Run(Sub() 公費を適用区分から保存する(有を押す))
        CloseAll()
        Run(Sub()
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                Assert.True(r.opt公費給付有.Checked)
                Assert.True(r.txt公費1負担者番号.Enabled)
                Assert.Equal("10131015", r.txt公費1負担者番号.Text)
                Assert.Equal("1234567", r.txt公費1受給者番号.Text)
                ' The box shows the rate as a fraction ("0.95"), while 公費給付 and 様式第四 hold it as a
                ' percentage (95).
                Assert.Equal("0.95", r.txt公費1給付率.Text)
                Dim y = 様式第四()
                Assert.Equal(10131015, CInt(y("公費1負担者番号")))
                Assert.Equal(95.0, CDbl(y("公費1給付率")))
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 閉じると公費給付に認定証の公費負担者番号と受給者番号が入る()
        Run(Sub()
                Dim r = 公費を適用区分から保存する()
                ' Closing 利用者登録 is the step checked here for writing the certificate numbers. The
                ' rate was already saved by the list step.
                r.btn閉じる.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Dim row = 公費給付(2)
                ' The typed strings 10131015 and 1234567 come back as numbers in 公費給付.
                Assert.Equal(10131015, row.認定証公費負担者番号)
                Assert.Equal(1234567, row.公費受給者番号)
                Assert.Equal(95.0, row.公費給付率1)
            End Sub)
    End Sub

    ''' <summary>利用者登録 → 公費給付有 → 適用区分 → 保険優先公費一覧 → 生活保護対象者: the voucher shown.</summary>
    Private Shared Function 介護券を開く(ByVal r As 利用者登録) As 生活保護法介護券
        ' A 12-series payer number. The assertion below checks that for this number the list
        ' enables its 生活保護対象者 button.
        r.txt公費1負担者番号.Text = "12136019"
        r.txt公費1受給者番号.Text = "7654321"
        r.opt公費給付有.PerformClick()
        Pump()
        Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
        Pump()
        Dim h = Global.VALLATO.My.MyProject.Forms.保険優先公費一覧
        Assert.True(h.btn生活保護対象者.Enabled)
        h.btn生活保護対象者.PerformClick()
        Pump()
        Dim v = Global.VALLATO.My.MyProject.Forms.生活保護法介護券
        Assert.True(v.Visible)
        Return v
    End Function

    <Fact>
    Public Sub 生活保護対象者の介護券を保存すると開き直しても同じに見える()
        Run(Sub()
                利用者がいる(2, "介護老人保健施設", "521111")
                Dim r = 利用者登録を開く("介護老人保健施設")
                Dim v = 介護券を開く(r)
                ' saved under the recipient 利用者登録 shows (提供サービス_実績フォロー still holds its default 1)
                Assert.Equal(100.0, 公費給付(2).公費給付率1)
                Assert.Null(公費給付(1))
                Assert.Equal("2", v.整理番号.Text)
                Assert.Equal("12136019", v.txt公費負担者番号.Text)
                ' The CheckBox names are used as they stand. Their saved values are checked after
                ' reopening.
                v.CheckBox1.Checked = True
                v.CheckBox6.Checked = True
                v.通所介護その他有.Checked = True
                v.CheckBox14.Checked = True
                v.介護老人保健施設その他有.Checked = True
                v.訪問介護本人負担額.Text = "1500"
                v.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.False(v.Visible)
                Dim row = 公費給付(2)
                ' Option pairs are saved as the text "有" or "無". 訪問看護その他 was never touched and
                ' comes out "無".
                Assert.Equal("有", row.通所介護その他)
                Assert.Equal("無", row.訪問看護その他)
                Assert.Equal("有", row.介護老人保険施設その他)
                ' This column is read through the untyped indexer and converted with CDbl, and the
                ' typed text "1500" is stored as 1500.
                Assert.Equal(1500.0, CDbl(row("訪問介護本人負担額")))
                ' the 実績フォロー button (保存1) writes the 認定証 numbers and leaves the flags
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                row = 公費給付(2)
                ' Assert.Equal compares the two arrays element by element, so both numbers are
                ' checked in order.
                Assert.Equal({12136019, 7654321}, {row.認定証公費負担者番号, row.公費受給者番号})
                Assert.True(row.訪問介護 AndAlso row.通所介護)
            End Sub)
        CloseAll()
        Run(Sub()
                Dim v = 介護券を開く(利用者登録を開く("介護老人保健施設"))
                Assert.True(v.CheckBox1.Checked AndAlso v.CheckBox6.Checked)
                Assert.True(v.通所介護その他有.Checked)
                ' Options left alone on the voucher reopen with their 無 side checked.
                Assert.True(v.訪問看護その他無.Checked)
                Assert.True(v.介護老人保健施設その他有.Checked)
                Assert.True(v.介護療養型医療施設その他無.Checked)
                Assert.Equal("1500", v.訪問介護本人負担額.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 生活保護対象者の短期入所療養介護は介護券の本人負担額を様式第四の公費分の利用者負担にする()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                Dim v = 介護券を開く(r)
                ' For a 生活保護 recipient, the 1000 typed here is expected unchanged in 利用者負担額公費分 of
                ' 様式第四.
                v.短期入所療養介護本人負担額.Text = "1000"
                v.btn戻る.PerformClick()
                Pump()
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                ' the 1級地 its provider row holds, as 利用者登録 shows it for a provider with an address
                r.txt級地区分.Text = "1級地"
                ' 認定証公費負担者番号 12136019 (生活保護)
                Assert.Equal(1000, CInt(様式第四()("利用者負担額公費分")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 生活保護対象者の介護予防短期入所療養介護は介護券の短期入所療養介護本人負担額を様式第四の公費分の利用者負担にする()
        Run(Sub()
                利用者がいる(2, "介護予防短期入所療養介護(介護老人保健施設)", "251111")
                Dim r = 利用者登録を開く("介護予防短期入所療養介護(介護老人保健施設)")
                Dim v = 介護券を開く(r)
                ' The 500 on 短期入所生活介護 is the other amount. The expected 1000 shows that the 介護予防
                ' builder takes the 療養介護 amount instead.
                v.短期入所生活介護本人負担額.Text = "500"
                v.短期入所療養介護本人負担額.Text = "1000"
                v.btn戻る.PerformClick()
                Pump()
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                r.txt級地区分.Text = "1級地"
                実績フォローの月(2, "251111")
                様式第四の二保存.保存()
                様式第四の二保存.保存2()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第四DataTable
                Call New 様式第四TableAdapter().Fill(t)
                Assert.Equal(1000, CInt(t.Single(Function(x) x.整理番号 = 2)("利用者負担額公費分")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護券の本人負担額を空にして保存すると0になる()
        Run(Sub()
                利用者がいる(2, "介護老人保健施設", "521111")
                Dim v = 介護券を開く(利用者登録を開く("介護老人保健施設"))
                ' An emptied amount box is saved as 0 without any message, as the two assertions
                ' check.
                v.訪問入浴介護本人負担額.Text = ""
                v.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.Equal(0.0, CDbl(公費給付(2)("訪問入浴介護本人負担額")))
            End Sub)
    End Sub

    ''' <summary>特定診療有 on 利用者登録, then each line (識別番号, 回数) picked in the list and 入力 pressed.</summary>
    Private Shared Function 特定診療費を入れる(ByVal ParamArray 行() As Tuple(Of String, Integer)) As 特定診療費
        Global.VALLATO.My.MyProject.Forms.利用者登録.opt特定診療有.Checked = True
        Pump()
        Dim s = Global.VALLATO.My.MyProject.Forms.特定診療費
        Assert.True(s.Visible)
        Dim g = s.特定診療費DataGridView
        For Each l In 行
            ' Selects the grid row whose first column equals the 識別番号. First throws if no row has
            ' it, and the 入力 click acts on the selected row.
            g.CurrentCell = g.Item(0, Enumerable.Range(0, g.RowCount).First(Function(n) Convert.ToString(g.Item(0, n).Value) = l.Item1))
            ' The count is set before 入力 is pressed, so each line is entered with its own count.
            s.NumericUpDown1.Value = l.Item2
            s.btn入力.PerformClick()
            Pump()
        Next
        Return s
    End Function

    <Fact>
    Public Sub 公費と特定診療費のある様式第五の明細書ができて公費の単位数が入る()
        Run(Sub()
                利用者を登録("公費特定", "介護", "短期入所療養介護(医療施設等)", 1, 公費1と2を入れ替える:=True)
                サービスを入力("231111", 7)
                特定診療費を入れる(Tuple.Create("04", 5), Tuple.Create("01", 12)).cmd戻る.PerformClick()
                Pump()
                帳票ボタンを押す(Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.cmd介護給付費明細書, Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.Timer2)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五複数公費）", "公費特定"))
                ' the lines 04 × 5 and 01 × 12, and 公費 12's units: 691 × 7 = 4837 on the line and in 給付単位数公費分
                Assert.Equal({"04", "600", "01", "72"}, {枠(ws, "F35"), 枠(ws, "BJ35"), 枠(ws, "F36"), 枠(ws, "BJ36")})
                Assert.Equal("4837", 枠(ws, "CT23", "CW23", "CZ23", "DC23"))
                Assert.Equal("4837", 枠(ws, "BM46", "BR46", "BW46", "CB46"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 明細書の前に入れた特定診療費の行が開き直しても出てその月の様式第五に載る()
        Run(Sub()
                利用者を登録("公費特定", "介護", "短期入所療養介護(医療施設等)", 0)
                サービスを入力("231111", 7)
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                Dim s = 特定診療費を入れる(Tuple.Create("05", 4), Tuple.Create("02", 10))
                ' 552 = 05 at 123 × 4 = 492 plus 02 at 6 × 10 = 60, the same per-line values the
                ' 様式第五 cells check below.
                Assert.Equal("552", s.保険分単位数合計.Text)
                s.cmd戻る.PerformClick()
                Pump()
                Assert.False(s.Visible)
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタDataTable
                Call New 介護記録マスタTableAdapter().Fill(t)
                ' After 戻る, every master row of the month carries 特定診療有.
                Assert.True(t.Where(Function(x) x.実施年月 = 帳票テスト.実施年月).All(Function(x) x.特定診療有))
                ' chosen again, the form reads the month's lines back
                r.opt特定診療無.Checked = True
                r.opt特定診療有.Checked = True
                Pump()
                s = Global.VALLATO.My.MyProject.Forms.特定診療費
                Assert.Equal("05", s.識別番号1.Text)
                Assert.Equal("理学療法(1)", s.内容1.Text)
                Assert.Equal("492", s.保険分単位数1.Text)
                Assert.Equal("02", s.識別番号2.Text)
                Assert.Equal("60", s.保険分単位数2.Text)
                s.Close()
                帳票ボタンを押す(Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.cmd介護給付費明細書, Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.Timer2)
                ' Only messages containing 失敗 fail this test. Other messages are allowed.
                Assert.DoesNotContain(Messages, Function(m) m.Contains("失敗"))
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五複数公費）", "公費特定"))
                ' 特定診療費 lines: 識別番号, 内容, 単位数, 回数, 保険分単位数
                Assert.Equal({"05", "理学療法(1)", "123", "4", "492"}, {枠(ws, "F35"), 枠(ws, "T35"), 枠(ws, "AV35"), 枠(ws, "BD35"), 枠(ws, "BJ35")})
                Assert.Equal({"02", "褥瘡対策指導管理", "6", "10", "60"}, {枠(ws, "F36"), 枠(ws, "T36"), 枠(ws, "AV36"), 枠(ws, "BD36"), 枠(ws, "BJ36")})
            End Sub)
    End Sub

    <Fact>
    Public Sub 特定診療費の摘要は文字のままCSVの特定診療費情報に載る()
        Run(Sub()
                利用者を登録("公費特定", "介護", "短期入所療養介護(医療施設等)", 0)
                サービスを入力("231111", 7)
                Dim s = 特定診療費を入れる(Tuple.Create("05", 4))
                ' Free text typed into the first line's 摘要 box, expected unchanged in the CSV
                ' table.
                s.摘要1.Text = "週二回実施"
                s.cmd戻る.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                帳票ボタンを押す(f.cmd介護給付費明細書, f.Timer2)
                ' the CSV button on the second tab; CSV形式データ保存1 writes the month's records as it opens
                f.TabControl1.SelectedIndex = 1
                f.cmdCSVファイル保存.PerformClick()
                Pump()
                ' read without the typed lengths: the stand-in keeps the numbers 更新保存 sends as "123.0"
                Dim ds As New 介護給付費請求業務_H27FYTrialDataSet With {.EnforceConstraints = False}
                Call New 特定診療費_特別療養費情報TableAdapter().Fill(ds._特定診療費_特別療養費情報)
                Assert.Equal("週二回実施", ds._特定診療費_特別療養費情報.Single(Function(x) x.被保険者番号 = "1234567890").摘要)
            End Sub)
    End Sub

    <Fact>
    Public Sub 緊急時施設療養を保存すると開き直して読めて様式第四に載る()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                r.opt緊急時施設治療有.Checked = True
                Pump()
                Dim q = Global.VALLATO.My.MyProject.Forms.緊急時施設診療費
                Assert.True(q.Visible)
                Assert.Equal("2", q.整理番号.Text)
                ' Controls looked up by name return Nothing unless they are direct children of the
                ' form, so these lines depend on that layout.
                q.Controls("txt緊急時傷病名1").Text = "肺炎"
                q.Controls("txt緊急時治療開始月日1").Text = "H27.08.03"
                q.Controls("txt処置").Text = "120"
                q.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.False(q.Visible)
                ' The emergency-care fields are saved in the month's 介護記録マスタ row, not in a table
                ' of their own.
                Assert.Equal("肺炎", 介護記録マスタ()("緊急時傷病名1").ToString)
            End Sub)
        CloseAll()
        Run(Sub()
                ' the recipient's 緊急時診療有 checks 緊急時施設治療有 on opening, and that shows the form
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                Assert.True(r.opt緊急時施設治療有.Checked)
                Dim q = Global.VALLATO.My.MyProject.Forms.緊急時施設診療費
                Assert.True(q.Visible)
                Assert.Equal("肺炎", q.Controls("txt緊急時傷病名1").Text)
                Assert.Equal("120", q.Controls("txt処置").Text)
                q.Close()

                Dim y = 様式第四()
                Assert.Equal("肺炎", y("緊急時傷病名1").ToString)
                Assert.Equal("H27.08.03", y("緊急治療開始年月日1").ToString)
                Assert.Equal(120, CInt(y("処置")))
                ' 処置 at 120 is the only amount entered, so 合計 equals it.
                Assert.Equal(120, CInt(y("合計")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 特定入所者介護サービス費を保存すると開き直して読めて様式第四に載る()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(介護老人保健施設)", "221111")
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                r.cmd負担限度表示.PerformClick()
                Pump()
                Dim t = Global.VALLATO.My.MyProject.Forms.特定入所者介護サービス費
                Assert.True(t.Visible)
                t.Controls("txtサービスコード1").Text = "225511"
                t.Controls("txtサービス内容1").Text = "短期療養食費"
                t.Controls("txt費用単価1").Text = "1380"
                t.Controls("txt負担限度額1").Text = "390"
                t.Controls("txt日数1").Text = "10"
                ' Here every amount is typed in: 1380 × 10 = 13800 for the cost, 390 × 10 = 3900
                ' for the user, and the remaining 9900 for insurance.
                t.Controls("txt費用額1").Text = "13800"
                t.Controls("txt保険分1").Text = "9900"
                t.Controls("txt利用者負担額1").Text = "3900"
                t.Controls("txt費用額合計").Text = "13800"
                t.Controls("txt保険分請求額").Text = "9900"
                t.Controls("txt利用者負担額合計").Text = "3900"
                t.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.Equal("225511", 介護記録マスタ()("サービスコード1").ToString)
            End Sub)
        CloseAll()
        Run(Sub()
                Dim r = 利用者登録を開く("短期入所療養介護(介護老人保健施設)")
                r.cmd負担限度表示.PerformClick()
                Pump()
                Dim t = Global.VALLATO.My.MyProject.Forms.特定入所者介護サービス費
                ' The reopened form shows the saved texts unchanged, and the values come back
                ' through the same named controls.
                Assert.Equal("13800", t.Controls("txt費用額1").Text)
                Assert.Equal("3900", t.Controls("txt利用者負担額合計").Text)
                t.Close()

                Dim y = 様式第四()
                Assert.Equal("225511", y("サービスコード1").ToString)
                Assert.Equal(13800, CInt(y("費用額1")))
                Assert.Equal(9900, CInt(y("保険分請求額")))
                Assert.Equal(3900, CInt(y("利用者負担額合計")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 特定入所者介護サービス費は単価と負担限度額と日数から費用額と保険分と利用者負担額を出す()
        Run(Sub()
                利用者がいる(2, "短期入所療養介護(医療施設等)", "231111")
                Dim r = 利用者登録を開く("短期入所療養介護(医療施設等)")
                r.cmd負担限度表示.PerformClick()
                Pump()
                Dim t = Global.VALLATO.My.MyProject.Forms.特定入所者介護サービス費
                Assert.True(t.Visible)
                t.Controls("txtサービスコード1").Text = "235511"
                t.Controls("txt費用単価1").Text = "1380"
                t.Controls("txt負担限度額1").Text = "650"
                t.Controls("txt日数1").Text = "6"
                t.Controls("txtサービスコード2").Text = "235521"
                t.Controls("txt費用単価2").Text = "370"
                t.Controls("txt負担限度額2").Text = "370"
                t.Controls("txt日数2").Text = "6"
                ' 1380 × 6 = 8280, the user 650 × 6 = 3900, the insurance the rest; 370 × 6 = 2220 all the user's
                Assert.Equal({"8280", "4380", "3900"}, {t.Controls("txt費用額1").Text, t.Controls("txt保険分1").Text, t.Controls("txt利用者負担額1").Text})
                Assert.Equal({"2220", "0", "2220"}, {t.Controls("txt費用額2").Text, t.Controls("txt保険分2").Text, t.Controls("txt利用者負担額2").Text})
                ' Totals are the sums of the two lines: 8280 + 2220 = 10500 for the cost, 4380 + 0
                ' = 4380 for insurance, and 3900 + 2220 = 6120 for the user.
                Assert.Equal({"10500", "4380", "6120"}, {t.Controls("txt費用額合計").Text, t.Controls("txt保険分請求額").Text, t.Controls("txt利用者負担額合計").Text})
                t.btn戻る.PerformClick()
                Pump()
                Assert.Empty(Messages)
                ' The totals the form computed are what 戻る saves into 介護記録マスタ.
                Assert.Equal(10500, CInt(介護記録マスタ()("費用額合計")))
                Assert.Equal(4380, CInt(介護記録マスタ()("保険分請求額")))
            End Sub)
    End Sub
End Class
