Imports System.Data.OleDb

''' <summary>
''' 特定入所者介護サービス費 (the meal and room costs above the burden limit of 利用者負担段階) for the
''' recipient and month on 利用者登録: up to four lines of service code, content, unit cost, burden
''' limit, days, cost, insured part, public-expense days and part and the user's part, with the
''' totals. They are kept in that recipient's 介護記録マスタ rows of the month, where the 様式第四/第五/
''' 第九 builders and the 明細書 read them (columns サービスコード1–4 … 公費分本人負担月額).
''' </summary>
Public Class 特定入所者介護サービス費
    Inherits System.Windows.Forms.Form

    ''' <summary>The line columns (their 介護記録マスタ name without the line number 1–4), their caption and width.</summary>
    Private ReadOnly 明細項目 As String(,) = {
        {"サービスコード", "サービスコード", "70"}, {"サービス内容", "サービス内容", "150"}, {"費用単価", "費用単価", "60"},
        {"負担限度額", "負担限度額", "60"}, {"日数", "日数", "40"}, {"費用額", "費用額", "70"}, {"保険分", "保険分", "70"},
        {"公費日数", "公費日数", "50"}, {"公費分", "公費分", "70"}, {"利用者負担額", "利用者負担額", "70"}}

    ''' <summary>The totals, with their caption.</summary>
    Private ReadOnly 合計項目 As String(,) = {
        {"費用額合計", "費用額合計"}, {"保険分請求額", "保険分請求額"}, {"公費分合計", "公費分合計"},
        {"公費分請求額", "公費分請求額"}, {"公費分本人負担月額", "公費分本人負担月額"}, {"利用者負担額合計", "利用者負担額合計"}}

    ''' <summary>Boxes in column order: the four lines' boxes (column name & line number), then the totals.</summary>
    Private 入力欄 As New Dictionary(Of String, TextBox)
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents 実施年月 As System.Windows.Forms.TextBox
    Friend WithEvents btn戻る As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>整理番号 and 実施年月 at the top, a row of captions, four lines of boxes, the totals and 戻る.</summary>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.整理番号 = New TextBox With {.Name = "整理番号", .Location = New Point(80, 12), .Size = New Size(60, 19), .ReadOnly = True}
        Me.実施年月 = New TextBox With {.Name = "実施年月", .Location = New Point(220, 12), .Size = New Size(80, 19), .ReadOnly = True}
        Me.Controls.Add(New Label With {.Text = "整理番号", .Location = New Point(20, 15), .AutoSize = True})
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(New Label With {.Text = "実施年月", .Location = New Point(160, 15), .AutoSize = True})
        Me.Controls.Add(Me.実施年月)
        Dim x As Integer = 20
        For j As Integer = 0 To 明細項目.GetUpperBound(0)
            Dim w As Integer = CInt(明細項目(j, 2))
            Me.Controls.Add(New Label With {.Text = 明細項目(j, 1), .Location = New Point(x, 50), .AutoSize = True})
            For i As Integer = 1 To 4
                Dim txt As New TextBox With {.Name = "txt" & 明細項目(j, 0) & i, .Location = New Point(x, 44 + i * 27), .Size = New Size(w, 19), .TabIndex = i * 20 + j}
                If j >= 2 Then
                    txt.TextAlign = HorizontalAlignment.Right
                End If
                入力欄.Add(明細項目(j, 0) & i, txt)
                If j >= 2 And j <= 4 Then AddHandler txt.TextChanged, AddressOf 金額を計算
                Me.Controls.Add(txt)
            Next
            x += w + 6
        Next
        For k As Integer = 0 To 合計項目.GetUpperBound(0)
            Dim y As Integer = 190 + k * 27
            Me.Controls.Add(New Label With {.Text = 合計項目(k, 1), .Location = New Point(20, y + 3), .AutoSize = True})
            Dim txt As New TextBox With {.Name = "txt" & 合計項目(k, 0), .Location = New Point(150, y), .Size = New Size(90, 19), .TextAlign = HorizontalAlignment.Right, .TabIndex = 100 + k}
            入力欄.Add(合計項目(k, 0), txt)
            Me.Controls.Add(txt)
        Next
        Me.btn戻る = New Button With {.Name = "btn戻る", .Text = "戻る", .Location = New Point(x - 86, 190 + (合計項目.GetUpperBound(0) + 1) * 27 - 30), .Size = New Size(80, 30), .TabIndex = 110, .UseVisualStyleBackColor = True}
        Me.Controls.Add(Me.btn戻る)
        Me.AutoScaleDimensions = New SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(x + 14, Me.btn戻る.Bottom + 12)
        Me.MaximizeBox = False
        Me.Name = "特定入所者介護サービス費"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "特定入所者介護サービス費"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Works each line with a 費用単価 out as its 費用単価, 負担限度額 and 日数 are typed: 費用額 = 費用単価 ×
    ''' 日数, 利用者負担額 = 負担限度額 × 日数, 保険分 = the difference; and the totals 費用額合計, 保険分請求額
    ''' and 利用者負担額合計 of the four lines.
    ''' </summary>
    Private Sub 金額を計算(ByVal sender As Object, ByVal e As EventArgs)
        Dim 費用額合計, 保険分請求額, 利用者負担額合計 As Double
        For i As Integer = 1 To 4
            If 入力欄("費用単価" & i).Text <> "" Then
                入力欄("費用額" & i).Text = CStr(Val(入力欄("費用単価" & i).Text) * Val(入力欄("日数" & i).Text))
                入力欄("利用者負担額" & i).Text = CStr(Val(入力欄("負担限度額" & i).Text) * Val(入力欄("日数" & i).Text))
                入力欄("保険分" & i).Text = CStr(Val(入力欄("費用額" & i).Text) - Val(入力欄("利用者負担額" & i).Text))
            End If
            費用額合計 += Val(入力欄("費用額" & i).Text)
            保険分請求額 += Val(入力欄("保険分" & i).Text)
            利用者負担額合計 += Val(入力欄("利用者負担額" & i).Text)
        Next
        入力欄("費用額合計").Text = CStr(費用額合計)
        入力欄("保険分請求額").Text = CStr(保険分請求額)
        入力欄("利用者負担額合計").Text = CStr(利用者負担額合計)
    End Sub

    Private Sub 特定入所者介護サービス費_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If 利用者登録.Visible = True Then
            整理番号.Text = 利用者登録.txt整理番号.Text
            実施年月.Text = 利用者登録.cbo実施年月.Text
        End If

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号=? AND 実施年月=?", cn)
        da.SelectCommand.Parameters.AddWithValue("?", Val(整理番号.Text))
        da.SelectCommand.Parameters.AddWithValue("?", 実施年月.Text)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            For Each 列 As String In 入力欄.Keys
                入力欄(列).Text = dt(0)(列).ToString
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves into every 介護記録マスタ row of the recipient and month. サービスコード and サービス内容 are text, the
    ''' other items numbers (a blank box is 0). When the month has no row yet, one is added with only
    ''' these items, so they read back.
    ''' </summary>
    Private Sub btn戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn戻る.Click
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim cmd As OleDbCommand = cn.CreateCommand
                cn.Open()
                Dim 列一覧 As String = ""
                Dim 値 As String = ""
                For Each 列 As String In 入力欄.Keys
                    列一覧 &= ", " & 列
                    値 &= ", ?"
                    If 列 Like "サービスコード#" Or 列 Like "サービス内容#" Then
                        cmd.Parameters.AddWithValue("?", 入力欄(列).Text)
                    Else
                        cmd.Parameters.AddWithValue("?", Val(入力欄(列).Text))
                    End If
                Next
                cmd.Parameters.AddWithValue("?", Val(整理番号.Text))
                cmd.Parameters.AddWithValue("?", 実施年月.Text)
                cmd.CommandText = "UPDATE 介護記録マスタ SET " & 列一覧.Substring(2).Replace(",", "=?,") & "=? WHERE 整理番号=? AND 実施年月=?"
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO 介護記録マスタ (" & 列一覧.Substring(2) & ", 整理番号, 実施年月) VALUES (" & 値.Substring(2) & ", ?, ?)"
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Exit Sub
            End Try
        End Using
        Me.Close()
    End Sub

End Class
