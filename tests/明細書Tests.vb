Imports VALLATO
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Steps the 明細書 and 証明書 tests share: a recipient registered and a month's service entered as
''' the user does (利用者登録 → 提供サービス_実績フォロー → code → cmd入力), the report button pressed,
''' and the workbook it saves in Documents read back through the Excel stand-in.
''' </summary>
Friend Module 帳票テスト

    Friend Const 実施年月 As String = "H27.10"
    Friend ReadOnly 郵便番号 As String() = {"CU11", "CY11", "DC11", "DK11", "DO11", "DS11", "DW11"}

    Friend Sub 利用者を登録(ByVal 氏名 As String, ByVal 給付 As String, ByVal 種類 As String, ByVal 公費数 As Integer,
                             Optional ByVal 公費日数の割合 As String = "1", Optional ByVal 公費1と2を入れ替える As Boolean = False,
                             Optional ByVal 一覧から As Boolean = False)
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd利用者登録.PerformClick()
        Pump()
        Dim f = Global.VALLATO.My.MyProject.Forms.利用者登録
        f.cmdAddNew.PerformClick()
        Pump()
        f.氏名.Text = 氏名
        f.よみ.Text = "テスト"
        Select Case 給付
            Case "地域" : f.rdb地域密着型.PerformClick()
            Case "予防" : f.rdb予防給付.PerformClick()
            Case "総合" : f.opt日常生活支援総合事業.PerformClick()
            Case Else : f.rdb介護給付.PerformClick()
        End Select
        Pump()
        f.cbo介護の種類.Text = 種類
        Pump()
        f.cbo実施年月.Text = 実施年月
        f.txt被保険者番号.Text = "1234567890"
        f.txt生年月日.Text = "S10.05.20"
        f.cbo性別.Text = "男"
        If 一覧から Then f.cbo介護区分.SelectedItem = "要介護3" Else f.cbo介護区分.Text = "要介護3"
        f.cbo認定1.Text = "認定済"
        f.txt認定有効期間開始.Text = "H27.04.01"
        f.txt認定有効期間終了.Text = "H28.03.31"
        f.txt保険給付率.Text = "90"
        f.txt前月までの短期入所利用日数.Text = "0"
        f.opt特定診療無.Checked = True
        If 公費数 = 0 Then
            f.opt公費給付無.Checked = True
        Else
            f.opt公費給付有.Checked = True
            f.txt公費1負担者番号.Text = If(公費1と2を入れ替える, "12131010", "51136018")
            f.txt公費1受給者番号.Text = "1234566"
            f.txt公費1給付率.Text = "1"
            f.txt公費日数の割合1.Text = 公費日数の割合
            If 公費数 >= 2 Then
                f.txt公費2負担者番号.Text = If(公費1と2を入れ替える, "51136018", "12131010")
                f.txt公費2受給者番号.Text = "7654321"
                f.txt公費2給付率.Text = "1"
                f.txt公費日数の割合2.Text = "1"
            End If
            If 公費数 >= 3 Then
                f.txt公費3負担者番号.Text = "81136015"
                f.txt公費3受給者番号.Text = "1111111"
                f.txt公費3給付率.Text = "1"
                f.txt公費日数の割合3.Text = "1"
            End If
        End If
        f.txt入所日.Text = "H27.10.05"
        f.txt退所日.Text = "H27.10.12"
        f.txt外泊日数.Text = "0"
        f.opt居宅.Checked = True
        For i = 1 To 3
            f.TabControl1.SelectedIndex = i
            Pump()
        Next
        Dim 事業者 = f.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者
        f.サービス提供事業者TableAdapter.Fill(事業者)
        If Not 事業者.Any(Function(r) CStr(r("整理番号")) = f.txt整理番号.Text) Then
            ' 施設・居住系: the provider tab saves its row only while the care-plan panel is enabled
            ' (利用者登録 tab 3), which it never is for these kinds; the row is saved here with the
            ' form's own adapter, as that block saves it, until the registration saves it itself.
            Dim row = f.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者.Newサービス提供事業者Row
            row.整理番号 = f.txt整理番号.Text
            row.居宅サービス業者番号 = f.居宅サービス業者番号.Text
            row.居宅サービス業者事業所名 = f.居宅サービス業者事業所名.Text
            row.郵便番号 = f.郵便番号.Text
            row.居宅サービス業者事業所所在地 = f.居宅サービス業者事業所所在地.Text
            row.居宅サービス業者事業所連絡先 = f.居宅サービス業者事業所連絡先.Text
            row.級地区分 = f.txt級地区分.Text
            row.サービス識別 = f.cboサービス識別.Text
            row.実施年月 = f.cbo実施年月.Text
            row.介護の種類 = f.cbo介護の種類.Text
            f.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者.Addサービス提供事業者Row(row)
            f.サービス提供事業者TableAdapter.Update(f.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)
        End If
        f.保険者番号.Text = "131011"
        f.保険者名.Text = "千代田区"
        f.TabControl1.SelectedIndex = 4
        Pump()
        f.opt居宅介護支援事業所作成.Checked = True
        f.居宅サービス計画作成依頼届出月日.Text = "H27.04.01"
        f.cbo介護支援事業所番号.Text = "1370000001"
        f.介護支援事業所.Text = "ケアプランさくら"
        f.介護支援事業所連絡先.Text = "03-0000-1111"
        f.担当者名.Text = "計画一郎"
        f.btn提供サービス実績フォロー.PerformClick()
        Pump()
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        Assert.True(g.Visible, "提供サービス_実績フォロー: " & String.Join(" | ", Messages))
        g.cbo実施年月.Text = 実施年月
        Pump()
    End Sub

    ''' <summary>Picks the code in the code list, types the count and presses 入力.</summary>
    Friend Sub サービスを入力(ByVal コード As String, ByVal 回数 As Integer)
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        Dim r As Integer = -1
        For i = 0 To g.DataGridView1.RowCount - 1
            If Convert.ToString(g.DataGridView1.Item(0, i).Value) = コード Then r = i
        Next
        Assert.True(r >= 0, コード & " is not in the code list")
        g.DataGridView1.CurrentCell = g.DataGridView1.Item(0, r)
        g.txtサービスコード.Text = コード
        g.回数.Text = CStr(回数)
        g.cmd入力.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Shows the tab the button sits on, presses it, and lets the message loop run until the
    ''' button's timer (the 紙芝居) has stepped the tabs and made the report.
    ''' </summary>
    Friend Sub 帳票ボタンを押す(ByVal ボタン As Button, ByVal 紙芝居 As Timer)
        Dim c As Control = ボタン.Parent
        Do While c IsNot Nothing AndAlso Not TypeOf c Is TabPage
            c = c.Parent
        Loop
        If c IsNot Nothing Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
        Pump()
        Answer(DialogResult.No)
        ボタン.PerformClick()
        Dim 期限 = Now.AddSeconds(20)
        Do While 紙芝居.Enabled AndAlso Now < 期限
            紙芝居.Interval = 1 ' the show's pauses between its tabs, cut short
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.False(紙芝居.Enabled, "the report timer never reached the last tab (" & (Now - 期限.AddSeconds(-20)).TotalSeconds & " s): " & String.Join(" | ", Messages))
        Pump()
    End Sub

    ''' <summary>Documents\帳票名(氏名_月).xlsx, where the reports save.</summary>
    Friend Function 帳票ファイル(ByVal 帳票名 As String, ByVal 氏名 As String) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), 帳票名 & "(" & 氏名 & "_" & 実施年月 & ").xlsx")
    End Function

    Friend Function 帳票を開く(ByVal ファイル As String) As Excel.Worksheet
        Assert.True(File.Exists(ファイル), ファイル & " was not made; " & String.Join(" | ", Messages))
        Return CType(New Excel.Application().Workbooks.Open(ファイル).Worksheets.Item(1), Excel.Worksheet)
    End Function

    ''' <summary>The text of the cells named, joined: a number written one digit per box.</summary>
    Friend Function 枠(ByVal シート As Excel.Worksheet, ByVal ParamArray 番地() As String) As String
        Return String.Join("", 番地.Select(Function(a) Convert.ToString(シート.Range(a).Value).Trim()))
    End Function

    ''' <summary>The month's 請求書 row, read again (its 単位数・点数 is the claim CSV's サービス費用単位数).</summary>
    Friend Function 請求書の行() As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
        Return g.介護給付費請求業務_H27FYTrialDataSet.請求書(0)
    End Function

    Friend Sub 帳票を消す(ByVal ParamArray 氏名() As String)
        For Each n In 氏名
            For Each f In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "*(" & n & "_*).xlsx")
                File.Delete(f)
            Next
        Next
    End Sub

End Module

''' <summary>
''' 介護給付費明細書 (提供サービス_実績フォロー.cmd介護給付費明細書 → 紙芝居 → 帳票作成.介護給付費明細書):
''' the builder for the recipient's kind fills its 様式 table and the 帳票様式 module writes the workbook.
''' </summary>
Public Class 明細書Tests
    Implements IDisposable

    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        帳票を消す("明細四郎", "明細公費", "明細居宅", "明細老健", "明細三公", "明細訪介", "明細訪看", "明細短生", "明細短病", "明細病三", "明細療養", "明細療公", "明細特養", "明細特公", "明細老公", "明細GH", "明細特定",
                 "明細六四", "明細六七", "明細六五", "明細六二", "明細三二", "明細四二", "明細四公", "明細四二公", "明細予看", "明細三二公", "明細七三", "明細予二", "明細五二", "明細予支", "明細四三公", "明細四二三公", "a明細訪三", "a明細短公", "c療養特定", "c福祉特定", "c五二特定", "c老公特定", "a明細予三", "明細療三", "明細老三", "a明細三二三", "a明細訪二種")
    End Sub

    Private Shared Sub 明細書を作る()
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        帳票ボタンを押す(g.cmd介護給付費明細書, g.Timer2)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細四郎"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("明細四郎", 枠(ws, "U10"))
                ' 給付費明細欄: 短期療養老健1, 221111, 750 units × 7 days = 5250
                Assert.Equal("短期療養老健1", 枠(ws, "F23"))
                Assert.Equal("221111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                Assert.Equal("7507", 枠(ws, "BD23", "BG23", "BJ23", "BP23"))
                Assert.Equal("5250", 枠(ws, "BY23", "CB23", "CE23", "CH23"))
                Assert.Equal("5250", 枠(ws, "BY87", "CB87", "CE87", "CH87")) ' and so does the second copy, 64 rows down
                ' 請求額集計欄: 5250 units at the provider's 1級地 price 10.90, 90 %: claim Int(5250 × 10.90 × 0.9) = 51502, user 5722
                Assert.Equal("5250", 枠(ws, "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal("5250", 枠(ws, "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal("1090", 枠(ws, "Y50", "AD50", "AI50", "AN50"))
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.Equal("5722", 枠(ws, "AI53", "AN53", "AS53", "AX53"))
                Assert.Contains(Messages, Function(m) m.Contains("「介護給付費明細書」を作成しました。"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの短期入所療養介護は公費の単位数と請求額も入る()
        Run(Sub()
                利用者を登録("明細公費", "介護", "短期入所療養介護(介護老人保健施設)", 2)
                サービスを入力("221111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細公費"))
                Assert.Equal("51136018", 枠(ws, "X3", "AC3", "AH3", "AM3", "AR3", "AW3", "BB3", "BG3"))
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                ' 公費分: the same 5250 units; the public claim is the 10 % the insurance leaves
                Assert.Equal("5250", 枠(ws, "BM49", "BR49", "BW49", "CB49"))
                Assert.Equal("5722", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                ' the user pays nothing
                Assert.Equal("", 枠(ws, "AI53", "AN53", "AS53"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 二度作っても請求額は一月分のまま()
        Run(Sub()
                利用者を登録("明細四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                明細書を作る()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細四郎"))
                Assert.Equal("5250", 枠(ws, "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の明細書は給付率九十を書く()
        Run(Sub()
                利用者を登録("明細四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細四郎"))
                ' 様式第四 holds 90 (percent): the boxes read blank, 9, 0
                Assert.Equal("90", 枠(ws, "Y51", "AD51", "AI51"))
            End Sub)
    End Sub

    ''' <summary>Checks 緊急時施設治療有 on 利用者登録 and enters a 通院 clinic and a 摘要 on the 緊急時施設診療費 form it shows.</summary>
    Friend Shared Sub 通院医療機関名と摘要を入力()
        Global.VALLATO.My.MyProject.Forms.利用者登録.opt緊急時施設治療有.Checked = True
        Pump()
        Dim q = Global.VALLATO.My.MyProject.Forms.緊急時施設診療費
        q.Controls("txt医療機関名通院").Text = "中央病院"
        q.Controls("txt摘要").Text = "肺炎で通院"
        q.btn戻る.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の明細書は通院医療機関名と摘要を別の枠に書く()
        Run(Sub()
                利用者を登録("明細四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 3)
                通院医療機関名と摘要を入力()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細四郎"))
                ' 摘要 went to row 43, column 116 too, over 通院医療機関名; it has row 38, column 54 (copies 1 and 2)
                Assert.Equal({"中央病院", "肺炎で通院", "中央病院", "肺炎で通院"}, {枠(ws, "DL43"), 枠(ws, "BB38"), 枠(ws, "DL107"), 枠(ws, "BB102")})
            End Sub)
    End Sub

    <Fact>
    Public Sub 居宅介護支援の明細書にサービスと請求額が入る()
        Run(Sub()
                利用者を登録("明細居宅", "介護", "居宅介護支援", 0)
                サービスを入力("431111", 1)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第七の二）", "明細居宅"))
                Assert.Equal("明細居宅", 枠(ws, "CB18"))
                Assert.Equal("居宅介護支援1", 枠(ws, "I29"))
                Assert.Equal("431111", 枠(ws, "AO29", "AS29", "AW29", "BA29", "BE29", "BI29"))
                ' 1042 units once, at the 1級地 price 11.40: 11878 yen
                Assert.Equal("1042", 枠(ws, "BM29", "BQ29", "BU29", "BY29"))
                Assert.Equal("1042", 枠(ws, "DY29", "EC29", "EG29", "EK29"))
                Assert.Equal("11878", 枠(ws, "DU31", "DY31", "EC31", "EG31", "EK31"))
                ' and one 請求書 row with the units
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Assert.Equal(1042, g.介護給付費請求業務_H27FYTrialDataSet.請求書.Single()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防支援の明細書にサービスと請求額が入る()
        Run(Sub()
                利用者を登録("明細予支", "予防", "介護予防支援", 0)
                サービスを入力("461111", 1)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第七の二）", "明細予支"))
                Assert.Equal("461111", 枠(ws, "AO29", "AS29", "AW29", "BA29", "BE29", "BI29"))
                ' 430 units once, at the 介護予防支援 (46) 1級地 price 11.40: 4902 yen
                Assert.Equal("430", 枠(ws, "BM29", "BQ29", "BU29", "BY29"))
                Assert.Equal("430", 枠(ws, "DY29", "EC29", "EG29", "EK29"))
                Assert.Equal("4902", 枠(ws, "DU31", "DY31", "EC31", "EG31", "EK31"))
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Assert.Equal(430, g.介護給付費請求業務_H27FYTrialDataSet.請求書.Single()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細老健", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 10)
                サービスを入力("529000", 2)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第九）", "明細老健"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("明細老健", 枠(ws, "U10"))
                ' 入所 H27.10.05, 退所 H27.10.12
                Assert.Equal("271005", 枠(ws, "P18", "S18", "Y18", "AB18", "AH18", "AK18"))
                ' the lines from row 23: name, code, units, 回数 and サービス単位数, as 証明書18 has them
                Assert.Equal({"保健施設1", "521111", "695", "10", "6950"}, {枠(ws, "F23"), 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"), 枠(ws, "BA23", "BD23", "BG23", "BJ23"), 枠(ws, "BM23", "BP23"), 枠(ws, "BS23", "BV23", "BY23", "CB23", "CE23", "CH23")})
                Assert.Equal({"緊急時治療管理", "529000", "511", "2", "1022"}, {枠(ws, "F24"), 枠(ws, "AI24", "AL24", "AO24", "AR24", "AU24", "AX24"), 枠(ws, "BA24", "BD24", "BG24", "BJ24"), 枠(ws, "BM24", "BP24"), 枠(ws, "BS24", "BV24", "BY24", "CB24", "CE24", "CH24")})
                ' 695 × 10 + 511 × 2 = 7972 units at 10.90 yen: cost Int(86894.8), 90 %: claim Int(78204.6), user 8690
                Assert.Equal("7972", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                Assert.Equal("1090", 枠(ws, "Y49", "AD49", "AI49", "AN49"))
                Assert.Equal("78204", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
                Assert.Equal("8690", 枠(ws, "AI52", "AN52", "AS52", "AX52"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の明細書は次の月を作っても前の月の行を残す()
        Run(Sub()
                利用者を登録("明細老健", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 10)
                明細書を作る()
                ' the next month, made for the same resident
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo実施年月.Text = "H27.11"
                Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.cbo実施年月.Text = "H27.11"
                Pump()
                サービスを入力("521111", 10)
                明細書を作る()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第九DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第九TableAdapter().Fill(t)
                Assert.Equal({"H27.10", "H27.11"}, t.Where(Function(r) r.氏名 = "明細老健").Select(Function(r) r.実施年月).OrderBy(Function(m) m))
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Assert.Equal({"27/10", "27/11"}, g.介護給付費請求業務_H27FYTrialDataSet.請求書.Select(Function(r) r.サービス提供年月).OrderBy(Function(m) m))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の一枚の明細書は一枚中の一枚目になる()
        Run(Sub()
                利用者を登録("明細老健", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 10)
                明細書を作る()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第九DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第九TableAdapter().Fill(t)
                Assert.Equal({1, 1}, {t.Single().枚中, t.Single().枚目})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つなら三枚目のある様式で作る()
        Run(Sub()
                利用者を登録("明細三公", "介護", "短期入所療養介護(介護老人保健施設)", 3)
                サービスを入力("221111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費1）", "明細三公"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.False(File.Exists(帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費）", "明細三公")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの短期入所療養介護も公費二つと同じ額で明細書と証明書を作る()
        Run(Sub()
                ' 公費1 12131010: the 3-公費 writers' "12" branch, which reads 様式第四's 公費分回数
                利用者を登録("明細四三公", "介護", "短期入所療養介護(介護老人保健施設)", 3, 公費1と2を入れ替える:=True)
                サービスを入力("221111", 3)
                サービスを入力("229000", 2)
                明細書を作る()
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                帳票ボタンを押す(g.cmdサービス提供証明書, g.Timer3)
                ' 750 × 3 + 511 × 2 = 3272 units at 10.90: cost 35664, 90 %: 32098, 公費 3566, user 0, as with two 公費
                Assert.Equal({35664, 32098, 3566, 0}, 請求書の金額())
                Assert.Equal(3272, 請求書の行()._単位数_点数)
                For Each ファイル In {帳票ファイル("居宅サービス介護給付費明細書（様式第四複数公費1）", "明細四三公"), 帳票ファイル("サービス提供証明書5複数公費1", "明細四三公")}
                    Dim ws = 帳票を開く(ファイル)
                    Assert.Equal("32098", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                    Assert.Equal("3272", 枠(ws, "BM49", "BR49", "BW49", "CB49"))
                    Assert.Equal("3566", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                    ' row 23, the first line: its 公費分回数 and 公費対象単位数 (grid columns 6 and 7), 摘要 blank
                    Assert.Equal({"3", "2250", ""}, {枠(ws, "CK23", "CN23"), 枠(ws, "CQ23", "CT23", "CW23", "CZ23", "DC23"), 枠(ws, "DF23")})
                Next
            End Sub)
    End Sub
    <Fact>
    Public Sub 訪問介護の明細書にサービスと単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細訪介", "介護", "訪問介護", 0)
                サービスを入力("111111", 7)
                サービスを入力("111211", 3)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二複数公費）", "明細訪介"))
                Assert.Equal("身体介護1", 枠(ws, "F26"))
                Assert.Equal("111111", 枠(ws, "AI26", "AL26", "AO26", "AR26", "AU26", "AX26"))
                Assert.Equal("1715", 枠(ws, "BY26", "CB26", "CE26", "CH26"))
                Assert.Equal("1164", 枠(ws, "BY27", "CB27", "CE27", "CH27"))
                ' the second copy, 64 rows down, has each line's 回数 and units too
                Assert.Equal("7", 枠(ws, "BM90", "BP90"))
                Assert.Equal("1715", 枠(ws, "BS90", "BV90", "BY90", "CB90", "CE90", "CH90"))
                Assert.Equal("3", 枠(ws, "BM91", "BP91"))
                Assert.Equal("1164", 枠(ws, "BS91", "BV91", "BY91", "CB91", "CE91", "CH91"))
                ' the plan office's name sits on its number's row in both copies: 19 and 83
                Assert.Equal("ケアプランさくら", 枠(ws, "CR19"))
                Assert.Equal("ケアプランさくら", 枠(ws, "CR83"))
                Assert.Equal("", 枠(ws, "CR82"))
                ' 請求額集計欄: 種類 11 訪問介護, 245 × 7 + 388 × 3 = 2879 units at the 1級地 price 11.40, 90 %: Int(29538.54)
                Assert.Equal("11訪問介護", 枠(ws, "Y41", "AC41", "AG41"))
                Assert.Equal("2879", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal("1140", 枠(ws, "Y51", "AC51", "AG51", "AK51"))
                Assert.Equal("29538", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                ' サービス実日数 7 in its two boxes: the tens box stays blank
                Assert.Equal("", 枠(ws, "Y42"))
                Assert.Equal("7", 枠(ws, "AC42"))
                ' 利用者負担額: what the insurance leaves of Int(2879 × 11.40) = 32820; the 請求書 row says so
                Assert.Equal("3282", 枠(ws, "Y53", "AC53", "AG53", "AK53", "AO53", "AS53"))
                Assert.Equal({32820, 29538, 0, 3282}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの訪問看護の明細書は公費の請求額も入る()
        Run(Sub()
                利用者を登録("明細訪看", "介護", "訪問看護", 3)
                サービスを入力("131111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二複数公費1）", "明細訪看"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 310 units × 7 = 2170; the 公費 pays what the insurance leaves: Int(2170 × 11.40) − Int(2170 × 11.40 × 0.9)
                Assert.Equal("2170", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal("2474", 枠(ws, "AG54", "AK54", "AO54", "AS54"))
                Assert.Equal("ケアプランさくら", 枠(ws, "CR83")) ' the plan office's name on copy 2's office-number row
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの訪問看護の明細書は二枚目と三枚目に公費2と公費3の請求額を書く()
        Run(Sub()
                利用者を登録("a明細訪三", "介護", "訪問看護", 3)
                サービスを入力("131111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二複数公費1）", "a明細訪三"))
                Assert.Equal("2474", 枠(ws, "AG54", "AK54", "AO54", "AS54"))
                ' 公費1 pays all the insurance leaves, so 保存 stores 公費2's and 公費3's claims (公費請求額21, 31) as 0:
                ' pages 2 and 3, 64 and 128 rows down, leave them blank (they printed 20311, from the units without their price)
                For Each r In {118, 182}
                    Assert.Equal("", 枠(ws, "Y" & r, "AC" & r, "AG" & r, "AK" & r, "AO" & r, "AS" & r))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの訪問介護と訪問看護の明細書は一枚目に公費1の二つ目の種類の請求額を書く()
        Run(Sub()
                利用者を登録("a明細訪二種", "介護", "訪問介護", 3)
                サービスを入力("111111", 6)
                Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.tgl訪問看護.PerformClick()
                Pump()
                サービスを入力("131111", 2)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二複数公費1）", "a明細訪二種"))
                ' 公費1's claim on the second kind (13, 620 units at 11.40): Int(7068) − Int(7068 × 0.9) = 707, on page 1's
                ' row 54 (it went to page 2's row 118, under 公費2's 0, and page 1 kept a lone 0)
                Assert.Equal("707", 枠(ws, "AW54", "BA54", "BE54", "BI54", "BM54", "BQ54"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 短期入所生活介護の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細短生", "介護", "短期入所生活介護", 0)
                サービスを入力("211111", 1)
                サービスを入力("211121", 3)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三複数公費）", "明細短生"))
                Assert.Equal("271005", 枠(ws, "DE18", "DI18", "DQ18", "DU18", "EC18", "EG18"))
                Assert.Equal("短期生活1", 枠(ws, "F26"))
                Assert.Equal("短期生活2", 枠(ws, "F27"))
                ' the second copy, 56 rows lower, has the same lines above its own 請求額集計欄
                Assert.Equal("短期生活2", 枠(ws, "F83"))
                Assert.Equal("211121", 枠(ws, "AI83", "AL83", "AO83", "AR83", "AU83", "AX83"))
                Assert.Equal("", 枠(ws, "F90"))
                ' each line's 回数 and サービス単位数 on both copies; 620 keeps its last 0 (column 86)
                For Each r In {26, 82}
                    Assert.Equal("1", 枠(ws, "BM" & r, "BP" & r))
                    Assert.Equal("620", 枠(ws, "BS" & r, "BV" & r, "BY" & r, "CB" & r, "CE" & r, "CH" & r))
                    Assert.Equal("0", 枠(ws, "CH" & r))
                    Assert.Equal("3", 枠(ws, "BM" & r + 1, "BP" & r + 1))
                    Assert.Equal("2061", 枠(ws, "BS" & r + 1, "BV" & r + 1, "BY" & r + 1, "CB" & r + 1, "CE" & r + 1, "CH" & r + 1))
                Next
                ' 620 + 687 × 3 = 2681 units at 11.10 yen: cost Int(29759.1), 90 %: claim Int(29759 × 0.9), user 29759 − 26783
                Assert.Equal("2681", 枠(ws, "AI35", "AN35", "AS35", "AX35"))
                Assert.Equal("2681", 枠(ws, "AI91", "AN91", "AS91", "AX91"))
                Assert.Equal("2681", 枠(ws, "AI38", "AN38", "AS38", "AX38"))
                Assert.Equal("1110", 枠(ws, "Y39", "AD39", "AI39", "AN39"))
                Assert.Equal("26783", 枠(ws, "AD41", "AI41", "AN41", "AS41", "AX41"))
                Assert.Equal("2976", 枠(ws, "AI42", "AN42", "AS42", "AX42"))
                Assert.Equal({29759, 26783, 0, 2976}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある短期入所生活介護の明細書は公費対象単位数合計を五つの枠に書く()
        Run(Sub()
                利用者を登録("a明細短公", "介護", "短期入所生活介護", 1, 公費1と2を入れ替える:=True) ' 生活保護 (12), which covers 21*
                サービスを入力("211111", 1)
                サービスを入力("211121", 3)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三複数公費）", "a明細短公"))
                ' 620 + 687 × 3 = 2681 units, 公費 too, in the five boxes of row 32 on both copies (it printed 261)
                For Each r In {32, 88}
                    Assert.Equal("2681", 枠(ws, "CQ" & r, "CT" & r, "CW" & r, "CZ" & r, "DC" & r))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護_医療施設等_の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細短病", "介護", "短期入所療養介護(医療施設等)", 0)
                サービスを入力("231111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五複数公費）", "明細短病"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("短期療養病院1", 枠(ws, "F23"))
                Assert.Equal({"4837", "4837"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY87", "CB87", "CE87", "CH87")}) ' the line's units on both copies
                ' 691 units × 7 = 4837 at 10.90 yen, 90 %: claim Int(47450.97), user 52723 − 47450
                Assert.Equal("4837", 枠(ws, "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal("1090", 枠(ws, "Y47", "AD47", "AI47", "AN47"))
                Assert.Equal("47450", 枠(ws, "AD49", "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal("5273", 枠(ws, "AI50", "AN50", "AS50", "AX50"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの短期入所療養介護_医療施設等_は三枚目のある様式で作る()
        Run(Sub()
                利用者を登録("明細病三", "介護", "短期入所療養介護(医療施設等)", 3)
                サービスを入力("231111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五複数公費1）", "明細病三"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("47450", 枠(ws, "AD49", "AI49", "AN49", "AS49", "AX49"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの短期入所療養介護_医療施設等_は公費回数が空いていても明細書を作る()
        Run(Sub()
                ' 様式第五3 (公費三つ) tested the count's text for null, never true, and compared "" with 0, which threw
                利用者を登録("明細病三", "介護", "短期入所療養介護(医療施設等)", 3)
                サービスを入力("231111", 7)
                明細書を作る()
                欄を空にする("様式第五", "公費回数11")
                帳票様式第五複数公費3作成.様式第五3()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五複数公費1）", "明細病三"))
                ' the empty count stays blank and the rest is written: the 保険分単位数合計, 0, on all three pages
                Assert.Equal("", 枠(ws, "CB35"))
                Assert.Equal({"0", "0", "0"}, {40, 101, 162}.Select(Function(r) 枠(ws, "BJ" & r)).ToArray())
            End Sub)
    End Sub
    <Fact>
    Public Sub 介護老人療養施設の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細療養", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第十）", "明細療養"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("明細療養", 枠(ws, "U10"))
                Assert.Equal("療養施設1", 枠(ws, "F23"))
                ' 641 units × 7 = 4487 at 10.90 yen, 90 %: claim Int(44017.47)
                Assert.Equal("4487", 枠(ws, "AI43", "AN43", "AS43", "AX43"))
                Assert.Equal("1090", 枠(ws, "Y44", "AD44", "AI44", "AN44"))
                Assert.Equal("44017", 枠(ws, "AD46", "AI46", "AN46", "AS46", "AX46"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人療養施設の明細書は次の月を保存しても前の月の行を残す()
        Run(Sub()
                利用者を登録("明細療養", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                明細書を作る()
                ' the next month saved for the same resident, as the 明細書 saves it
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo実施年月.Text = "H27.11"
                Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.cbo実施年月.Text = "H27.11"
                Pump()
                様式第十保存.様式第十1()
                様式第十保存.様式第十2()
                様式第十保存.様式第十3()
                様式第十保存.様式第十5()
                様式第十保存.様式第十4()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第十DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第十TableAdapter().Fill(t)
                Assert.Equal({"H27.10", "H27.11"}, t.Where(Function(r) r.氏名 = "明細療養").Select(Function(r) r.実施年月).OrderBy(Function(m) m))
                ' October keeps its 641 × 7 = 4487 units and claim 44017; November has no services
                Dim 十月 = t.Single(Function(r) r.氏名 = "明細療養" AndAlso r.実施年月 = "H27.10")
                Assert.Equal({4487, 44017}, {十月.サービス単位数合計, 十月.請求額保険分})
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Assert.Equal({"27/10", "27/11"}, g.介護給付費請求業務_H27FYTrialDataSet.請求書.Select(Function(r) r.サービス提供年月).OrderBy(Function(m) m))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人療養施設は公費の請求額も入る()
        Run(Sub()
                利用者を登録("明細療公", "介護", "介護老人療養施設", 2)
                サービスを入力("531111", 7)
                ' back on 利用者登録's first tab, its 負担限度 screen
                Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
                r.Show()
                r.TabControl1.SelectedIndex = 0
                Pump()
                r.cmd負担限度表示.PerformClick()
                Pump()
                Dim t = Global.VALLATO.My.MyProject.Forms.特定入所者介護サービス費
                t.Controls("txt費用単価1").Text = "1380"
                t.Controls("txt負担限度額1").Text = "390"
                t.Controls("txt日数1").Text = "10"
                t.btn戻る.PerformClick()
                Pump()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第十複数公費）", "明細療公"))
                ' the 特定入所者介護サービス費 保険分請求額, (1380 − 390) × 10, on both copies (row 55, 58 rows down on the second)
                For Each 行 In {55, 113}
                    Assert.Equal("9900", 枠(ws, "CJ" & 行, "CM" & 行, "CP" & 行, "CS" & 行, "CV" & 行, "CY" & 行))
                Next
                Assert.Equal("44017", 枠(ws, "AD46", "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal({"4487", "4487"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY81", "CB81", "CE81", "CH81")}) ' the line's units on both copies
                ' 公費 51 covers 療養施設: Int(4487 × 10.90 × 10 / 100)
                Assert.Equal("4890", 枠(ws, "BM46", "BR46", "BW46", "CB46"))
            End Sub)
    End Sub

    ''' <summary>Empties one column of the recipient's 様式 row, as a row the 保存 left unfilled has it.</summary>
    Friend Shared Sub 欄を空にする(ByVal 様式 As String, ByVal 欄 As String)
        欄に入れる(様式, 欄, DBNull.Value)
    End Sub

    ''' <summary>Puts a value into one column of the recipient's 様式 row.</summary>
    Friend Shared Sub 欄に入れる(ByVal 様式 As String, ByVal 欄 As String, ByVal 値 As Object)
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        Dim cn = g.様式第十TableAdapter.Connection
        Dim cmd = cn.CreateCommand()
        cmd.CommandText = "UPDATE " & 様式 & " SET " & 欄 & " = ? WHERE 整理番号 = ?"
        cmd.Parameters.AddWithValue("?", 値)
        cmd.Parameters.AddWithValue("?", Val(g.txt整理番号.Text))
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人療養施設は保険分の空いた行があっても明細書を作る()
        Run(Sub()
                利用者を登録("明細療公", "介護", "介護老人療養施設", 2)
                サービスを入力("531111", 7)
                特定入所者を入力()
                明細書を作る()
                ' 保険分1 (line 1 of 特定入所者介護サービス費) left empty: that line stays blank, the rest is written
                欄を空にする("様式第十", "保険分1")
                帳票様式第十複数公費2作成.様式第十3()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第十複数公費）", "明細療公"))
                ' the 保険分請求額, (1380 − 390) × 10, on both copies
                For Each 行 In {55, 113}
                    Assert.Equal("9900", 枠(ws, "CJ" & 行, "CM" & 行, "CP" & 行, "CS" & 行, "CV" & 行, "CY" & 行))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護老人療養施設は三枚目の合計行に単位数合計を書く()
        Run(Sub()
                利用者を登録("明細療三", "介護", "介護老人療養施設", 3)
                サービスを入力("531111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第十複数公費1）", "明細療三"))
                ' 641 units × 7 = 4487: サービス単位数合計 and 公費対象単位数合計 on the third page's totals row
                ' (the row was counted from the grid line, row 31 − 58 for the first, which Excel refuses)
                Assert.Equal("4487", 枠(ws, "BS147", "BV147", "BY147", "CB147", "CE147", "CH147"))
                Assert.Equal("4487", 枠(ws, "CQ147", "CT147", "CW147", "CZ147", "DC147"))
            End Sub)
    End Sub

    ''' <summary>利用者登録's 負担限度 screen: one 特定入所者 line at 1380 yen a day, 390 the limit, 10 days.</summary>
    Friend Shared Sub 特定入所者を入力()
        Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
        r.Show()
        r.TabControl1.SelectedIndex = 0
        Pump()
        r.cmd負担限度表示.PerformClick()
        Pump()
        Dim t = Global.VALLATO.My.MyProject.Forms.特定入所者介護サービス費
        t.Controls("txt費用単価1").Text = "1380"
        t.Controls("txt負担限度額1").Text = "390"
        t.Controls("txt日数1").Text = "10"
        t.btn戻る.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub 介護老人療養施設の明細書は特定入所者の費用額合計と保険分請求額を消さない()
        Run(Sub()
                利用者を登録("c療養特定", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                特定入所者を入力()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第十）", "c療養特定"))
                ' 特定入所者介護サービス費: cost 1380 × 10, insurance (1380 − 390) × 10
                Assert.Equal("13800", 枠(ws, "BR54", "BU54", "BX54", "CA54", "CD54", "CG54"))
                Assert.Equal("9900", 枠(ws, "CJ55", "CM55", "CP55", "CS55", "CV55", "CY55"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人福祉施設の明細書は特定入所者の五桁の費用額を一桁ずつ書く()
        Run(Sub()
                利用者を登録("c福祉特定", "介護", "介護老人福祉施設", 0)
                サービスを入力("511111", 10)
                特定入所者を入力()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第八）", "c福祉特定"))
                ' 特定入所者介護サービス費, line and total: cost 1380 × 10, insurance (1380 − 390) × 10
                Assert.Equal("13800", 枠(ws, "BU42", "BX42", "CA42", "CD42", "CG42", "CJ42"))
                Assert.Equal("9900", 枠(ws, "CM42", "CP42", "CS42", "CV42", "CY42", "DB42"))
                Assert.Equal("13800", 枠(ws, "BU46", "BX46", "CA46", "CD46", "CG46", "CJ46"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所療養介護_医療施設等_の明細書は特定入所者の額を一桁ずつ書く()
        Run(Sub()
                利用者を登録("c五二特定", "予防", "介護予防短期入所療養介護(医療施設等)", 3)
                サービスを入力("261111", 6)
                特定入所者を入力()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五の二複数公費1）", "c五二特定"))
                ' 特定入所者介護サービス費: line 1's 保険分, 費用額合計 and 保険分請求額: cost 1380 × 10, insurance (1380 − 390) × 10
                Assert.Equal("9900", 枠(ws, "CM53", "CP53", "CS53", "CV53", "CY53", "DB53"))
                Assert.Equal("13800", 枠(ws, "BU57", "BX57", "CA57", "CD57", "CG57", "CJ57"))
                Assert.Equal("9900", 枠(ws, "CM58", "CP58", "CS58", "CV58", "CY58", "DB58"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人福祉施設の明細書にサービスと請求額が入る()
        Run(Sub()
                利用者を登録("明細特養", "介護", "介護老人福祉施設", 0)
                サービスを入力("511111", 10)
                サービスを入力("511121", 5)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第八）", "明細特養"))
                Assert.Equal("271005", 枠(ws, "P18", "S18", "Y18", "AB18", "AH18", "AK18"))
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
                ' 547 × 10 + 614 × 5 = 8540 units at 10.90 yen: cost 93086, 90 %: claim 83777, user 9309;
                ' the 請求書 row has the cost and the user's share, not the claim twice
                Assert.Equal("8540", 枠(ws, "AI35", "AN35", "AS35", "AX35"))
                Assert.Equal("83777", 枠(ws, "AD38", "AI38", "AN38", "AS38", "AX38"))
                Assert.Equal("9309", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal({93086, 83777, 0, 9309}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人福祉施設の明細書は次の月を保存しても前の月の行を残す()
        Run(Sub()
                利用者を登録("明細特養", "介護", "介護老人福祉施設", 0)
                サービスを入力("511111", 10)
                明細書を作る()
                ' the next month saved for the same resident, as the 明細書 saves it
                Global.VALLATO.My.MyProject.Forms.利用者登録.cbo実施年月.Text = "H27.11"
                Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.cbo実施年月.Text = "H27.11"
                Pump()
                様式第八保存.様式第八1()
                様式第八保存.様式第八2()
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第八DataTable()
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第八TableAdapter().Fill(t)
                Assert.Equal({"H27.10", "H27.11"}, t.Where(Function(r) r.氏名 = "明細特養").Select(Function(r) r.実施年月).OrderBy(Function(m) m))
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Assert.Equal({"27/10", "27/11"}, g.介護給付費請求業務_H27FYTrialDataSet.請求書.Select(Function(r) r.サービス提供年月).OrderBy(Function(m) m))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人福祉施設は複数公費の様式で作る()
        Run(Sub()
                利用者を登録("明細特公", "介護", "介護老人福祉施設", 2)
                サービスを入力("511111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第八複数公費）", "明細特公"))
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
                Assert.Equal({"3829", "3829"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY77", "CB77", "CE77", "CH77")}) ' the line's units on both copies
                Assert.Equal("37562", 枠(ws, "AD38", "AI38", "AN38", "AS38", "AX38"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人保健施設は複数公費の様式で作る()
        Run(Sub()
                ' 公費1 12 (100 %), 公費2 51 (100 %)
                利用者を登録("明細老公", "介護", "介護老人保健施設", 2, 公費1と2を入れ替える:=True)
                サービスを入力("521111", 8)
                Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー.摘要.Text = "緊急"
                サービスを入力("529000", 2)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第九複数公費）", "明細老公"))
                ' each line's 摘要 (column 110) on both pages, not the 整理番号
                Assert.Equal({"", "緊急", "", "緊急"}, {枠(ws, "DF23"), 枠(ws, "DF24"), 枠(ws, "DF84"), 枠(ws, "DF85")})
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("明細老公", 枠(ws, "U10"))
                ' 695 × 8 + 511 × 2 = 6582 units at 10.90 yen: cost Int(71743.8), 90 %: claim Int(64568.7);
                ' 公費1 pays all the insurance leaves, 71743 − 64568 (page 1), 公費2 nothing more (page 2),
                ' the user nothing
                Assert.Equal("6582", 枠(ws, "AD48", "AI48", "AN48", "AS48", "AX48"))
                Assert.Equal("64568", 枠(ws, "Y51", "AD51", "AI51", "AN51", "AS51", "AX51"))
                Assert.Equal("7175", 枠(ws, "BH51", "BM51", "BR51", "BW51", "CB51"))
                Assert.Equal("0", 枠(ws, "BC112", "BH112", "BM112", "BR112", "BW112", "CB112"))
                ' the lines' units, 5560 and 1022, and their 小計 on both pages
                Assert.Equal({"5560", "1022"}, {枠(ws, "BS23", "BV23", "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BS24", "BV24", "BY24", "CB24", "CE24", "CH24")})
                Assert.Equal({"5560", "1022"}, {枠(ws, "BS84", "BV84", "BY84", "CB84", "CE84", "CH84"), 枠(ws, "BS85", "BV85", "BY85", "CB85", "CE85", "CH85")})
                Assert.Equal({"6582", "6582"}, {枠(ws, "BS27", "BV27", "BY27", "CB27", "CE27", "CH27"), 枠(ws, "BS88", "BV88", "BY88", "CB88", "CE88", "CH88")})
                Assert.Equal({71743, 64568, 7175, 0}, 請求書の金額())
                ' no 特定治療 in the month: its 公費 claim is 0, at the 公費 rate of 100 %
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.様式第九TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.様式第九)
                Assert.Equal("0", g.介護給付費請求業務_H27FYTrialDataSet.様式第九(0)("公費分特定治療請求額").ToString)
                Assert.Equal("100", g.介護給付費請求業務_H27FYTrialDataSet.様式第九(0)("公費分特定治療給付率").ToString)
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの介護老人保健施設は保険分特定治療請求額が空いていても明細書を作る()
        Run(Sub()
                利用者を登録("明細老三", "介護", "介護老人保健施設", 3)
                サービスを入力("521111", 8)
                明細書を作る()
                欄を空にする("様式第九", "保険分特定治療請求額")
                帳票様式第九複数公費3作成.様式第九2()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第九複数公費1）", "明細老三"))
                ' the rest still written: the 利用者負担額保険分, 10 % of Int(5560 × 10.90), on all three pages
                For Each 行 In {52, 113, 174}
                    Assert.Equal("6061", 枠(ws, "Y" & 行, "AD" & 行, "AI" & 行, "AN" & 行, "AS" & 行, "AX" & 行))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護老人保健施設は明細を各ページの明細行にだけ書く()
        Run(Sub()
                ' 様式第九4's second pass went 58 rows down on pages 61 rows long: onto rows 81 and 142,
                ' above the lines of pages two and three, and row 203, below the last page
                利用者を登録("明細老三", "介護", "介護老人保健施設", 3)
                サービスを入力("521111", 8)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第九複数公費1）", "明細老三"))
                Assert.Equal({"保健施設1", "保健施設1", "保健施設1"}, {23, 84, 145}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
                Assert.Equal({"", "", "", ""}, {81, 142, 203, 206}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
            End Sub)
    End Sub
    <Fact>
    Public Sub 認知症対応型共同生活介護の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細GH", "介護", "認知症対応型共同生活介護(短期利用以外)", 0)
                サービスを入力("321111", 20)
                サービスを入力("321121", 10)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細GH"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("認知症共同生活介護1", 枠(ws, "F23"))
                ' 759 × 20 + 795 × 10 = 23130 units at the provider's 1級地 price 10.90: cost 252117, 90 %: Int(226905.3)
                Assert.Equal("23130", 枠(ws, "AD39", "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                Assert.Equal("226905", 枠(ws, "Y42", "AD42", "AI42", "AN42", "AS42", "AX42"))
                ' without 公費 the user pays what the insurance leaves: 252117 − 226905
                Assert.Equal("25212", 枠(ws, "AD43", "AI43", "AN43", "AS43", "AX43"))
                Assert.Equal({252117, 226905, 0, 25212}, 請求書の金額())
                ' and the month's units, which 様式第六保存 writes as 単位数合計保険分
                Assert.Equal(23130, 請求書の行()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 退所後の状況が医療機関入院なら明細書はその丸だけを付ける()
        Run(Sub()
                利用者を登録("明細GH", "介護", "認知症対応型共同生活介護(短期利用以外)", 0)
                Global.VALLATO.My.MyProject.Forms.利用者登録.opt医療機関入院2.Checked = True
                サービスを入力("321111", 20)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細GH"))
                ' 居宅, 介護保険施設, 医療機関入院, 死亡, その他
                Assert.Equal({"False", "False", "True", "False", "False"},
                             {19, 20, 21, 22, 23}.Select(Function(n) CStr(ws.Shapes.Item("円/楕円 " & n).Visible = Microsoft.Office.Core.MsoTriState.msoTrue)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub 特定施設入居者生活介護の明細書に単位数が入る()
        Run(Sub()
                利用者を登録("明細特定", "介護", "特定施設入居者生活介護", 0)
                サービスを入力("331111", 10)
                サービスを入力("331121", 4)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細特定"))
                Assert.Equal("明細特定", 枠(ws, "U10"))
                ' every line counts: 533 × 10 + 597 × 4 = 7718 units at 10.90, 90 %: Int(84126 × 0.9)
                Assert.Equal("7718", 枠(ws, "BS36", "BV36", "BY36", "CB36", "CE36", "CH36"))
                Assert.Equal("7718", 枠(ws, "AD39", "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                Assert.Equal("75713", 枠(ws, "AD42", "AI42", "AN42", "AS42", "AX42"))
                Assert.Equal(7718, 請求書の行()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある特定施設入居者生活介護は給付率九十で保険に請求する()
        Run(Sub()
                利用者を登録("明細特定", "介護", "特定施設入居者生活介護", 1)
                サービスを入力("331111", 7)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細特定"))
                ' 共通項目 holds 90 (percent): the boxes read blank, 9, 0 and the 公費 1 (100) reads 1, 0, 0;
                ' 3731 units at 10.90, 90 %: claim Int(36601.11)
                Assert.Equal("90", 枠(ws, "Y41", "AD41", "AI41"))
                Assert.Equal("100", 枠(ws, "BC41", "BH41", "BM41"))
                Assert.Equal("36601", 枠(ws, "AD42", "AI42", "AN42", "AS42", "AX42"))
                ' the 公費 pays the 10 % left, Int(40667.9 − 36601), and the user nothing; the month's 請求書 row says so
                Assert.Equal("4066", 枠(ws, "BM42", "BR42", "BW42", "CB42"))
                Assert.Equal("0", 枠(ws, "AI43", "AN43", "AS43", "AX43"))
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Dim r = g.介護給付費請求業務_H27FYTrialDataSet.請求書(0)
                Assert.Equal({40667, 36601, 4066, 0}, {r.費用合計, r.保険請求額, r.公費請求額, r.利用者負担額})
            End Sub)
    End Sub

    ''' <summary>The month's 請求書 row: 費用合計, 保険請求額, 公費請求額, 利用者負担額.</summary>
    Private Shared Function 請求書の金額() As Integer()
        Dim r = 請求書の行()
        Return {r.費用合計, r.保険請求額, r.公費請求額, r.利用者負担額}
    End Function

    ''' <summary>The sheet has no failure message and was made as many times as asked.</summary>
    Private Shared Sub 失敗なく作った(ByVal 回数 As Integer)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("失敗"))
        Assert.Equal(回数, Messages.Where(Function(m) m.Contains("「介護給付費明細書」を作成しました。")).Count())
    End Sub

    <Fact>
    Public Sub 介護予防特定施設入居者生活介護の明細書はコードを一桁ずつと公費分の回数を書き二度目も作れる()
        Run(Sub()
                利用者を登録("明細六四", "予防", "介護予防特定施設入居者生活介護", 1, 公費日数の割合:="0.5")
                サービスを入力("351111", 7)
                サービスを入力("351121", 3)
                明細書を作る()
                ' The second time, 様式第六の四保存 reads back the 請求書 row whose 作成日付 the first
                ' wrote as yyyy/MM/dd text (SELECT * FROM 請求書 …).
                明細書を作る()
                失敗なく作った(2)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細六四"))
                ' 帳票様式第六の三作成's line: Left/Mid of the code, CInt((1 − 割引率) × 合成単位数) = 179,
                ' 7 days, Int(公費日数の割合1 0.5 × 7) = 3 public days of 179 units
                Assert.Equal("予防特定施設生活介護1", 枠(ws, "F23"))
                Assert.Equal("351111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                Assert.Equal("179", 枠(ws, "BA23", "BD23", "BG23", "BJ23"))
                Assert.Equal("7", 枠(ws, "BM23", "BP23"))
                Assert.Equal("3", 枠(ws, "CK23", "CN23"))
                Assert.Equal("537", 枠(ws, "CQ23", "CT23", "CW23", "CZ23", "DC23"))
                ' every line counts in the total: 179 × 7 + 308 × 3
                Assert.Equal("2177", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                ' and in the 請求書 row: the units, the cost Int(2177 × 10.90), 90 % of it Int(21356.37)
                Dim r = 請求書の行()
                Assert.Equal({2177, 23729, 21356}, {r._単位数_点数, r.費用合計, r.保険請求額})
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防認知症対応型共同生活介護_短期利用_の明細書に単位数が入る()
        Run(Sub()
                ' 様式第六の七保存 takes the month's last day from DateAdd('d', -1, DateSerial(Year(?), Month(?) + 1, 1))
                利用者を登録("明細六七", "地域", "介護予防認知症対応型共同生活介護(短期利用)", 1)
                サービスを入力("391111", 7)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細六七"))
                Assert.Equal("391111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                ' 783 units × 7 at the 1級地 price 10.90
                Assert.Equal("5481", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                ' with a 公費 (the 請求書 row's units are written only then), 単位数合計保険分
                Assert.Equal(5481, 請求書の行()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 認知症対応型共同生活介護_短期利用_の明細書に単位数が入る()
        Run(Sub()
                ' 様式第六の五保存: the same month end, with the date given as the picker's text
                利用者を登録("明細六五", "地域", "認知症対応型共同生活介護(短期利用)", 0)
                サービスを入力("381111", 7)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細六五"))
                Assert.Equal("短期認知症共同生活1", 枠(ws, "F23"))
                Assert.Equal("5509", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                Assert.Equal(5509, 請求書の行()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防認知症対応型共同生活介護_短期利用以外_の明細書に単位数が入る()
        Run(Sub()
                ' 様式第六の二保存: Like '37*' sums, Sum(IIf(IsNull(…))) of the '*9000' items, the month end
                利用者を登録("明細六二", "地域", "介護予防認知症対応型共同生活介護(短期利用以外)", 0)
                サービスを入力("371111", 7)
                サービスを入力("379000", 1)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第六の三）", "明細六二"))
                Assert.Equal("予防認知症共同生活介護", 枠(ws, "F23"))
                ' 755 × 7 + 400, on the sheet and in the 請求書 row (単位数合計保険分)
                Assert.Equal("5685", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
                Assert.Equal("1090", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                Assert.Equal(5685, 請求書の行()._単位数_点数)
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防短期入所生活介護の明細書は限度額管理対象外のない単位数をすべて限度額管理対象にする()
        Run(Sub()
                利用者を登録("明細三二", "予防", "介護予防短期入所生活介護", 0)
                サービスを入力("241111", 7)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費）", "明細三二"))
                Assert.Equal("予防短期生活1", 枠(ws, "F26"))
                Assert.Equal("241111", 枠(ws, "AI26", "AL26", "AO26", "AR26", "AU26", "AX26"))
                ' 461 units × 7; Sum(IIf(IsNull([実績計])=False, …)) of the Like '*9000' items finds none: 0
                Assert.Equal("3227", 枠(ws, "Y35", "AD35", "AI35", "AN35", "AS35", "AX35"))
                Assert.Equal("3227", 枠(ws, "Y36", "AD36", "AI36", "AN36", "AS36", "AX36"))
                Assert.Equal("0", 枠(ws, "Y37", "AD37", "AI37", "AN37", "AS37", "AX37"))
                Assert.Equal("1110", 枠(ws, "Y39", "AD39", "AI39", "AN39"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防短期入所生活介護は給付率九十で保険に請求する()
        Run(Sub()
                利用者を登録("明細三二", "予防", "介護予防短期入所生活介護", 0)
                サービスを入力("241111", 3)
                サービスを入力("241121", 2)
                明細書を作る()
                ' made again, the 請求書 row keeps the month's amounts
                明細書を作る()
                失敗なく作った(2)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費）", "明細三二"))
                ' 461 × 3 + 572 × 2 = 2527 units, all of them planned, limit-managed and claimed
                Assert.Equal("2527", 枠(ws, "Y35", "AD35", "AI35", "AN35", "AS35", "AX35"))
                Assert.Equal("2527", 枠(ws, "Y36", "AD36", "AI36", "AN36", "AS36", "AX36"))
                Assert.Equal("2527", 枠(ws, "Y38", "AD38", "AI38", "AN38", "AS38", "AX38"))
                ' each line's 回数 and サービス単位数 on both copies (the second is 62 rows down)
                For Each r In {26, 88}
                    Assert.Equal("3", 枠(ws, "BM" & r, "BP" & r))
                    Assert.Equal("1383", 枠(ws, "BS" & r, "BV" & r, "BY" & r, "CB" & r, "CE" & r, "CH" & r))
                    Assert.Equal("2", 枠(ws, "BM" & r + 1, "BP" & r + 1))
                    Assert.Equal("1144", 枠(ws, "BS" & r + 1, "BV" & r + 1, "BY" & r + 1, "CB" & r + 1, "CE" & r + 1, "CH" & r + 1))
                Next
                ' 共通項目 holds 90 (percent): the boxes read blank, 9, 0;
                ' at 11.10 the cost is Int(28049.7), the claim Int(28049 × 0.9) and the user pays 28049 − 25244
                Assert.Equal("90", 枠(ws, "Y40", "AD40", "AI40"))
                Assert.Equal("25244", 枠(ws, "Y41", "AD41", "AI41", "AN41", "AS41", "AX41"))
                Assert.Equal({28049, 25244, 0, 2805}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある介護予防短期入所生活介護は公費の単位数と請求額も入る()
        Run(Sub()
                ' 保存 summed the 公費 units with Val(割合 = ""), always 0, and took 公費給付率 − 保険給付率 / 100;
                ' the 明細書 wrote no 公費 claim
                利用者を登録("明細三二公", "予防", "介護予防短期入所生活介護", 1)
                サービスを入力("241111", 2)
                サービスを入力("241121", 4)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費）", "明細三二公"))
                ' 461 × 2 + 572 × 4 = 3210 units, 公費 too; at 11.10 the 公費 claims Int(35631 × 0.1), the user the 1 left
                Assert.Equal("3210", 枠(ws, "BC38", "BH38", "BM38", "BR38", "BW38", "CB38"))
                Assert.Equal("3563", 枠(ws, "BC41", "BH41", "BM41", "BR41", "BW41", "CB41"))
                Assert.Equal({35631, 32067, 3563, 1}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所生活介護の明細書は三枚目の行を一枚目と二枚目と同じ位置に書く()
        Run(Sub()
                ' 様式第三の二4 (公費三つ) began page 3's lines at row 135, in its header, not at 150 (26 + 62 × 2)
                利用者を登録("a明細三二三", "予防", "介護予防短期入所生活介護", 3)
                サービスを入力("241111", 2)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費1）", "a明細三二三"))
                Assert.Equal({"予防短期生活1", "予防短期生活1", "予防短期生活1"}, {26, 88, 150}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
                Assert.Equal("241111", 枠(ws, "AI150", "AL150", "AO150", "AR150", "AU150", "AX150"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある介護予防短期入所生活介護は利用者負担額の空いた行があっても明細書を作る()
        Run(Sub()
                ' 様式第三の二4 tested the amount's text for null, never true, and CDbl("") threw
                利用者を登録("明細三二公", "予防", "介護予防短期入所生活介護", 1)
                サービスを入力("241111", 2)
                明細書を作る()
                欄を空にする("様式第三", "利用者負担額1")
                帳票様式第三の二複数公費2作成.様式第三の二4()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費）", "明細三二公"))
                ' the lines still written on both copies: 461 × 2
                For Each r In {26, 88}
                    Assert.Equal("922", 枠(ws, "BS" & r, "BV" & r, "BY" & r, "CB" & r, "CE" & r, "CH" & r))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所生活介護は利用者負担額の空いた行があっても明細書を作る()
        Run(Sub()
                ' 様式第三の二4 (公費三つ) tested the amount's text for null, never true, and CDbl("") threw
                利用者を登録("a明細三二三", "予防", "介護予防短期入所生活介護", 3)
                サービスを入力("241111", 2)
                明細書を作る()
                欄を空にする("様式第三", "利用者負担額1")
                帳票様式第三の二複数公費3作成.様式第三の二4()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第三の二複数公費1）", "a明細三二三"))
                ' the lines still written on all three pages, and 461 × 2 on page 1
                Assert.Equal({"予防短期生活1", "予防短期生活1", "予防短期生活1"}, {26, 88, 150}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
                Assert.Equal("922", 枠(ws, "BS26", "BV26", "BY26", "CB26", "CE26", "CH26"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防訪問看護の明細書に明細と請求額が入る()
        Run(Sub()
                ' 様式第二の二: the 明細書 ran no amount step (様式第二3 then threw on the rate, read as "90%",
                ' and on columns 様式第二 doesn't have); a line's count and units went 3 rows up
                利用者を登録("明細予看", "予防", "介護予防訪問看護", 0)
                サービスを入力("631111", 6)
                サービスを入力("638000", 1)
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt受給開始日.Text = "H27.10.01"
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二の二複数公費）", "明細予看"))
                ' 受給開始日 on both copies (row 22, 62 rows down on the second)
                For Each r In {22, 84}
                    Assert.Equal("271001", 枠(ws, "S" & r, "Y" & r, "AK" & r, "AQ" & r, "BC" & r, "BI" & r))
                Next
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("予防訪問看護1", 枠(ws, "F26"))
                Assert.Equal("631111", 枠(ws, "AI26", "AL26", "AO26", "AR26", "AU26", "AX26"))
                Assert.Equal("310", 枠(ws, "BA26", "BD26", "BG26", "BJ26"))
                Assert.Equal("6", 枠(ws, "BM26", "BP26"))
                Assert.Equal("1860", 枠(ws, "BS26", "BV26", "BY26", "CB26", "CE26", "CH26"))
                ' the second copy, 62 rows down, has each line's 回数 and units too
                Assert.Equal("6", 枠(ws, "BM88", "BP88"))
                Assert.Equal("1860", 枠(ws, "BS88", "BV88", "BY88", "CB88", "CE88", "CH88"))
                Assert.Equal(枠(ws, "BM27", "BP27"), 枠(ws, "BM89", "BP89"))
                ' the 加算 has no units of its own in the sample table
                Assert.Equal("予防特別地域訪問看護加算", 枠(ws, "F27"))
                Assert.Equal("638000", 枠(ws, "AI27", "AL27", "AO27", "AR27", "AU27", "AX27"))
                Assert.Equal("", 枠(ws, "BA27", "BD27", "BG27", "BJ27"))
                ' 請求額集計欄: 種類 63, 6 days (the tens box blank), 310 × 6 = 1860 units at 11.40:
                ' cost Int(21204.0), 90 %: claim Int(19083.6), user 21204 − 19083
                Assert.Equal("63", 枠(ws, "Y41", "AC41"))
                Assert.Equal("", 枠(ws, "Y42"))
                Assert.Equal("6", 枠(ws, "AC42"))
                Assert.Equal("1860", 枠(ws, "Y43", "AC43", "AG43", "AK43", "AO43", "AS43"))
                Assert.Equal("1860", 枠(ws, "Y48", "AC48", "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal("90", 枠(ws, "EC48", "EG48", "EK48"))
                Assert.Equal("1140", 枠(ws, "Y51", "AC51", "AG51", "AK51"))
                Assert.Equal("19083", 枠(ws, "Y52", "AC52", "AG52", "AK52", "AO52", "AS52"))
                Assert.Equal("19083", 枠(ws, "DQ52", "DU52", "DY52", "EC52", "EG52", "EK52"))
                Assert.Equal("2121", 枠(ws, "Y53", "AC53", "AG53", "AK53", "AO53", "AS53"))
                Assert.Equal("2121", 枠(ws, "DQ53", "DU53", "DY53", "EC53", "EG53", "EK53"))
                Assert.Equal({21204, 19083, 0, 2121}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護予防訪問看護の明細書は二枚目の行に二つ目の公費の請求額を書く()
        Run(Sub()
                ' 公費1 (51) pays the 10 % the insurance leaves, 公費2 (生保) nothing: each on row 54 of its
                ' own copy, 62 rows apart (公費2's went to row 118)
                利用者を登録("明細予二", "予防", "介護予防訪問看護", 2)
                サービスを入力("631111", 6)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二の二複数公費）", "明細予二"))
                Assert.Equal("2121", 枠(ws, "DQ54", "DU54", "DY54", "EC54", "EG54", "EK54"))
                Assert.Equal("0", 枠(ws, "DQ116", "DU116", "DY116", "EC116", "EG116", "EK116"))
                Assert.Equal("", 枠(ws, "Y118", "AC118", "AG118", "AK118", "AO118", "AS118", "EK118"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防訪問看護の明細書は単位数の末尾の0も書く()
        Run(Sub()
                ' 様式第二5 (公費三つ) left the last box blank when a three- or six-digit unit count ended in 0
                利用者を登録("a明細予三", "予防", "介護予防訪問看護", 3)
                サービスを入力("631111", 1)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二の二複数公費1）", "a明細予三"))
                Assert.Equal("310", 枠(ws, "CB26", "CE26", "CH26"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防訪問看護の明細書は三枚目の公費請求額から保険の請求額を引く()
        Run(Sub()
                ' 様式第二3 (公費三つ) took units × 保険給付率 / 100 (279) for the insurance claim in copy 3's
                ' first 公費 box, not Int(Int(units × price) × rate / 100) as the claim boxes do
                利用者を登録("a明細予三", "予防", "介護予防訪問看護", 3)
                サービスを入力("631111", 1)
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二の二複数公費1）", "a明細予三"))
                ' 310 units at 11.40: 3534 − Int(3534 × 0.9) − 3534 × (公費3給付率, blank in 様式第二, − 90) / 100
                Assert.Equal("3534", 枠(ws, "Y178", "AC178", "AG178", "AK178", "AO178", "AS178"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防訪問看護の明細書は各枚に自分の公費負担者番号と受給中止日を書く()
        Run(Sub()
                ' 様式第二1 (公費三つ) wrote every 公費's 負担者番号 into each copy's row 3, so all three
                ' copies showed 公費3's; 様式第二2 took the stop date's separator for the day's tens digit
                利用者を登録("a明細予三", "予防", "介護予防訪問看護", 3)
                サービスを入力("631111", 1)
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt受給中止日.Text = "H27.10.25"
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第二の二複数公費1）", "a明細予三"))
                Assert.Equal({"51136018", "12131010", "81136015"}, {3, 65, 127}.Select(Function(r) 枠(ws, "X" & r, "AC" & r, "AH" & r, "AM" & r, "AR" & r, "AW" & r, "BB" & r, "BG" & r)).ToArray())
                Assert.Equal("271025", 枠(ws, "CM22", "CS22", "DE22", "DK22", "DW22", "EC22"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防短期入所療養介護_老健_の明細書に単位数と保険請求額が入る()
        Run(Sub()
                利用者を登録("明細四二", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("251111", 7)
                サービスを入力("259000", 1)
                明細書を作る()
                Assert.Empty(Messages.Where(Function(m) m.Contains("失敗") OrElse m.Contains("not valid")))
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四の二複数公費）", "明細四二"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal({"4025", "4025"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY87", "CB87", "CE87", "CH87")}) ' the line's units on both copies
                ' 計画 4025 + the 259000 line's 511 = 4536; the 511 is outside the limit, the 4025 within it
                Assert.Equal("4536", 枠(ws, "Y46", "AD46", "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal("4025", 枠(ws, "Y47", "AD47", "AI47", "AN47", "AS47", "AX47"))
                Assert.Equal("511", 枠(ws, "Y48", "AD48", "AI48", "AN48", "AS48", "AX48"))
                ' the 4025 within the limit and the 511 outside it are both claimed: 4536 at the 1級地 price
                ' 10.90, 90 %: 44498.16
                Assert.Equal("4536", 枠(ws, "Y49", "AD49", "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal("1090", 枠(ws, "Y50", "AD50", "AI50", "AN50"))
                Assert.Equal("44498", 枠(ws, "Y52", "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.Equal("4944", 枠(ws, "Y53", "AD53", "AI53", "AN53", "AS53", "AX53"))
                ' the 請求書 row holds the 明細書's units and amounts: Int(4536 × 10.90) = 49442 = 44498 + 4944
                Dim r = 請求書の行()
                Assert.Equal({4536, 49442, 44498, 0, 4944}, {r._単位数_点数, r.費用合計, r.保険請求額, r.公費請求額, r.利用者負担額})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある介護予防短期入所療養介護_老健_の明細書ができる()
        Run(Sub()
                ' 保存 put the 公費給付 row's blank 短期入所療養介護本人負担額 into the Integer 利用者負担額公費分 and
                ' stopped, so 様式第四1 read a 様式第四 row that was never added
                利用者を登録("明細四公", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 1, 公費1と2を入れ替える:=True)
                サービスを入力("251111", 5)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四の二複数公費）", "明細四公"))
                Assert.Equal("12131010", 枠(ws, "X3", "AC3", "AH3", "AM3", "AR3", "AW3", "BB3", "BG3"))
                ' 575 × 5 = 2875 units, 公費 too; the 公費 claims the 10 % the insurance leaves: Int(31337 × 0.1)
                Assert.Equal("2875", 枠(ws, "Y49", "AD49", "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal("2875", 枠(ws, "BM49", "BR49", "BW49", "CB49"))
                Assert.Equal("3133", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                ' the first press already leaves the user nothing to pay, and the second gives the same
                Assert.Equal("0", 枠(ws, "Y53", "AD53", "AI53", "AN53", "AS53", "AX53"))
                Assert.Equal({31337, 28204, 3133, 0}, 請求書の金額())
                明細書を作る()
                Assert.Equal({31337, 28204, 3133, 0}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護予防短期入所療養介護_老健_の公費請求額は公費一つと同じ()
        Run(Sub()
                ' the 公費2 and 公費3 steps took 公費給付率 − 保険給付率 / 100, i.e. 100 − 0.9
                利用者を登録("明細四二公", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 2, 公費1と2を入れ替える:=True)
                サービスを入力("251111", 5)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四の二複数公費）", "明細四二公"))
                Assert.Equal("3133", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                Assert.Equal({31337, 28204, 3133, 0}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所療養介護_老健_の明細書と証明書は公費二つと同じ額でできる()
        Run(Sub()
                ' 様式第四の二保存 wrote no 特定治療 column, so 様式第四の二3 compared a blank 保険分特定治療給付率 with 100
                利用者を登録("明細四二三公", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 3, 公費1と2を入れ替える:=True)
                サービスを入力("251111", 5)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四の二複数公費1）", "明細四二三公"))
                Assert.Equal("3133", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                Assert.Equal({31337, 28204, 3133, 0}, 請求書の金額())
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                帳票ボタンを押す(g.cmdサービス提供証明書, g.Timer3)
                Assert.DoesNotContain(Messages, Function(m) m.Contains("失敗"))
                Assert.Equal("3133", 枠(帳票を開く(帳票ファイル("サービス提供証明書6複数公費1", "明細四二三公")), "BM52", "BR52", "BW52", "CB52"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所療養介護_老健_の明細書は各枚に自分の公費の給付率を書く()
        Run(Sub()
                ' 様式第四の二1 wrote each fund's rate on all three copies, so every copy showed 公費3's
                利用者を登録("明細四二率", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 3, 公費1と2を入れ替える:=True)
                サービスを入力("251111", 5)
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt公費3給付率.Text = "0.9"
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第四の二複数公費1）", "明細四二率"))
                Assert.Equal({"100", "100", "90"}, {枠(ws, "BC51", "BH51", "BM51"), 枠(ws, "BC115", "BH115", "BM115"), 枠(ws, "BC179", "BH179", "BM179")})
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防短期入所療養介護_医療施設等_の明細書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("明細五二", "予防", "介護予防短期入所療養介護(医療施設等)", 0)
                サービスを入力("261111", 6)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第五の二複数公費）", "明細五二"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 520 units × 6 = 3120 at the 1級地 price 10.90, 90 %: cost Int(34008.0), claim Int(30607.2), user 3401
                Assert.Equal("3120", 枠(ws, "Y46", "AD46", "AI46", "AN46", "AS46", "AX46"))
                Assert.Equal("1090", 枠(ws, "Y47", "AD47", "AI47", "AN47"))
                Assert.Equal("30607", 枠(ws, "Y49", "AD49", "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal({34008, 30607, 0, 3401}, 請求書の金額())
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防ケアマネジメントの明細書と請求書の行ができる()
        Run(Sub()
                利用者を登録("明細七三", "総合", "介護予防ケアマネジメント", 0)
                サービスを入力("AF1111", 1)
                明細書を作る()
                失敗なく作った(1)
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第七の三）", "明細七三"))
                ' the service name on its code's row, not four rows down
                Assert.Equal({"介護予防ケアマネジメントA", ""}, {枠(ws, "F20"), 枠(ws, "F24")})
                Assert.Equal("AF1111", 枠(ws, "AI20", "AL20", "AO20", "AR20", "AU20", "AX20"))
                Assert.Equal("430", 枠(ws, "BV20", "BY20", "CB20", "CE20", "CH20"))
                ' 430 units once at the 1級地 price 11.40, 90 %: cost Int(4902.0), claim Int(4411.8), user 491
                Assert.Equal("430", 枠(ws, "AI39", "AO39", "AU39", "BA39", "BG39", "BM39"))
                Assert.Equal("1140", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                Assert.Equal("4411", 枠(ws, "AI42", "AO42", "AU42", "BA42", "BG42", "BM42"))
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                g.請求書TableAdapter.Fill(g.介護給付費請求業務_H27FYTrialDataSet.請求書)
                Dim r = g.介護給付費請求業務_H27FYTrialDataSet.請求書.Single()
                Assert.Equal({430, 4902, 4411, 0, 491}, {r._単位数_点数, r.費用合計, r.保険請求額, r.公費請求額, r.利用者負担額})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人保健施設は特定入所者の四桁の額を一桁ずつ書く()
        Run(Sub()
                利用者を登録("c老公特定", "介護", "介護老人保健施設", 2)
                サービスを入力("521111", 10)
                特定入所者を入力()
                明細書を作る()
                Dim ws = 帳票を開く(帳票ファイル("施設サービス介護給付費明細書（様式第九複数公費）", "c老公特定"))
                ' 特定入所者, on both copies: the user pays 390 × 10 (line and total), the insurance (1380 − 390) × 10
                For Each r In {55, 116}
                    Assert.Equal("3900", 枠(ws, "DZ" & r, "EC" & r, "EF" & r, "EI" & r, "EL" & r))
                    Assert.Equal("3900", 枠(ws, "DZ" & r + 2, "EC" & r + 2, "EF" & r + 2, "EI" & r + 2, "EL" & r + 2))
                    Assert.Equal("9900", 枠(ws, "CJ" & r + 3, "CM" & r + 3, "CP" & r + 3, "CS" & r + 3, "CV" & r + 3, "CY" & r + 3))
                Next
            End Sub)
    End Sub
End Class
