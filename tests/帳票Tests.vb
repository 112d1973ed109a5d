' Produces the month's reports from 提供サービス_実績フォロー's report tab, reopens saved ones through 帳票抽出,
' and reads the saved workbooks back through the Excel interop types to check their cells. The
' helpers work in two ways. Some walk the screens: 月を開く types a recipient on 利用者登録 and moves to
' month H27.10. Others write rows straight through the typed DataSet's TableAdapters: 利用者を保存 and
' サービス行を保存, which add only rows that are missing, except the service line. Answer and OnDialog are
' queued before each button that raises prompts or the print-count dialog. The constructor keeps
' PrintOut.log's text and deletes the test names' workbooks, and Dispose deletes them again and
' restores the log.
Imports VALLATO
Imports VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' The reports of 提供サービス_実績フォロー's report tab (サービス提供票, 介護給付費請求書 様式第一) and 帳票抽出, which
''' reopens a saved report. Reports save to Documents ($HOME under Mono); each test deletes the workbooks it made
''' and restores PrintOut.log.
''' </summary>
Public Class 帳票Tests
    Implements IDisposable

    ''' <summary>
    ''' 開く, 印刷記録 and 削除 all resolve their file names against this one folder.
    ''' </summary>
    Private ReadOnly documents As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Private ReadOnly printLog As String = Path.Combine(documents, "PrintOut.log")
    ''' <summary>
    ''' Nothing when no log existed at the start, which tells Dispose to delete the log rather than
    ''' write the old text back.
    ''' </summary>
    Private ReadOnly printLogBefore As String

    Public Sub New()
        NewWorkFolder()
        Reset()
        ' The old text is taken before anything prints, so 印刷記録 can cut it off and return only
        ' this test's lines.
        printLogBefore = If(File.Exists(printLog), File.ReadAllText(printLog), Nothing)
        削除()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        削除()
        ' With no log at the start, any log written during the test is deleted; otherwise the log
        ' is rewritten with its earlier text.
        If printLogBefore Is Nothing Then
            File.Delete(printLog)
        Else
            File.WriteAllText(printLog, printLogBefore)
        End If
    End Sub

    <Fact>
    Public Sub サービス提供票は利用者と月のコードと単位数と金額を書き印刷枚数を印刷に渡す()
        Run(Sub()
                ' Month H27.10 is opened for a care-benefit recipient with one line of 111111 at
                ' 245 units, 4 times.
                Dim f = 月を開く("帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "111111", 245, 4)
                ' Three answers are queued for the prompts the report raises; the third decides
                ' printing: Yes here, and No in the prevention test, which then finds nothing in
                ' the log.
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
                ' The print-count dialog is answered with 2, and both workbooks are then logged
                ' with that count.
                OnDialog(Sub(d)
                             Dim p = DirectCast(d, プリント枚数1)
                             p.nud枚数.Value = 2
                             p.OK_Button.PerformClick()
                         End Sub)
                f.cmdサービス提供票.PerformClick()
                Pump()

                Dim 票 = 開く("サービス提供票(帳票一郎_H27.10).xlsx")
                Assert.Equal("帳票一郎", 票.Cells(7, 17).Value)
                Assert.Equal("チョウヒョウイチロウ", 票.Cells(6, 17).Value)
                Assert.Equal(27.0, 票.Cells(1, 22).Value)
                Assert.Equal(10.0, 票.Cells(1, 24).Value)
                Assert.Equal("身体介護1", 票.Cells(15, 3).Value)
                Assert.Equal(4.0, 票.Cells(15, 56).Value)
                Assert.Equal("木", 票.Cells(14, 15).Value)        ' H27.10.01
                ' 16692 is the 区分支給限度基準額 利用者を保存 stores for a non-prevention recipient.
                Assert.Equal(16692.0, 票.Cells(9, 30).Value)
                ' The limit period 利用者を保存 stores appears as Heisei year and month: 2015 − 1988 =
                ' 27 with month 4, and 2016 − 1988 = 28 with month 3.
                Assert.Equal({27.0, 4.0, 28.0, 3.0}, {票.Cells(8, 43).Value, 票.Cells(8, 46).Value, 票.Cells(10, 43).Value, 票.Cells(10, 46).Value})
                Dim 別表 = 開く("サービス提供票別表(帳票一郎_H27.10).xlsx")
                Assert.Equal("帳票一郎", 別表.Cells(2, 8).Value)
                Assert.Equal("111111", 別表.Cells(5, 4).Value.ToString)
                Assert.Equal(980.0, 別表.Cells(5, 7).Value)       ' 4回 × 245単位
                Assert.Equal(9800.0, 別表.Cells(5, 13).Value)     ' × 10円 (その他)
                Assert.Equal(8820.0, 別表.Cells(5, 15).Value)     ' 90 %
                Assert.Equal(980.0, 別表.Cells(5, 16).Value)
                Assert.Equal(980.0, 別表.Cells(25, 7).Value)
                Assert.Equal(8820.0, 別表.Cells(25, 15).Value)
                Assert.Equal(980.0, 別表.Cells(25, 16).Value)
                Assert.Equal(0.0, 別表.Cells(25, 17).Value)

                Dim printed = 印刷記録()
                ' Each logged entry is a workbook name, a tab and the number of copies.
                Assert.Contains("サービス提供票(帳票一郎_H27.10).xlsx" & vbTab & "2", printed)
                Assert.Contains("サービス提供票別表(帳票一郎_H27.10).xlsx" & vbTab & "2", printed)
            End Sub)
    End Sub

    <Fact>
    Public Sub 予防給付のサービス提供票は要支援と予防のコードを書く()
        Run(Sub()
                Dim f = 月を開く("帳票花子", "チョウヒョウハナコ", True, "介護予防訪問介護", "要支援1", "611111", 1168, 1)
                ' No as the third answer leaves the report unprinted.
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()

                Dim 票 = 開く("サービス提供票(帳票花子_H27.10).xlsx")
                Assert.Equal("帳票花子", 票.Cells(7, 17).Value)
                Assert.Equal("要支援　１　２　３　４　５", 票.Cells(8, 16).Value)
                ' 5003 is the limit 利用者を保存 stores for a prevention recipient.
                Assert.Equal(5003.0, 票.Cells(9, 30).Value)
                Assert.Equal("予防訪問介護1", 票.Cells(15, 3).Value)
                Dim 別表 = 開く("サービス提供票別表(帳票花子_H27.10).xlsx")
                Assert.Equal("611111", 別表.Cells(5, 4).Value.ToString)
                ' One visit of 1168 units at 10円 gives 11680, of which 90 % is 10512 and the rest
                ' 1168.
                Assert.Equal(1168.0, 別表.Cells(5, 7).Value)
                Assert.Equal(11680.0, 別表.Cells(5, 13).Value)
                Assert.Equal(10512.0, 別表.Cells(5, 15).Value)
                Assert.Equal(1168.0, 別表.Cells(5, 16).Value)
                Assert.DoesNotContain("サービス提供票(帳票花子_H27.10).xlsx", 印刷記録())
            End Sub)
    End Sub

    <Fact>
    Public Sub 一覧から選んだ要介護の利用者のサービス提供票は限度額と区分と九割の保険給付を書く()
        Run(Sub()
                ' Registered and entered on the screens: the level from 利用者登録's list, the lines through 入力.
                利用者を登録("帳票一郎", "介護", "訪問介護", 0, 一覧から:=True)
                サービスを入力("111211", 6)
                サービスを入力("112111", 4)
                ' The month form is taken from its default instance after the two screen helpers
                ' have run.
                Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                f.TabControl1.SelectedIndex = 1
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()

                Dim 票 = 開く("サービス提供票(帳票一郎_H27.10).xlsx")
                Assert.Equal(26931.0, 票.Cells(9, 30).Value)       ' 要介護3's limit
                Assert.Equal({27.0, 4.0, 28.0, 3.0}, {票.Cells(8, 43).Value, 票.Cells(8, 46).Value, 票.Cells(10, 43).Value, 票.Cells(10, 46).Value})
                Assert.Equal("要介護　１　２　３　４　５", 票.Cells(8, 16).Value)
                Assert.Contains(票.Shapes.Cast(Of Excel.Shape)(), Function(s) s.Left = 325.5 AndAlso s.Top = 101.25)   ' ３ circled
                ' 31394 is 90 % of 34883 with the fraction dropped (31394.7), 3489 is the rest of
                ' the cost, and K25 holds all 3060 units since none exceed the limit.
                Dim 別表 = 開く("サービス提供票別表(帳票一郎_H27.10).xlsx")
                ' 2328 + 732 units × 11.4円 (1級地): 90 % insurance, 10 % copay, nothing over the limit.
                Assert.Equal({3060.0, 34883.0, 31394.0, 3489.0, 0.0, 3060.0}, {別表.Cells(25, 7).Value, 別表.Cells(25, 13).Value, 別表.Cells(25, 15).Value,
                                                                   別表.Cells(25, 16).Value, 別表.Cells(25, 17).Value, 別表.Cells(25, 11).Value})
                ' 111211 ×70: 27892 units, 26931 of them within the limit (K25).
                f.TabControl1.SelectedIndex = 0
                サービスを入力("111211", 70)
                ' The report is made again after the 70 extra visits and overwrites the earlier
                ' workbook, so the one opened next reflects them.
                f.TabControl1.SelectedIndex = 1
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
                Assert.Equal(26931.0, 開く("サービス提供票別表(帳票一郎_H27.10).xlsx").Cells(25, 11).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub 他の種類の行の後に打ち込んだ通所介護の行は通所介護の単位数で票と請求書に入る()
        Run(Sub()
                利用者を登録("帳票一郎", "介護", "通所介護", 0, 一覧から:=True)
                Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                ' The 訪問看護 toggle comes first, so the 通所介護 line is typed after a line of another
                ' kind.
                f.tgl訪問看護.PerformClick()
                サービスを入力("131211", 2)
                ' The code is typed and Leave raised, as tabbing out does, before the count is
                ' entered and 入力 pressed.
                f.txtサービスコード.Text = "151121"
                起こす(f.txtサービスコード, "OnLeave", EventArgs.Empty)
                f.回数.Text = "8"
                f.cmd入力.PerformClick()
                Pump()
                Assert.Equal("151121 488", f.DataGridView2.Rows(1).Cells(2).Value & " " & f.DataGridView2.Rows(1).Cells(3).Value)
                f.TabControl1.SelectedIndex = 1
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
                ' Of the 4830 units, 8 × 488 = 3904 come from the 通所介護 line and 926 from the two
                ' 131211 visits.
                Assert.Equal(4830.0, 開く("サービス提供票別表(帳票一郎_H27.10).xlsx").Cells(25, 7).Value)
                f.TabControl1.SelectedIndex = 1
                ' The bill is made from the same report tab straight after, with no new answers
                ' queued here.
                f.cmdcmd介護給付費請求書.PerformClick()
                Pump()
                Dim 請求書 = 開く("介護給付費請求書(様式第一）(帳票一郎).xlsx")
                Assert.Equal({4830.0, 53109.0}, {請求書.Cells(17, 11).Value, 請求書.Cells(17, 12).Value})
            End Sub)
    End Sub

    <Fact>
    Public Sub サービス提供票の日ごとの回数はその行のコードの行に書く()
        Run(Sub()
                利用者を登録("帳票一郎", "介護", "訪問介護", 0)
                サービスを入力("111211", 2)
                サービスを入力("112111", 4)
                Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                f.TabControl1.SelectedIndex = 1
                ' 111111 has a plan but no line (its 介護記録マスタ row sorts before 111211's).
                For Each 回 In {New With {.コード = "111111", .日 = 5, .計画 = True, .回数 = 2},
                               New With {.コード = "111211", .日 = 3, .計画 = True, .回数 = 1},
                               New With {.コード = "111211", .日 = 10, .計画 = False, .回数 = 2},
                               New With {.コード = "112111", .日 = 7, .計画 = True, .回数 = 1}}
                    ' Each entry picks a code and a day of H27.10, October 2015, then presses the
                    ' plan or actual toggle with its count.
                    f.cboサービスコード.Text = 回.コード
                    f.DateTimePicker1.Value = New Date(2015, 10, 回.日)
                    If 回.計画 Then
                        f.NumericUpDown計画.Value = 回.回数
                        f.tgl計画.PerformClick()
                    Else
                        f.NumericUpDown実績.Value = 回.回数
                        f.tgl実績.PerformClick()
                    End If
                Next
                ' 削除 of the 112111 line takes its counts with it.
                f.TabControl1.SelectedIndex = 0
                f.txtサービスコード.Text = "112111"
                ' Yes is queued for the delete's confirmation.
                Answer(DialogResult.Yes)
                f.cmd削除.PerformClick()
                ' Reselecting 112111 on the count tab shows whether its total survived the delete;
                ' lbl計7 must be empty.
                f.TabControl1.SelectedIndex = 1
                f.cboサービスコード.Text = "112111"
                Assert.Equal("", f.lbl計7.Text)

                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
                Dim 票 = 開く("サービス提供票(帳票一郎_H27.10).xlsx")
                Assert.Equal("身体介護2", 票.Cells(15, 3).Value)
                Assert.Equal({1.0, 2.0}, {票.Cells(15, 18).Value, 票.Cells(16, 26).Value})   ' 111211: plan day 3, actual day 10
                Assert.NotEqual(Of Object)(2.0, 票.Cells(15, 20).Value)                     ' 111111's plan of day 5
                Assert.Equal({Nothing, Nothing}, {票.Cells(17, 3).Value, 票.Cells(17, 22).Value})  ' no line, no counts
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護給付費請求書は月と事業所と請求額を書き印刷する()
        Run(Sub()
                Dim f = 月を開く("帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "111111", 245, 4)
                ' Only one answer, Yes, is queued; the count dialog is accepted as it opens, and
                ' the log then shows 1 copy.
                Answer(DialogResult.Yes)
                OnDialog(Sub(d) DirectCast(d, プリント枚数1).OK_Button.PerformClick())
                f.cmdcmd介護給付費請求書.PerformClick()
                Pump()

                Dim 請求書 = 開く("介護給付費請求書(様式第一）(帳票一郎).xlsx")
                ' Row 2 spreads the month over one-digit cells: 2 and 7 of year 27, then 1 and 0
                ' of month 10.
                Assert.Equal({"2", "7", "1", "0"}, {請求書.Cells(2, 5).Value.ToString, 請求書.Cells(2, 6).Value.ToString,
                                                  請求書.Cells(2, 9).Value.ToString, 請求書.Cells(2, 10).Value.ToString})
                Assert.Equal("千代田ケアセンター", 請求書.Cells(7, 32).Value)
                ' At 10円 per unit for その他, 980 units give 9800, of which 90 % is 8820 and the rest
                ' 980; row 21 carries the 8820 again.
                Assert.Equal(1.0, 請求書.Cells(17, 8).Value)
                Assert.Equal(980.0, 請求書.Cells(17, 11).Value)
                Assert.Equal(9800.0, 請求書.Cells(17, 12).Value)
                Assert.Equal(8820.0, 請求書.Cells(17, 17).Value)
                Assert.Equal(980.0, 請求書.Cells(17, 21).Value)
                Assert.Equal(8820.0, 請求書.Cells(21, 17).Value)
                Assert.Contains("介護給付費請求書(様式第一）(帳票一郎).xlsx" & vbTab & "1", 印刷記録())
            End Sub)
    End Sub

    <Fact>
    Public Sub 総合事業の介護給付費請求書は明細書の額を書く()
        Run(Sub()
                ' as the 明細書 price them: A2 at 10.00 (no 地域区分 row), AF at the 介護予防ケアマネジメント row's 1級地 11.40
                For Each c In {New Object() {"帳票花子", "訪問型サービス(独自)", "A21111", 11680.0, 10512.0, 1168.0},
                               New Object() {"帳票三郎", "介護予防ケアマネジメント", "AF1111", 4902.0, 4411.0, 491.0}}
                    利用者を登録(CStr(c(0)), "総合", CStr(c(1)), 0)
                    サービスを入力(CStr(c(2)), 1)
                    Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                    f.TabControl1.SelectedIndex = 1
                    Pump()
                    Answer(DialogResult.No)
                    f.cmdcmd介護給付費請求書.PerformClick()
                    Pump()
                    Dim 請求書 = 開く("介護給付費請求書(様式第一）(" & CStr(c(0)) & ").xlsx")
                    ' The last three values of each case must appear in columns 12, 17 and 21 of
                    ' row 17, and the second of them again in row 21.
                    Assert.Equal(c.Skip(3), {請求書.Cells(17, 12).Value, 請求書.Cells(17, 17).Value, 請求書.Cells(17, 21).Value})
                    Assert.Equal(c(4), 請求書.Cells(21, 17).Value)
                    ' The month form is closed before the next case registers its recipient.
                    f.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub サービス提供票の種類別合計単位数はその月の分だけ()
        Run(Sub()
                Dim f = 月を開く("帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "111111", 245, 4)
                サービス行を保存(CInt(f.txt整理番号.Text), "H27.09", "111111", 245, 2)
                ' A line of 111111 × 2, that is 490 units, was just added for H27.09; the H27.10
                ' totals must leave it out.
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
                Dim 別表 = 開く("サービス提供票別表(帳票一郎_H27.10).xlsx")
                Assert.Equal("訪問介護", 別表.Cells(28, 1).Value)
                Assert.Equal(980.0, 別表.Cells(28, 7).Value)      ' H27.10 only, without the 490 of H27.09
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護給付費請求書は生活保護の公費分を公費請求に書く()
        Run(Sub()
                Dim f = 月を開く("帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "111111", 245, 4)
                ' 利用者登録 shows a 100 % public expense as 1.
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt公費1負担者番号.Text = "12131010"
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt公費1給付率.Text = "1"
                ' Both values were typed on the 利用者登録 default instance, still open behind the
                ' month form, right before the bill; only No is queued.
                Answer(DialogResult.No)
                f.cmdcmd介護給付費請求書.PerformClick()
                Pump()
                Dim 請求書 = 開く("介護給付費請求書(様式第一）(帳票一郎).xlsx")
                Assert.Equal(9800.0, 請求書.Cells(27, 12).Value)   ' 生保 row: the cost
                Assert.Equal(980.0, 請求書.Cells(27, 20).Value)    ' and the 10 % above the insurance
                Assert.Equal(980.0, 請求書.Cells(17, 20).Value)
                Assert.Equal(0.0, 請求書.Cells(17, 21).Value)      ' nothing left to the recipient
                Assert.Equal(980.0, 請求書.Cells(17, 79).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub 施設のサービス提供票は作られない()
        Run(Sub()
                Dim f = 月を開く("帳票三郎", "チョウヒョウサブロウ", False, "介護老人福祉施設", "要介護3", "111111", 245, 4)
                f.cmdサービス提供票.PerformClick()
                Pump()
                ' Contains rather than Equal, since other messages may come before the refusal.
                Assert.Contains("サービス提供票適用外のため、作成されません。", Messages)
                ' 削除 in the constructor removed any earlier workbook under this name, so a
                ' leftover cannot make this pass.
                Assert.False(File.Exists(Path.Combine(documents, "サービス提供票(帳票三郎_H27.10).xlsx")))
            End Sub)
    End Sub

    <Fact>
    Public Sub 地域密着型の施設のサービス提供票も作られない()
        Run(Sub()
                Dim f = 月を開く("帳票三郎", "チョウヒョウサブロウ", False, "介護老人福祉施設", "要介護3", "111111", 245, 4)
                ' The names 利用者登録's 地域密着型 list (介護の種類) gives these services.
                For Each 種類 In {"地域密着型介護老人福祉施設入所者生活介護", "地域密着型特定施設入居者生活介護(短期利用以外)"}
                    ' Only the kind's text changes on each pass, and Messages is cleared first, so
                    ' each pass must give exactly the one refusal.
                    Global.VALLATO.My.MyProject.Forms.利用者登録.cbo介護の種類.Text = 種類
                    Messages.Clear()
                    f.cmdサービス提供票.PerformClick()
                    Pump()
                    Assert.Equal({"サービス提供票適用外のため、作成されません。"}, Messages.ToArray())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 帳票抽出は保存したサービス提供票を選んだ利用者と月で開く()
        Run(Sub()
                Dim f = 月を開く("帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "111111", 245, 4)
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
            End Sub)
        ' Between the two runs every form is closed and Reset is called, so 帳票抽出 is reached from
        ' the menu again and has only the saved workbook to open.
        CloseAll()
        Reset()
        Run(Sub()
                Dim c = 帳票抽出で選ぶ("帳票一郎", "H27.10", "サービス提供票")
                Assert.Equal("訪問介護", c.cbo介護の種類.Text)
                c.cmd抽出.PerformClick()
                Assert.Empty(Messages)
                ' A month without a saved report: Open fails as Excel's does, naming the file it looked for.
                c.cbo実施年月.Text = "H27.11"
                Dim ex = Assert.ThrowsAny(Of Runtime.InteropServices.COMException)(Sub() c.cmd抽出.PerformClick())
                Assert.Contains("サービス提供票(帳票一郎_H27.11).xlsx", ex.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub 帳票抽出は施設の利用者のサービス提供票を断る()
        Run(Sub()
                利用者を保存(3, "帳票三郎", "チョウヒョウサブロウ", False, "介護老人保健施設", "要介護3", "H27.10", "111111", 245, 4)
                利用者を保存(4, "帳票四郎", "チョウヒョウシロウ", False, "地域密着型介護老人福祉施設入所者生活介護", "要介護3", "H27.10", "111111", 245, 4)
                ' Messages is cleared before each name so that each refusal is counted on its own.
                For Each 氏名 In {"帳票三郎", "帳票四郎"}
                    Messages.Clear()
                    Dim c = 帳票抽出で選ぶ(氏名, "H27.10", "サービス提供票")
                    c.cmd抽出.PerformClick()
                    Assert.Equal({"サービス提供票適用外のため、作成されません。"}, Messages.ToArray())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 帳票抽出は明細書を明細書の保存名で探す()
        Run(Sub()
                利用者を保存(1, "帳票一郎", "チョウヒョウイチロウ", False, "訪問介護", "要介護1", "H27.10", "111111", 245, 4)
                Dim c = 帳票抽出で選ぶ("帳票一郎", "H27.10", "介護給付費明細書")
                ' No 明細書 was saved, so Open fails, and its message shows that 帳票抽出 looked for the
                ' 明細書's own saved name, not the name of the chosen kind.
                Dim ex = Assert.ThrowsAny(Of Runtime.InteropServices.COMException)(Sub() c.cmd抽出.PerformClick())
                Assert.Contains("居宅サービス介護給付費明細書（様式第二複数公費）(帳票一郎_H27.10).xlsx", ex.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub 帳票抽出は特定施設の証明書を証明書の保存名で探す()
        Run(Sub()
                利用者を保存(5, "帳票五郎", "チョウヒョウゴロウ", False, "地域密着型特定施設入居者生活介護", "要介護3", "H27.10", "361111", 245, 4)
                利用者を保存(6, "帳票六郎", "チョウヒョウロクロウ", True, "介護予防特定施設入居者生活介護", "要支援1", "H27.10", "351111", 245, 4)
                ' Each pair is a recipient and the two digits expected right after サービス提供証明書 in
                ' the file name looked for.
                For Each k In {Tuple.Create("帳票五郎", "11"), Tuple.Create("帳票六郎", "12")}
                    Dim c = 帳票抽出で選ぶ(k.Item1, "H27.10", "サービス提供証明書")
                    Dim ex = Assert.ThrowsAny(Of Runtime.InteropServices.COMException)(Sub() c.cmd抽出.PerformClick())
                    Assert.Contains("サービス提供証明書" & k.Item2 & "(" & k.Item1 & "_H27.10).xlsx", ex.Message)
                Next
            End Sub)
    End Sub

    ''' <summary>LoginSeikyu → 帳票抽出: the kana toggle of the reading, the name in よみ選択, the month and the kind.</summary>
    Private Function 帳票抽出で選ぶ(氏名 As String, 実施年月 As String, 種類 As String) As 帳票抽出
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd帳票抽出.PerformClick()
        Pump()
        Dim c = Global.VALLATO.My.MyProject.Forms.帳票抽出
        ' Every reading used with this helper starts チョウヒョウ, so this one toggle lists all the test
        ' recipients.
        c.tglタ.PerformClick()
        Pump()
        Dim picker = Global.VALLATO.My.MyProject.Forms.よみ選択
        ' A name not in the list selects nothing, so the click below changes nothing and the check
        ' of c.氏名 fails.
        picker.ListBox1.SelectedItem = 氏名
        ' A click on the list (ListBox has no PerformClick).
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(picker.ListBox1, {EventArgs.Empty})
        Pump()
        ' The chosen name must have reached 帳票抽出 before the month and kind are set.
        Assert.Equal(氏名, c.氏名.Text)
        c.cbo実施年月.Text = 実施年月
        c.cbo帳票の種類.Text = 種類
        Return c
    End Function

    ''' <summary>
    ''' The user's way to a month: 利用者登録 from the menu, the recipient's fields, 提供サービス_実績フォロー and its
    ''' month H27.10, then its report tab. The recipient and the month's service line are saved through the
    ''' program's typed DataSet and TableAdapters, as 利用者登録's save and cmd入力 write them.
    ''' </summary>
    Private Function 月を開く(氏名 As String, よみ As String, 予防 As Boolean, 介護の種類 As String, 介護区分 As String,
                          サービスコード As String, 合成単位数 As Integer, 回数 As Integer) As 提供サービス_実績フォロー
        Dim menu = Global.VALLATO.My.MyProject.Forms.LoginSeikyu
        menu.Show()
        menu.cmd利用者登録.PerformClick()
        Pump()
        Dim r = Global.VALLATO.My.MyProject.Forms.利用者登録
        ' The month is set on 利用者登録 first, before the benefit type and kind.
        r.cbo実施年月.Text = "H27.10"
        If 予防 Then r.rdb予防給付.PerformClick() Else r.rdb介護給付.PerformClick()
        r.cbo介護の種類.Text = 介護の種類
        ' Every field is typed before the month's button, so its required-field check finds
        ' nothing empty; the values match those 利用者を保存 writes when a row is missing.
        r.opt公費給付無.Checked = True
        r.氏名.Text = 氏名
        r.よみ.Text = よみ
        r.cbo性別.Text = "男"
        r.txt生年月日.Text = "S10.01.01"
        r.cbo介護区分.Text = 介護区分
        r.cbo認定1.Text = "認定済"
        r.txt認定有効期間開始.Text = "H27.04.01"
        r.txt認定有効期間終了.Text = "H28.03.31"
        r.txt被保険者番号.Text = "0000012345"
        r.保険者番号.Text = "131011"
        r.保険者名.Text = "千代田区"
        r.txt保険給付率.Text = "90"
        r.txt前月までの短期入所利用日数.Text = "0"
        r.opt特定診療無.Checked = True
        r.居宅サービス業者番号.Text = "1310100001"
        r.居宅サービス業者事業所名.Text = "千代田ケアセンター"
        r.郵便番号.Text = "100-0001"
        r.居宅サービス業者事業所所在地.Text = "東京都千代田区1-1"
        r.居宅サービス業者事業所連絡先.Text = "03-0000-0000"
        r.txt級地区分.Text = "その他"
        r.cboサービス識別.Text = "1"
        r.opt自己作成.Checked = True
        ' The button moves on to 提供サービス_実績フォロー, whose number field then gives the 整理番号 used for
        ' saving.
        r.btn提供サービス実績フォロー.PerformClick()
        Pump()
        Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        ' The month is set again on the month form, and the Pump after it lets that change be
        ' handled before the rows are saved.
        f.cbo実施年月.Text = "H27.10"
        Pump()
        利用者を保存(CInt(f.txt整理番号.Text), 氏名, よみ, 予防, 介護の種類, 介護区分, "H27.10", サービスコード, 合成単位数, 回数)
        ' Tab 1 is the report tab on which the callers press their report buttons.
        f.TabControl1.SelectedIndex = 1
        Pump()
        Return f
    End Function

    ''' <summary>The recipient (共通項目, サービス提供事業者) and one service line of a month (介護記録マスタ, 介護記録サブ).</summary>
    Private Sub 利用者を保存(整理番号 As Integer, 氏名 As String, よみ As String, 予防 As Boolean, 介護の種類 As String, 介護区分 As String,
                       実施年月 As String, サービスコード As String, 合成単位数 As Integer, 回数 As Integer)
        ' Rows the screens' own saves already wrote are kept.
        Dim ds As New 介護給付費請求業務_H27FYTrialDataSet
        ' Fill loads every stored row, so the Select below sees what the screens already saved.
        Call New 共通項目TableAdapter().Fill(ds.共通項目)
        ' Select takes a filter expression; a result of length 0 means no row with this number,
        ' and only then is one added.
        If ds.共通項目.Select("整理番号=" & 整理番号).Length = 0 Then
            Dim k = ds.共通項目.New共通項目Row
            ' 給付 is 1 for prevention and 2 otherwise.
            k.整理番号 = 整理番号 : k.氏名 = 氏名 : k.よみ = よみ : k.給付 = If(予防, 1, 2) : k.介護の種類 = 介護の種類
            k.保険者番号 = "131011" : k.保険者名 = "千代田区" : k.被保険者番号 = "0000012345"
            k.生年月日 = "S10.01.01" : k.性別 = "男" : k.介護区分 = 介護区分 : k.認定 = "認定済"
            k.認定有効期間開始 = "H27.04.01" : k.認定有効期間終了 = "H28.03.31"
            k.保険給付率 = 90 : k.公費給付 = 0 : k.前月までの短期入所利用日数 = "0"
            ds.共通項目.Add共通項目Row(k)
            ' Update sends only the row added here; the filled rows are unchanged and are left
            ' alone.
            Call New 共通項目TableAdapter().Update(ds.共通項目)
        End If
        Call New サービス提供事業者TableAdapter().Fill(ds.サービス提供事業者)
        ' 実施年月 is quoted in the filter because it is text, e.g. 整理番号=1 AND 実施年月='H27.10'.
        If ds.サービス提供事業者.Select("整理番号=" & 整理番号 & " AND 実施年月='" & 実施年月 & "'").Length = 0 Then
            Dim s = ds.サービス提供事業者.Newサービス提供事業者Row
            s.整理番号 = 整理番号 : s.実施年月 = 実施年月 : s.介護の種類 = 介護の種類
            s.居宅サービス業者番号 = "1310100001" : s.居宅サービス業者事業所名 = "千代田ケアセンター" : s.郵便番号 = "100-0001"
            s.居宅サービス業者事業所所在地 = "東京都千代田区1-1" : s.居宅サービス業者事業所連絡先 = "03-0000-0000"
            s.級地区分 = "その他" : s.サービス識別 = "1"
            ds.サービス提供事業者.Addサービス提供事業者Row(s)
            Call New サービス提供事業者TableAdapter().Update(ds.サービス提供事業者)
        End If
        ' The month's limit (区分支給限度基準額 of the care level) and its period, as 保存.保存2 writes them.
        Call New 介護記録マスタTableAdapter().Fill(ds.介護記録マスタ)
        ' The month's master row is keyed by number, month and code, so each code of a month gets
        ' its own row.
        If ds.介護記録マスタ.Select("整理番号=" & 整理番号 & " AND 実施年月='" & 実施年月 & "' AND サービスコード='" & サービスコード & "'").Length = 0 Then
            Dim m = ds.介護記録マスタ.New介護記録マスタRow
            m.整理番号 = 整理番号 : m.サービスコード = サービスコード : m.実施年月 = 実施年月 : m.認定要否1 = "認定済"
            ' The limit is 5003 for prevention and 16692 otherwise, and the period is the one the
            ' reports show as 27/4 to 28/3.
            m.区分支給限度基準額 = If(予防, 5003, 16692) : m.限度額適用期間開始 = #4/1/2015# : m.限度額適用期間終了 = #3/31/2016#
            ds.介護記録マスタ.Add介護記録マスタRow(m)
            Call New 介護記録マスタTableAdapter().Update(ds.介護記録マスタ)
        End If
        サービス行を保存(整理番号, 実施年月, サービスコード, 合成単位数, 回数)
    End Sub

    ''' <summary>A service line of a month (介護記録サブ), as cmd入力 adds it.</summary>
    Private Sub サービス行を保存(整理番号 As Integer, 実施年月 As String, サービスコード As String, 合成単位数 As Integer, 回数 As Integer)
        ' A new DataSet with nothing filled holds only this row, so Update inserts it without
        ' looking for an existing line, unlike 利用者を保存's checks.
        Dim ds As New 介護給付費請求業務_H27FYTrialDataSet
        Dim b = ds.介護記録サブ.New介護記録サブRow
        ' 実績計 holds the count, and the report totals are that count times 合成単位数, e.g. 245 × 4 =
        ' 980.
        b.整理番号 = 整理番号 : b.サービスコード = サービスコード : b.実施年月 = 実施年月 : b.合成単位数 = 合成単位数 : b.実績計 = 回数
        b.時間帯開始 = "09:00" : b.時間帯終了 = "09:30" : b.割引率 = 0 : b.摘要 = "" : b.算定単位 = "1回につき"
        ds.介護記録サブ.Add介護記録サブRow(b)
        Call New 介護記録サブTableAdapter().Update(ds.介護記録サブ)
    End Sub

    ''' <summary>The first sheet of a saved report, read back through the Excel stand-in.</summary>
    Private Function 開く(name As String) As Excel.Worksheet
        ' Each call creates a new Application and returns the first sheet of the named workbook in
        ' documents.
        Dim xl As New Excel.Application
        Return xl.Workbooks.Open(Path.Combine(documents, name)).Worksheets(1)
    End Function

    ''' <summary>What PrintOut noted since the test began.</summary>
    Private Function 印刷記録() As String()
        If Not File.Exists(printLog) Then Return New String() {}
        Dim text = File.ReadAllText(printLog)
        ' The earlier text is cut off only while the log still begins with it, so old text A
        ' followed by new lines B returns just B's lines; if the log was rewritten, every line
        ' counts.
        If printLogBefore IsNot Nothing AndAlso text.StartsWith(printLogBefore) Then text = text.Substring(printLogBefore.Length)
        Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Sub 削除()
        ' The pattern *(name*.xlsx matches every workbook whose name has the recipient right after
        ' an opening parenthesis, both サービス提供票(帳票一郎_H27.10).xlsx and 介護給付費請求書(様式第一）(帳票一郎).xlsx.
        For Each name In {"帳票一郎", "帳票花子", "帳票三郎", "帳票四郎"}
            For Each f In Directory.GetFiles(documents, "*(" & name & "*.xlsx")
                File.Delete(f)
            Next
        Next
    End Sub

    <Fact>
    Public Sub サービスのない月のサービス提供票は限度額適用期間を空けておく()
        Run(Sub()
                ' No line entered, so the month has no 介護記録マスタ row and サービス提供票保存 leaves the period empty.
                利用者を登録("帳票四郎", "介護", "訪問介護", 0)
                Dim f = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                f.TabControl1.SelectedIndex = 1
                Answer(DialogResult.OK, DialogResult.OK, DialogResult.No)
                f.cmdサービス提供票.PerformClick()
                Pump()
                Dim 票 = 開く("サービス提供票(帳票四郎_H27.10).xlsx")
                ' All four limit-period cells must stay empty.
                Assert.Equal({Nothing, Nothing, Nothing, Nothing}, {票.Cells(8, 43).Value, 票.Cells(8, 46).Value, 票.Cells(10, 43).Value, 票.Cells(10, 46).Value})
            End Sub)
    End Sub
End Class
