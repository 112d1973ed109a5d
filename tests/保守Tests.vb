' Exercises the maintenance menu's screens by driving their controls as a user would, then checks
' what they show and save. Each test opens a screen through 保守メニュー, edits it and usually saves.
' Many then call CloseAll and run again on newly opened forms, so only values that reached the
' database pass. Enter押下, 行クリック and 入力 reproduce keyboard, mouse and focus steps; the first two
' invoke protected Control and DataGridView methods through reflection. Messages collects the
' dialogs' texts, and Answer is called with the replies before any button that asks for
' confirmation.
Imports VALLATO

''' <summary>The maintenance menu (介護保険制度改訂に伴う保守) and the five screens it opens.</summary>
Public Class 保守Tests
    Implements IDisposable

    ''' <summary>
    ''' Path returned by NewWorkFolder, kept so a test can create input files beneath it.
    ''' </summary>
    Private ReadOnly 作業 As String

    Public Sub New()
        作業 = NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Shows the LoginSeikyu menu and presses its maintenance button, then returns the menu
    ''' screen's My.Forms default instance.
    ''' </summary>
    Private Shared Function 保守メニュー() As 介護保険制度改訂に伴う保守
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd介護保険制度改訂に伴う保守.PerformClick()
        Pump()
        Return Global.VALLATO.My.MyProject.Forms.介護保険制度改訂に伴う保守
    End Function

    ''' <summary>Presses 閉じる: the screen closes (disposed, not just hidden) and the menu is left showing.</summary>
    Private Shared Sub 閉じる(ByVal f As F_事業者登録)
        f.cmd閉じる.PerformClick()
        Pump()
        ' IsDisposed tells a real close from Hide, which would leave My.Forms handing back the
        ' same instance with its edits.
        Assert.True(f.IsDisposed)
        Assert.True(Global.VALLATO.My.MyProject.Forms.介護保険制度改訂に伴う保守.Visible)
    End Sub

    <Fact>
    Public Sub 事業者登録を保存すると開き直しても残る()
        ' The screen is opened and closed once before editing. The edits are saved with
        ' cmdデータベース登録 and checked after CloseAll in a second Run.
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                閉じる(Global.VALLATO.My.MyProject.Forms.F_事業者登録)
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.txt事業所名.Text = "保守テスト介護センター"
                f.txt事業所番号.Text = "1312345678"
                f.txt訪問介護割引率.Text = "3"
                f.TabControl1.SelectedIndex = 1
                ' Each tab is selected before its control is changed: tab 1 for chk13, tab 2 for
                ' the 訪問看護 category.
                f.chk13.Checked = True
                f.TabControl1.SelectedIndex = 2
                f.opt訪問看護施設等の区分2.Checked = True
                f.cmdデータベース登録.PerformClick()
                Pump()
                閉じる(f)
            End Sub)
        Assert.Empty(Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                Assert.Equal("保守テスト介護センター", f.txt事業所名.Text)
                Assert.Equal("1312345678", f.txt事業所番号.Text)
                ' Only 訪問介護's rate was typed, so 訪問入浴割引率 must come back empty, not 0.
                Assert.Equal({"3", ""}, {f.txt訪問介護割引率.Text, f.txt訪問入浴割引率.Text})
                Assert.True(f.chk13.Checked)
                Assert.True(f.opt訪問看護施設等の区分2.Checked)
                ' 連絡先 was never typed, so the stored value, leading spaces included, must read
                ' back as it was.
                Assert.Equal("   03-0000-0000", f.txt連絡先.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub 登録した事業者が請求書の様式第八に届く()
        ' Only name and number are saved. 整理番号 1, a name and H27.04 are set on the follow screen
        ' and 利用者登録 before 様式第八1 runs, and the 様式第八 table's first row must carry the saved office.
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
        ' One record in the postal file's layout. Field 2 holds 1000001, matching the typed
        ' 100-0001, and fields 7 and 8 give 千代田区 and 千代田, joined as the 所在地; the prefecture in
        ' field 6 is not part of the result.
        File.WriteAllText(Path.Combine(temp, "temp1"), "13101,""100  "",""1000001"",""ﾄｳｷｮｳﾄ"",""ﾁﾖﾀﾞｸ"",""ﾁﾖﾀﾞ"",""東京都"",""千代田区"",""千代田"",0,0,0,0,0,0" & vbCrLf, Text.Encoding.GetEncoding("Shift_JIS"))
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                ' Cleared first, so the assertion can only pass if the conversion wrote the
                ' address.
                f.txt所在地.Text = ""
                f.事業所郵便番号.Text = "100-0001"
                f.btn事業所住所変換.PerformClick()
                Assert.Equal("千代田区千代田", f.txt所在地.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Enter pressed in a text box (raises its KeyPress as the keyboard does).</summary>
    Private Shared Sub Enter押下(ByVal t As Control)
        ' OnKeyPress is protected, so it is reached by reflection; only KeyPress is raised, with
        ' character 13, not KeyDown or KeyUp.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub 介護支援事業者を二件登録して送り一件抹消する()
        ' Two records are added on tab 8, each ended by Enter in the 担当 box; the number built from
        ' the name's length is 1370000001 for both seven-character names. The second record,
        ' current after cmdNext, is then deleted, and one row remains after reopening.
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
                ' 整理番号 2 shows the numbers follow the order of entry.
                Assert.Equal("2", f.txt介護支援事業者整理番号.Text)
                Answer(DialogResult.Yes, DialogResult.Yes)
                f.btn登録抹消.PerformClick()
            End Sub)
        ' Three messages: the two confirmations answered Yes, then the deletion notice.
        Assert.Equal(3, Messages.Count)
        Assert.Equal("削除しました。", Messages(2))
        CloseAll()
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.TabControl1.SelectedIndex = 8
                Assert.Equal(1, f.介護支援事業者DataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal("あおば居宅支援", f.txt介護支援事業所名.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 空欄のある介護支援事業者もタブと行のクリックで出る()
        Run(Sub()
                ' The row is written straight through the adapter with only 整理番号, 事業所番号 and 事業所名
                ' set, leaving the other columns null. The screen must still show it with an empty
                ' mail box, and a row click must fill the cleared name again.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護支援事業者DataTable
                Dim r = t.New介護支援事業者Row
                r("整理番号") = 1 : r("事業所番号") = "1310000001" : r("事業所名") = "あおば居宅支援"
                t.Add介護支援事業者Row(r)
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護支援事業者TableAdapter().Update(t)
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.TabControl1.SelectedIndex = 8
                Assert.Equal({"あおば居宅支援", ""}, {f.txt介護支援事業所名.Text, f.txtメールアドレス.Text})
                f.txt介護支援事業所名.Text = ""
                f.介護支援事業者DataGridView.CurrentCell = f.介護支援事業者DataGridView.Rows(0).Cells(0)
                GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                    .Invoke(f.介護支援事業者DataGridView, {New DataGridViewCellEventArgs(0, 0)})
                Assert.Equal("あおば居宅支援", f.txt介護支援事業所名.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub 種類支給限度基準額は選んだ区分の額を出し直した所だけを残す()
        Run(Sub()
                保守メニュー().cmd種類支給限度基準額のの保守.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.種類支給限度基準額
                f.ComboBox1.Text = "要介護2"
                ' 19616 is 要介護2's value before any edit; boxes 1 and 3 are then changed and saved.
                Assert.Equal("19616", f.種類支給限度額1.Text)
                f.種類支給限度額1.Text = "19000"
                f.種類支給限度額3.Text = "18500"
                f.cmd入力更新.PerformClick()
                ' 予防給付: box 1 is 介護予防訪問入浴介護, box 2 介護予防訪問看護; the hidden 9-12 show and write nothing.
                f.ComboBox1.Text = "要支援2"
                ' Worked: with 予防給付 selected, box k shows the kind held in box k + 1 under 介護給付.
                ' So 要介護2 reads 19616 and 18500 at the check below, the 18500 being what was typed
                ' into box 3. The 9000 typed into box 1 here reappears in box 2 after reopening.
                f.種類支給限度額9.Text = "1"
                f.opt予防給付.Checked = True
                Assert.Equal("", f.種類支給限度額9.Text)
                f.種類支給限度額1.Text = "9000"
                f.cmd入力更新.PerformClick()
                f.ComboBox1.Text = "要介護2"
                Assert.Equal({"19616", "18500"}, {f.種類支給限度額1.Text, f.種類支給限度額2.Text})
            End Sub)
        Assert.Empty(Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmd種類支給限度基準額のの保守.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.種類支給限度基準額
                Dim 額 = Function() {f.種類支給限度額1.Text, f.種類支給限度額2.Text, f.種類支給限度額3.Text, f.種類支給限度額4.Text, f.種類支給限度額5.Text, f.種類支給限度額6.Text, f.種類支給限度額7.Text, f.種類支給限度額8.Text, f.種類支給限度額9.Text, f.種類支給限度額10.Text, f.種類支給限度額11.Text, f.種類支給限度額12.Text}
                f.ComboBox1.Text = "要介護2"
                ' Only the changed boxes keep new values; every other box still holds the level's
                ' default, 19616 for 要介護2 and 10473 for 要支援2.
                Assert.Equal({"19000", "19616", "18500", "19616", "19616", "19616", "19616", "19616", "19616", "19616", "19616", "19616"}, 額())
                f.ComboBox1.Text = "要支援2"
                Assert.Equal({"10473", "9000", "10473", "10473", "10473", "10473", "10473", "10473", "10473", "10473", "10473", "10473"}, 額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護支援事業者を抹消した後の新規は新しい番号で送りも動く()
        ' The first record is deleted before the third is added, and the new record gets 3, not
        ' the freed 1, so the grid holds 2 and 3. cmdLast, cmdPrevious and cmdNext must move both
        ' the text boxes and the grid's selected row.
        Run(Sub()
                保守メニュー().cmdサービス提供事業者.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.F_事業者登録
                f.TabControl1.SelectedIndex = 8
                For Each 名 In {"あおば居宅支援", "みどり居宅支援", "さくら居宅支援"}
                    If 名 = "さくら居宅支援" Then
                        f.cmdFirst.PerformClick()
                        Answer(DialogResult.Yes, DialogResult.Yes)
                        f.btn登録抹消.PerformClick()
                    End If
                    f.cmdAddNew.PerformClick()
                    f.txt介護支援事業所名.Text = 名
                    Enter押下(f.txt介護支援事業所担当)
                Next
                Dim g = f.介護支援事業者DataGridView
                Assert.Equal({"2", "3"}, g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value.ToString))
                f.cmdLast.PerformClick()
                f.cmdPrevious.PerformClick()
                Assert.Equal("みどり居宅支援", f.txt介護支援事業所名.Text)
                Assert.Equal({True, False}, {g.Rows(0).Selected, g.Rows(1).Selected})
                f.cmdPrevious.PerformClick()
                f.cmdNext.PerformClick()
                Assert.Equal("さくら居宅支援", f.txt介護支援事業所名.Text)
                Assert.Equal({False, True}, {g.Rows(0).Selected, g.Rows(1).Selected})
            End Sub)
        ' Single: exactly one message starts with 削除, and it is the deletion notice.
        Assert.Equal("削除しました。", Messages.Single(Function(m) m.StartsWith("削除")))
    End Sub

    ''' <summary>
    ''' Opens the code screen from the menu for one 介護給付 kind, chosen by its display text.
    ''' </summary>
    Private Shared Function 介護報酬単価(ByVal 種類 As String) As 介護報酬単価の保守
        保守メニュー().cmd介護報酬単価の保守.PerformClick()
        Pump()
        Dim f = Global.VALLATO.My.MyProject.Forms.介護報酬単価の保守
        f.rdb介護給付.PerformClick()
        f.cboサービス種類.SelectedItem = 種類
        Return f
    End Function

    ''' <summary>A click on a row of the code grid (CellContentClick, as the mouse raises it).</summary>
    Private Shared Sub 行クリック(ByVal f As 介護報酬単価の保守, ByVal 行 As Integer)
        Dim g = f.介護給付費単位数サービスコードDataGridView
        ' CurrentCell is moved first, as a mouse click would, before the protected
        ' OnCellContentClick is raised through reflection.
        g.CurrentCell = g.Rows(行).Cells(0)
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, 行)})
    End Sub

    <Fact>
    Public Sub 介護報酬単価を二行直すと開き直しても残る()
        Run(Sub()
                ' Row 0's price and row 1's 算定単位 are changed, each saved with cmd更新追加. After
                ' reopening, row 0 reads 760 and row 1 keeps its price 511 with the new unit.
                Dim f = 介護報酬単価("短期入所療養介護(介護老人保健施設)")
                Assert.Equal("221111", f.txtサービスコード.Text)
                行クリック(f, 0)
                ' The box shows the price with a leading backslash and the new price is typed the
                ' same way; the grid holds the bare number.
                Assert.Equal("\750", f.txt介護報酬単価.Text)
                f.txt介護報酬単価.Text = "\760"
                f.cmd更新追加.PerformClick()
                行クリック(f, 1)
                f.txt算定単位.Text = "1回につき"
                f.cmd更新追加.PerformClick()
            End Sub)
        Assert.Empty(Messages)
        CloseAll()
        Run(Sub()
                Dim g = 介護報酬単価("短期入所療養介護(介護老人保健施設)").介護給付費単位数サービスコードDataGridView
                Assert.Equal("221111", g.Rows(0).Cells(0).Value.ToString)
                Assert.Equal("760", g.Rows(0).Cells(3).Value.ToString)
                Assert.Equal("511", g.Rows(1).Cells(3).Value.ToString)
                Assert.Equal("1回につき", g.Rows(1).Cells(4).Value.ToString)
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護報酬単価の新規は登録済みのコードを断る()
        Run(Sub()
                ' The first cmd新規 press, with an existing code still in the box, is refused with a
                ' message. The second press, after the new code 279999 is typed, adds one row and
                ' reports 登録しました。
                Dim f = 介護報酬単価("特定施設入居者生活介護(短期利用)")
                Dim 件数 = f.介護給付費単位数サービスコードDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
                Dim 既存 = f.txtサービスコード.Text
                f.cmd新規.PerformClick()
                f.txtサービスコード.Text = "279999"
                f.txサービス内容.Text = "保守テスト"
                f.txt介護報酬単価.Text = "500"
                f.cmd新規.PerformClick()
                Assert.Equal(件数 + 1, f.介護給付費単位数サービスコードDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal({"「サービスコード」" & 既存 & "は登録済みです。" & vbCrLf & "「更新／追加」で更新してください。", "登録しました。"}, Messages)
            End Sub)
    End Sub

    ''' <summary>Types into a box and moves the focus on, as a user does (the bound value is taken then).</summary>
    Private Shared Sub 入力(ByVal t As Control, ByVal 値 As String, ByVal 次 As Control)
        t.Focus()
        t.Text = 値
        次.Focus()
    End Sub

    <Fact>
    Public Sub 級地区分単位数単価を二行直すと開き直しても残る()
        Run(Sub()
                保守メニュー().cmd級地区分単価の保守.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.級地区分単位数単価の保守
                Assert.Equal("訪問介護", f.txtサービス種類.Text)
                入力(f.txt1級地, "11.5", f.cmdNext)
                f.cmdNext.PerformClick()
                Assert.Equal("訪問入浴介護", f.txtサービス種類.Text)
                入力(f.txt2級地, "11.25", f.cmd更新)
                f.cmd更新.PerformClick()
                Pump()
            End Sub)
        Assert.Equal({"更新しました。"}, Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmd級地区分単価の保守.PerformClick()
                Pump()
                Dim f = Global.VALLATO.My.MyProject.Forms.級地区分単位数単価の保守
                Assert.Equal("11.5", f.txt1級地.Text)
                f.cmdNext.PerformClick()
                Assert.Equal("11.25", f.txt2級地.Text)
                ' The second kind's row in the grid also carries 11.25 in column 2.
                Assert.Equal("11.25", f.地域区分DataGridView.Rows(1).Cells(2).Value.ToString)
            End Sub)
    End Sub

    <Fact>
    Public Sub 級地区分単位数単価の保守に地域区分の表が見える()
        Run(Sub()
                保守メニュー().cmd級地区分単価の保守.PerformClick()
                Pump()
                Assert.True(Global.VALLATO.My.MyProject.Forms.級地区分単位数単価の保守.地域区分DataGridView.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub 郵便番号からも地名からも地域区分が出る()
        Run(Sub()
                保守メニュー().cmd級地区分単価の保守.PerformClick()
                Pump()
                ' Both lookups must reach the same area. One starts from postal code 100-0001 and
                ' Button1; the other uses the た toggle with prefecture search and picks the first
                ' prefecture, city and town.
                Dim f = Global.VALLATO.My.MyProject.Forms.級地区分単位数単価の保守
                f.txt郵便番号.Text = "100-0001"
                f.Button1.PerformClick()
                Assert.Equal("東京都千代田区千代田", f.txt適用地域.Text)
                Assert.Equal("1級地", f.txt地域区分.Text)
                ' The grid's current cell must sit in the column whose DataPropertyName is 1級地.
                Assert.Equal("1級地", f.地域区分DataGridView.Columns(f.地域区分DataGridView.CurrentCell.ColumnIndex).DataPropertyName)
                f.txt適用地域.Text = ""
                f.txt地域区分.Text = ""
                f.tglた.Checked = True
                f.opt県名検索.Checked = True
                Assert.Equal({"東京都"}, f.lst県名.Items.Cast(Of String)())
                f.lst県名.SelectedIndex = 0
                f.lst市名.SelectedIndex = 0
                f.lst町名.SelectedIndex = 0
                Assert.Equal("東京都千代田区千代田", f.txt適用地域.Text)
                Assert.Equal("1級地", f.txt地域区分.Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub 支給限度基準額を二行直すと開き直しても残る()
        Run(Sub()
                保守メニュー().cmd支給限度基準額の保守.PerformClick()
                Pump()
                Dim g = Global.VALLATO.My.MyProject.Forms.支給限度基準額の保守.区分支給限度基準額DataGridView
                ' Row 2 is 要介護1. Its column 1 and row 6's column 2 are edited in the grid and
                ' saved with cmd更新; after reopening both edits remain, while row 2's column 2
                ' keeps 16355.
                Assert.Equal("要介護1", g.Rows(2).Cells(0).Value.ToString)
                g.Rows(2).Cells(1).Value = 16800
                g.Rows(6).Cells(2).Value = 24600
                Global.VALLATO.My.MyProject.Forms.支給限度基準額の保守.cmd更新.PerformClick()
                Pump()
            End Sub)
        Assert.Equal({"更新しました。"}, Messages)
        CloseAll()
        Run(Sub()
                保守メニュー().cmd支給限度基準額の保守.PerformClick()
                Pump()
                Dim g = Global.VALLATO.My.MyProject.Forms.支給限度基準額の保守.区分支給限度基準額DataGridView
                Assert.Equal("16800", g.Rows(2).Cells(1).Value.ToString)
                Assert.Equal("16355", g.Rows(2).Cells(2).Value.ToString)
                Assert.Equal("24600", g.Rows(6).Cells(2).Value.ToString)
            End Sub)
    End Sub
End Class
