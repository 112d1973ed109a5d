' Drives the program's forms end to end to check the CSV files written by the two claim-save
' screens and by the send screen. A test registers a recipient on 利用者登録 through 登録 or the shared
' helpers and enters a service line on the follow screen. It may also add a 請求書 row or make the
' 明細書. It then opens the save screen with CSVファイル保存 and presses save on tab 0 or tab 1 through 保存.
' Written files are read back as Shift_JIS by 行 and compared with expected lines, some built by
' 明細. 消す empties the CSV output folders in both the constructor and Dispose, and 他の失敗 gathers
' exceptions from clicks made through 続けて and from Application.ThreadException while an instance
' is alive.
Imports System.Text
Imports VALLATO

''' <summary>
''' The claim CSV jobs of 提供サービス_実績フォロー for the month H27.04: CSV形式データ保存1 (介護給付),
''' CSV形式データ保存2 (総合事業), CSVファイル送信 with its あいさつ文; each recipient entered on 利用者登録 and his
''' service line on 提供サービス_実績フォロー (cmd入力).
''' </summary>
Public Class CSVTests
    Implements IDisposable

    ''' <summary>
    ''' Every CSV is read back with this encoding, both as text in 行 and as raw bytes in the
    ''' Shift_JIS test.
    ''' </summary>
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    ''' <summary>
    ''' The user's Documents folder (SpecialFolder.Personal); the send job's 介護給付費請求書情報.csv is
    ''' written straight into it, not into a subfolder.
    ''' </summary>
    Private Shared ReadOnly 書類 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    ''' <summary>Where the 請求書情報 tabs save (Documents) and where the 明細書情報 tabs save (the program's folder).</summary>
    Private Shared ReadOnly 請求書CSV As String = Path.Combine(書類, "CSVファイル")
    ''' <summary>
    ''' Holds both the shared 明細情報 files and the per-recipient files named with the 被保険者番号, such as
    ''' 介護給付費明細書情報(0000000001).csv.
    ''' </summary>
    Private Shared ReadOnly 明細書CSV As String = Path.Combine(Application.StartupPath, "CSVファイル")
    ''' <summary>
    ''' First of the two messages a save shows; tests clear Messages before saving so the pair can
    ''' be compared whole.
    ''' </summary>
    Private Const 保存確認 As String = "表示中のデータをCSV形式のファイルに保存します。"

    ''' <summary>
    ''' Failures met on the way in parts other than the CSV jobs (提供サービス表示 on the follow screen): the
    ''' user closes the error dialog and goes on, as here.
    ''' </summary>
    Private Shared ReadOnly 他の失敗 As New List(Of Exception)
    ''' <summary>
    ''' One delegate instance is kept in a field because RemoveHandler in Dispose only detaches a
    ''' handler when given the same instance that AddHandler attached.
    ''' </summary>
    Private Shared ReadOnly 続ける As New Threading.ThreadExceptionEventHandler(Sub(o, e) 他の失敗.Add(e.Exception))

    ''' <summary>
    ''' Order matters: work folder and program state are reset first, and CSV output left by an
    ''' earlier test is deleted so assertions see only this test's files. Only then are UI-thread
    ''' exceptions routed into 他の失敗.
    ''' </summary>
    Public Sub New()
        NewWorkFolder()
        Reset()
        消す()
        AddHandler Application.ThreadException, 続ける
    End Sub

    ''' <summary>
    ''' Forms are closed before the handler is removed, so exceptions raised while closing still
    ''' land in 他の失敗; then the CSV output and the reports made for the named recipients are deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        RemoveHandler Application.ThreadException, 続ける
        消す()
        帳票を消す("CSV訪介", "山田花子", "d集計二種")
    End Sub

    ''' <summary>
    ''' Directory.Delete with True removes each folder with its files, and File.Delete raises
    ''' nothing when the send file is absent, so this runs the same whether or not a test wrote
    ''' anything.
    ''' </summary>
    Private Shared Sub 消す()
        For Each d In {請求書CSV, 明細書CSV}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        File.Delete(Path.Combine(書類, "介護給付費請求書情報.csv"))
    End Sub

    ''' <summary>
    ''' Used for clicks whose handlers can throw outside the CSV job: the exception is recorded
    ''' instead of failing the test, and Pump still runs afterwards.
    ''' </summary>
    Private Shared Sub 続けて(ByVal click As Action)
        Try
            click()
        Catch ex As Exception
            他の失敗.Add(ex)
        End Try
        Pump()
    End Sub

    ''' <summary>
    ''' Always the My.Forms default instance, so every helper and assertion works on the same follow
    ''' screen for as long as it stays open.
    ''' </summary>
    Private Shared Function 実績フォロー() As 提供サービス_実績フォロー
        Return Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
    End Function

    ''' <summary>A new recipient on 利用者登録, tab by tab, then 提供サービス_実績フォロー on the month H27.04.</summary>
    Private Shared Sub 登録(ByVal 氏名 As String, ByVal 被保険者番号 As String, ByVal 総合事業 As Boolean)
        ' The menu is only shown when 利用者登録 is not already on screen, so a test's second recipient
        ' is entered on the same form as the first.
        Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
        If Not r.Visible Then
            Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
            menu.Show()
            menu.cmd利用者登録.PerformClick()
            Pump()
        End If
        ' Checked through OpenForms rather than the My.Forms property, which would create a new
        ' default instance just to close it; closing lets the button below open the follow screen
        ' afresh for this recipient.
        If Application.OpenForms.OfType(Of 提供サービス_実績フォロー)().Any() Then 実績フォロー().btn閉じる.PerformClick()
        ' cmdAddNew clears the address after the care type, and its TextChanged then finds no unit price
        ' for an empty care type (利用者登録's part): the address is cleared first.
        r.居宅サービス業者事業所所在地.Text = ""
        r.cmdAddNew.PerformClick()
        r.cbo実施年月.Text = "H27.04"
        r.氏名.Text = 氏名
        r.よみ.Text = "テスト"
        r.txt被保険者番号.Text = 被保険者番号
        r.cbo性別.Text = "男"
        r.txt生年月日.Text = "S20.01.01"
        ' The benefit option is set before the care type, as a user does. 総合事業 recipients get
        ' 介護予防ケアマネジメント, whose lines carry kind AF in the CSV, and the others get 介護予防訪問介護, kind
        ' 61.
        If 総合事業 Then
            r.opt日常生活支援総合事業.PerformClick()
            r.cbo介護の種類.Text = "介護予防ケアマネジメント"
        Else
            r.rdb予防給付.PerformClick()
            r.cbo介護の種類.Text = "介護予防訪問介護"
        End If
        r.cbo介護区分.Text = "要支援1"
        r.cbo認定1.Text = "認定済"
        r.txt認定有効期間開始.Text = "H27.04.01"
        r.txt認定有効期間終了.Text = "H27.09.30"
        r.txt前月までの短期入所利用日数.Text = "0"
        r.opt公費給付無.Checked = True
        r.opt特定診療無.Checked = True
        ' Each later tab is selected before its fields are set, in the order 2, 3, 4; the office
        ' and insurer numbers set here reappear as 1310000001 and 131016 in every expected CSV
        ' line.
        r.TabControl1.SelectedIndex = 2
        r.居宅サービス業者番号.Text = "1310000001"
        r.居宅サービス業者事業所名.Text = "体験版介護サービス"
        r.郵便番号.Text = "100-0001"
        r.居宅サービス業者事業所所在地.Text = "東京都千代田区"
        r.居宅サービス業者事業所連絡先.Text = "03-0000-0000"
        r.cboサービス識別.Text = "指定事業所"
        r.TabControl1.SelectedIndex = 3
        r.保険者番号.Text = "131016"
        r.保険者名.Text = "千代田区"
        r.ComboBox1.SelectedIndex = 0
        r.TabControl1.SelectedIndex = 4
        r.opt自己作成.Checked = True
        r.btn提供サービス実績フォロー.PerformClick()
        Pump()
        ' The month is set to H27.04 so the follow screen's rows and the CSV's 201504 agree.
        Dim f = 実績フォロー()
        f.cbo実施年月.Text = "H27.04"
        If 総合事業 Then f.rdb日常生活支援総合事業.PerformClick()
    End Sub

    ''' <summary>The first code of the recipient's care type, 4 times (or 回数), with a 摘要; cmd入力.</summary>
    Private Shared Sub 入力(ByVal 摘要 As String, Optional ByVal 回数 As String = "4")
        Dim f = 実績フォロー()
        ' Setting CurrentCell first mirrors the user picking the grid's first row; its code is
        ' copied into the code box, so the line entered is always the first code offered for the
        ' care type.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
        f.txtサービスコード.Text = CStr(f.DataGridView1.Rows(0).Cells(0).Value)
        f.回数.Text = 回数
        f.摘要.Text = 摘要
        続けて(Sub() f.cmd入力.PerformClick())
    End Sub

    ''' <summary>
    ''' The 請求書 row that the 明細書 job (様式第二の二保存1) writes for the recipient shown, written through
    ''' the program's adapter: that job does not yet run to its end (another part).
    ''' </summary>
    Private Shared Sub 請求書(ByVal 単位数 As Integer)
        ' Uses the dataset and adapter of the open follow screen, so it must run after 登録 has
        ' opened it for the recipient.
        Dim f = 実績フォロー()
        Dim t = f.介護給付費請求業務_H27FYTrialDataSet.請求書
        Dim row = t.New請求書Row()
        ' 整理番号 comes from the follow screen, tying the row to the recipient on show; CInt throws
        ' if that box is empty.
        row.整理番号 = CInt(f.txt整理番号.Text)
        row.ファイル名 = "様式第二(" & f.氏名.Text & f.cbo実施年月.Text & ")"
        row.作成日付 = Date.Today
        row.サービス提供年月 = "27/04"
        row.件数 = 1
        row._単位数_点数 = 単位数
        row.費用合計 = 単位数 * 10
        row.保険請求額 = 単位数 * 9
        row.公費請求額 = 0
        row.利用者負担額 = 単位数
        t.Add請求書Row(row)
        ' Update writes the added row to the database through the adapter, so the later CSV save
        ' sees it.
        f.請求書TableAdapter.Update(t)
    End Sub

    ''' <summary>提供サービス_実績フォロー's second tab, then CSVファイル保存.</summary>
    Private Shared Sub CSVファイル保存()
        ' The second tab is selected through 続けて because failures raised while the follow screen
        ' shows it are recorded instead of ending the test; the save button itself is pressed
        ' directly.
        Dim f = 実績フォロー()
        続けて(Sub() f.TabControl1.SelectedIndex = 1)
        f.cmdCSVファイル保存.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' The tab decides what is written: 0 writes the 請求書情報 into 請求書CSV and 1 writes the 明細書情報 into
    ''' 明細書CSV, as the tests' paths show.
    ''' </summary>
    Private Shared Sub 保存(ByVal tabs As TabControl, ByVal cmd保存 As Button, ByVal tab As Integer)
        tabs.SelectedIndex = tab
        cmd保存.PerformClick()
        Pump()
    End Sub

    Private Shared Function 行(ByVal file As String) As String()
        ' Lines that are empty or hold only commas are dropped, so an empty result means no data
        ' row; ReadAllLines throws if the file was never written.
        Return System.IO.File.ReadAllLines(file, SJIS).Where(Function(l) l.Trim(","c) <> "").ToArray()
    End Function

    Private Shared Function 明細(ByVal 被保険者番号 As String, ByVal 摘要 As String) As String
        ' Expected 明細 row of the 介護給付 tests: kind 61, code 1111, 1168 units × 4 = 4672, with the
        ' 摘要 as the last field.
        Return "7131,02,201504,1310000001,131016," & 被保険者番号 & ",61,1111,1168,4,,,,4672,,,," & 摘要
    End Function

    <Fact>
    Public Sub CSV形式データ保存1は二人の月の記録を保存する()
        ' For each of two recipients, the save screen must show that recipient, write his own 明細書
        ' file and show exactly two messages; the office's 請求書情報 is saved once after the loop.
        Run(Sub()
                For Each p In {({"山田太郎", "0000000001"}), ({"鈴木一郎", "0000000002"})}
                    登録(p(0), p(1), False)
                    入力(p(0) & "の摘要")
                    請求書(4672)
                    ' Cleared before each save so the Equal below sees exactly this save's two
                    ' messages.
                    Messages.Clear()
                    CSVファイル保存()
                    Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                    Assert.Equal(p(0), c.氏名.Text)
                    保存(c.TabControl1, c.cmd保存, 1)
                    ' Contains rather than Equal: the per-recipient file may hold more lines than
                    ' this 明細 row.
                    Assert.Contains(明細(p(1), p(0) & "の摘要"), 行(Path.Combine(明細書CSV, "介護給付費明細書情報(" & p(1) & ").csv")))
                    Assert.Equal({保存確認, "関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & Application.StartupPath & "\CSVファイル\"}, Messages)
                    Messages.Clear()
                    c.cmd閉じる.PerformClick()
                Next

                ' The month's claim of the office, from the 請求書 of the recipient shown, and its 別紙.
                CSVファイル保存()
                Dim c1 = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c1.TabControl1, c1.cmd保存, 0)
                Assert.Equal({"7111,201504,1310000001,1,,0,1,4672,46720,42048,0,4672,,,,,,"}, 行(Path.Combine(請求書CSV, "介護給付費請求書情報.csv")))
                ' The 別紙 file also gets exactly one line; only its leading fields (7121, month,
                ' office number) are fixed here.
                Assert.Equal(1, 行(Path.Combine(請求書CSV, "介護給付費請求書別紙情報.csv")).Length)
                Assert.StartsWith("7121,201504,1310000001,1,", 行(Path.Combine(請求書CSV, "介護給付費請求書別紙情報.csv"))(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub 明細書情報は選んだ被保険者番号の行だけを書く()
        ' The first recipient's save screen is closed without saving, so after the second save
        ' both the shared 明細情報.csv and his own file must hold only the second recipient's row.
        Run(Sub()
                登録("山田太郎", "0000000001", False)
                入力("山田太郎の摘要")
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1.cmd閉じる.PerformClick()
                登録("鈴木一郎", "0000000002", False)
                入力("鈴木一郎の摘要")
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 1)
                ' Each 明細 row is built from the recipient's own service line, and each file holds only his rows.
                Assert.Equal({明細("0000000002", "鈴木一郎の摘要")}, 行(Path.Combine(明細書CSV, "明細情報.csv")))
                Assert.Equal({明細("0000000002", "鈴木一郎の摘要")}, 行(Path.Combine(明細書CSV, "介護給付費明細書情報(0000000002).csv")))
            End Sub)
    End Sub

    <Fact>
    Public Sub CSVはShift_JISで書く()
        Run(Sub()
                登録("山田太郎", "0000000001", False)
                入力("山田太郎の摘要")
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 1)
                ' Compared as bytes over the expected line's length only: the kanji in the 摘要
                ' match only if the file is Shift_JIS, and the line ending after it is not
                ' checked.
                Dim expected = SJIS.GetBytes(明細("0000000001", "山田太郎の摘要"))
                Assert.Equal(expected, File.ReadAllBytes(Path.Combine(明細書CSV, "明細情報.csv")).Take(expected.Length).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub CSV形式データ保存2は総合事業の二人の記録を保存する()
        ' Uses CSV形式データ保存2: 430 units × 4 = 1720 under kind AF. The recipient's combined file may
        ' hold other rows, but each must carry his 被保険者番号 between commas.
        Run(Sub()
                For Each p In {({"山田花子", "0000000011"}), ({"鈴木花子", "0000000012"})}
                    登録(p(0), p(1), True)
                    入力(p(0) & "の摘要")
                    CSVファイル保存()
                    Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2
                    Assert.Equal(p(0), c.氏名.Text)
                    保存(c.TabControl1, c.cmd保存, 1)
                    Dim 明細行 = "8171,02,201504,1310000001,131016," & p(1) & ",AF,1111,430,4,,,,1720,,,," & p(0) & "の摘要"
                    Assert.Equal({明細行}, 行(Path.Combine(明細書CSV, "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)明細情報.csv")))
                    Dim 結合 = 行(Path.Combine(明細書CSV, "介護予防日常生活支援総合事業請求書情報(" & p(1) & ").csv"))
                    Assert.Contains(明細行, 結合)
                    Assert.True(結合.All(Function(l) l.Contains("," & p(1) & ",")))
                    c.cmd閉じる.PerformClick()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 総合事業の基本情報は次の月を保存しても前の月の行を残す()
        ' Saved for H27.04 and again for H27.05 with 要支援2; the 基本情報 table must keep both months,
        ' with 要介護状態区分コード 12 and then 13, sorted so row order does not matter.
        Run(Sub()
                登録("山田花子", "0000000011", True)
                入力("山田花子の摘要")
                明細書を作る()
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2.cmd閉じる.PerformClick()
                ' The next month, saved again for the same recipient, now 要支援2.
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo実施年月.Text = "H27.05"
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo介護区分.Text = "要支援2"
                実績フォロー().cbo実施年月.Text = "H27.05"
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2.cmd閉じる.PerformClick()
                ' Read straight from the database with a fresh adapter, not through any screen.
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter().Fill(t)
                Assert.Equal({"201504 12", "201505 13"}, t.Where(Function(r) r.被保険者番号 = "0000000011").Select(Function(r) r.サービス提供年月 & " " & r.要介護状態区分コード).OrderBy(Function(m) m))
            End Sub)
    End Sub

    <Fact>
    Public Sub 住所地特例の明細情報は次の月を保存しても前の月の行を残す()
        ' Same two-month sequence with 住所地特例対象者 checked; only サービス提供年月 is compared.
        Run(Sub()
                登録("山田花子", "0000000011", True)
                Global.VALLATO.My.MyProject.Forms.利用者登録.opt住所地特例対象者.Checked = True
                入力("山田花子の摘要")
                明細書を作る()
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2.cmd閉じる.PerformClick()
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo実施年月.Text = "H27.05"
                実績フォロー().cbo実施年月.Text = "H27.05"
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2.cmd閉じる.PerformClick()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter().Fill(t)
                Assert.Equal({"201504", "201505"}, t.Where(Function(r) r.被保険者番号 = "0000000011").Select(Function(r) r.サービス提供年月).OrderBy(Function(m) m))
            End Sub)
    End Sub

    <Fact>
    Public Sub CSVファイル送信は月の請求書情報を書きあいさつ文を本文に入れる()
        ' Captured before Run and put back in Finally, so a failing assertion does not leave ja-JP
        ' in place for later tests.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Run(Sub()
                ' The program reads dates as Japanese Windows writes them (送信日 from Today).
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
                Try
                    登録("山田太郎", "0000000001", False)
                    入力("山田太郎の摘要")
                    請求書(4672)
                    CSVファイル保存()
                    Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1.cmd閉じる.PerformClick()
                    実績フォロー().cmdCSVファイル送信.PerformClick()
                    Pump()
                    Dim s = Global.VALLATO.My.MyProject.Forms.CSVファイル送信
                    ' A header row plus one claim row, with the figures of the 4672-unit 請求書 row:
                    ' 46720, 42048 and 4672.
                    Dim lines = File.ReadAllLines(Path.Combine(書類, "介護給付費請求書情報.csv"), SJIS)
                    Assert.Equal({"交換情報識別番号,サービス提供年月,事業所番号,保険_公費等区分コード,法別番号,請求情報区分コード,サービス費用件数,サービス費用単位数,サービス費用費用合計,サービス費用保険請求額,サービス費用公費請求額,サービス費用利用者負担,特定入所者介護サービス費等件数,特定入所者介護サービス費等延べ日数,特定入所者介護サービス費等費用合計,特定入所者介護サービス費等利用者負担,特定入所者介護サービス費等公費請求額,特定入所者介護サービス費等保険請求額",
                                  "7111,201504,1310000001,1,,0,1,4672,46720,42048,0,4672,,,,,,"}, lines)
                    Assert.Equal("「介護給付費請求書情報」送付の件", s.件名.Text)
                    Assert.Equal("体験版介護サービス", s.送信元.Text)
                    Assert.StartsWith("「H27.04」分の「介護給付費請求書情報」を本メールの添付資料としてお送り致します。", s.メッセージ.Text)

                    ' Registered before the click that opens the あいさつ文 dialog, so the handler
                    ' presses 挿入 there; the greeting then comes ahead of the message text checked
                    ' above.
                    OnDialog(Sub(d) CType(d, あいさつ文).cmd挿入.PerformClick())
                    s.btnあいさつ文.PerformClick()
                    Assert.StartsWith("いつも大変お世話になっております。" & vbCrLf & vbCrLf & "「H27.04」分の", s.メッセージ.Text)

                    ' Sending only shows the 体験版 notice, read as the last message.
                    s.cmdメール送信.PerformClick()
                    Assert.Contains("「体験版」のため,本機能は割愛してあります。", Messages.Last())
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub 記録のない月は保存の知らせだけで請求書情報の行を書かない()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' With no service line entered, tab 0 still shows both messages, naming the Documents CSV
        ' folder, but writes no 請求書情報 file; the send job then writes only its header line.
        Run(Sub()
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
                Try
                    登録("山田太郎", "0000000001", False)
                    CSVファイル保存()
                    Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                    保存(c.TabControl1, c.cmd保存, 0)
                    Assert.Equal({保存確認, "関連するデータを以下のフォルダに「介護給付費明細書情報(被保険者番号).csv」として保存しました" & vbCrLf & vbCrLf & 書類 & "\CSVファイル\"}, Messages)
                    Assert.False(File.Exists(Path.Combine(請求書CSV, "介護給付費請求書情報.csv")))
                    c.cmd閉じる.PerformClick()
                    実績フォロー().cmdCSVファイル送信.PerformClick()
                    Pump()
                    Assert.Single(File.ReadAllLines(Path.Combine(書類, "介護給付費請求書情報.csv"), SJIS))
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
            End Sub)
    End Sub

    ''' <summary>The 明細書 button of 提供サービス_実績フォロー, as the user presses it before the CSV.</summary>
    Private Shared Sub 明細書を作る()
        ' Run before CSVファイル保存 in the tests whose expected rows carry the 明細書's totals.
        Dim f = 実績フォロー()
        帳票ボタンを押す(f.cmd介護給付費明細書, f.Timer2)
    End Sub

    <Fact>
    Public Sub 二つのサービスの介護給付の明細書情報は基本と明細二つと集計を書く()
        ' Rows come in the order 基本 (01), the two 明細 rows (02), then 集計 (10); 1470 + 1164 = 2634
        ' units, and Int(2634 × 11.4) = 30027.
        Run(Sub()
                利用者を登録("CSV訪介", "介護", "訪問介護", 0)
                サービスを入力("111111", 6)
                サービスを入力("111211", 3)
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 1)
                Dim 結合 = 行(Path.Combine(明細書CSV, "介護給付費明細書情報(1234567890).csv"))
                ' 基本: the recipient's numbers, S10.05.20, 男, 要介護3, the certification period, the plan
                ' made by 1370000001, 90 %, and the 明細書's totals
                Assert.StartsWith("7131,01,201510,1310000001,131011,1234567890,,,,,,,19350520,1,23,20150401,20160331,1,1370000001,,,,,,,,,90,,,,2634,27024,3003", 結合(0))
                ' 明細: 245 units × 6 and 388 units × 3
                Assert.StartsWith("7131,02,201510,1310000001,131011,1234567890,11,1111,245,6,,,,1470,", 結合(1))
                Assert.StartsWith("7131,02,201510,1310000001,131011,1234567890,11,1211,388,3,,,,1164,", 結合(2))
                ' 集計: kind 11, 2634 units at 11.40, claim Int(2634 × 11.4 × 0.9) = 27024, user 30027 − 27024
                Assert.StartsWith("7131,10,201510,1310000001,131011,1234567890,11,6,2634,2634,,,,2634,11.4,27024,3003,", 結合(3))
                c.cmd閉じる.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の明細書情報は記録の明細を書く()
        ' Only the presence of the 明細 row is checked, with kind 22 and code 1111.
        Run(Sub()
                利用者を登録("CSV訪介", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 1)
                ' 明細: 短期療養老健1, 750 units × 7 days = 5250
                Assert.Contains(行(Path.Combine(明細書CSV, "介護給付費明細書情報(1234567890).csv")), Function(l) l.StartsWith("7131,02,201510,1310000001,131011,1234567890,22,1111,750,7,,,,5250,"))
                c.cmd閉じる.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub 二つの種類の介護給付の明細書情報は種類ごとに集計を書く()
        ' The 訪問看護 toggle switches the follow screen's service kind before the second line, so it
        ' is entered under kind 13 and the file gets one 集計 per kind, 11 before 13.
        Run(Sub()
                利用者を登録("d集計二種", "介護", "訪問介護", 0)
                サービスを入力("111111", 6)
                実績フォロー().tgl訪問看護.PerformClick()
                Pump()
                サービスを入力("131111", 2)
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 1)
                Dim 集計 = 行(Path.Combine(明細書CSV, "介護給付費明細書情報(1234567890).csv")).Where(Function(l) l.StartsWith("7131,10,")).ToArray()
                ' one 集計 per kind: 11, 245 units × 6 = 1470 at 11.40, claim Int(1470 × 11.4 × 0.9) = 15082, user 1676;
                ' 13, 310 units × 2 = 620 at 11.40, claim Int(620 × 11.4 × 0.9) = 6361, user 707
                Assert.Equal(2, 集計.Length)
                Assert.StartsWith("7131,10,201510,1310000001,131011,1234567890,11,6,1470,1470,,,,1470,11.4,15082,1676,", 集計(0))
                Assert.StartsWith("7131,10,201510,1310000001,131011,1234567890,13,2,620,620,,,,620,11.4,6361,707,", 集計(1))
                c.cmd閉じる.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のない介護給付の請求書情報は請求情報区分コード01()
        ' Worked: 1470 × 11.4 = 16758, claim Int(1470 × 11.4 × 0.9) = 15082, user 16758 − 15082 =
        ' 1676; with no public funds, 法別番号 is 0 and 請求情報区分コード is 01.
        Run(Sub()
                利用者を登録("CSV訪介", "介護", "訪問介護", 0)
                サービスを入力("111111", 6)
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存1
                保存(c.TabControl1, c.cmd保存, 0)
                Assert.Equal({"7111,201510,1310000001,1,0,01,1,1470,16758,15082,0,1676,,,,,,"}, 行(Path.Combine(請求書CSV, "介護給付費請求書情報.csv")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 明細書を作った総合事業の記録は請求書情報と基本と明細と集計を書き住所地特例を書かない()
        ' Worked for 1720 units: 1720 × 11.4 = 19608, claim 17647, user 19608 − 17647 = 1961. The
        ' combined file holds exactly 基本, 明細 and 集計, and the 住所地特例 file exists with no data row.
        Run(Sub()
                登録("山田花子", "0000000011", True)
                入力("山田花子の摘要")
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2
                保存(c.TabControl1, c.cmd保存, 0)
                ' 請求情報区分 02: the 請求書 of a 介護予防ケアマネジメント is a 様式第七.
                Assert.Equal({"7112,201504,1310000001,1,0,02,1,1720,19608,17647,0,1961"}, 行(Path.Combine(請求書CSV, "介護予防・日常生活支援総合事業請求書情報.csv")))
                保存(c.TabControl1, c.cmd保存, 1)
                Dim 結合 = 行(Path.Combine(明細書CSV, "介護予防日常生活支援総合事業請求書情報(0000000011).csv"))
                Assert.Equal(3, 結合.Length)
                Assert.StartsWith("8171,01,201504,1310000001,131016,0000000011,,,,,,,19450101,1,12,", 結合(0))
                Assert.Contains(",1720,17647", 結合(0))
                Assert.StartsWith("8171,02,201504,1310000001,131016,0000000011,AF,1111,430,4,,,,1720,,,,山田花子の摘要", 結合(1))
                ' 集計: AF, 1720 units at 11.40, claim Int(1720 × 11.4 × 0.9)
                Assert.StartsWith("8171,10,201504,1310000001,131016,0000000011,AF,,,,,,,1720,11.4,17647,", 結合(2))
                Assert.Empty(行(Path.Combine(明細書CSV, "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)明細情報(住所地特例).csv")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 総合事業の記録を直して作り直した明細書は請求書情報と明細情報を直す()
        ' The corrected line of 6 is entered on the first tab and the 明細書 made again; both saves
        ' must then show 6 only, the single 明細 row replacing the one of 4.
        Run(Sub()
                登録("山田花子", "0000000011", True)
                入力("山田花子の摘要")
                明細書を作る()
                CSVファイル保存()
                Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2.cmd閉じる.PerformClick()
                ' The line was 4 times, not 6: corrected, the 明細書 made again, the CSV saved again.
                実績フォロー().TabControl1.SelectedIndex = 0
                入力("山田花子の摘要", "6")
                明細書を作る()
                CSVファイル保存()
                Dim c = Global.VALLATO.My.MyProject.Forms.CSV形式データ保存2
                保存(c.TabControl1, c.cmd保存, 0)
                ' 430 units × 6 = 2580 at 11.40: 29412, claim Int(2580 × 11.4 × 0.9) = 26470, user 2942
                Assert.Equal({"7112,201504,1310000001,1,0,02,1,2580,29412,26470,0,2942"}, 行(Path.Combine(請求書CSV, "介護予防・日常生活支援総合事業請求書情報.csv")))
                保存(c.TabControl1, c.cmd保存, 1)
                Assert.Equal({"8171,02,201504,1310000001,131016,0000000011,AF,1111,430,6,,,,2580,,,,山田花子の摘要"}, 行(Path.Combine(明細書CSV, "介護予防・日常生活支援総合事業(介護予防ケアマネジメント)明細情報.csv")))
            End Sub)
    End Sub
End Class
