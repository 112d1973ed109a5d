' Drives the recipient registration form as a user does, then checks what it shows and what it
' stores. The module's helpers open the form from LoginSeikyu and type a recipient field by field.
' They answer the birthday and calendar dialogs through handlers queued with OnDialog before the
' field that opens them is entered. They also close and reopen the program so that only saved data
' reaches the second form. Each test instance calls NewWorkFolder and Reset in its constructor and
' CloseAll in Dispose, and tests put their UI steps inside Run, call Pump after each action, and
' assert on control text, on Messages, or on rows filled through the program's TableAdapters.
Imports System.Reflection
Imports System.Text
Imports VALLATO

''' <summary>Steps on 利用者登録 as the user takes them, shared by the tests of its jobs and of the database.</summary>
Friend Module 利用者登録操作


    ''' <summary>Raises a control's protected On… method, as a key press or click on it does.</summary>
    Friend Sub 起こす(c As Control, name As String, e As EventArgs)
        ' Control's On… methods are protected, so the method is looked up by name among Control's
        ' non-public instance members and invoked with e as its single argument. A name that
        ' matches nothing gives Nothing from GetMethod, and the Invoke call on it then throws.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Clicks day n of the month the calendar shows (this month).</summary>
    Friend Sub 日を選ぶ(d As CalendarDialog, n As Integer)
        開くまで待つ(d)
        ' The filter keeps labels that are visible, carry a Tag and show exactly n as text, e.g.
        ' "5" for n = 5, so a hidden or untagged label with the same number is passed over. First
        ' throws InvalidOperationException when no label matches.
        Dim label = d.Controls.OfType(Of Label)().First(Function(x) x.Visible AndAlso x.Tag IsNot Nothing AndAlso x.Text = CStr(n))
        起こす(label, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Enters a box whose Enter opens a dialog (answered by the OnDialog queued before).
    ''' The dialog is a reused default instance: the shared watcher answers it again only once it
    ''' has seen it closed, so the loop first runs long enough for the watcher to look.</summary>
    Friend Sub 日付欄に入る(box As Control)
        ' Sleeping and pumping are interleaved so that messages keep being handled during the
        ' roughly 100 ms wait instead of the thread blocking for the whole time.
        For i = 1 To 5
            Threading.Thread.Sleep(20)
            Pump()
        Next
        ' Moving focus into the box is what raises its Enter event, so the dialog opens here
        ' rather than through a click, and the following Pump gives the queued answer its chance
        ' to run before the caller goes on.
        box.Focus()
        Pump()
    End Sub

    ''' <summary>Lets a dialog that is opening load and show before it is answered.</summary>
    Friend Sub 開くまで待つ(d As Form)
        ' At most 100 passes are made, so a dialog that never becomes visible does not hang the
        ' test; the caller proceeds either way.
        For i = 1 To 100
            If d.Visible Then Exit For
            Pump()
        Next
        ' The extra Pump runs even when the dialog was visible on the first check, so its controls
        ' are never touched in the same pass in which it appeared.
        Pump()
    End Sub

    ''' <summary>The date the calendar writes for day n of this month, e.g. H38.12.03.</summary>
    Friend Function 今月の日(n As Integer) As String
        ' The Heisei year is the Western year minus 1988 and is not padded, while month and day
        ' always get two digits: a year of 2000 with month 7 and n = 1 would give H12.07.01, and n
        ' = 31 gives .31 whether or not the month has that day.
        Return "H" & (Date.Today.Year - 1988) & "." & Date.Today.Month.ToString("00") & "." & n.ToString("00")
    End Function

    Friend Function 利用者登録を開く() As 利用者登録
        ' The form is returned from My.Forms' default instance, not from the click, so the caller
        ' works with whatever instance that property holds once the menu click and the Pump after
        ' it have run.
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd利用者登録.PerformClick()
        Pump()
        Return Global.VALLATO.My.MyProject.Forms.利用者登録
    End Function

    Friend Sub 介護の種類を選ぶ(f As 利用者登録, kind As String)
        ' FindStringExact returns -1 for a kind that is not in the list, and SelectedIndex = -1
        ' clears the selection without throwing, so a misspelled kind leaves the combo empty
        ' rather than failing here.
        f.cbo介護の種類.SelectedIndex = f.cbo介護の種類.FindStringExact(kind)
    End Sub

    ''' <summary>Enters a recipient tab by tab as the user does: name (Enter fills the reading),
    ''' care kind, birthday dialog, certification period from the calendar, then each tab in turn
    ''' (each switch saves), the insurer and care level, and the care-plan office with its date.</summary>
    Friend Sub 一人登録する(f As 利用者登録, 氏名 As String, kind As String, 性別 As String, 被保険者番号 As String, 年 As Integer, 日 As Integer, Optional 予防 As Boolean = False)
        f.氏名.Text = 氏名
        起こす(f.氏名, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' PerformClick raises the radio button's Click as a real press does, which setting Checked
        ' alone would not.
        If 予防 Then f.rdb予防給付.PerformClick() Else f.rdb介護給付.PerformClick()
        介護の種類を選ぶ(f, kind)
        f.txt被保険者番号.Text = 被保険者番号
        f.cbo性別.Text = 性別
        ' The answer is queued before 日付欄に入る enters the birthday box, since that step is what
        ' opens the dialog.
        OnDialog(Sub(d)
                     Dim b = CType(d, BirthdayDialog)
                     開くまで待つ(b)
                     b.tgl昭和.Checked = True
                     ' SelectedItem is set to the Integer itself, so the year is selected only if
                     ' the list holds that same Integer value.
                     b.cbo年.SelectedItem = 年
                     ' The month is always 04, which is why the tests expect birthdays such as
                     ' S25.04.05 for 年 = 25 and 日 = 5.
                     b.cbo月.Text = "04"
                     ' The day button is found by name, e.g. tglDays20 for 日 = 20, searching
                     ' nested containers as well; First throws if no radio button has that name.
                     b.Controls.Find("tglDays" & 日, True).OfType(Of RadioButton)().First().Checked = True
                     b.OK_Button.PerformClick()
                 End Sub)
        日付欄に入る(f.txt生年月日)
        Pump()
        ' The care level follows the benefit type chosen above: 要支援１ for prevention, 要介護１
        ' otherwise.
        f.cbo介護区分.Text = If(予防, "要支援１", "要介護１")
        f.cbo認定1.Text = "認定済"
        ' Day 1 of the current month becomes the certification start, which the reopen test later
        ' expects as 今月の日(1).
        OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 1))
        日付欄に入る(f.txt認定有効期間開始)
        Pump()
        f.txt前月までの短期入所利用日数.Text = "0"
        ' Indexes 1, 2 and 3 are selected one at a time with a Pump after each, so every tab
        ' change is handled before the insurer fields, which sit on tab 3, are filled.
        For i = 1 To 3
            f.TabControl1.SelectedIndex = i
            Pump()
        Next
        f.保険者番号.Text = "131001"
        f.保険者名.Text = "千代田区"
        起こす(f.ComboBox1, "OnClick", EventArgs.Empty)
        ' Index 2 of ComboBox1 is taken after its click has been raised; an index past the end of
        ' its list would throw ArgumentOutOfRangeException.
        f.ComboBox1.SelectedIndex = 2
        f.TabControl1.SelectedIndex = 4
        Pump()
        ' The care-plan steps run only when the panel is enabled after the switch to tab 4. When
        ' it is disabled they are skipped without any failure here, and the reopen test's checks
        ' of tab 4 would fail instead.
        If f.pnl居宅サービス計画.Enabled Then
            f.opt居宅介護支援事業所作成.Checked = True
            f.cbo介護支援事業所番号.SelectedIndex = 0
            f.担当者名.Text = "介護 花子"
            ' Day 3 differs from the day 1 used for the certification start, so the later check of
            ' 今月の日(3) passes only if this field was saved on its own.
            OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 3))
            日付欄に入る(f.居宅サービス計画作成依頼届出月日)
            Pump()
        End If
    End Sub

    ''' <summary>Two recipients: 山田太郎 (訪問介護, 1) and, after 新規, 佐藤花子 (訪問入浴介護, 2).</summary>
    Friend Sub 二人登録する(f As 利用者登録)
        一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
        ' The month's-record button comes between the two entries; as the required-field test
        ' shows, it refuses to go on while a required field such as the insured number is empty.
        f.btn提供サービス実績フォロー.PerformClick()
        Pump()
        ' cmdAddNew starts a blank record whose 整理番号 follows the stored ones, 2 after the first
        ' here, as the first test checks.
        f.cmdAddNew.PerformClick()
        Pump()
        一人登録する(f, "佐藤花子", "訪問入浴介護", "女", "0000000002", 30, 20)
        f.btn提供サービス実績フォロー.PerformClick()
        Pump()
    End Sub

    Friend Function 閉じて開き直す() As 利用者登録
        ' CloseAll ends the first session's forms before the reopen, and the new form is built in
        ' the same work folder, so it sees only what was saved.
        CloseAll()
        ' f is captured by the lambda and read after Run returns, so this relies on Run having run
        ' the lambda to the end before returning; otherwise Nothing would come back.
        Dim f As 利用者登録 = Nothing
        Run(Sub() f = 利用者登録を開く())
        Return f
    End Function

    Friend Function 満年齢(birth As Date) As String
        ' The age is the difference in years, less one if this year's birthday is still ahead. For
        ' a birth on 1950-04-05, checking on 04-04 of year Y gives Y − 1951, and checking on 04-05
        ' gives Y − 1950. A 29 February birth falls on 28 February in other years through
        ' AddYears, so the age goes up on the 28th.
        Dim age = Date.Today.Year - birth.Year
        If Date.Today < birth.AddYears(age) Then age -= 1
        ' The result ends in a half-width space and 歳; the tests that compare after reopening
        ' strip spaces from both sides first.
        Return age & " 歳"
    End Function

End Module

''' <summary>
''' 利用者登録 as a user runs it from the main menu: a recipient registered tab by tab, found by the
''' kana of the reading, browsed, the postal code turned into an address, the stop reasons, the
''' move on to the month's record with its required-field checks, and the trial's delete; what is
''' saved is read back after the program is closed and opened again in the same folder.
''' </summary>
Public Class 利用者登録Tests
    Implements IDisposable

    Public Sub New()
        ' Each test instance gets a new work folder and a Reset before any form opens, and Dispose
        ' calls CloseAll, which xUnit runs even after a failed assert, so forms from a failed test
        ' are closed too.
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub



    <Fact>
    Public Sub 二人を一タブずつ登録すると再起動の後も前後に移って読み戻せる()
        Run(Sub()
                Dim f = 利用者登録を開く()
                二人登録する(f)
                ' Messages must still be empty after both registrations, so any message raised
                ' while typing, switching tabs or moving to the month's record fails the test
                ' here.
                Assert.Empty(Messages)
                Assert.Equal("2", f.txt整理番号.Text)
                Assert.Equal("サトウハナコ", f.よみ.Text)
                Assert.Equal("S30.04.20", f.txt生年月日.Text)
                ' S30 is 1955 (1925 + 30), the birth date passed to 満年齢, so the expected age moves
                ' with today's date.
                Assert.Equal(満年齢(#4/20/1955#), f.lbl年齢.Text)
            End Sub)
        ' CloseAll ran before g was opened, so everything it shows below comes back from storage.
        Dim g = 閉じて開き直す()
        Run(Sub()
                ' cmdLast and cmdFirst jump to the records numbered 2 and 1; cmdNext and
                ' cmdPrevious then step one record at a time.
                g.cmdLast.PerformClick()
                Pump()
                Assert.Equal("2", g.txt整理番号.Text)
                Assert.Equal("佐藤花子", g.氏名.Text)
                g.cmdFirst.PerformClick()
                Pump()
                Assert.Equal("1", g.txt整理番号.Text)
                Assert.Equal("山田太郎", g.氏名.Text)
                Assert.Equal("ヤマダタロウ", g.よみ.Text)
                Assert.Equal("訪問介護", g.cbo介護の種類.Text)
                Assert.Equal("S25.04.05", g.txt生年月日.Text)
                ' Spaces are stripped because the reopened label may space the age differently
                ' from the value 満年齢 builds.
                Assert.Equal(満年齢(#4/5/1950#).Replace(" ", ""), g.lbl年齢.Text.Replace(" ", ""))
                Assert.Equal("男", g.cbo性別.Text)
                Assert.Equal("要介護１", g.cbo介護区分.Text)
                Assert.Equal(今月の日(1), g.txt認定有効期間開始.Text)
                g.cmdNext.PerformClick()
                Pump()
                Assert.Equal("佐藤花子", g.氏名.Text)
                Assert.Equal("訪問入浴介護", g.cbo介護の種類.Text)
                Assert.Equal("女", g.cbo性別.Text)
                g.TabControl1.SelectedIndex = 2
                Pump()
                ' Neither the office number nor 級地 is typed by 一人登録する, so these values were filled
                ' in by the form and are checked here as saved.
                Assert.Equal("1310000001", g.居宅サービス業者番号.Text)
                Assert.Equal("1級地", g.txt級地区分.Text)
                g.TabControl1.SelectedIndex = 3
                Pump()
                Assert.Equal("131001", g.保険者番号.Text)
                Assert.Equal("千代田区", g.保険者名.Text)
                Assert.Equal("0000000002", g.txt被保険者番号.Text)
                g.TabControl1.SelectedIndex = 4
                Pump()
                Assert.True(g.opt居宅介護支援事業所作成.Checked)
                Assert.Equal(今月の日(3), g.居宅サービス計画作成依頼届出月日.Text)
                ' The support office is checked as 1310000001 too, although the entry step only
                ' picked index 0 of its combo.
                Assert.Equal("1310000001", g.cbo介護支援事業所番号.Text)
                Assert.Equal("介護 花子", g.担当者名.Text)
                g.cmdPrevious.PerformClick()
                Pump()
                Assert.Equal("山田太郎", g.氏名.Text)
                ' Moving to another record is expected to bring the form back to its first tab.
                Assert.Equal(0, g.TabControl1.SelectedIndex)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 保険給付率は再起動の後も登録した率のままでタブを移っても変わらない()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                ' The only step after typing 80 is the switch to tab 2, so the reopened value
                ' shows that this switch alone saved the rate.
                f.txt保険給付率.Text = "80"
                f.TabControl1.SelectedIndex = 2
                Pump()
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                Assert.Equal("80", g.txt保険給付率.Text)
                g.TabControl1.SelectedIndex = 2
                Pump()
                ' The row is read straight from 共通項目 through the program's adapter after the
                ' reopened form has switched tabs. Single needs exactly one row, so a duplicate
                ' save would fail here as well.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.共通項目DataTable
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter().Fill(t)
                Assert.Equal(80.0, t.Single().保険給付率)
            End Sub)
    End Sub

    <Fact>
    Public Sub 受給開始日は保険者の一覧で保存した後も再起動の後も選んだ日のまま()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "G山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                f.TabControl1.SelectedIndex = 1
                Pump()
                ' Day 10 differs from the day 1 of the certification start, so the check below can
                ' tell the two fields apart.
                OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 10))
                日付欄に入る(f.txt受給開始日)
                Pump()
                Assert.Equal(今月の日(10), f.txt受給開始日.Text)
                ' The raised click on the insurer list on tab 3 is the save this test covers; the
                ' reopened form must then still show day 10.
                f.TabControl1.SelectedIndex = 3
                Pump()
                起こす(f.ComboBox1, "OnClick", EventArgs.Empty)
                Pump()
                Assert.Empty(Messages)
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                g.TabControl1.SelectedIndex = 1
                Pump()
                Assert.Equal(今月の日(10), g.txt受給開始日.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 読みの頭文字で探すとその行の人だけが並び選ぶとその人が出る()
        Run(Sub() 二人登録する(利用者登録を開く()))
        Dim f = 閉じて開き直す()
        Run(Sub()
                ' よみ選択 is read from its default instance, and its list is checked after each kana
                ' toggle pressed on 利用者登録.
                Dim y = Global.VALLATO.My.MyProject.Forms.よみ選択
                ' ヤ and サ each list only the one recipient whose reading begins in that row, ヤマダ
                ' and サトウ, while ア lists no one.
                f.tglヤ.PerformClick()
                Pump()
                Assert.Equal({"山田太郎"}, y.ListBox1.Items.Cast(Of String)().ToArray())
                f.tglア.PerformClick()
                Pump()
                Assert.Empty(y.ListBox1.Items)
                f.tglサ.PerformClick()
                Pump()
                Assert.Equal({"佐藤花子"}, y.ListBox1.Items.Cast(Of String)().ToArray())
                ' ListBox has no PerformClick, so after the first item is selected its click is
                ' raised through 起こす.
                y.ListBox1.SelectedIndex = 0
                起こす(y.ListBox1, "OnClick", EventArgs.Empty)
                Pump()
                ' The picker hides once a name is chosen, and 利用者登録 then shows that recipient's
                ' record, number 2.
                Assert.False(y.Visible)
                Assert.Equal("2", f.txt整理番号.Text)
                Assert.Equal("サトウハナコ", f.よみ.Text)
                Assert.Equal("S30.04.20", f.txt生年月日.Text)
                Assert.Equal("訪問入浴介護", f.cbo介護の種類.Text)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub 郵便番号から利用者と事業所と支援事業所の住所が入り利用者の住所は再起動後も残る()
        ' The postal file is the user's own (Japan Post's CSV): Shift_JIS, CRLF; field 2 is the
        ' 7-digit code, 7 the city, 8 the town.
        Dim temp = Path.Combine(Environment.CurrentDirectory, "C:", "Windows", "temp")
        ' On Windows "C:" counts as a rooted path, so Path.Combine drops the current directory and
        ' gives C:\Windows\temp. Elsewhere, as under Mono, it becomes a folder named C: inside the
        ' current directory. CreateDirectory does nothing if the folder exists.
        Directory.CreateDirectory(temp)
        ' WriteAllText replaces any earlier temp1, so the lookup sees only the two rows written
        ' here.
        File.WriteAllText(Path.Combine(temp, "temp1"),
                          "13101,""100  "",""1000001"",""ﾄｳｷｮｳﾄ"",""ﾁﾖﾀﾞｸ"",""ﾁﾖﾀﾞ"",""東京都"",""千代田区"",""千代田"",0,0,0,0,0,0" & vbCrLf &
                          "27128,""540  "",""5400002"",""ｵｵｻｶﾌ"",""ｵｵｻｶｼﾁｭｳｵｳｸ"",""ｵｵｻｶｼﾞｮｳ"",""大阪府"",""大阪市中央区"",""大阪城"",0,0,0,0,0,0" & vbCrLf,
                          Encoding.GetEncoding("Shift_JIS"))
        Run(Sub()
                Dim f = 利用者登録を開く()
                ' The recipient's address is converted on the blank new record before 一人登録する and
                ' must survive the saves that follow, which the reopen checks.
                f.利用者郵便番号.Text = "1000001"
                f.btn郵便番号住所変換0.PerformClick()
                Assert.Equal("東京都千代田区千代田", f.利用者住所.Text)
                Assert.StartsWith("  03", f.利用者連絡先TEL.Text)
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                f.TabControl1.SelectedIndex = 2
                Pump()
                f.郵便番号.Text = "1000001"
                f.btn郵便番号住所変換1.PerformClick()
                Assert.Equal("東京都千代田区千代田", f.居宅サービス業者事業所所在地.Text)
                Assert.Equal("(03)-", f.居宅サービス業者事業所連絡先.Text)
                f.TabControl1.SelectedIndex = 4
                Pump()
                f.介護支援事業所郵便番号.Text = "1000001"
                f.btn郵便番号住所変換2.PerformClick()
                ' Unlike the other two addresses, the support office's address leaves out the
                ' prefecture.
                Assert.Equal("千代田区千代田", f.介護支援事業所所在地.Text)
                Assert.Empty(Messages)
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                ' The code typed as 1000001 comes back hyphenated as 100-0001, so the form
                ' reformats it between typing and storage.
                Assert.Equal("100-0001", g.利用者郵便番号.Text)
                Assert.Equal("東京都千代田区千代田", g.利用者住所.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 市外局番の表にない郵便番号でも事業所と支援事業所の住所が入る()
        Dim temp = Path.Combine(Environment.CurrentDirectory, "C:", "Windows", "temp")
        Directory.CreateDirectory(temp)
        ' One row only, with a postal code the test expects the area-code table not to hold; the
        ' addresses must still be filled, city plus town without the prefecture.
        File.WriteAllText(Path.Combine(temp, "temp1"), "99999,""999  "",""9999999"",""ｶｸｳｼ"",""ｶｸｳｼ"",""ｶｸｳﾁｮｳ"",""北海道"",""架空市"",""架空町"",0,0,0,0,0,0" & vbCrLf,
                          Encoding.GetEncoding("Shift_JIS"))
        Run(Sub()
                Dim f = 利用者登録を開く()
                f.TabControl1.SelectedIndex = 2
                Pump()
                f.郵便番号.Text = "9999999"
                f.btn郵便番号住所変換1.PerformClick()
                Assert.Equal("架空市架空町", f.居宅サービス業者事業所所在地.Text)
                f.TabControl1.SelectedIndex = 4
                Pump()
                f.介護支援事業所郵便番号.Text = "9999999"
                f.btn郵便番号住所変換2.PerformClick()
                Assert.Equal("架空市架空町", f.介護支援事業所所在地.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 中止理由と退所後の状況と入退所日は押したものが残る()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                f.TabControl1.SelectedIndex = 1
                Pump()
                ' 受給期間 is visible for the home-care kind; the facility kind entered later shows
                ' 入所期間 instead.
                Assert.True(f.pnl受給期間.Visible)
                OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 10))
                日付欄に入る(f.txt受給中止日)
                Pump()
                Assert.Equal(今月の日(10), f.txt受給中止日.Text)
                ' The start date must not have taken the stop date, so entering one date field
                ' does not write the other.
                Assert.NotEqual(今月の日(10), f.txt受給開始日.Text)
                f.opt介護保険施設入所1.PerformClick()
                ' Between this choice and 新規 only the switch to tab 2 happens, so what the reopen
                ' reads back was saved by that switch or by 新規.
                f.TabControl1.SelectedIndex = 2
                Pump()
                f.cmdAddNew.PerformClick()
                Pump()
                一人登録する(f, "佐藤花子", "介護老人福祉施設", "女", "0000000002", 30, 20)
                f.TabControl1.SelectedIndex = 1
                Pump()
                Assert.True(f.pnl入所期間.Visible)
                OnDialog(Sub(d) 日を選ぶ(CType(d, CalendarDialog), 2))
                日付欄に入る(f.txt入所日)
                Pump()
                Assert.Equal(今月の日(2), f.txt入所日.Text)
                ' The second recipient's options are set last, with nothing after them before Run
                ' ends, so the reopen checks that they were kept without any further tab switch or
                ' button.
                f.rdo居宅.Checked = True
                f.opt医療機関入院2.PerformClick()
                Assert.Empty(Messages)
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                g.TabControl1.SelectedIndex = 1
                Pump()
                Assert.True(g.opt介護保険施設入所1.Checked)
                Assert.Equal(今月の日(10), g.txt受給中止日.Text)
                ' cmdNext from record 1 reaches the second recipient, whose 入所日 and options are
                ' checked on tab 1.
                g.cmdNext.PerformClick()
                Pump()
                Assert.Equal("佐藤花子", g.氏名.Text)
                g.TabControl1.SelectedIndex = 1
                Pump()
                Assert.Equal(今月の日(2), g.txt入所日.Text)
                Assert.True(g.rdo居宅.Checked)
                Assert.True(g.opt医療機関入院2.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub 月の記録へは必須項目が空だと進めず埋めると進む()
        Run(Sub()
                Dim f = 利用者登録を開く()
                ' 提供サービス_実績フォロー is taken from its default instance before any click, so its
                ' Visible shows whether the button moved on to it.
                Dim follow = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                一人登録する(f, "山田太郎", "訪問介護", "男", "", 25, 5)
                f.btn提供サービス実績フォロー.PerformClick()
                Pump()
                ' With the insured number empty, exactly one message appears, the month's record
                ' stays hidden and 利用者登録 stays on tab 0.
                Assert.Equal({"「被保険者番号」を入力してください。"}, Messages)
                Assert.False(follow.Visible)
                Assert.Equal(0, f.TabControl1.SelectedIndex)
                ' Reset comes before the retry so that the Assert.Empty after it sees only what
                ' the second click produced.
                Reset()
                f.txt被保険者番号.Text = "0000000001"
                f.btn提供サービス実績フォロー.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.True(follow.Visible)
                ' With the month's record open, the next recipient goes on to it as well.
                f.cmdAddNew.PerformClick()
                Pump()
                一人登録する(f, "佐藤花子", "訪問入浴介護", "女", "0000000002", 30, 20)
                f.btn提供サービス実績フォロー.PerformClick()
                Pump()
                Assert.Empty(Messages)
                Assert.True(follow.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある人から公費給付のない人へ移ると無で空欄になり閉じても公費給付を書かない()
        Run(Sub() 二人登録する(利用者登録を開く()))
        Dim g = 閉じて開き直す()
        Run(Sub()
                g.cmdFirst.PerformClick()
                Pump()
                ' The public-expense numbers are typed for record 1 and 有 pressed; 公費給付適用区分's list
                ' button and 保険優先公費一覧's 戻る are then pressed in turn, opening the list and leaving
                ' it.
                g.txt公費1負担者番号.Text = "12131018"
                g.txt公費1受給者番号.Text = "8765432"
                g.opt公費給付有.PerformClick()
                Pump()
                Global.VALLATO.My.MyProject.Forms.公費給付適用区分.btn保険優先公費一覧.PerformClick()
                Pump()
                Global.VALLATO.My.MyProject.Forms.保険優先公費一覧.btn戻る.PerformClick()
                Pump()
                g.cmdNext.PerformClick()
                Pump()
                Assert.Equal("佐藤花子", g.氏名.Text)
                ' Moving to a recipient with no public expense must switch the option to 無, empty
                ' both numbers and disable the payer box.
                Assert.True(g.opt公費給付無.Checked)
                Assert.Equal("", g.txt公費1負担者番号.Text & g.txt公費1受給者番号.Text)
                Assert.False(g.txt公費1負担者番号.Enabled)
                ' After btn閉じる the 公費給付 table must hold exactly one row, numbered 1, so nothing
                ' was written for the second recipient.
                g.btn閉じる.PerformClick()
                Pump()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.公費給付DataTable
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter().Fill(t)
                Assert.Equal({1}, t.Select(Function(x) x.整理番号).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub 消された番号の後に新規で登録しても残る人の整理番号を使わない()
        Run(Sub()
                ' 整理番号 1 was deleted: only 2 is stored.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.共通項目DataTable
                ' Each Boolean column of the new typed row gets False, so that none is left
                ' without a value when the row is saved.
                Dim k = t.New共通項目Row
                For Each c As DataColumn In t.Columns
                    If c.DataType Is GetType(Boolean) Then k(c) = False
                Next
                ' Only 整理番号 2 is stored. Numbering by row count would give 2, which is taken, so
                ' the form is expected to take the next number after the highest stored one, 3.
                k.整理番号 = 2 : k.氏名 = "f鈴木次郎" : k.よみ = "ｽｽﾞｷｼﾞﾛｳ" : k.介護の種類 = "訪問介護" : k.性別 = "男"
                t.Add共通項目Row(k)
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter().Update(t)
                Dim f = 利用者登録を開く()
                f.cmdAddNew.PerformClick()
                Pump()
                Assert.Equal("3", f.txt整理番号.Text)
                一人登録する(f, "f山田花子", "訪問介護", "女", "0000000003", 25, 5)
                t = New 介護給付費請求業務_H27FYTrialDataSet.共通項目DataTable
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter().Fill(t)
                ' Ordered by number the table must read 2 then 3, so the new record neither
                ' replaced nor reused 2.
                Assert.Equal({"2 f鈴木次郎", "3 f山田花子"}, t.OrderBy(Function(x) x.整理番号).Select(Function(x) x.整理番号 & " " & x.氏名).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub 大正の一桁の月をスラッシュで打った生年月日でも年齢が出て開き直しても出る()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                ' The birthday dialog is cancelled as it opens, so the date can be typed straight
                ' into the box.
                OnDialog(Sub(d) CType(d, BirthdayDialog).Cancel_Button.PerformClick())
                日付欄に入る(f.txt生年月日)
                ' T12/3/05 is Taishō 12, that is 1923 (1911 + 12), March 5, typed with slashes and
                ' a one-digit month. Leave is raised as leaving the box would, and the age is
                ' checked straight after.
                f.txt生年月日.Text = "T12/3/05"
                起こす(f.txt生年月日, "OnLeave", EventArgs.Empty)
                Assert.Equal(満年齢(#3/5/1923#), f.lbl年齢.Text)
                ' saved by a click on the insurer list (登録1)
                f.TabControl1.SelectedIndex = 3
                Pump()
                起こす(f.ComboBox1, "OnClick", EventArgs.Empty)
                Pump()
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub()
                ' The reopened box keeps the text as typed, slashes and all, and the age is still
                ' worked out from it.
                Assert.Equal("T12/3/05", g.txt生年月日.Text)
                Assert.Equal(満年齢(#3/5/1923#).Replace(" ", ""), g.lbl年齢.Text.Replace(" ", ""))
            End Sub)
    End Sub

    <Fact>
    Public Sub 昭和の誕生月でまだ誕生日の前なら年齢は一つ少ない()
        ' S40, this month, the day after today (on the month's last day, that day itself)
        Dim 日 = Math.Min(Date.Today.Day + 1, Date.DaysInMonth(1965, Date.Today.Month))
        ' 日 is tomorrow's day number, capped at the month's length in 1965, which is not a leap
        ' year. On 28 February of a leap year it stays 28, a birthday of today, and 満年齢 applies
        ' the same rule, so the assert holds on either day.
        Run(Sub()
                Dim f = 利用者登録を開く()
                OnDialog(Sub(d)
                             Dim b = CType(d, BirthdayDialog)
                             開くまで待つ(b)
                             b.tgl昭和.Checked = True
                             ' The year 40 is set as an Integer, as 一人登録する does.
                             b.cbo年.SelectedItem = 40
                             b.cbo月.Text = Date.Today.Month.ToString("00")
                             b.Controls.Find("tglDays" & 日, True).OfType(Of RadioButton)().First().Checked = True
                             b.OK_Button.PerformClick()
                         End Sub)
                日付欄に入る(f.txt生年月日)
                Pump()
                ' S40 is 1965 (1925 + 40), the year passed to 満年齢 below.
                Assert.Equal("S40." & Date.Today.Month.ToString("00") & "." & 日.ToString("00"), f.txt生年月日.Text)
                Assert.Equal(満年齢(New Date(1965, Date.Today.Month, 日)), f.lbl年齢.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 特定入所者介護を選ぶと月の記録にそのコードが並ぶ()
        Run(Sub()
                Dim f = 利用者登録を開く()
                f.rdb介護給付.PerformClick()
                介護の種類を選ぶ(f, "特定入所者介護")
                ' Only the kind is chosen, with nothing saved, yet the month's record form already
                ' has its 特定入所者介護 toggle on and 591511 in the first cell of its first row.
                Dim follow = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                Assert.True(follow.tgl特定入所者介護.Checked)
                Assert.Equal("591511", follow.DataGridView1.Rows(0).Cells(0).Value.ToString())
            End Sub)
    End Sub

    <Fact>
    Public Sub 施設の種類を選ぶと公費の食事提供の欄が出る()
        Run(Sub()
                Dim f = 利用者登録を開く()
                f.rdb介護給付.PerformClick()
                介護の種類を選ぶ(f, "介護老人福祉施設")
                ' The meal fields are shown for the facility kind and hidden again once a
                ' home-care kind is chosen.
                Assert.True(f.txt公費1対象食事提供延べ日数.Visible)
                Assert.True(f.txt公費1食事提供請求額.Visible)
                介護の種類を選ぶ(f, "訪問介護")
                Assert.False(f.txt公費1対象食事提供延べ日数.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub 登録抹消は体験版の案内だけで記録は消えない()
        Run(Sub()
                Dim f = 利用者登録を開く()
                一人登録する(f, "山田太郎", "訪問介護", "男", "0000000001", 25, 5)
                ' The delete button only shows the trial notice naming the recipient shown; the
                ' reopened form still shows the same record.
                f.btn登録抹消.PerformClick()
                Pump()
                Assert.Equal({"正規版では、現在表示中の「山田太郎さん」のレコードを削除しますが、体験版のためこの機能を割愛してあります。"}, Messages)
            End Sub)
        Dim g = 閉じて開き直す()
        Run(Sub() Assert.Equal("山田太郎", g.氏名.Text))
    End Sub
End Class
