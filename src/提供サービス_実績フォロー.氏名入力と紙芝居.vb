' Code-behind for a form that lets the user pick a person by the first kana of their reading and
' that plays an automatic tab show. Each kana button opens the よみ選択 form beside this one, queries
' the 共通項目 table for names whose よみ falls in a katakana range, and fills よみ選択.ListBox1 with them.
' Timer2 and Timer3 each step TabControl1 through its seven tabs, hiding and showing this form
' along the way, and on the last step stop themselves and produce a report through 帳票作成. Timer1
' keeps the status bar's date and time current.
Imports System.Data.OleDb
Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both status labels are rewritten on every Timer1 tick: this one with the long date, the next
    ''' with the long time.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel

#Region "機能"

#Region "氏名入力"

    ''' <summary>
    ''' Covers every reading from ア to ン, so the list holds all names whose よみ starts in that range;
    ''' よみ選択 is placed furthest right here, at 620 pixels past this form's left edge.
    ''' </summary>
    Private Sub tglすべて_Click(sender As Object, e As EventArgs) Handles tglすべて.Click

        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 620, Me.Top + 100)
        End With

        'データベースオープン→データがある「ん」まで入力
        Dim 氏名DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The query has no ORDER BY, so names reach the list in whatever order Jet returns them.
        Dim 氏名DA As New OleDbDataAdapter _
            ("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ア-ン]%'", 氏名DB)
        ' Fill opens the closed connection and closes it again, so no explicit Open or Close is
        ' needed.
        Dim dtab As New DataTable
        氏名DA.Fill(dtab)
        よみ選択.ListBox1.Items.Clear()
        Dim n As Integer
        For n = 0 To dtab.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dtab(n)("氏名"))
        Next

    End Sub

    Private Sub tglア_Click(sender As Object, e As EventArgs) Handles tglア.Click

        よみ選択.Show()
        With よみ選択
            ' Each kana button uses its own X offset (ア 500, カ 520, サ 540), so よみ選択 moves right as
            ' later rows are chosen.
            .Location = New Point(Me.Left + 500, Me.Top + 100)
        End With

        Dim 氏名DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim 氏名DA As New OleDbDataAdapter _
            ("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[ア-オ]%'", 氏名DB)
        Dim dtab As New DataTable
        氏名DA.Fill(dtab)
        よみ選択.ListBox1.Items.Clear()
        Dim n As Integer
        For n = 0 To dtab.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dtab(n)("氏名"))
        Next

    End Sub

    Private Sub tglカ_Click(sender As Object, e As EventArgs) Handles tglカ.Click

        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 520, Me.Top + 100)
        End With

        Dim 氏名DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The range ends at ゴ rather than コ so that readings starting with the voiced ガ row are
        ' included too.
        Dim 氏名DA As New OleDbDataAdapter _
            ("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[カ-ゴ]%'", 氏名DB)
        Dim dtab As New DataTable
        氏名DA.Fill(dtab)
        よみ選択.ListBox1.Items.Clear()
        Dim n As Integer
        For n = 0 To dtab.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dtab(n)("氏名"))
        Next

    End Sub

    Private Sub tglサ_Click(sender As Object, e As EventArgs) Handles tglサ.Click

        よみ選択.Show()
        With よみ選択
            .Location = New Point(Me.Left + 540, Me.Top + 100)
        End With

        Dim 氏名DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim 氏名DA As New OleDbDataAdapter _
            ("SELECT  氏名  FROM 共通項目 WHERE よみ LIKE '[サ-ゾ]%'", 氏名DB)
        Dim dtab As New DataTable
        氏名DA.Fill(dtab)
        よみ選択.ListBox1.Items.Clear()
        Dim n As Integer
        For n = 0 To dtab.Rows.Count - 1
            よみ選択.ListBox1.Items.Add(dtab(n)("氏名"))
        Next

    End Sub

#End Region

#Region "紙芝居"

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Static keeps the step between ticks and across restarts of Timer2; Timer3 keeps its own
        ' separate counter.
        Static n As Integer

        ' One case runs per tick, so the interval set in cases 0 to 5 is the wait before the next
        ' tab, and the statement is produced on the seventh tick. The step moves on before the
        ' case runs, so after a report that fails the next show still starts at tab 0.
            Me.TabControl1.SelectedIndex = n
        n = (n + 1) Mod 7
            ' Cases 0 and 1 leave visibility untouched; the form is shown on tab 2, hidden for
            ' tabs 3 to 5 and shown again before the report.
            Select Case TabControl1.SelectedIndex
                Case 0
                    Me.Timer2.Interval = 1000
                Case 1
                    Me.Timer2.Interval = 5000
                Case 2
                    Me.Timer2.Interval = 6000
                    Me.Visible = True
                Case 3
                    Me.Timer2.Interval = 6000
                    Me.Visible = False
                Case 4
                    Me.Timer2.Interval = 1000
                    Me.Visible = False
                Case 5
                    Me.Timer2.Interval = 5000
                    Me.Visible = False
                ' With the waits set in cases 0 to 5, tab 6 arrives 24000 ms after tab 0, that is
                ' 1000 + 5000 + 6000 + 6000 + 1000 + 5000.
                Case 6
                    ' Stopped before the report runs, so no further tick can change the tab while
                    ' the report is being produced.
                    Me.Timer2.Enabled = False
                    Me.Visible = True
                    帳票作成.介護給付費明細書()
            End Select
    End Sub

    ''' <summary>
    ''' Runs the same seven-step show as Timer2 on its own counter but finishes with the service
    ''' provision certificate instead.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Static n As Integer

            Me.TabControl1.SelectedIndex = n
        n = (n + 1) Mod 7
            Select Case TabControl1.SelectedIndex
                Case 0
                    Me.Timer3.Interval = 1000
                Case 1
                    Me.Timer3.Interval = 5000
                Case 2
                    Me.Timer3.Interval = 6000
                    Me.Visible = True
                Case 3
                    Me.Timer3.Interval = 6000
                    Me.Visible = False
                Case 4
                    Me.Timer3.Interval = 1000
                    Me.Visible = False
                Case 5
                    Me.Timer3.Interval = 5000
                    Me.Visible = False
                Case 6
                    Me.Timer3.Enabled = False
                    Me.Visible = True
                    帳票作成.サービス提供証明書()
            End Select
    End Sub

    '現在の日付時刻表示
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Date.Now is read twice, so the date and time labels can differ by the instant between
        ' the two reads.
        Me.ToolStripStatusLabel2.Text = Date.Now.ToLongDateString
        Me.ToolStripStatusLabel3.Text = Date.Now.ToLongTimeString

    End Sub

#End Region

#End Region

End Class
