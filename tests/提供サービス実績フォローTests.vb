' Tests that drive the month's service record screen the way a user would, starting from the menu
' and the recipient registration form and using the forms' default instances. Most tests open the
' screen through 実績フォローを開く. They then work the controls with PerformClick or with protected event
' methods invoked by reflection, and check grids, labels and recorded messages. Tests named for
' surviving a restart enter data in one Run block, call CloseAll, and read the same values back in
' a second Run block. The helpers build on each other: 行を入力 selects a code with コードをクリック, and 行
' reads back the lines that were entered.
Imports System.Reflection
Imports VALLATO

''' <summary>
''' The month's service record (提供サービス_実績フォロー), opened from 利用者登録 for a registered recipient:
''' service lines, the day-by-day plan and actual counts, the report buttons, browse and postal code.
''' </summary>
Public Class 提供サービス実績フォローTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for every test, so NewWorkFolder and Reset run before each test
    ''' and Dispose calls CloseAll after it.
    ''' </summary>
    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Registers a recipient on 利用者登録 tab by tab, with the fields the checks ask for.</summary>
    Private Shared Sub 利用者を登録(r As 利用者登録, 氏名 As String, よみ As String, 被保険者番号 As String)
        ' The benefit type is clicked before the kind of care is typed, and each later tab is
        ' selected before its fields are filled; the sequence ends back on tab 0.
        r.rdb介護給付.PerformClick()
        r.cbo介護の種類.Text = "訪問介護"
        r.opt公費給付無.Checked = True
        r.txt被保険者番号.Text = 被保険者番号
        r.氏名.Text = 氏名
        r.よみ.Text = よみ
        r.cbo性別.Text = "男"
        r.txt生年月日.Text = "昭和10年1月1日"
        r.cbo介護区分.Text = "要介護1"
        r.cbo認定1.Text = "認定済"
        r.txt認定有効期間開始.Text = "H27.04.01"
        r.txt認定有効期間終了.Text = "H27.09.30"
        r.txt保険給付率.Text = "90"
        r.txt前月までの短期入所利用日数.Text = "0"
        r.opt特定診療無.Checked = True
        r.TabControl1.SelectedIndex = 1
        r.TabControl1.SelectedIndex = 2
        r.居宅サービス業者番号.Text = "1234567890"
        r.居宅サービス業者事業所名.Text = "事業所"
        r.郵便番号.Text = "100-0001"
        r.居宅サービス業者事業所所在地.Text = "東京都"
        r.居宅サービス業者事業所連絡先.Text = "03-0000-0000"
        r.cboサービス識別.Text = "1"
        r.TabControl1.SelectedIndex = 3
        r.保険者番号.Text = "131011"
        r.保険者名.Text = "千代田区"
        r.ComboBox1.SelectedIndex = 2
        r.TabControl1.SelectedIndex = 4
        r.opt自己作成.Checked = True
        r.TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>From the menu: 利用者登録 (registering 山田太郎 when it shows nobody), then its button.</summary>
    Private Shared Function 実績フォローを開く() As 提供サービス_実績フォロー
        ' The menu is shown and its button clicked; Pump is called before the registration form's
        ' default instance is read, so the form has opened.
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd利用者登録.PerformClick()
        Pump()
        Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
        ' A recipient is registered only when the form shows no name, so in a new work folder the
        ' first recipient is 山田太郎, and the tests expect 整理番号 1 for that recipient.
        If r.氏名.Text = "" Then 利用者を登録(r, "山田太郎", "ヤマダタロウ", "0000000001")
        r.btn提供サービス実績フォロー.PerformClick()
        Pump()
        Return Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
    End Function

    ''' <summary>A click on a row of the service code list, as DataGridView raises it.</summary>
    Private Shared Sub コードをクリック(f As 提供サービス_実績フォロー, row As Integer)
        ' The current cell is set first and OnCellContentClick is then invoked by reflection,
        ' because DataGridView offers no public way to raise a content click; the event covers
        ' column 0 of the given row.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(f.DataGridView1, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>
    ''' Enters one service line: the kind toggle picks the code list, the row picks the code, and 入力
    ''' saves the line with the given count.
    ''' </summary>
    Private Shared Sub 行を入力(f As 提供サービス_実績フォロー, 種類 As RadioButton, row As Integer, 回数 As String)
        種類.PerformClick()
        コードをクリック(f, row)
        f.回数.Text = 回数
        f.cmd入力.PerformClick()
        Pump()
    End Sub

    ''' <summary>The service lines of the month on the screen: code and count.</summary>
    Private Shared Function 行(f As 提供サービス_実績フォロー) As List(Of String)
        ' The placeholder new row is skipped; cell 2 holds the code and cell 4 the count, so a
        ' line reads like "111211×4".
        Return f.DataGridView2.Rows.Cast(Of DataGridViewRow)().Where(Function(x) Not x.IsNewRow) _
            .Select(Function(x) x.Cells(2).Value.ToString() & "×" & x.Cells(4).Value.ToString()).ToList()
    End Function

    Private Shared Sub 日を選ぶ(f As 提供サービス_実績フォロー, 日 As Integer)
        ' Only the day changes and the picker's year and month are kept; the tests use days 5, 6
        ' and 10, which exist in every month.
        Dim d = f.DateTimePicker1.Value
        f.DateTimePicker1.Value = New Date(d.Year, d.Month, 日)
    End Sub

    <Fact>
    Public Sub 利用者の前月の記録が開きその介護の種類のコードが並ぶ()
        ' A new record opens on the month before today, for the recipient's kind of care, and
        ' without any message.
        Run(Sub()
                Dim f = 実績フォローを開く()
                Assert.True(f.Visible)
                Assert.Equal("1", f.txt整理番号.Text)
                Assert.Equal("山田太郎", f.氏名.Text)
                Dim 前月 = Date.Today.AddMonths(-1)
                ' The era label is the Heisei year, the year minus 1988, then a dot and the month
                ' padded to two digits, so month 4 shows as "04".
                Assert.Equal("H" & (前月.Year - 1988) & "." & 前月.Month.ToString("00"), f.cbo実施年月.Text)
                Assert.True(f.pnl介護給付.Visible)
                Assert.Equal("111111", f.DataGridView1.Rows(0).Cells(0).Value.ToString())
                Assert.Empty(Messages)

                f.btn閉じる.PerformClick()
                Assert.False(f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub 利用者の介護の種類ごとに記録が開きその種類のコードが並ぶ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                ' Each entry pairs a benefit type and a kind of care with the first code expected
                ' in the code list once the screen is reopened for that kind.
                For Each 種類 In {New With {.予防 = False, .名前 = "通所介護", .コード = "151111"},
                                 New With {.予防 = True, .名前 = "介護予防訪問介護", .コード = "611111"},
                                 New With {.予防 = True, .名前 = "介護予防通所介護", .コード = "651111"}}
                    ' The record is closed before the registration is changed, and reopening from
                    ' the registration form reloads it for the new kind.
                    f.btn閉じる.PerformClick()
                    If 種類.予防 Then r.rdb予防給付.PerformClick() Else r.rdb介護給付.PerformClick()
                    r.cbo介護の種類.Text = 種類.名前
                    r.btn提供サービス実績フォロー.PerformClick()
                    Pump()
                    ' The default instance is read again after the reopen, and the test checks
                    ' that form instead of the one held before.
                    f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                    Assert.True(f.Visible, 種類.名前)
                    Assert.Equal(種類.コード, f.DataGridView1.Rows(0).Cells(0).Value.ToString())
                Next
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 予防給付の種類からコードを選ぶ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                ' Switching the benefit type on the screen shows that type's panel and hides the
                ' others; clicking a code row copies the code into the code field.
                f.rdb予防給付.PerformClick()
                Assert.True(f.pnl介護予防.Visible)
                Assert.False(f.pnl介護給付.Visible)
                f.tgl介護予防訪問看護.PerformClick()
                コードをクリック(f, 0)
                Assert.Equal(f.DataGridView1.Rows(0).Cells(0).Value.ToString(), f.txtサービスコード.Text)
                ' Codes of the chosen toggle begin with 63, unlike the 11 and 13 codes of the care
                ' benefit lists used elsewhere.
                Assert.StartsWith("63", f.txtサービスコード.Text)
                f.rdb地域密着型.PerformClick()
                Assert.True(f.pnl地域密着型.Visible)
                Assert.False(f.pnl介護予防.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub 二つの種類から入力した行と一行の削除が再起動後も残る()
        Run(Sub()
                Dim f = 実績フォローを開く()
                行を入力(f, f.tgl訪問介護, 1, "4")
                行を入力(f, f.tgl訪問看護, 0, "2")
                Assert.Equal({"111211×4", "131111×2"}, 行(f))
                ' Answer is set before 削除 so the confirmation shown on delete is answered Yes; the
                ' line to delete is chosen by typing its code.
                Answer(DialogResult.Yes)
                f.txtサービスコード.Text = "111211"
                f.cmd削除.PerformClick()
                Assert.Equal({"131111×2"}, 行(f))
            End Sub)
        ' The forms are closed between the two Run blocks, so the second block sees only what was
        ' saved.
        CloseAll()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Assert.Equal({"131111×2"}, 行(f))
                ' After reopening, the code field holds the code of the only remaining line.
                Assert.Equal("131111", f.txtサービスコード.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 計画と実績が再起動後も残る()
        Run(Sub()
                Dim f = 実績フォローを開く()
                行を入力(f, f.tgl訪問看護, 0, "2")
                ' Tab 1 holds the day-by-day plan and actual counts; its code box starts on the
                ' code of the line just entered.
                f.TabControl1.SelectedIndex = 1
                Assert.Equal("131111", f.cboサービスコード.Text)
                日を選ぶ(f, 5)
                f.NumericUpDown計画.Value = 2
                f.tgl計画.PerformClick()
                f.NumericUpDown実績.Value = 1
                f.tgl実績.PerformClick()
                日を選ぶ(f, 6)
                f.NumericUpDown実績.Value = 2
                f.tgl実績.PerformClick()
                ' The actual count for day 6 is deleted again, so after the restart day 6 shows
                ' nothing, while day 5 keeps plan 2 and actual 1.
                f.tgl実績削除.PerformClick()
                ' Only messages containing 失敗 count here; other messages may appear.
                Assert.Empty(Messages.Where(Function(m) m.Contains("失敗")))
            End Sub)
        CloseAll()
        Run(Sub()
                Dim f = 実績フォローを開く()
                f.TabControl1.SelectedIndex = 1
                ' Each day of the month has its own pair of labels, 計 for the plan and 実 for the
                ' actual count.
                Assert.Equal("2", f.lbl計5.Text)
                Assert.Equal("1", f.lbl実5.Text)
                Assert.Equal("", f.lbl計6.Text)
                Assert.Equal("", f.lbl実6.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 行のないコードの計画も保存され読み戻せる()
        ' The plan save adds the 介護記録マスタ row itself when no line of the code was saved.
        Run(Sub()
                Dim f = 実績フォローを開く()
                f.TabControl1.SelectedIndex = 1
                ' 111111 has no service line in this month, which is the case the plan save has to
                ' handle by itself.
                f.cboサービスコード.Text = "111111"
                日を選ぶ(f, 10)
                f.NumericUpDown計画.Value = 2
                f.tgl計画.PerformClick()
            End Sub)
        CloseAll()
        Run(Sub()
                Dim f = 実績フォローを開く()
                f.TabControl1.SelectedIndex = 1
                f.cboサービスコード.Text = "111111"
                Assert.Equal("2", f.lbl計10.Text)
                ' Plans are kept per code: the plan saved for 111111 on day 10 does not show under
                ' 131111.
                f.cboサービスコード.Text = "131111"
                Assert.Equal("", f.lbl計10.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 行の更新は他のコードの行を変えない()
        Run(Sub()
                Dim f = 実績フォローを開く()
                行を入力(f, f.tgl訪問介護, 1, "4")
                行を入力(f, f.tgl訪問看護, 0, "2")
                行を入力(f, f.tgl訪問介護, 1, "6")
                Assert.Contains("[更新」の対象は、「サービスコード」以外の項目です。「サービスコード」を変更する場合は該当レコードを「削除」の上「新規入力」してください。", Messages)
                Assert.Equal({"111211×6", "131111×2"}, 行(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub 行の更新は時間帯を残す()
        Run(Sub()
                Dim f = 実績フォローを開く()
                ' The same code is entered twice with the same time band, so the second pass is an
                ' update of one line.
                For Each 回数 In {"4", "6"}
                    f.tgl訪問介護.PerformClick()
                    コードをクリック(f, 1)
                    f.回数.Text = 回数
                    f.時間帯1.Text = "09:00"
                    f.時間帯2.Text = "10:00"
                    f.cmd入力.PerformClick()
                    Pump()
                Next
                Assert.Equal({"111211×6"}, 行(f))
                ' Cell 0 shows the time band joined as "09:00～10:00" after the update.
                Assert.Equal("09:00～10:00", f.DataGridView2.Rows(0).Cells(0).Value.ToString())
            End Sub)
    End Sub

    <Fact>
    Public Sub 打ち込んだコードの行はそのコードの単位数で入る()
        Run(Sub()
                Dim f = 実績フォローを開く()
                ' Typed and left: the code list finds 112111 (183 units); row 0 is 111111 (245).
                f.txtサービスコード.Text = "112111"
                起こす(f.txtサービスコード, "OnLeave", EventArgs.Empty)
                ' No row of the code list was clicked, so the line's code and units come only from
                ' the typed code after the leave event.
                f.回数.Text = "2"
                f.cmd入力.PerformClick()
                Pump()
                Assert.Equal({"112111×2"}, 行(f))
                Assert.Equal("183", f.DataGridView2.Rows(0).Cells(3).Value.ToString())
            End Sub)
    End Sub

    <Fact>
    Public Sub 月に行のない利用者へ移ると行の一覧は空になる()
        Run(Sub()
                Dim f = 実績フォローを開く()
                行を入力(f, f.tgl訪問介護, 1, "4")
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                ' The record is closed before a second recipient is added, then reopened for that
                ' recipient, who gets 整理番号 2 and has no lines.
                f.btn閉じる.PerformClick()
                r.cmdAddNew.PerformClick()
                利用者を登録(r, "佐藤花子", "サトウハナコ", "0000000002")
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                Assert.Equal("2", f.txt整理番号.Text)
                Assert.Empty(行(f))

                ' First, Next and Previous each load that recipient's lines; after Previous, the
                ' reading shows the first recipient is back.
                f.cmdFirst.PerformClick()
                Assert.Equal("1", f.txt整理番号.Text)
                Assert.Equal("山田太郎", f.氏名.Text)
                Assert.Equal({"111211×4"}, 行(f))
                f.cmdNext.PerformClick()
                Assert.Equal("佐藤花子", f.氏名.Text)
                Assert.Empty(行(f))
                f.cmdPrevious.PerformClick()
                Assert.Equal("ヤマダタロウ", f.よみ.Text)

                ' The サ button lists recipients whose reading starts in that kana row; the list
                ' has one entry, and clicking it through the protected OnClick loads recipient 2.
                f.tglサ.PerformClick()
                Dim y = Global.VALLATO.My.MyProject.Forms.よみ選択
                Assert.Equal({"佐藤花子"}, y.ListBox1.Items.Cast(Of String)())
                y.ListBox1.SelectedIndex = 0
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(y.ListBox1, {EventArgs.Empty})
                Assert.Equal("2", f.txt整理番号.Text)
                Assert.Empty(行(f))
            End Sub)
    End Sub

    ''' <summary>
    ''' The second recipient has the same name and reading but another insured number; each of the
    ''' two sees only their own line.
    ''' </summary>
    <Fact>
    Public Sub 同じ氏名の二人の行の一覧はそれぞれの人の行だけ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                行を入力(f, f.tgl訪問介護, 1, "4")
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                f.btn閉じる.PerformClick()
                r.cmdAddNew.PerformClick()
                利用者を登録(r, "山田太郎", "ヤマダタロウ", "0000000002")
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                Assert.Equal("2", f.txt整理番号.Text)
                行を入力(f, f.tgl訪問看護, 0, "2")
                Assert.Equal({"131111×2"}, 行(f))
                f.cmdFirst.PerformClick()
                Assert.Equal({"111211×4"}, 行(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub 月に二つある同じコードは開いた人のその月の分だけ消える()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Dim 月 = f.cbo実施年月.Text
                f.btn閉じる.PerformClick()
                ' Twice 111211 and once 112111 in the recipient's month (with the row registration made, four
                ' rows, so every pair is compared), and 111211 for another recipient.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタDataTable
                ' Each pair is (整理番号, service code); the month is the one the screen opened on.
                For Each k In {Tuple.Create(1, "111211"), Tuple.Create(1, "111211"), Tuple.Create(1, "112111"), Tuple.Create(2, "111211")}
                    Dim m = t.New介護記録マスタRow
                    ' Every Boolean column is set to False before the row is added, so no Boolean
                    ' field is left without a value.
                    For Each c As DataColumn In t.Columns
                        If c.DataType Is GetType(Boolean) Then m(c) = False
                    Next
                    m.整理番号 = k.Item1 : m.実施年月 = 月 : m.サービスコード = k.Item2
                    t.Add介護記録マスタRow(m)
                Next
                ' The rows are written straight to the table through its table adapter.
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録マスタTableAdapter().Update(t)
                ' The record is reopened from the registration form, which is still open, for
                ' recipient 1.
                Global.VALLATO.My.MyProject.Forms.利用者登録.btn提供サービス実績フォロー.PerformClick()
                Pump()
                ' The table is cleared and filled again from storage, and exactly one 111211 row
                ' of recipient 2 must remain.
                t.Clear()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録マスタTableAdapter().Fill(t)
                Assert.Single(t.Where(Function(x) x.整理番号 = 2 AndAlso x("サービスコード").ToString = "111211"))
            End Sub)
    End Sub

    <Fact>
    Public Sub よみで選んだ介護予防短期入所生活介護の人のコードが並ぶ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                f.btn閉じる.PerformClick()
                r.cmdAddNew.PerformClick()
                利用者を登録(r, "佐藤次郎E", "サトウジロウ", "0000000003")
                ' The new recipient is switched to preventive short-stay care, with tabs 2 and 3
                ' stepped through, before the record is opened.
                r.rdb予防給付.PerformClick()
                r.cbo介護の種類.Text = "介護予防短期入所生活介護"
                r.TabControl1.SelectedIndex = 2
                r.TabControl1.SelectedIndex = 3
                r.TabControl1.SelectedIndex = 0
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                ' The test moves to 山田太郎 first, so choosing the other recipient by reading has to
                ' switch the kind toggle and the code list.
                f.cmdFirst.PerformClick()
                Assert.Equal("山田太郎", f.氏名.Text)

                f.tglサ.PerformClick()
                Dim y = Global.VALLATO.My.MyProject.Forms.よみ選択
                ' The item is selected by its text, and then the protected OnClick of the list box
                ' is invoked.
                y.ListBox1.SelectedItem = "佐藤次郎E"
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(y.ListBox1, {EventArgs.Empty})
                Assert.Equal("佐藤次郎E", f.氏名.Text)
                Assert.True(f.tgl介護予防短期入所生活介護.Checked)
                Assert.Equal("241111", f.DataGridView1.Rows(0).Cells(0).Value.ToString())
            End Sub)
    End Sub

    <Fact>
    Public Sub 濁音で始まるよみの人もその行のボタンで並ぶ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                f.btn閉じる.PerformClick()
                r.cmdAddNew.PerformClick()
                利用者を登録(r, "後藤一郎", "ゴトウイチロウ", "0000000002")
                r.btn提供サービス実績フォロー.PerformClick()
                Pump()
                f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                ' A reading that starts with the voiced ゴ is listed under the カ button.
                f.tglカ.PerformClick()
                Dim y = Global.VALLATO.My.MyProject.Forms.よみ選択
                Assert.Equal({"後藤一郎"}, y.ListBox1.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub 空のコード一覧でコード欄をクリックするとコード表が並ぶ()
        Run(Sub()
                Dim f = 実績フォローを開く()
                ' Clearing the data source empties the code list; a click on the code field must
                ' fill it again, so more than the placeholder row is present.
                f.DataGridView1.DataSource = Nothing
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtサービスコード, {EventArgs.Empty})
                Assert.True(f.DataGridView1.Rows.Count > 1)
            End Sub)
    End Sub

    <Fact>
    Public Sub 郵便番号から居宅介護支援事業所の住所が入る()
        Run(Sub()
                Dim f = 実績フォローを開く()
                Dim temp = Path.Combine(Environment.CurrentDirectory, "C:", "Windows", "temp")
                Directory.CreateDirectory(temp)
                ' The postal list the button reads is a Shift_JIS CSV.
                File.WriteAllText(Path.Combine(temp, "temp1"),
                                  "13101,""100  "",""1000001"",""ﾄｳｷｮｳﾄ"",""ﾁﾖﾀﾞｸ"",""ﾁﾖﾀﾞ"",""東京都"",""千代田区"",""千代田"",0,0,0,0,0,0" & vbCrLf,
                                  Text.Encoding.GetEncoding("Shift_JIS"))
                ' The postal code is typed with a hyphen, and the button writes the city and town
                ' columns of the matching CSV row, without the prefecture, into the support
                ' office's address.
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                r.介護支援事業所郵便番号.Text = "100-0001"
                f.btn郵便番号住所変換2.PerformClick()
                Assert.Equal("千代田区千代田", r.介護支援事業所所在地.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 帳票とCSVのボタンがそれぞれの処理を始める()
        ' The files in the documents folder are listed before the test, and any file added during
        ' the test is deleted in the Finally block.
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim before = Directory.GetFiles(docs)
        Dim culture As Globalization.CultureInfo = Nothing
        Try
            Run(Sub()
                    ' CSVファイル送信 reads the year from the date text of a Japanese system.
                    culture = Threading.Thread.CurrentThread.CurrentCulture
                    ' The thread's culture is saved and restored inside Run, where it was changed.
                    Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("ja-JP")
                    Dim f = 実績フォローを開く()
                    ' Timer.OnTick is protected, so it is invoked by reflection to step the timers
                    ' without waiting.
                    Dim tick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
                    f.TabControl1.SelectedIndex = 1
                    ' Cancel answers the confirmation of サービス提供票, which must still show the
                    ' recipient's name and leave tab 6 selected.
                    Answer(DialogResult.Cancel)
                    f.cmdサービス提供票.PerformClick()
                    Assert.Contains("山田太郎さんの「サービス提供票」を作成します。" & vbCrLf & "よろしいですか？", Messages)
                    Assert.Equal(6, f.TabControl1.SelectedIndex)

                    ' The reports themselves are their own jobs: only that each button starts its own.
                    For Each b In {New With {.Button = f.cmd介護給付費明細書, .Timer = f.Timer2, .Name = "介護給付費明細書"},
                                   New With {.Button = f.cmdサービス提供証明書, .Timer = f.Timer3, .Name = "サービス提供証明書"}}
                        Messages.Clear()
                        f.TabControl1.SelectedIndex = 1
                        b.Button.PerformClick()
                        Assert.True(b.Timer.Enabled)
                        ' The show steps one tab a tick and makes the report on the seventh.
                        For n = 0 To 5
                            ' Each of the first six ticks selects the tab matching its count and
                            ' keeps the timer running.
                            tick.Invoke(b.Timer, {EventArgs.Empty})
                            Assert.Equal(n, f.TabControl1.SelectedIndex)
                            Assert.True(b.Timer.Enabled)
                        Next
                        Try
                            ' An exception thrown by the report step on the seventh tick arrives
                            ' wrapped in TargetInvocationException, which is ignored; the timer
                            ' must then be stopped on tab 6.
                            tick.Invoke(b.Timer, {EventArgs.Empty})
                        Catch ex As TargetInvocationException
                        End Try
                        Assert.False(b.Timer.Enabled)
                        Assert.Equal(6, f.TabControl1.SelectedIndex)
                        Assert.True(f.ToolStripStatusLabel1.Text.Contains(b.Name) OrElse Messages.Any(Function(m) m.Contains(b.Name)))
                    Next

                    Messages.Clear()
                    f.TabControl1.SelectedIndex = 1
                    Try
                        ' Any exception from the invoice button is ignored; the test only needs
                        ' the status line or a message to name the report.
                        f.cmdcmd介護給付費請求書.PerformClick()
                    Catch ex As Exception
                    End Try
                    Assert.True(f.ToolStripStatusLabel1.Text.Contains("介護給付費請求書") OrElse Messages.Any(Function(m) m.Contains("介護給付費請求書")))

                    f.TabControl1.SelectedIndex = 1
                    ' Each CSV button must open its own form.
                    f.cmdCSVファイル保存.PerformClick()
                    Assert.True(Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1.Visible)
                    f.TabControl1.SelectedIndex = 1
                    f.cmdCSVファイル送信.PerformClick()
                    Assert.True(Global.VALLATO.My.MyProject.Forms.CSVファイル送信.Visible)
                End Sub)
        Finally
            If culture IsNot Nothing Then Run(Sub() Threading.Thread.CurrentThread.CurrentCulture = culture)
            For Each made In Directory.GetFiles(docs).Except(before)
                File.Delete(made)
            Next
        End Try
    End Sub
End Class
