Imports System.Data.OleDb

''' <summary>
''' Emergency facility treatment (緊急時施設療養) for the recipient and month on 利用者登録: up to three
''' diagnoses with their treatment start dates, visits (往診/通院) and the treatment points. They are
''' kept in that recipient's 介護記録マスタ rows of the month, where the 様式第四/第九 builders and the
''' 様式第九 明細書 read them (and 緊急時施設療養情報保存 takes them on from 様式第四/第九).
''' </summary>
Public Class 緊急時施設診療費
    Inherits System.Windows.Forms.Form

    ''' <summary>介護記録マスタ column, caption, and whether it holds a number.</summary>
    Private ReadOnly 項目 As String(,) = {
        {"緊急時傷病名1", "緊急時傷病名①", ""}, {"緊急時傷病名2", "緊急時傷病名②", ""}, {"緊急時傷病名3", "緊急時傷病名③", ""},
        {"緊急時治療開始月日1", "緊急時治療開始年月日①", ""}, {"緊急時治療開始月日2", "緊急時治療開始年月日②", ""}, {"緊急時治療開始月日3", "緊急時治療開始年月日③", ""},
        {"往診日数", "往診日数", "数"}, {"医療機関名往診", "往診医療機関名", ""},
        {"通院日数", "通院日数", "数"}, {"医療機関名通院", "通院医療機関名", ""},
        {"リハビリテーション", "リハビリテーション（点数）", "数"}, {"処置", "処置（点数）", "数"}, {"手術", "手術（点数）", "数"},
        {"麻酔", "麻酔（点数）", "数"}, {"放射線治療", "放射線治療（点数）", "数"}, {"摘要", "摘要", ""}}

    Private 入力欄 As New List(Of TextBox)
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents 実施年月 As System.Windows.Forms.TextBox
    Friend WithEvents btn戻る As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>整理番号 and 実施年月 at the top, one captioned box per item below, 戻る at the bottom.</summary>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.整理番号 = New TextBox With {.Name = "整理番号", .Location = New Point(190, 12), .Size = New Size(60, 19), .ReadOnly = True}
        Me.実施年月 = New TextBox With {.Name = "実施年月", .Location = New Point(330, 12), .Size = New Size(80, 19), .ReadOnly = True}
        Me.Controls.Add(New Label With {.Text = "整理番号", .Location = New Point(20, 15), .AutoSize = True})
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(New Label With {.Text = "実施年月", .Location = New Point(270, 15), .AutoSize = True})
        Me.Controls.Add(Me.実施年月)
        For i As Integer = 0 To 項目.GetUpperBound(0)
            Dim y As Integer = 50 + i * 27
            Me.Controls.Add(New Label With {.Text = 項目(i, 1), .Location = New Point(20, y + 3), .AutoSize = True})
            Dim txt As New TextBox With {.Name = "txt" & 項目(i, 0), .Location = New Point(190, y), .TabIndex = i}
            If 項目(i, 2) = "数" Then
                txt.Size = New Size(80, 19)
                txt.TextAlign = HorizontalAlignment.Right
            Else
                txt.Size = New Size(320, 19)
            End If
            入力欄.Add(txt)
            Me.Controls.Add(txt)
        Next
        Me.btn戻る = New Button With {.Name = "btn戻る", .Text = "戻る", .Location = New Point(430, 50 + (項目.GetUpperBound(0) + 1) * 27 + 8), .Size = New Size(80, 30), .UseVisualStyleBackColor = True}
        Me.Controls.Add(Me.btn戻る)
        Me.AutoScaleDimensions = New SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(530, Me.btn戻る.Bottom + 12)
        Me.MaximizeBox = False
        Me.Name = "緊急時施設診療費"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "緊急時施設診療費"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub 緊急時施設診療費_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            For i As Integer = 0 To 項目.GetUpperBound(0)
                入力欄(i).Text = dt(0)(項目(i, 0)).ToString
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves into every 介護記録マスタ row of the recipient and month and marks them 緊急時診療有. When the
    ''' month has no row yet, one is added with only these items, so they read back.
    ''' </summary>
    Private Sub btn戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn戻る.Click
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim cmd As OleDbCommand = cn.CreateCommand
                cn.Open()
                Dim 列 As String = ""
                Dim 値 As String = ""
                cmd.Parameters.AddWithValue("?", True)
                cmd.Parameters.AddWithValue("?", False)
                For i As Integer = 0 To 項目.GetUpperBound(0)
                    列 &= ", " & 項目(i, 0) & "=?"
                    値 &= ", ?"
                    If 項目(i, 2) = "数" Then
                        cmd.Parameters.AddWithValue("?", Val(入力欄(i).Text))
                    Else
                        cmd.Parameters.AddWithValue("?", 入力欄(i).Text)
                    End If
                Next
                cmd.Parameters.AddWithValue("?", Val(整理番号.Text))
                cmd.Parameters.AddWithValue("?", 実施年月.Text)
                cmd.CommandText = "UPDATE 介護記録マスタ SET 緊急時診療有=?, 緊急時診療無=?" & 列 & " WHERE 整理番号=? AND 実施年月=?"
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO 介護記録マスタ (緊急時診療有, 緊急時診療無, " & 列.Substring(2).Replace("=?", "") &
                                      ", 整理番号, 実施年月) VALUES (?, ?" & 値 & ", ?, ?)"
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
