Imports VALLATO

''' <summary>
''' サービス提供証明書 (提供サービス_実績フォロー.cmdサービス提供証明書 → 紙芝居 → 帳票作成.サービス提供証明書):
''' the certificate for the recipient's kind of service, with the services, dates and amounts of the month.
''' </summary>
Public Class 証明書Tests
    Implements IDisposable

    Public Sub New()
        NewWorkFolder()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        帳票を消す("証明四郎", "証明公費", "証明老健", "証明特養", "証明居宅", "証明訪介", "証明訪看", "証明三公", "証明短生", "証明短病", "証明療養", "証明特公", "証明老公")
    End Sub

    Private Shared Sub 証明書を作る()
        Dim g = Global.VALLATO.My.MyProject.Forms.提供サービス_実績フォロー
        帳票ボタンを押す(g.cmdサービス提供証明書, g.Timer3)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護の証明書にサービスと日付と金額が入る()
        Run(Sub()
                利用者を登録("証明四郎", "介護", "短期入所療養介護(介護老人保健施設)", 0)
                サービスを入力("221111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費", "証明四郎"))
                Assert.Equal("証明四郎", 枠(ws, "U10"))
                ' 入所 H27.10.05 – 退所 H27.10.12
                Assert.Equal("271005", 枠(ws, "DE18", "DI18", "DQ18", "DU18", "EC18", "EG18"))
                Assert.Equal("271012", 枠(ws, "DE19", "DI19", "DQ19", "DU19", "EC19", "EG19"))
                Assert.Equal("短期療養老健1", 枠(ws, "F23"))
                Assert.Equal("221111", 枠(ws, "AI23", "AL23", "AO23", "AR23", "AU23", "AX23"))
                Assert.Equal("5250", 枠(ws, "BY23", "CB23", "CE23", "CH23"))
                Assert.Equal("51502", 枠(ws, "AD52", "AI52", "AN52", "AS52", "AX52"))
                Assert.Equal("5722", 枠(ws, "AI53", "AN53", "AS53", "AX53"))
                Assert.Contains(Messages, Function(m) m.Contains("「サービス提供証明書」を作成しました。"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの短期入所療養介護の証明書は公費の金額も入る()
        Run(Sub()
                利用者を登録("証明公費", "介護", "短期入所療養介護(介護老人保健施設)", 2)
                サービスを入力("221111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書5複数公費", "証明公費"))
                Assert.Equal("5250", 枠(ws, "BM49", "BR49", "BW49", "CB49"))
                Assert.Equal("5722", 枠(ws, "BM52", "BR52", "BW52", "CB52"))
                Assert.Equal("", 枠(ws, "AI53", "AN53", "AS53"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 介護老人保健施設の証明書に入退所日と金額が入る()
        Run(Sub()
                利用者を登録("証明老健", "介護", "介護老人保健施設", 0)
                サービスを入力("521111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書18", "証明老健"))
                Assert.Equal("271005", 枠(ws, "P18", "S18", "Y18", "AB18", "AH18", "AK18"))
                Assert.Equal("271012", 枠(ws, "AZ18", "BC18", "BI18", "BL18", "BR18", "BU18"))
                Assert.Equal("4865", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                Assert.Equal("47725", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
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
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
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
                Assert.Contains("サービス提供証明書適用外のため、作成されません。", Messages)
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
                Assert.Equal("1715", 枠(ws, "BY26", "CB26", "CE26", "CH26"))
                ' 1715 units at 11.40: claim Int(17595.9) = 17595, user 19551 − 17595
                Assert.Equal("17595", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                Assert.Equal("1956", 枠(ws, "AG53", "AK53", "AO53", "AS53"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの訪問看護の証明書は公費の請求額も入る()
        Run(Sub()
                利用者を登録("証明訪看", "介護", "訪問看護", 2)
                サービスを入力("131111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費", "証明訪看"))
                Assert.Equal("2170", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
                Assert.Equal("22264", 枠(ws, "AC52", "AG52", "AK52", "AO52", "AS52"))
                Assert.Equal("2474", 枠(ws, "DY54", "EC54", "EG54", "EK54"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費三つの訪問看護の証明書は三枚目のある様式で作る()
        Run(Sub()
                利用者を登録("証明三公", "介護", "訪問看護", 3)
                サービスを入力("131111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書1複数公費1", "証明三公"))
                Assert.Equal("13訪問看護", 枠(ws, "Y41", "AC41", "AG41"))
                Assert.Equal("2170", 枠(ws, "AG48", "AK48", "AO48", "AS48"))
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
                Assert.Equal("43356", 枠(ws, "AD41", "AI41", "AN41", "AS41", "AX41"))
                Assert.Equal("4818", 枠(ws, "AI42", "AN42", "AS42", "AX42"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 短期入所療養介護_医療施設等_の証明書に請求額が入る()
        Run(Sub()
                利用者を登録("証明短病", "介護", "短期入所療養介護(医療施設等)", 0)
                サービスを入力("231111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書7複数公費", "証明短病"))
                Assert.Equal("短期療養病院1", 枠(ws, "F23"))
                Assert.Equal("47450", 枠(ws, "AD49", "AI49", "AN49", "AS49", "AX49"))
                Assert.Equal("5273", 枠(ws, "AI50", "AN50", "AS50", "AX50"))
            End Sub)
    End Sub
    <Fact>
    Public Sub 介護老人療養施設の証明書に単位数と請求額が入る()
        Run(Sub()
                利用者を登録("証明療養", "介護", "介護老人療養施設", 0)
                サービスを入力("531111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書19", "証明療養"))
                Assert.Equal("療養施設1", 枠(ws, "F23"))
                Assert.Equal("4487", 枠(ws, "AI43", "AN43", "AS43", "AX43"))
                Assert.Equal("44017", 枠(ws, "AD46", "AI46", "AN46", "AS46", "AX46"))
            End Sub)
    End Sub

    <Fact>
    Public Sub 公費二つの介護老人福祉施設の証明書は複数公費の様式で作る()
        Run(Sub()
                利用者を登録("証明特公", "介護", "介護老人福祉施設", 2)
                サービスを入力("511111", 7)
                証明書を作る()
                Dim ws = 帳票を開く(帳票ファイル("サービス提供証明書17複数公費", "証明特公"))
                Assert.Equal("福祉施設1", 枠(ws, "F23"))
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
                Assert.Equal("4865", 枠(ws, "AI48", "AN48", "AS48", "AX48"))
                Assert.Equal("47725", 枠(ws, "AD51", "AI51", "AN51", "AS51", "AX51"))
            End Sub)
    End Sub
End Class
