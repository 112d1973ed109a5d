' Fills a reading-selection popup with names and keeps a status-bar clock current for the user
' registration form. Each kana-row toggle shows the shared よみ選択 form and moves it to a position
' offset from this form. It then queries 共通項目 for names whose よみ starts within one character range
' and replaces the popup list with them in 整理番号 order. The すべて toggle instead reloads the form's
' own dataset table, and Timer1 rewrites the date and time labels on every tick.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written only by Timer1_Tick, which puts the long date here and the long time in
    ''' ToolStripStatusLabel3.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel

    'よみ選択　タ行
    Private Sub tglタ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglタ.Click
        よみ選択.Show()
        ' よみ選択 is used as the form's default instance, so every row button shows and moves the
        ' same window, and AppForm1 is just another reference to it; the location is set after
        ' Show, so the window is already visible when it moves.
        Dim AppForm1 As よみ選択 = よみ選択
        ' The popup sits 560 pixels right of and 100 below this form's top-left corner; each row
        ' button shifts it 20 further right, from 500 for ア up to 640 for ヤ.
        Dim PointForm1 As Point = New Point(Left + 560, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' A bracketed range in LIKE matches when the first character of よみ falls between タ and ド
        ' in character-code order, so voiced forms are included; for example a よみ beginning with ダ
        ' matches because ダ lies between タ and ド.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[タ-ド]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed; the table gets one row per matching record.
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        ' The list is cleared first so only the current row's names remain; when nothing matches,
        ' the loop body never runs and the popup shows an empty list.
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub


    'よみ選択　ナ行
    Private Sub tglナ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglナ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 580, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
    "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Only 氏名 is selected, so the popup shows names alone; 整理番号 serves just for ordering and
        ' is not passed to the list.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ナ-ノ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'よみ選択　ハ行
    Private Sub tglハ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglハ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 600, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The range from ハ to ポ also takes in the voiced and semi-voiced forms between them, such
        ' as バ and パ.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ハ-ポ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'よみ選択　マ行
    Private Sub tglマ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglマ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 620, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The マ row has no voiced forms, so the range simply ends at モ.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[マ-モ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'よみ選択　ヤ行
    Private Sub tglヤ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglヤ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 640, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The range from ヤ to ヨ by character code also takes in the small ュ and ョ, which fall
        ' between ヤ and ヨ.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ヤ-ヨ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'すべて選択
    Private Sub tglすべて_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglすべて.Click
        '共通項目テーブルにデータをフィルする(既存分を消して再度入れる)
        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)

    End Sub

    'よみ選択　ア行
    Private Sub tglア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglア.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        ' 500 is the smallest offset, so the ア popup sits furthest left of all the row positions.
        Dim PointForm1 As Point = New Point(Left + 500, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ア-オ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'よみ選択　カ行
    Private Sub tglカ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglカ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 520, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The range from カ to ゴ covers ガ through ゴ as well, so voiced よみ appear in the same list
        ' as the unvoiced ones.
        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[カ-ゴ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub

    'よみ選択　サ行
    Private Sub tglサ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglサ.Click
        よみ選択.Show()
        Dim AppForm1 As よみ選択 = よみ選択
        Dim PointForm1 As Point = New Point(Left + 540, Top + 100)
        AppForm1.Location = PointForm1

        Dim tbこんつ個々 As New System.Data.OleDb.OleDbConnection(
   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim tbアダプ個々 As New System.Data.OleDb.OleDbDataAdapter(
        "SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[サ-ゾ]%' ORDER BY 整理番号",
        tbこんつ個々)

        Dim tbテーブ個々 As New DataTable
        tbアダプ個々.Fill(tbテーブ個々)

        よみ選択.ListBox1.Items.Clear()
        For fLoop As Integer = 0 To tbテーブ個々.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(tbテーブ個々.Rows(fLoop).Item("氏名"))
        Next
    End Sub


    '時計
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ToLongDateString and ToLongTimeString use the current culture's long patterns, and
        ' DateTime.Now is read separately for each label.
        ToolStripStatusLabel2.Text = DateTime.Now.ToLongDateString
        ToolStripStatusLabel3.Text = DateTime.Now.ToLongTimeString

    End Sub

End Class
