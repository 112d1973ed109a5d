' Checks the サービス提供証明書 workbooks written for one recipient and one month. Each test registers a
' user with a kind of care and a number of 公費, enters service lines, and presses the certificate
' button on 提供サービス_実績フォロー. It then opens the saved workbook and reads its boxes. Every test body
' goes through Run, so the screens are driven on the UI thread while message boxes are answered
' with OK and their texts collected in Messages. Some tests empty one column of a 様式 row after the
' certificate exists and call one writer step again, so that step is checked alone.
Imports VALLATO

''' <summary>
''' サービス提供証明書 (提供サービス_実績フォロー.cmdサービス提供証明書 → 紙芝居 → 帳票作成.サービス提供証明書):
''' the certificate for the recipient's kind of service, with the services, dates and amounts of the month.
''' </summary>
Public Class 証明書Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this constructor runs before
    ''' every test. NewWorkFolder makes a new folder under the temp path, copies the templates into
    ''' its C:\ install folder and makes it the current directory, so no test starts among an
    ''' earlier test's files.
    ''' </summary>
    Public Sub New()
        NewWorkFolder()
        ' Reset empties Messages and the queued answers and dialog actions, so the Assert.Contains
        ' and Assert.DoesNotContain checks on Messages see only the boxes raised by this test.
        Reset()
    End Sub

    ''' <summary>
    ''' Runs after every test, in this order. The forms go first; the reports are removed only after
    ''' that.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' CloseAll disposes every open form but the host and every default instance held by
        ' My.Forms, then lets the held finalizer thread go, so the next test gets new forms. 帳票を消す
        ' is then given the user names that the tests pass to 利用者を登録 and 帳票ファイル.
        CloseAll()
        帳票を消す("証明四郎", "証明公費", "証明老健", "証明特養", "証明居宅", "証明訪介", "証明訪看", "証明三公", "証明短生", "証明短病", "証明療養", "証明特公", "証明老公",
                 "証明予リ", "証明予GH", "証明老二", "証明特二", "証明総合", "証明短二", "証明予三", "証明五二", "証明予老", "証明短公", "証明予短公", "証明七公", "証明七三", "b予老三", "h訪看三", "i短老三", "証明老緊", "j訪看二", "k予リ二", "証明予短三", "証明療二", "k短病三", "h3予GH", "h3療養", "h3療二", "h4短生三", "証明短軽", "p短老摘", "証明老三")
    End Sub

    ''' <summary>
    ''' Presses the certificate button the same way a user would. The button and Timer3 of the
    ''' 提供サービス_実績フォロー default instance go to 帳票ボタンを押す. The 総合事業 test passes cmd介護給付費明細書 with Timer2
    ''' in the same way to build a 明細書.
    ''' </summary>
    Private Shared Sub 証明書を作る()
        ' My.MyProject.Forms returns a default instance. CloseAll sets those fields to Nothing
        ' between tests, so reading the property here gives this test's own form.
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        帳票ボタンを押す(g.cmdサービス提供証明書, g.Timer3)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の証明書にサービスと日付と金額が入る()
        ' Run invokes the body on the UI thread. An assertion that fails inside it is caught there
        ' and rethrown on the test thread with "UI thread: " before its message, so xUnit still
        ' reports it as a failure.
        Run(Sub()
                利用者を登録("証明四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                証明書を作る()
                ' 帳票ファイル finds the workbook from the form name and the user name. The 複数公費 layout
                ' is used here even with no 公費 registered.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費", "証明四郎"))
                ' 郵便番号 names the postal-code boxes, and their digits are read back as one string.
                ' The 総合事業 test reads the same 1000001 from seven boxes that it lists itself.
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("証明四郎", 枠(ws, "U10"))
                ' 入所 H27.10.05 – 退所 H27.10.12
                Assert.Equal("271005", 枠(ws, "DE18", "DI18", "DQ18", "DU18", "EC18", "EG18"))
                Assert.Equal("271012", 枠(ws, "DE19", "DI19", "DQ19", "DU19", "EC19", "EG19"))
                Assert.Equal("短期療養老健1", 枠(ws, "F23"))
                ' The six-character service code takes one box per character, three columns apart.
                Assert.Equal("221111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                ' 5250 units are 750 × 7 for the seven days entered.
                Assert.Equal("5250", 枠(ws, "BY23", "CB23", "CE23", "CH23"))
                Assert.Equal("5250", 枠(ws, "BY87", "CB87", "CE87", "CH87")) ' and so does the second copy, 64 rows down
                ' The insurance claim 51502 spans five boxes, each five columns apart. The user's
                ' share on the next row spans four.
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.Equal("5722", 枠(ws, "AI53", "AN53", "AS53", "AX53"))
                ' No Answer is queued, so Watch gives the completion box OK. Its text is still
                ' kept in Messages, and that text shows the whole chain ran to the end.
                Assert.Contains(Messages, Function(m) m.Contains("「サービス提供証明書」を作成しました。"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の証明書は通院医療機関名と摘要を別の枠に書く()
        Run(Sub()
                利用者を登録("証明四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 3)
                明細書Tests.通院医療機関名と摘要を入力()
                証明書を作る()
                ' The copies are 64 rows apart, so copy 2's boxes are DL107 (43 + 64) and BB102
                ' (38 + 64).
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費", "証明四郎"))
                ' 摘要 went to row 43, column 116 too, over 通院医療機関名; it has row 38, column 54 (copies 1 and 2)
                Assert.Equal({"中央病院", "肺炎で通院", "中央病院", "肺炎で通院"}, {枠(ws, "DL43"), 枠(ws, "BB38"), 枠(ws, "DL107"), 枠(ws, "BB102")})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの短期入所療養介護の証明書は公費の金額も入る()
        Run(Sub()
                利用者を登録("証明公費", "介護", "短期入所療養介護(介護老人保健施設)", 2)
                サービスを入力("221111", 7)
                証明書を作る()
                ' Same user setup as the first test, but with two 公費.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費", "証明公費"))
                ' The 公費 unit total equals the line's 5250 units.
                Assert.Equal("5250", 枠(ws, "BM49", "BR49", "BW49", "CB49"))
                Assert.Equal("5722", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                ' The 公費 claim 5722 is the same figure as the user's share with no 公費. The
                ' user-share boxes stay empty, so the 公費 takes the whole remainder.
                Assert.Equal("", 枠(ws, "AI53", "AN53", "AS53"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の証明書に入退所日と金額が入る()
        Run(Sub()
                利用者を登録("証明老健", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 7)
                証明書を作る()
                ' 介護老人保健施設 uses サービス提供証明書18. The entry and exit dates share row 18, unlike the
                ' 5複数公費 layout, which puts them on rows 18 and 19.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書18", "証明老健"))
                Assert.Equal("271005", 枠(ws, "P18", "S18", "Y18", "AB18", "AH18", "AK18"))
                Assert.Equal("271012", 枠(ws, "AZ18", "BC18", "BI18", "BL18", "BR18", "BU18"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 4865 = 695 × 7 days.
                Assert.Equal("4865", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                ' 4865 × 10.90 = 53028.5, and 90 % of that is 47725.65, cut to 47725.
                Assert.Equal("47725", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
                ' 53028 − 47725 = 5303.
                Assert.Equal("5303", 枠(ws, "AI52", "AN52", "AS52", "AX52"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人福祉施設の証明書にサービスと日付と金額が入る()
        Run(Sub()
                利用者を登録("証明特養", "介護", "介護老人福祉施設", 0)
                サービスを入力("511111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書17", "証明特養"))
                Assert.Equal("271005", 枠(ws, "P18", "S18", "Y18", "AB18", "AH18", "AK18"))
                ' The service name 福祉施設1 goes in the first line's name box, F23, as on the other
                ' facility layouts.
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("511111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                ' 547 units × 7 = 3829 at 10.90 yen, 90 %: claim 37562, user 4174
                Assert.Equal("3829", 枠(ws, "BY23", "CB23", "CE23", "CH23"))
                Assert.Equal("37562", 枠(ws, "AD38", "AI38", "AN38", "AS38", "AX38"))
                Assert.Equal("4174", 枠(ws, "AI39", "AN39", "AS39", "AX39"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 証明書のない介護の種類は適用外と告げる()
        Run(Sub()
                利用者を登録("証明居宅", "介護", "居宅介護支援", 0)
                サービスを入力("431111", 1)
                証明書を作る()
                ' This Assert.Contains on the list needs the whole box text to match exactly. The
                ' other tests look for a substring through a lambda.
                Assert.Contains("サービス提供証明書適用外のため、作成されません。", Messages)
                ' No file in the Personal folder has "(証明居宅_" in its name, so no certificate was
                ' written for this user.
                Assert.Empty(Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "*(証明居宅_*"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 訪問介護の証明書にサービスと請求額と利用者負担額が入る()
        Run(Sub()
                利用者を登録("証明訪介", "介護", "訪問介護", 0)
                サービスを入力("111111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1", "証明訪介"))
                Assert.Equal("身体介護1", 枠(ws, "F26"))
                ' 1715 units = 245 × 7 days.
                Assert.Equal("1715", 枠(ws, "BY26", "CB26", "CE26", "CH26"))
                ' 1715 units at 11.40: claim Int(17595.9) = 17595, user 19551 − 17595
                Assert.Equal("17595", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                Assert.Equal("1956", 枠(ws, "AG53", "AK53", "AO53", "AS53"))
                ' 計画作成事業所番号: the plan office's (利用者登録's 介護支援事業所番号), not the provider's
                Assert.Equal("1370000001", 枠(ws, "AK19", "AO19", "AS19", "AW19", "BA19", "BE19", "BI19", "BM19", "BQ19", "BU19"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの訪問看護の証明書は公費の請求額も入る()
        Run(Sub()
                利用者を登録("証明訪看", "介護", "訪問看護", 2)
                サービスを入力("131111", 7)
                証明書を作る()
                ' Two 公費 on 訪問看護 select サービス提供証明書1複数公費. Its second copy starts 64 rows below the
                ' first.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費", "証明訪看"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 2170 = 310 × 7 days. It is also the 公費 unit total on row 48.
                Assert.Equal("2170", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal({"2170", "2170"}, {枠(ws, "BY26", "CB26", "CE26", "CH26"), 枠(ws, "BY90", "CB90", "CE90", "CH90")}) ' the line's units on both copies
                ' 2170 × 11.40 = 24738, and 90 % of that is 22264.2, cut to 22264.
                Assert.Equal("22264", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                ' The remaining 24738 − 22264 = 2474 is read from DY54.
                Assert.Equal("2474", 枠(ws, "DY54", "EC54", "EG54", "EK54"))
                Assert.Equal("ケアプランさくら", 枠(ws, "CR83")) ' the plan office's name on copy 2's office-number row
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの訪問看護の証明書は三枚目のある様式で作る()
        Run(Sub()
                利用者を登録("証明三公", "介護", "訪問看護", 3)
                サービスを入力("131111", 7)
                証明書を作る()
                ' Three 公費 select the variant whose name ends in 複数公費1, which has a third copy.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費1", "証明三公"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' The kind 13 and its name are read together from three boxes on row 41.
                Assert.Equal("13訪問看護", 枠(ws, "Y41", "AC41", "AG41"))
                Assert.Equal("2170", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの訪問看護の証明書は三枚とも要介護状態区分が入る()
        Run(Sub()
                利用者を登録("h訪看三", "介護", "訪問看護", 3)
                サービスを入力("131111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費1", "h訪看三"))
                ' 要介護3: the label on copies 2 and 3, 64 rows down each
                Dim 区分 = "要介護　１　・　２　・　３　・　４　・　５"
                ' U78 and U142 are U14 + 64 and U14 + 128. The 短期入所療養介護 test below reads copy 1's
                ' U14 as well.
                Assert.Equal({区分, 区分}, {枠(ws, "U78"), 枠(ws, "U142")})
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費二つの訪問看護の証明書は二枚とも生年月日が入る()
        Run(Sub()
                ' S10.05.20 on row 13 of each copy (it went to rows 77 and 141)
                利用者を登録("j訪看二", "介護", "訪問看護", 2)
                サービスを入力("131111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費", "j訪看二"))
                ' Two 公費 give two copies. Row 77 is 13 + 64, and each date part takes its own pair
                ' of boxes.
                For Each r In {13, 77}
                    Assert.Equal("100520", 枠(ws, "U" & r, "X" & r, "AD" & r, "AG" & r, "AM" & r, "AP" & r))
                Next
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費二つの介護予防の証明書は写しごとにその公費の負担者番号が入る()
        Run(Sub()
                ' copy 1 公費1's 51136018, copy 2 (62 rows down) 公費2's 12131010 (both copies had 公費2's)
                利用者を登録("k予リ二", "予防", "介護予防通所リハビリテーション", 2)
                サービスを入力("661111", 1)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書2複数公費", "k予リ二"))
                ' The eight boxes of one row are read as a function of the row, so copy 1 (row 3)
                ' and copy 2 (row 65 = 3 + 62) are read through the same columns.
                Dim 負担者番号 = Function(r As Integer) 枠(ws, "X" & r, "AC" & r, "AH" & r, "AM" & r, "AR" & r, "AW" & r, "BB" & r, "BG" & r)
                Assert.Equal({"51136018", "12131010"}, {負担者番号(3), 負担者番号(65)})
            End Sub)
    End Sub
    <Fact>
    Public Sub 短期入所生活介護の証明書に入所日と請求額が入る()
        Run(Sub()
                利用者を登録("証明短生", "介護", "短期入所生活介護", 0)
                サービスを入力("211111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書3複数公費", "証明短生"))
                Assert.Equal("271005", 枠(ws, "DE18", "DI18", "DQ18", "DU18", "EC18", "EG18"))
                Assert.Equal("短期生活1", 枠(ws, "F26"))
                ' 620 × 7 = 4340 units. 4340 × 11.10 = 48174, and 90 % of that is 43356.6, cut to
                ' 43356.
                Assert.Equal("43356", 枠(ws, "AD41", "AI41", "AN41", "AS41", "AX41"))
                ' 48174 − 43356 = 4818.
                Assert.Equal("4818", 枠(ws, "AI42", "AN42", "AS42", "AX42"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの短期入所生活介護の証明書は軽減率が空でも作る()
        Run(Sub()
                利用者を登録("h4短生三", "介護", "短期入所生活介護", 3)
                サービスを入力("211111", 7)
                証明書を作る()
                ' 軽減率 left empty (NULL) in 様式第三: the 軽減 boxes stay blank (the writer threw on "" = 1)
                明細書Tests.欄を空にする("様式第三", "軽減率")
                帳票サービス提供証明書3複数公費3作成.様式第三5()
                ' The certificate is built first, so the 様式第三 row exists. Then its 軽減率 is emptied
                ' and only step 様式第三5 is run again. The three-公費 workbook is the one whose name
                ' ends in 複数公費1.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書3複数公費1", "h4短生三"))
                ' The 軽減 boxes on rows 53 and 54 stay blank rather than showing a value.
                Assert.Equal("", 枠(ws, "W53", "AA53", "AE53", "AI53"))
                Assert.Equal("", 枠(ws, "AU54", "AY54", "BC54", "BG54", "BK54", "BO54"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 短期入所生活介護の証明書は軽減率が空でも作る()
        Run(Sub()
                利用者を登録("証明短軽", "介護", "短期入所生活介護", 0)
                サービスを入力("211111", 7)
                証明書を作る()
                ' 軽減率 NULL in 様式第三: the one- and two-公費 writer threw on "" = 0 in the 備考 box
                明細書Tests.欄を空にする("様式第三", "軽減率")
                帳票サービス提供証明書3複数公費2作成.様式第三5()
                ' Same sequence as the previous test, but with the one- and two-公費 writer and the
                ' 複数公費 workbook.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書3複数公費", "証明短軽"))
                Assert.Equal("", 枠(ws, "W53", "AA53", "AE53", "AI53"))
                ' The claim is still 43356, as with 軽減率 filled, so emptying it touches only the 軽減
                ' boxes.
                Assert.Equal("43356", 枠(ws, "AD41", "AI41", "AN41", "AS41", "AX41"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費のある介護予防短期入所生活介護の証明書は公費の単位数と請求額も入る()
        Run(Sub()
                利用者を登録("証明予短公", "予防", "介護予防短期入所生活介護", 1)
                サービスを入力("241111", 2)
                サービスを入力("241121", 4)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書4複数公費", "証明予短公"))
                ' 3210 units, 公費 too; the 公費 claims Int(35631 × 0.1)
                Assert.Equal("3210", 枠(ws, "BC38", "BH38", "BM38", "BR38", "BW38", "CB38"))
                ' 3210 × 11.10 = 35631, and 10 % of that is 3563.1, cut to 3563.
                Assert.Equal("3563", 枠(ws, "BC41", "BH41", "BM41", "BR41", "BW41", "CB41"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費のある介護予防短期入所生活介護の証明書は利用者負担額の空いた行があっても作る()
        Run(Sub()
                ' 様式第三の二4 tested the amount's text for null, never true, and "" = 0 threw
                利用者を登録("証明予短公", "予防", "介護予防短期入所生活介護", 1)
                サービスを入力("241111", 2)
                証明書を作る()
                明細書Tests.欄を空にする("様式第三", "利用者負担額1")
                帳票サービス提供証明書4複数公費2作成.様式第三の二4()
                ' 利用者負担額1 is emptied after the certificate exists, and only 様式第三の二4 runs again.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書4複数公費", "証明予短公"))
                ' the lines still written on both copies: 461 × 2
                For Each r In {26, 88}
                    ' Each of the two copies, 62 rows apart, still lists the 241111 line's 922 =
                    ' 461 × 2.
                    Assert.Equal("922", 枠(ws, "BS" & r, "BV" & r, "BY" & r, "CB" & r, "CE" & r, "CH" & r))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所生活介護の証明書は公費1の給付率が入る()
        Run(Sub()
                利用者を登録("証明予短三", "予防", "介護予防短期入所生活介護", 3)
                サービスを入力("241111", 2)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書4複数公費1", "証明予短三"))
                ' 公費1's 給付率 100 takes three boxes on row 40.
                Assert.Equal("100", 枠(ws, "BC40", "BH40", "BM40"))
                ' each page lists the lines at the same place: rows 26, 88 and 150 (page 3 began at 135, in its header)
                Assert.Equal({"予防短期生活1", "予防短期生活1", "予防短期生活1"}, {26, 88, 150}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防短期入所生活介護の証明書は利用者負担額の空いた行があっても作る()
        Run(Sub()
                ' 様式第三の二4 (公費三つ) tested the amount's text for null, never true, and "" = 0 threw
                利用者を登録("証明予短三", "予防", "介護予防短期入所生活介護", 3)
                サービスを入力("241111", 2)
                証明書を作る()
                明細書Tests.欄を空にする("様式第三", "利用者負担額1")
                帳票サービス提供証明書4複数公費3作成.様式第三の二4()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書4複数公費1", "証明予短三"))
                ' the lines still written on all three pages, and 461 × 2 on page 1
                Assert.Equal({"予防短期生活1", "予防短期生活1", "予防短期生活1"}, {26, 88, 150}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
                ' 922 = 461 × 2 appears on the first page's line.
                Assert.Equal("922", 枠(ws, "BS26", "BV26", "BY26", "CB26", "CE26", "CH26"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護_医療施設等_の証明書に請求額が入る()
        Run(Sub()
                利用者を登録("証明短病", "介護", "短期入所療養介護(医療施設等)", 0)
                サービスを入力("231111", 7)
                証明書を作る()
                ' 短期入所療養介護(医療施設等) uses the 7複数公費 layout, and its copies are 64 rows apart.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書7複数公費", "証明短病"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("短期療養病院1", 枠(ws, "F23"))
                ' 4837 = 691 × 7 days.
                Assert.Equal({"4837", "4837"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY87", "CB87", "CE87", "CH87")}) ' the line's units on both copies
                ' 4837 × 10.90 = 52723.3, cut to 52723, and 90 % of that is 47450.97, cut to
                ' 47450.
                Assert.Equal("47450", 枠(ws, "AD49", "AI49", "AN49", "AS49", "AX49"))
                ' 52723 − 47450 = 5273.
                Assert.Equal("5273", 枠(ws, "AI50", "AN50", "AS50", "AX50"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの短期入所療養介護_医療施設等_の証明書は公費の単位数と請求額も入る()
        Run(Sub()
                利用者を登録("証明短公", "介護", "短期入所療養介護(医療施設等)", 2, 公費1と2を入れ替える:=True)
                サービスを入力("231111", 5)
                証明書を作る()
                ' 公費1と2を入れ替える is passed at registration, and the order of the two 公費 decides which
                ' one the line's 公費 boxes report.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書7複数公費", "証明短公"))
                ' 公費 12's units: 691 × 5 = 3455 on the line and in 給付単位数公費分; its claim 37659 − 33893
                Assert.Equal({"3455", "3455", "3766"}, {枠(ws, "CT23", "CW23", "CZ23", "DC23"), 枠(ws, "BM46", "BR46", "BW46", "CB46"), 枠(ws, "BM49", "BR49", "BW49", "CB49")})
            End Sub)
    End Sub
    <Fact>
    Public Sub 介護予防短期入所療養介護_医療施設等_の証明書に請求額が入る()
        Run(Sub()
                利用者を登録("証明五二", "予防", "介護予防短期入所療養介護(医療施設等)", 0)
                サービスを入力("261111", 6)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書8複数公費", "証明五二"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 520 units × 6 = 3120 at 10.90, 90 %: claim Int(30607.2)
                Assert.Equal("3120", 枠(ws, "Y46", "AD46", "AI46", "AN46", "AS46", "AX46"))
                ' The unit price 10.90 is written without its decimal point, as 1090 in four
                ' boxes.
                Assert.Equal("1090", 枠(ws, "Y47", "AD47", "AI47", "AN47"))
                Assert.Equal("30607", 枠(ws, "Y49", "AD49", "AI49", "AN49", "AS49", "AX49"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 介護予防短期入所療養介護_老健_の証明書に請求額が入る()
        Run(Sub()
                利用者を登録("証明予老", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("251111", 3)
                サービスを入力("259000", 1)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書6複数公費", "証明予老"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                Assert.Equal("予防短期療養老健1", 枠(ws, "F23"))
                ' 1725 is only the 251111 line (575 × 3). The 259000 line adds its own 511 units
                ' to the total.
                Assert.Equal({"1725", "1725"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY87", "CB87", "CE87", "CH87")}) ' the line's units on both copies
                ' 575 × 3 = 1725 units and the 259000 line's 511 at 10.90, 90 %: claim 21935 (the larger rounding of
                ' 21935.16), user Int(24372.4 − 21935)
                Assert.Equal("21935", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.Equal("2437", 枠(ws, "AI53", "AN53", "AS53", "AX53"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの介護予防短期入所療養介護_老健_の証明書は三枚とも要介護状態区分が入る()
        Run(Sub()
                利用者を登録("b予老三", "予防", "介護予防短期入所療養介護(介護老人保健施設)", 3)
                サービスを入力("251111", 3)
                証明書を作る()
                ' Three 公費 on the 予防 老健 kind use the 6複数公費1 layout.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書6複数公費1", "b予老三"))
                ' 要介護3: the label on copies 2 and 3 (64 rows down each) and copy 3's circle over ３, 801.75 points per copy
                Dim 区分 = "要介護　１　・　２　・　３　・　４　・　５"
                Assert.Equal({区分, 区分}, {枠(ws, "U78"), 枠(ws, "U142")})
                ' The circles are shapes found by position in points. Copy 3 sits two copies down,
                ' so its circle's top is 158.25 + 2 × 801.75 = 1761.75.
                Assert.Contains(ws.Shapes.Cast(Of Microsoft.Office.Interop.Excel.Shape)(), Function(x) x.Left = 177.75 AndAlso x.Top = 158.25 + 801.75 * 2)
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの短期入所療養介護_老健_の証明書は三枚とも要介護状態区分が入る()
        Run(Sub()
                利用者を登録("i短老三", "介護", "短期入所療養介護(介護老人保健施設)", 3)
                サービスを入力("221111", 3)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費1", "i短老三"))
                ' 要介護3: the label on copies 2 and 3, 64 rows down each, as on copy 1
                Dim 区分 = "要介護　１　・　２　・　３　・　４　・　５"
                Assert.Equal({区分, 区分, 区分}, {枠(ws, "U14"), 枠(ws, "U78"), 枠(ws, "U142")})
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの短期入所療養介護_老健_の証明書は通院医療機関名と摘要を別の枠に書く()
        Run(Sub()
                利用者を登録("p短老摘", "介護", "短期入所療養介護(介護老人保健施設)", 3)
                サービスを入力("221111", 3)
                明細書Tests.通院医療機関名と摘要を入力()
                証明書を作る()
                ' Copy 3 is 128 rows below copy 1: DL171 is 43 + 128 and BB166 is 38 + 128.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費1", "p短老摘"))
                ' 通院医療機関名 at row 43, column 116 and 摘要 at row 38, column 54, on copies 1 and 3
                Assert.Equal({"中央病院", "肺炎で通院", "中央病院", "肺炎で通院"}, {枠(ws, "DL43"), 枠(ws, "BB38"), 枠(ws, "DL171"), 枠(ws, "BB166")})
            End Sub)
    End Sub
    <Fact>
    Public Sub 介護老人療養施設の証明書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("証明療養", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書19", "証明療養"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' The service name 療養施設1 goes in F23, the first line box on this layout.
                Assert.Equal("療養施設1", 枠(ws, "F23"))
                ' 4487 = 641 × 7 days.
                Assert.Equal("4487", 枠(ws, "AI43", "AN43", "AS43", "AX43"))
                ' 4487 × 10.90 = 48908.3, and 90 % of that is 44017.47, cut to 44017.
                Assert.Equal("44017", 枠(ws, "AD46", "AI46", "AN46", "AS46", "AX46"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人療養施設の証明書は公費対象単位数合計が空でも作る()
        Run(Sub()
                ' the null check read the field's text, so CDbl("") threw and no certificate was saved
                利用者を登録("h3療養", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                証明書を作る()
                明細書Tests.欄を空にする("様式第十", "公費対象単位数合計")
                帳票サービス提供証明書19作成.様式第十4()
                ' Only step 様式第十4 runs again after 公費対象単位数合計 is emptied.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書19", "h3療養"))
                ' The line's total of 4487 units is still written on row 31.
                Assert.Equal("4487", 枠(ws, "BS31", "BV31", "BY31", "CB31", "CE31", "CH31"))
                ' The 公費 unit boxes on the same row stay blank.
                Assert.Equal("", 枠(ws, "CQ31", "CT31", "CW31", "CZ31", "DC31"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人療養施設の証明書は公費1の受給者番号がなくても二枚目に公費2の受給者番号が入る()
        Run(Sub()
                利用者を登録("証明療二", "介護", "介護老人療養施設", 2)
                サービスを入力("531111", 7)
                ' The 公費1 受給者番号 box is cleared on the 利用者登録 default instance after registration
                ' and before the certificate is built.
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt公費1受給者番号.Text = ""
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書19複数公費", "証明療二"))
                ' the second copy (58 rows down) is 公費2's: its 受給者番号 on row 62
                Assert.Equal("7654321", 枠(ws, "X62", "AC62", "AH62", "AM62", "AR62", "AW62", "BB62"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人療養施設の証明書は空いた金額欄があっても作る()
        Run(Sub()
                利用者を登録("h3療二", "介護", "介護老人療養施設", 2)
                サービスを入力("531111", 7)
                明細書Tests.特定入所者を入力()
                証明書を作る()
                ' 保険分2 (line 2 of 特定入所者介護サービス費, unused) left empty: that line stays blank, the rest is written
                明細書Tests.欄を空にする("様式第十", "保険分2")
                帳票サービス提供証明書19複数公費2作成.様式第十3()
                ' 特定入所者 lines are entered before the build, then 保険分2 is emptied and step 様式第十3
                ' runs again.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書19複数公費", "h3療二"))
                ' the 保険分請求額, (1380 − 390) × 10, on both copies
                For Each 行 In {55, 113}
                    Assert.Equal("9900", 枠(ws, "CJ" & 行, "CM" & 行, "CP" & 行, "CS" & 行, "CV" & 行, "CY" & 行))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人福祉施設の証明書は複数公費の様式で作る()
        Run(Sub()
                利用者を登録("証明特公", "介護", "介護老人福祉施設", 2)
                サービスを入力("511111", 7)
                証明書を作る()
                ' Two 公費 on 介護老人福祉施設 select 17複数公費.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書17複数公費", "証明特公"))
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
                ' Row 77 is 23 + 54, so the copies of this layout are 54 rows apart.
                Assert.Equal({"3829", "3829"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY77", "CB77", "CE77", "CH77")}) ' the line's units on both copies
                ' The claim is 37562, as in the test without 公費.
                Assert.Equal("37562", 枠(ws, "AD38", "AI38", "AN38", "AS38", "AX38"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人保健施設の証明書は複数公費の様式で作る()
        Run(Sub()
                利用者を登録("証明老公", "介護", "介護老人保健施設", 2)
                サービスを入力("521111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書18複数公費", "証明老公"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' Two 公費 on 老健 select 18複数公費, and the claim is the same as without them.
                Assert.Equal("4865", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                ' the line's units on both copies, and their 小計 on row 27
                Assert.Equal({"4865", "4865", "4865"}, {枠(ws, "BY23", "CB23", "CE23", "CH23"), 枠(ws, "BY84", "CB84", "CE84", "CH84"), 枠(ws, "BS27", "BV27", "BY27", "CB27", "CE27", "CH27")})
                Assert.Equal("47725", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護老人保健施設の証明書は明細を各ページの明細行にだけ書く()
        Run(Sub()
                ' 様式第九4's second pass went 58 rows down on pages 61 rows long: onto rows 81 and 142,
                ' above the lines of pages two and three, and row 203, below the last page
                利用者を登録("証明老三", "介護", "介護老人保健施設", 3)
                サービスを入力("521111", 8)
                証明書を作る()
                ' With three 公費 the workbook is looked up under the 明細書 name 様式第九複数公費1.
                Dim ws = 帳票を開く(帳票ファイル("居宅サービス介護給付費明細書（様式第九複数公費1）", "証明老三"))
                ' Rows 23, 84 and 145 are 61 apart, one line per page.
                Assert.Equal({"保健施設1", "保健施設1", "保健施設1"}, {23, 84, 145}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
                ' Rows 81, 142 and 203 are 58 rows further on from each line row, and 206 is past
                ' the last page. All of them stay empty.
                Assert.Equal({"", "", "", ""}, {81, 142, 203, 206}.Select(Function(r) 枠(ws, "F" & r)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防通所リハビリテーションの証明書に明細と請求額が入る()
        Run(Sub()
                ' 様式第二の二保存1 saved its 様式第二 row into the other form's DataSet (no row, so
                ' 様式第二1 threw), and nothing wrote the amounts of the 予防 lines
                利用者を登録("証明予リ", "予防", "介護予防通所リハビリテーション", 1)
                サービスを入力("661121", 1)
                サービスを入力("661111", 1)
                証明書を作る()
                ' No message box text contains 失敗, so no step reported a failure.
                Assert.DoesNotContain(Messages, Function(m) m.Contains("失敗"))
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書2複数公費", "証明予リ"))
                Assert.Equal("予防通所リハ1", 枠(ws, "F26"))
                Assert.Equal("予防通所リハ2", 枠(ws, "F27"))
                ' each line's count and units on its own row (they went three rows up)
                Assert.Equal("1", 枠(ws, "BP26"))
                ' 3715 units on row 27 belong to the 661111 line, which lists second.
                Assert.Equal("3715", 枠(ws, "BY27", "CB27", "CE27", "CH27"))
                Assert.Equal("3715", 枠(ws, "BY89", "CB89", "CE89", "CH89")) ' and on the second copy, 62 rows down
                ' The office's address goes in one box, CQ12.
                Assert.Equal("東京都千代田区千代田1-1", 枠(ws, "CQ12"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 1812 + 3715 = 5527 units at 11.10: cost Int(61349.7), claim Int(61349 × 0.9), user 61349 − 55214
                Assert.Equal("5527", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal("55214", 枠(ws, "DU52", "DY52", "EC52", "EG52", "EK52"))
                Assert.Equal("6135", 枠(ws, "DY53", "EC53", "EG53", "EK53"))
                ' rows 50–54 as on the 明細書 (様式第二3): 単位数単価, 請求額, 利用者負担額
                Assert.Equal("1110", 枠(ws, "Y51", "AC51", "AG51", "AK51"))
                ' The same amounts are also written in the 明細書-style rows 51 to 53, so they appear
                ' twice on copy 1.
                Assert.Equal("55214", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                Assert.Equal("6135", 枠(ws, "AG53", "AK53", "AO53", "AS53"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護予防通所リハビリテーションの証明書は二枚目に二つ目の公費の請求額を書く()
        Run(Sub()
                ' 公費2's total is on row 54 of the second copy, 62 rows down like its other cells (it went to row 118)
                利用者を登録("証明予二", "予防", "介護予防通所リハビリテーション", 2)
                サービスを入力("661111", 1)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書2複数公費", "証明予二"))
                ' Row 116 is 54 + 62. 公費2's total there is 0, over six boxes.
                Assert.Equal("0", 枠(ws, "DQ116", "DU116", "DY116", "EC116", "EG116", "EK116"))
                ' Row 118 stays empty.
                Assert.Equal("", 枠(ws, "EK118"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防通所リハビリテーションの証明書に郵便番号が入る()
        Run(Sub()
                利用者を登録("証明予三", "予防", "介護予防通所リハビリテーション", 3)
                サービスを入力("661111", 1)
                証明書を作る()
                ' Three 公費 on this kind use the 2複数公費1 layout.
                Assert.Equal("1000001", 枠(帳票を開く(帳票ファイル("サービス提供証明書2複数公費1", "証明予三")), 郵便番号))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防認知症対応型共同生活介護の証明書に明細と請求額が入る()
        Run(Sub()
                ' 帳票サービス提供証明書10作成 read 公費負担者番号 …, which 様式第六 names 公費1負担者番号 …
                利用者を登録("証明予GH", "地域", "介護予防認知症対応型共同生活介護(短期利用以外)", 0)
                サービスを入力("371111", 20)
                サービスを入力("379000", 1)
                証明書を作る()
                ' サービス提供証明書10 is used for 予防 認知症 共同生活 outside short stays.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書10", "証明予GH"))
                Assert.Equal("予防認知症共同生活介護", 枠(ws, "F24"))
                Assert.Equal("予防認知症共同生活退居時相談援助加算", 枠(ws, "F25"))
                ' The 379000 line contributes 400 units, shown on row 25 below the 371111 line.
                Assert.Equal("400", 枠(ws, "BS25", "BV25", "BY25", "CB25", "CE25", "CH25"))
                Assert.Equal("1000001", 枠(ws, 郵便番号))
                ' 755 × 20 + 400 = 15500 units at 10.90: cost 168950, claim Int(168950 × 0.9), user 16895
                Assert.Equal("15500", 枠(ws, "AD39", "AI39", "AN39", "AS39", "AX39"))
                ' 168950 × 0.9 is exactly 152055, so nothing is cut.
                Assert.Equal("152055", 枠(ws, "Y42", "AD42", "AI42", "AN42", "AS42", "AX42"))
                Assert.Equal("16895", 枠(ws, "AD43", "AI43", "AN43", "AS43", "AX43"))
                ' 請求書の行 returns the month's 請求書 row, and _単位数_点数 is compared as a number, not as
                ' text.
                Assert.Equal(15500, 請求書の行()._単位数_点数) ' the month's 請求書 row holds the units
            End Sub)
    End Sub

    <Fact>
    Public Sub 外泊のある介護予防認知症対応型共同生活介護の証明書は外泊日数を実日数とは別の枠に書く()
        Run(Sub()
                ' the 外泊日数 went into the 入所実日数 boxes and the actual days were lost
                利用者を登録("h3予GH", "地域", "介護予防認知症対応型共同生活介護(短期利用以外)", 0)
                サービスを入力("371111", 20)
                ' 外泊日数 3 is typed on 利用者登録 before the build. 入所実日数 is then set to 20, and
                ' サービス提供証明書10 runs again.
                Global.VALLATO.My.MyProject.Forms.利用者登録.txt外泊日数.Text = "3"
                証明書を作る()
                ' 入所実日数 is the month's 予定計, which no screen here fills: 20 days put in its place
                明細書Tests.欄に入れる("様式第六", "入所実日数", 20)
                帳票サービス提供証明書10作成.サービス提供証明書10()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書10", "h3予GH"))
                ' The actual days, 20, fill the two boxes DC18 and DG18.
                Assert.Equal("20", 枠(ws, "DC18", "DG18"))
                ' The 3 外泊 days go in their own two boxes, DU18 and DY18.
                Assert.Equal("3", 枠(ws, "DU18", "DY18"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の証明書は明細を書き請求額を費用額の九割で切り捨てる()
        Run(Sub()
                利用者を登録("証明老二", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 6)
                サービスを入力("529000", 2)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書18", "証明老二"))
                Assert.Equal("保健施設1", 枠(ws, "F23"))
                Assert.Equal("521111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                ' 4170 = 695 × 6, the 521111 line alone. The 529000 line is listed next, on F24.
                Assert.Equal("4170", 枠(ws, "BY23", "CB23", "CE23", "CH23"))
                Assert.Equal("緊急時治療管理", 枠(ws, "F24"))
                ' 695 × 6 + 511 × 2 = 5192 units at 10.90: cost Int(56592.8), claim Int(56592 × 0.9) = 50932, user 5660
                Assert.Equal("5192", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                Assert.Equal("50932", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
                Assert.Equal("5660", 枠(ws, "AI52", "AN52", "AS52", "AX52"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人福祉施設の証明書は二つ目の公費の請求額も入る()
        Run(Sub()
                ' 公費1 (51) covers no 51* line; 公費2 (12) pays what the insurance leaves
                利用者を登録("証明特二", "介護", "介護老人福祉施設", 2)
                サービスを入力("511111", 5)
                サービスを入力("511121", 3)
                証明書を作る()
                ' Two 公費 on 福祉施設 use 17複数公費. The 公費 claim appears on row 38 in the BM columns.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書17複数公費", "証明特二"))
                ' 547 × 5 + 614 × 3 = 4577 units at 10.90: cost 49889, insurance Int(49889.3 × 0.9) = 44900, 公費 4989
                Assert.Equal("44900", 枠(ws, "AD38", "AI38", "AN38", "AS38", "AX38"))
                Assert.Equal("4989", 枠(ws, "BM38", "BR38", "BW38", "CB38"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 総合事業の証明書に種類ごとの単位数と請求額と郵便番号が入る()
        Run(Sub()
                利用者を登録("証明総合", "地域", "訪問型サービス(独自)", 0)
                サービスを入力("A21111", 1)
                Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
                ' tgl訪問型 is pressed and the loop pumped before A11111 is entered, so the month
                ' holds lines of two kinds, A2 and A1.
                g.tgl訪問型.PerformClick()
                Pump()
                サービスを入力("A11111", 1)
                帳票ボタンを押す(g.cmd介護給付費明細書, g.Timer2)
                証明書を作る()
                ' the 明細書 and the 証明書 share the month's one 様式第二の三 row
                Dim t As New 介護給付費請求業務_H27FYTrialDataSet.様式第二の三DataTable
                ' The 様式第二の三 table is read straight through its TableAdapter, not through any
                ' screen.
                Call New 介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第二の三TableAdapter().Fill(t)
                ' Exactly one row after both the 明細書 and the certificate were built means the
                ' second build reused the first one's row.
                Assert.Equal(1, t.Count)
                Assert.DoesNotContain(Messages, Function(m) m.Contains("失敗"))
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書21", "証明総合"))
                Assert.Equal("訪問型サービス1", 枠(ws, "F26"))
                Assert.Equal("訪問型独自サービス1", 枠(ws, "F27"))
                ' 〒100-0001 and the office's address
                Assert.Equal("1000001", 枠(ws, "CU11", "CY11", "DC11", "DK11", "DO11", "DS11", "DW11"))
                Assert.Equal("東京都千代田区千代田1-1", 枠(ws, "CQ12"))
                ' each kind (A1, A2): 1168 units at 10.00 (地域区分 has no row for them): cost 11680, claim 10512, user 1168
                For Each 列 In {New String() {"Y", "AC", "AG", "AK", "AO", "AS"}, New String() {"AW", "BA", "BE", "BI", "BM", "BQ"}}
                    ' Each kind takes one group of six columns, Y to AS and then AW to BQ. Units
                    ' use the last four columns, the price 1000 (10.00) the first four, and claim
                    ' and user share all six.
                    Assert.Equal("1168", 枠(ws, 列.Skip(2).Select(Function(c) c & "48").ToArray()))
                    Assert.Equal("1000", 枠(ws, 列.Take(4).Select(Function(c) c & "51").ToArray()))
                    Assert.Equal("10512", 枠(ws, 列.Select(Function(c) c & "52").ToArray()))
                    Assert.Equal("1168", 枠(ws, 列.Select(Function(c) c & "53").ToArray()))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所生活介護の証明書は実日数を全ての明細から数える()
        Run(Sub()
                利用者を登録("証明短二", "介護", "短期入所生活介護", 0)
                サービスを入力("211111", 1)
                サービスを入力("211121", 6)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書3複数公費", "証明短二"))
                ' The actual days read 7 = 1 + 6, counted over both lines.
                Assert.Equal("7", 枠(ws, "EG20", "EK20"))
                ' 620 + 687 × 6 = 4742 units at 11.10: cost Int(52636.2), claim Int(47372.4), user 5264
                Assert.Equal("4742", 枠(ws, "AI38", "AN38", "AS38", "AX38"))
                Assert.Equal("47372", 枠(ws, "AD41", "AI41", "AN41", "AS41", "AX41"))
                Assert.Equal("5264", 枠(ws, "AI42", "AN42", "AS42", "AX42"))
                ' copy 2 is 56 rows down: its lines on rows 82–83, its units total (row 91) intact
                Assert.Equal("短期生活2", 枠(ws, "F83"))
                Assert.Equal("4742", 枠(ws, "AI91", "AN91", "AS91", "AX91"))
                ' each line's 種類 and 合計数 on both copies; 620 keeps its last 0 (column 86)
                For Each r In {26, 82}
                    ' For each copy, row r holds the 211111 line and row r + 1 holds the 211121
                    ' line (6 × 687 = 4122).
                    Assert.Equal("1", 枠(ws, "BM" & r, "BP" & r))
                    Assert.Equal("620", 枠(ws, "BS" & r, "BV" & r, "BY" & r, "CB" & r, "CE" & r, "CH" & r))
                    ' CH is the last of the six unit boxes, and it holds the final 0 of 620 by
                    ' itself.
                    Assert.Equal("0", 枠(ws, "CH" & r))
                    Assert.Equal("6", 枠(ws, "BM" & r + 1, "BP" & r + 1))
                    Assert.Equal("4122", 枠(ws, "BS" & r + 1, "BV" & r + 1, "BY" & r + 1, "CB" & r + 1, "CE" & r + 1, "CH" & r + 1))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護予防ケアマネジメントの証明書は明細書を作らなくても単位数と単価が入る()
        Run(Sub()
                利用者を登録("証明七三", "総合", "介護予防ケアマネジメント", 0)
                サービスを入力("AF1111", 1)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書22", "証明七三"))
                ' 430 units at the 1級地 price 11.40, 90 %: claim Int(4411.8)
                Assert.Equal("430", 枠(ws, "AI39", "AO39", "AU39", "BA39", "BG39", "BM39"))
                ' The 1級地 price 11.40 is written as 1140.
                Assert.Equal("1140", 枠(ws, "Y40", "AD40", "AI40", "AN40"))
                ' 430 × 11.40 = 4902, and 90 % of that is 4411.8, cut to 4411.
                Assert.Equal("4411", 枠(ws, "AI42", "AO42", "AU42", "BA42", "BG42", "BM42"))
                ' the AF1111 line on row 20: name, code, 単位数, 回数, サービス単位数
                Assert.Equal({"介護予防ケアマネジメントA", ""}, {枠(ws, "F20"), 枠(ws, "F24")})
                Assert.Equal("AF1111", 枠(ws, "AI20", "AL20", "AO20", "AR20", "AU20", "AX20"))
                Assert.Equal({"430", "1", "430"}, {枠(ws, "BA20", "BD20", "BG20", "BJ20"), 枠(ws, "BM20", "BP20"), 枠(ws, "BS20", "BV20", "BY20", "CB20", "CE20", "CH20")})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの介護予防ケアマネジメントの証明書も公費二つと同じ金額で作られる()
        Run(Sub()
                利用者を登録("証明七公", "総合", "介護予防ケアマネジメント", 3)
                サービスを入力("AF1111", 1)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書22", "証明七公"))
                ' 公費3's numbers, its 給付率 100, and 430 units at 11.40, 90 %: claim 4411, as with two 公費
                Assert.Equal("81136015", 枠(ws, "X4", "AC4", "AH4", "AM4", "AR4", "AW4", "BB4", "BG4"))
                Assert.Equal("100", 枠(ws, "BS41", "BY41", "CE41"))
                Assert.Equal("430", 枠(ws, "AI39", "AO39", "AU39", "BA39", "BG39", "BM39"))
                Assert.Equal("4411", 枠(ws, "AI42", "AO42", "AU42", "BA42", "BG42", "BM42"))
                Dim r = 請求書の行()
                ' On the 請求書 row, 4902 − 4411 = 491 is the user's share and no 公費 claim is made.
                Assert.Equal({430, 4902, 4411, 0, 491}, {r._単位数_点数, r.費用合計, r.保険請求額, r.公費請求額, r.利用者負担額})
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費と緊急時施設療養のある介護老人保健施設の証明書は公費分の特定治療単位数を一桁ずつ書く()
        Run(Sub()
                利用者を登録("証明老緊", "介護", "介護老人保健施設", 1)
                サービスを入力("521111", 6)
                ' Checking the option and pumping comes before the work on the 緊急時施設診療費 default
                ' instance. Pump runs the message loop so that shown forms load before their
                ' controls are used.
                Global.VALLATO.My.MyProject.Forms.利用者登録.opt緊急時施設治療有.Checked = True
                Pump()
                Dim q = Global.VALLATO.My.MyProject.Forms.緊急時施設診療費
                ' txt処置 is looked up by name in the form's Controls collection.
                q.Controls("txt処置").Text = "120"
                q.btn戻る.PerformClick()
                Pump()
                ' The 特定診療 option is set, and the 特定診療費 form is left through its 戻る button with
                ' nothing entered.
                Global.VALLATO.My.MyProject.Forms.利用者登録.opt特定診療有.Checked = True
                Pump()
                Global.VALLATO.My.MyProject.Forms.特定診療費.cmd戻る.PerformClick()
                Pump()
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書18", "証明老緊"))
                ' 処置 120 × 公費日数の割合 1 is the 公費分 特定治療 total: one digit per box on row 45 (the whole number went into each box)
                Assert.Equal("120", 枠(ws, "CR45", "CV45", "CZ45", "DD45", "DH45"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 公費三つの短期入所療養介護_医療施設等_の証明書は三枚とも頁番号まで書く()
        Run(Sub()
                利用者を登録("k短病三", "介護", "短期入所療養介護(医療施設等)", 3)
                サービスを入力("231111", 7)
                証明書を作る()
                ' Three 公費 on 医療施設等 use 7複数公費1.
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書7複数公費1", "k短病三"))
                ' 様式第五5, the last of the five steps, numbers the three copies (rows 62, 124, 186)
                Assert.Equal("123", 枠(ws, "DZ62", "DZ124", "DZ186"))
                Assert.Contains(Messages, Function(m) m.Contains("「サービス提供証明書」を作成しました。"))
            End Sub)
    End Sub
End Class
