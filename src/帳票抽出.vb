' Opens, in Excel, a document workbook already saved in Documents for the client, month, care type
' and document kind chosen on this form. Load looks up the current client's 給付 in 共通項目 and checks
' one of the two benefit radio buttons. Their CheckedChanged handlers refill cbo介護の種類, and
' cmd抽出_Click later matches those texts exactly. The kana group buttons query 共通項目 by the first
' character of よみ and list the names on the よみ選択 popup, which this form closes each time it is
' activated again. cmd抽出_Click builds a path from 氏名, cbo実施年月, the care type and the kind, opens
' it through Excel interop, and in its Finally block quits Excel unless a workbook was shown.
Option Explicit On
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel


''' <summary>
''' The user picks a client, a month, a care type and a document kind, and the matching prepared
''' workbook opens from Documents, where the reports save it, in Excel. No workbook is created here; each must already
''' exist under a name built from 氏名 and, for most kinds, 実施年月.
''' </summary>
Public Class 帳票抽出

    ''' <summary>
    ''' These equal the Excel XlFileFormat members of the same names: 56 is the 97-2003 .xls format,
    ''' and 43 is the 95/97 format.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

    ''' <summary>
    ''' This is the same path as the F1 help set in Load, so both must change together.
    ''' </summary>
    Dim helpFileName As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

    ''' <summary>
    ''' Activated fires on each activation, including the first show after Load and each time the
    ''' user clicks back here from the popup. Once the popup has been used to pick a name, returning
    ''' to this form always dismisses it.
    ''' </summary>
    Private Sub 帳票抽出_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' When this form regains focus, the kana list form is closed. A group button's Show opens
        ' it again.
        Call よみ選択.Close()
    End Sub

    ''' <summary>
    ''' Loads both bound tables, sets the 給付 radio from the database row of the current client,
    ''' fills the document list and points F1 at the help file.
    ''' </summary>
    Private Sub 帳票抽出_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' No later step of this handler reads the provider table. Its Fill only feeds the controls
        ' bound to it, so whether it runs before or after the 共通項目 Fill makes no difference to the
        ' 給付 lookup below.
        Me.サービス提供事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)
        ' 氏名 is bound to 共通項目BindingSource, so after this Fill 氏名.Text holds the name of the
        ' current row. The lookup below reads 氏名.Text, so this Fill must run before it.
        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)

        ' HudtPath and HudtPath1, joined, form the full OLE DB connection string: first the
        ' provider, then the .mdb file.
        Const HudtPath As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
        ' The Jet 4.0 provider exists only as 32-bit, so the process must run as 32-bit. This
        ' database path is also written into each kana query below and must change with it.
        Const HudtPath1 As String = "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        Dim Hudt As New OleDb.OleDbConnection(HudtPath & HudtPath1)
        ' SELECT * returns every column of the matching rows, but only 給付 of the first row is read
        ' below. The ? placeholder keeps the name out of the SQL text, so a name containing a
        ' quote is still matched literally.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT * FROM 共通項目 WHERE 氏名=?", Hudt)
        ' OLE DB matches parameters by position, not by name, so this value fills the single ? in
        ' the query; the name "氏名" is only a label.
        ad.SelectCommand.Parameters.AddWithValue("氏名", 氏名.Text)
        ' Each Load fills a fresh table. A name missing from 共通項目 therefore yields zero rows and
        ' no error, and the two radio buttons are left as they were.
        Dim dt As New DataTable
        ' Fill opens the connection itself and closes it again afterwards.
        ad.Fill(dt)
        If dt.Rows.Count > 0 Then
            ' Only the first matching row is read when several clients share a name. A 給付 of "1"
            ' selects 予防給付; any other value selects 介護給付, including Null, which ToString turns
            ' into "". With no matching row neither button is checked and cbo介護の種類 stays empty.
            If dt(0).Item("給付").ToString = "1" Then
                ' Setting Checked raises CheckedChanged, and that handler is the only place that
                ' fills cbo介護の種類.
                rdb予防給付.Checked = True
            Else
                ' This still runs inside Load, before the document kinds are added, so the
                ' care-type list is already filled when the form first appears.
                rdb介護給付.Checked = True
            End If
        End If

        '****************************************************
        ' 帳票の種類
        '****************************************************
        cbo帳票の種類.Items.Add("サービス提供票")
        ' The four kind texts are compared literally by the four If tests in cmd抽出_Click. If an
        ' item here is renamed without changing its test, that kind silently opens nothing.
        cbo帳票の種類.Items.Add("介護給付費請求書")
        cbo帳票の種類.Items.Add("介護給付費明細書")
        cbo帳票の種類.Items.Add("サービス提供証明書")

        ' キーボードのF1キーを押した時のヘルプファイル
        Me.HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        ' Setting HelpNamespace alone does not make F1 work. SetShowHelp(Me, True) turns F1
        ' handling on for the form, using the namespace set just above.
        Me.HelpProvider1.SetShowHelp(Me, True)
    End Sub

    ''' <summary>
    ''' Shows the kana popup and fills its list with names whose reading starts in ア–オ. The other
    ''' group handlers repeat this with only the range changed.
    ''' </summary>
    Private Sub tglア_Click(sender As Object, e As EventArgs) Handles tglア.Click
        'ボタンをクリックすると"あ"行から"お"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        ' Each click builds its own connection and adapter with the same connection string as
        ' Load. Fill reads the database every time, so the list shows what 共通項目 holds at the
        ' moment of the click, not a cached copy.
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' ORDER BY 整理番号 sorts the popup by that column, not by reading, so names inside a group
        ' are not in よみ order. The pattern uses % because the Jet OLE DB provider takes ANSI
        ' wildcards; the bracket range tests only the first character of よみ.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[ア-オ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        ' Only 氏名 is listed. Two clients with the same name appear as two identical entries.
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglカ_Click(sender As Object, e As EventArgs) Handles tglカ.Click
        'ボタンをクリックすると"か"行から"こ"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Only the range differs from tglア_Click. The upper bound is the voiced ゴ, so readings
        ' that start with ガ through ゴ are listed together with the カ row.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[カ-ゴ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        ' ListBox1 was cleared just above, so pressing another group replaces the previous group's
        ' names instead of adding to them.
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglサ_Click(sender As Object, e As EventArgs) Handles tglサ.Click
        'ボタンをクリックすると"さ"行から"そ"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Ending the range at ゾ brings the voiced ザ–ゾ readings into the サ group.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[サ-ゾ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        ' Each item is the raw 氏名 field value, not a string. A row whose 氏名 is Null adds a DBNull
        ' item, which the list shows as a blank line.
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglタ_Click(sender As Object, e As EventArgs) Handles tglタ.Click
        'ボタンをクリックすると"た"行から"と"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Ending at ド brings the voiced ダ–ド readings into the タ group.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[タ-ド]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglナ_Click(sender As Object, e As EventArgs) Handles tglナ.Click
        'ボタンをクリックすると"な"行から"の"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The ナ row has no voiced forms, so this range simply ends at ノ.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[ナ-ノ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next

    End Sub

    Private Sub tglハ_Click(sender As Object, e As EventArgs) Handles tglハ.Click
        'ボタンをクリックすると"は"行から"ほ"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' ポ is the last variant of the ハ row, so this range takes in the voiced バ–ボ and the
        ' semi-voiced パ–ポ readings as well.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[ハ-ポ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglマ_Click(sender As Object, e As EventArgs) Handles tglマ.Click
        'ボタンをクリックすると"ま"行から"も"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Like ナ, the マ row has no voiced forms, so the range ends at モ.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[マ-モ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    Private Sub tglヤ_Click(sender As Object, e As EventArgs) Handles tglヤ.Click
        'ボタンをクリックすると"や"行から"よ"行までの一覧を表示する
        よみ選択.Show()
        よみ選択.Location = New Point(Me.Left + 560, Me.Top + 100)
        Dim Hudt As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The ranges end at ヨ, so readings beginning with ラ through ン fall in no group button's
        ' range.
        Dim ad As New OleDb.OleDbDataAdapter _
            ("SELECT  *  FROM 共通項目 WHERE よみ LIKE '[ヤ-ヨ]%' ORDER BY 整理番号", Hudt)
        Dim dt As New DataTable
        ad.Fill(dt)
        よみ選択.ListBox1.Items.Clear()
        For n As Integer = 0 To dt.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dt(n).Item("氏名"))
        Next
    End Sub

    ''' <summary>
    ''' Unlike the group buttons, this neither opens よみ選択 nor filters by reading. It reloads the
    ''' whole 共通項目 table that the bound 氏名 reads from.
    ''' </summary>
    Private Sub tglすべて_Click(sender As Object, e As EventArgs) Handles tglすべて.Click
        'ボタンをクリックすると全員の一覧を表示する
        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)
    End Sub

    ''' <summary>
    ''' Raised on uncheck as well as on check. Checked is not tested, so the list is rebuilt either
    ''' way. Clearing first keeps the two kinds' entries from ever mixing.
    ''' </summary>
    Private Sub rdb介護給付_CheckedChanged(sender As Object, e As EventArgs) Handles rdb介護給付.CheckedChanged
        cbo介護の種類.Items.Clear()
        With cbo介護の種類
            ' These strings must match the Case labels in cmd抽出_Click character for character,
            ' including the ASCII parentheses. An item that no longer matches opens no workbook.
            .Items.Add("訪問介護")
            .Items.Add("訪問入浴介護")
            .Items.Add("訪問看護")
            .Items.Add("訪問リハビリテーション")
            .Items.Add("通所介護")
            .Items.Add("通所リハビリテーション")
            .Items.Add("福祉用具貸与")
            .Items.Add("短期入所生活介護")
            ' The two 短期入所療養介護 entries differ only in the parenthesised part. Each reaches its own
            ' 明細書 form (第四 or 第五) and its own certificate (5 or 7).
            .Items.Add("短期入所療養介護(介護老人保健施設)")
            .Items.Add("短期入所療養介護(医療施設等)")
            ' 居宅介護支援 is refused for サービス提供票, but as 明細書 it opens （様式第七の二）, and as 証明書 it opens
            ' template 15.
            .Items.Add("居宅介護支援")
            .Items.Add("居宅療養管理指導")
            ' This short text is the one cmd抽出_Click tests. It is refused for サービス提供票 and,
            ' together with 介護老人福祉施設, opens 様式第八 and certificate 17.
            .Items.Add("地域密着型介護福祉施設")
            ' This entry is refused for サービス提供票. As 明細書 it opens （様式第六の三）, and as 証明書 it opens
            ' template 9, which it shares with 認知症対応型共同生活介護(短期利用以外).
            .Items.Add("特定施設入居者生活介護")
            .Items.Add("夜間対応型訪問介護")
            .Items.Add("認知症対応型通所介護")
            .Items.Add("小規模多機能型居宅介護")
            ' Both 認知症対応型共同生活介護 entries are refused for サービス提供票 and share （様式第六の三） as 明細書. Their
            ' certificates differ: 9 for 短期利用以外 and 13 for 短期利用.
            .Items.Add("認知症対応型共同生活介護(短期利用以外)")
            .Items.Add("認知症対応型共同生活介護(短期利用)")
            ' Without a suffix, this text matches the first label of the サービス提供票 exclusion case,
            ' the 様式第六 case of 明細書, and the certificate 11 case.
            .Items.Add("地域密着型特定施設入居者生活介護")
            ' The three facility types open 施設サービス workbooks as 明細書 (第八, 第九 and 第十) and
            ' certificates 17, 18 and 19.
            .Items.Add("介護老人福祉施設")
            .Items.Add("介護老人保健施設")
            .Items.Add("介護老人療養施設")
        End With
    End Sub

    ''' <summary>
    ''' This mirrors rdb介護給付_CheckedChanged for the 17 介護予防 types. None of these texts appears in
    ''' the サービス提供票 exclusion cases, so each one opens a サービス提供票 workbook when that kind is chosen.
    ''' </summary>
    Private Sub rdb予防給付_CheckedChanged(sender As Object, e As EventArgs) Handles rdb予防給付.CheckedChanged
        cbo介護の種類.Items.Clear()
        With cbo介護の種類
            ' Same rule as the 介護給付 list: each entry must match a Case label in cmd抽出_Click
            ' exactly, or nothing opens for it.
            .Items.Add("介護予防訪問介護")
            .Items.Add("介護予防訪問入浴介護")
            .Items.Add("介護予防訪問看護")
            .Items.Add("介護予防訪問リハビリテーション")
            .Items.Add("介護予防通所介護")
            .Items.Add("介護予防通所リハビリテーション")
            .Items.Add("介護予防福祉用具貸与")
            ' The 予防 short-stay entries take the even certificate numbers 4, 6 and 8. As 明細書 they
            ' get forms 第三の二, 第四の二 and 第五の二 through the 介護予防 prefix test.
            .Items.Add("介護予防短期入所生活介護")
            .Items.Add("介護予防短期入所療養介護(介護老人保健施設)")
            .Items.Add("介護予防短期入所療養介護(医療施設等)")
            ' As 明細書, 介護予防支援 opens （様式第七の二）, the same file name 居宅介護支援 uses for that client and
            ' month. As 証明書 it opens template 16.
            .Items.Add("介護予防支援")
            .Items.Add("介護予防居宅療養管理指導")
            ' As 明細書 this opens （様式第六の三）, the same name the 介護給付 特定施設 types use. As 証明書 it opens
            ' template 12.
            .Items.Add("介護予防特定施設入居者生活介護")
            .Items.Add("介護予防認知症対応型通所介護")
            .Items.Add("介護予防小規模多機能型居宅介護")
            ' The two 予防 認知症 entries share （様式第六の三） as 明細書 but have their own certificates: 10 for
            ' 短期利用以外 and 14 for 短期利用.
            .Items.Add("介護予防認知症対応型共同生活介護(短期利用以外)")
            .Items.Add("介護予防認知症対応型共同生活介護(短期利用)")
        End With

    End Sub


    ''' <summary>
    ''' SelectedIndexChanged also fires when the index is changed from code, so such a change drops
    ''' the kind list down too.
    ''' </summary>
    Private Sub cbo実施年月_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo実施年月.SelectedIndexChanged
        ' Choosing a month drops down the document list, so the next choice follows at once.
        cbo帳票の種類.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Every path is rebuilt from the current text of 氏名 and the three combo boxes at click time.
    ''' Text typed into a combo box therefore counts exactly as a picked item does.
    ''' </summary>
    Private Sub cmd抽出_Click(sender As Object, e As EventArgs) Handles cmd抽出.Click
        ' Excel is started before any check. It is made visible only after a workbook opens, so on
        ' the early exits, and when nothing matches, the instance is never shown and is quit.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application()
        ' Finally runs on every way out of this block: the normal end, each Exit Sub in the
        ' サービス提供票 Select, and an error raised by Open.
        Try
        ' All Opens go through this one Workbooks collection, so every workbook opened in a click
        ' lands in the same Excel instance.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = xlApp.Workbooks
        ' Each Workbook, Sheets and Worksheet trio holds what one branch opens: the workbook, its
        ' Worksheets collection and its first sheet.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet1 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets1 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook1 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet2 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets2 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook2 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet3 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets3 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook4 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet5 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets5 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook6 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet7 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets7 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook8 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet9 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets9 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook10 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet11 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets11 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook12 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet13 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets13 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook14 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet15 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets15 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook16 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet17 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets17 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook19 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet20 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets20 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook21 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet22 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets22 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook23 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet24 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets24 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook25 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet26 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets26 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook27 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet28 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets28 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook29 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet30 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets30 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook31 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet32 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets32 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook33 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet34 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets34 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook35 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet36 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets36 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook37 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet38 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets38 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook39 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet40 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets40 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook41 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet42 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets42 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook43 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet44 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets44 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook45 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet46 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets46 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook47 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet48 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets48 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook49 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet50 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets50 As Microsoft.Office.Interop.Excel.Sheets

        Dim xlBook51 As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorksheet52 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets52 As Microsoft.Office.Interop.Excel.Sheets

        ' Insert holds the full 明細書 path. Each matching 明細書 Select overwrites it just before
        ' calling Open.
        Dim Insert As String


        ' The four Ifs test different values of the same text, so at most one block runs per
        ' click. A blank or typed-in value that matches none of them opens nothing.
        If cbo帳票の種類.Text = "サービス提供票" Then
            ' サービス提供票の作成
            Select Case cbo介護の種類.Text
                ' These cases repeat the exclusion list in 帳票作成.サービス提供票 and add the two texts that
                ' this form's care-type list actually offers.
                Case "特定施設入居者生活介護"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "居宅介護支援"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "認知症対応型共同生活介護(短期利用以外)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "認知症対応型共同生活介護(短期利用)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                ' Only the bare first label is an item of the 介護給付 list. The two suffixed labels
                ' are the texts 帳票作成.サービス提供票 tests.
                Case "地域密着型特定施設入居者生活介護", "地域密着型特定施設入居者生活介護(短期利用以外)", "地域密着型特定施設入居者生活介護(短期利用)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                ' 地域密着型介護福祉施設 is the text this form's list offers. The longer name is the one
                ' 帳票作成.サービス提供票 tests.
                Case "地域密着型介護福祉施設", "地域密着型介護老人福祉施設入所者生活介護"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                ' This case has no Exit Sub. Control leaves the Select and reaches the later If
                ' tests, but none of them match "サービス提供票", so nothing opens either way.
                Case "介護老人福祉施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                Case "介護老人保健施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "介護老人療養施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub

                ' Every type not listed above falls here, including a blank 介護の種類, and a サービス提供票
                ' workbook is opened for it.
                Case Else

                    Dim xlmyFileName1 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供票(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    ' The third argument False opens the workbook for editing rather than
                    ' read-only. The file must already exist, because Open raises an error if it
                    ' does not. For 実施年月 "H27.04" the name is Documents\サービス提供票(<氏名>_H27.04).xlsx.
                    xlBook = xlBooks.Open( _
                      xlmyFileName1, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets1 = xlBook.Worksheets
                    ' Excel collections are 1-based, so Item(1) is the first worksheet.
                    xlWorksheet1 = xlSheets1.Item(1)

                    ' Once visible, Excel is left to the user, and the workbook stays open after
                    ' this method returns.
                    xlApp.Visible = True

            End Select

        End If
        ' The 請求書 name carries only 氏名, so the chosen 介護の種類 and 実施年月 play no part here. Whatever
        ' month is selected, the same workbook opens.
        If cbo帳票の種類.Text = "介護給付費請求書" Then
            '介護給付費請求書
            Dim xlmyFileName2 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\介護給付費請求書(様式第一）(" & 氏名.Text & ").xlsx"
            ' The name pairs an ASCII ( with a full-width ） around 様式第一, as the save message in
            ' 帳票作成.介護給付費請求書 shows, and it must match the file name character for character.
            xlBook1 = xlBooks.Open( _
               xlmyFileName2, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                Type.Missing)

            xlSheets2 = xlBook1.Worksheets
            xlWorksheet2 = xlSheets2.Item(1)

            xlApp.Visible = True

        End If
        ' Every item of both care-type lists falls into exactly one of the Selects below, so a
        ' listed type opens one 明細書 workbook. Text that matches none of them opens nothing.
        If cbo帳票の種類.Text = "介護給付費明細書" Then
            '介護給付費明細書
            Select Case cbo介護の種類.Text
                ' The 様式第二 set covers both the 介護給付 and the 介護予防 names of the home, day and rental
                ' services, plus 居宅療養管理指導.
                Case "訪問介護", "訪問入浴介護", "訪問看護", "訪問リハビリテーション", "通所介護", _
                     "通所リハビリテーション", "福祉用具貸与", _
                     "介護予防訪問介護", "介護予防訪問入浴介護", "介護予防訪問看護", _
                     "介護予防訪問リハビリテーション", "介護予防通所介護", _
                     "介護予防通所リハビリテーション", "介護予防福祉用具貸与", _
                     "夜間対応型訪問介護", "認知症対応型通所介護", _
                     "小規模多機能型居宅介護", "居宅療養管理指導", "介護予防居宅療養管理指導", _
                     "介護予防認知症対応型通所介護", "介護予防小規模多機能型居宅介護"
                    ' 経過措置 様式第二. The 明細書 open under the names the 帳票様式… modules save them for a
                    ' recipient with up to two public expenses (with three, they end in 複数公費1).
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & IIf(cbo介護の種類.Text Like "介護予防*", "（様式第二の二複数公費）(", "（様式第二複数公費）(") & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    ' For example, 訪問介護 gives Documents\居宅サービス介護給付費明細書（様式第二複数公費）(<氏名>_<年月>).xlsx.
                    ' 介護予防訪問介護 gives the same name with （様式第二の二複数公費）, chosen by the Like "介護予防*"
                    ' prefix test.
                    xlBook1 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets2 = xlBook1.Worksheets
                    xlWorksheet2 = xlSheets2.Item(1)

                    xlApp.Visible = True

            End Select

            ' Each Select below tests the same text again. The 様式第二 and 第四 lists do not overlap,
            ' nor do 第三 and 第五, so reusing xlBook1 and xlBook2 never replaces a workbook opened
            ' earlier in the same click.
            Select Case cbo介護の種類.Text
                ' The benefit kind here comes from the care-type text, not from the radio buttons.
                ' The 介護予防 prefix alone selects the の二 form, so a 予防 type picked under either
                ' button gets the same file name.
                Case "短期入所生活介護", "介護予防短期入所生活介護"
                    ' 経過措置 様式第三
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & IIf(cbo介護の種類.Text Like "介護予防*", "（様式第三の二複数公費）(", "（様式第三複数公費）(") & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook2 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets3 = xlBook2.Worksheets
                    xlWorksheet3 = xlSheets3.Item(1)

                    xlApp.Visible = True

            End Select

            Select Case cbo介護の種類.Text
                Case "短期入所療養介護(介護老人保健施設)", "介護予防短期入所療養介護(介護老人保健施設)"
                    ' 経過措置 様式第四
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & IIf(cbo介護の種類.Text Like "介護予防*", "（様式第四の二複数公費）(", "（様式第四複数公費）(") & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook1 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets1 = xlBook1.Worksheets
                    xlWorksheet1 = xlSheets1.Item(1)

                    xlApp.Visible = True

            End Select

            Select Case cbo介護の種類.Text
                Case "短期入所療養介護(医療施設等)", "介護予防短期入所療養介護(医療施設等)"
                    ' 経過措置 様式第五
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & IIf(cbo介護の種類.Text Like "介護予防*", "（様式第五の二複数公費）(", "（様式第五複数公費）(") & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook2 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets3 = xlBook2.Worksheets
                    xlWorksheet3 = xlSheets3.Item(1)

                    xlApp.Visible = True

            End Select

            Select Case cbo介護の種類.Text
                ' 第六 uses one name, （様式第六の三）, with no prefix test. For one client and month, the
                ' 介護給付 and 介護予防 facility-living types therefore all open the same file.
                Case "認知症対応型共同生活介護(短期利用以外)", "認知症対応型共同生活介護(短期利用)", "特定施設入居者生活介護", _
                     "地域密着型特定施設入居者生活介護", "介護予防認知症対応型共同生活介護(短期利用以外)", _
                     "介護予防認知症対応型共同生活介護(短期利用)", "介護予防特定施設入居者生活介護"
                    ' 経過措置 様式第六
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & "（様式第六の三）(" & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook4 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets5 = xlBook4.Worksheets
                    xlWorksheet5 = xlSheets5.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' 居宅介護支援 and 介護予防支援 both resolve to （様式第七の二）, so for one client and month they
                ' open one file.
                Case "居宅介護支援", "介護予防支援"
                    '経過措置 様式第七
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス" & cbo帳票の種類.Text & "（様式第七の二）(" & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook6 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing)

                    xlSheets7 = xlBook6.Worksheets
                    xlWorksheet7 = xlSheets7.Item(1)

                    xlApp.Visible = True

            End Select
            ' From 第八 on, the prefix is 施設サービス instead of 居宅サービス. None of the 17 介護予防 items
            ' reaches 第八, 第九 or 第十.
            Select Case cbo介護の種類.Text
                Case "介護老人福祉施設", "地域密着型介護福祉施設"
                    '経過措置 様式第八
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス" & cbo帳票の種類.Text & "（様式第八）(" & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook8 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing)

                    xlSheets9 = xlBook8.Worksheets
                    xlWorksheet9 = xlSheets9.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護老人保健施設"
                    ' 経過措置 様式第九
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス" & cbo帳票の種類.Text & "（様式第九）(" & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    ' For 介護老人保健施設, the path is Documents\施設サービス介護給付費明細書（様式第九）(<氏名>_<年月>).xlsx.
                    xlBook10 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets11 = xlBook10.Worksheets
                    xlWorksheet11 = xlSheets11.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護老人療養施設"
                    ' 経過措置 様式第十
                    Insert = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス" & cbo帳票の種類.Text & "（様式第十）(" & 氏名.Text & _
                        "_" & cbo実施年月.Text & ").xlsx"
                    xlBook12 = xlBooks.Open( _
                      Insert, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets13 = xlBook12.Worksheets
                    xlWorksheet13 = xlSheets13.Item(1)

                    xlApp.Visible = True

            End Select
        End If

        ' Each care type of both lists has a certificate template among the Selects below, chosen
        ' by exact text. The Selects are tested one after another, each with its own workbook
        ' variables.
        If cbo帳票の種類.Text = "サービス提供証明書" Then
            ' サービス提供証明書の作成
            Select Case cbo介護の種類.Text
                Case "訪問介護", "訪問入浴介護", "訪問看護", "訪問リハビリテーション", "通所介護", _
                      "通所リハビリテーション", "福祉用具貸与", "夜間対応型訪問介護", _
                     "認知症対応型通所介護", "小規模多機能型居宅介護", "居宅療養管理指導"

                    ' The number after 証明書 selects the template for a service type: 1 is used for
                    ' these 介護給付 home and day services, 2 for their 介護予防 counterparts.
                    Dim xlmyFileName3 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    ' For 訪問介護, this opens Documents\サービス提供証明書1(<氏名>_<年月>).xlsx.
                    xlBook14 = xlBooks.Open( _
                      xlmyFileName3, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing)

                    xlSheets15 = xlBook14.Worksheets
                    xlWorksheet15 = xlSheets15.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防訪問介護", "介護予防訪問入浴介護", "介護予防訪問看護", _
                     "介護予防訪問リハビリテーション", "介護予防通所介護", _
                     "介護予防通所リハビリテーション", "介護予防福祉用具貸与", _
                     "介護予防居宅療養管理指導", "介護予防認知症対応型通所介護", _
                     "介護予防小規模多機能型居宅介護"
                    ' Templates 2 through 8 end in 複数公費 just before the opening parenthesis, while
                    ' templates 1 and 9 onward do not. The suffix is part of the name, and the
                    ' file must exist under it.
                    Dim xlmyFileName4 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook33 = xlBooks.Open( _
                      xlmyFileName4, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                      Type.Missing)

                    xlSheets34 = xlBook33.Worksheets
                    xlWorksheet34 = xlSheets34.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' The six short-stay templates come in pairs: the odd numbers 3, 5 and 7 are for
                ' the 介護給付 types, and the even numbers 4, 6 and 8 for their 介護予防 counterparts.
                Case "短期入所生活介護"
                    Dim xlmyFileName5 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook16 = xlBooks.Open( _
                     xlmyFileName5, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets17 = xlBook16.Worksheets
                    xlWorksheet17 = xlSheets17.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防短期入所生活介護"
                    Dim xlmyFileName6 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook19 = xlBooks.Open( _
                     xlmyFileName6, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets20 = xlBook19.Worksheets
                    xlWorksheet20 = xlSheets20.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "短期入所療養介護(介護老人保健施設)"
                    Dim xlmyFileName7 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook21 = xlBooks.Open( _
                     xlmyFileName7, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets22 = xlBook21.Worksheets
                    xlWorksheet22 = xlSheets22.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防短期入所療養介護(介護老人保健施設)"
                    Dim xlmyFileName8 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook23 = xlBooks.Open( _
                     xlmyFileName8, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets24 = xlBook23.Worksheets
                    xlWorksheet24 = xlSheets24.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "短期入所療養介護(医療施設等)"
                    Dim xlmyFileName9 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook25 = xlBooks.Open( _
                     xlmyFileName9, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets26 = xlBook25.Worksheets
                    xlWorksheet26 = xlSheets26.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防短期入所療養介護(医療施設等)"
                    Dim xlmyFileName10 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook27 = xlBooks.Open( _
                     xlmyFileName10, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets28 = xlBook27.Worksheets
                    xlWorksheet28 = xlSheets28.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' 特定施設入居者生活介護 shares template 9 with 認知症対応型共同生活介護(短期利用以外).
                Case "認知症対応型共同生活介護(短期利用以外)", "特定施設入居者生活介護"
                    Dim xlmyFileName11 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書9(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook29 = xlBooks.Open( _
                     xlmyFileName11, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets30 = xlBook29.Worksheets
                    xlWorksheet30 = xlSheets30.Item(1)

                    xlApp.Visible = True

            End Select
            ' From template 9 on, names carry no 複数公費 suffix. 10 is the 予防 counterpart of template
            ' 9's 認知症 entry.
            Select Case cbo介護の種類.Text
                Case "介護予防認知症対応型共同生活介護(短期利用以外)"
                    Dim xlmyFileName12 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書10(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook31 = xlBooks.Open( _
                     xlmyFileName12, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets32 = xlBook31.Worksheets
                    xlWorksheet32 = xlSheets32.Item(1)

                    xlApp.Visible = True

            End Select
            ' 地域密着型特定施設入居者生活介護 from the 介護給付 list reaches template 11 through the second label of
            ' this case.
            Select Case cbo介護の種類.Text
                Case "特定施設入所者生活介護", "地域密着型特定施設入居者生活介護"
                    Dim xlmyFileName13 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書11(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook35 = xlBooks.Open( _
                     xlmyFileName13, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets36 = xlBook35.Worksheets
                    xlWorksheet36 = xlSheets36.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防特定施設入居者生活介護"
                    Dim xlmyFileName14 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書12(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook37 = xlBooks.Open( _
                     xlmyFileName14, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets38 = xlBook37.Worksheets
                    xlWorksheet38 = xlSheets38.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' The 短期利用 entry has template 13, separate from template 9 used by the 短期利用以外
                ' entry.
                Case "認知症対応型共同生活介護(短期利用)"
                    Dim xlmyFileName15 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書13(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook39 = xlBooks.Open( _
                     xlmyFileName15, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets40 = xlBook39.Worksheets
                    xlWorksheet40 = xlSheets40.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防認知症対応型共同生活介護(短期利用)"
                    Dim xlmyFileName16 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書14(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook41 = xlBooks.Open( _
                     xlmyFileName16, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets42 = xlBook41.Worksheets
                    xlWorksheet42 = xlSheets42.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防認知症対応型共同生活介護(短期利用)"
                    Dim xlmyFileName17 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書14(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook41 = xlBooks.Open( _
                     xlmyFileName17, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets42 = xlBook41.Worksheets
                    xlWorksheet42 = xlSheets42.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' Both care-management types have certificates here, 15 and 16, even though 居宅介護支援
                ' is refused for サービス提供票.
                Case "居宅介護支援"
                    Dim xlmyFileName18 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書15(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook43 = xlBooks.Open( _
                     xlmyFileName18, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets44 = xlBook43.Worksheets
                    xlWorksheet44 = xlSheets44.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護予防支援"
                    Dim xlmyFileName19 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書16(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook45 = xlBooks.Open( _
                     xlmyFileName19, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets46 = xlBook45.Worksheets
                    xlWorksheet46 = xlSheets46.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                ' The two welfare-facility texts share template 17, just as they share 様式第八 among
                ' the 明細書.
                Case "介護老人福祉施設", "地域密着型介護福祉施設"
                    Dim xlmyFileName20 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook47 = xlBooks.Open( _
                     xlmyFileName20, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets48 = xlBook47.Worksheets
                    xlWorksheet48 = xlSheets48.Item(1)

                    xlApp.Visible = True

            End Select
            Select Case cbo介護の種類.Text
                Case "介護老人保健施設"
                    Dim xlmyFileName21 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書18(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook49 = xlBooks.Open( _
                     xlmyFileName21, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                     Type.Missing)

                    xlSheets50 = xlBook49.Worksheets
                    xlWorksheet50 = xlSheets50.Item(1)

                    xlApp.Visible = True

            End Select
            ' The three facility types end the numbering at 17, 18 and 19, and the 予防 list has
            ' none of them.
            Select Case cbo介護の種類.Text
                Case "介護老人療養施設"
                    Dim xlmyFileName22 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19(" & 氏名.Text & "_" & cbo実施年月.Text & ").xlsx"
                    xlBook51 = xlBooks.Open( xlmyFileName22, Type.Missing, False, Type.Missing, Type.Missing, Type.Missing, _
                                             Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                                             Type.Missing, Type.Missing, Type.Missing)
                    xlSheets52 = xlBook51.Worksheets
                    xlWorksheet52 = xlSheets52.Item(1)
                    xlApp.Visible = True
            End Select

        End If
        Finally
            ' Visible becomes True only after an Open has succeeded. A blank or unmatched
            ' selection, an early Exit Sub, or a failed Open therefore all arrive here with Excel
            ' hidden and lead to Quit.
            If Not xlApp.Visible Then
                xlApp.Quit()
                ' ReleaseComObject drops this code's reference to the Application object after
                ' Quit. When a workbook was shown, neither call runs, and Excel stays running for
                ' the user.
                If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This reads the helpFileName field directly instead of going through HelpProvider1. The
    ''' button and F1 show the same file only while the two paths agree.
    ''' </summary>
    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Try
            ' Called with only a file name, ShowHelp opens the .chm at its default page rather
            ' than at a topic for this form.
            System.Windows.Forms.Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            ' Any exception from ShowHelp is reported as a missing help file.
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    Private Sub cmd閉じる_Click(sender As Object, e As EventArgs) Handles cmd閉じる.Click
        ' This closes only this form. Excel windows opened by 抽出 remain open.
        Close()
    End Sub
End Class
