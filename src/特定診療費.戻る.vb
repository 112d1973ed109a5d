Imports System.Data.OleDb

Partial Public Class 特定診療費

    ''' <summary>
    ''' Writes the five treatment lines back to the 明細書 table that Load reads them from (様式第五 for
    ''' 短期入所療養介護(医療施設等), 様式第十 for 介護老人療養施設), keyed by 整理番号 as Load reads it, then
    ''' closes. 公費回数 and 公費分単位数 go to the first public expense's columns (公費回数11–15,
    ''' 公費分単位数11–15), since they are worked out with 公費日数の割合1. For any other care type nothing
    ''' reads these lines, and the form only closes.
    ''' </summary>
    Private Sub cmd戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd戻る.Click
        Dim 様式 As String = ""
        If 利用者登録.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Then
            様式 = "様式第五"
        End If
        If 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then
            様式 = "様式第十"
        End If

        If 様式 <> "" Then
            Dim 識別番号欄() As TextBox = {識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5}
            Dim 内容欄() As TextBox = {内容1, 内容2, 内容3, 内容4, 内容5}
            Dim 単位数欄() As TextBox = {単位数1, 単位数2, 単位数3, 単位数4, 単位数5}
            Dim 回数欄() As TextBox = {回数1, 回数2, 回数3, 回数4, 回数5}
            Dim 保険分単位数欄() As TextBox = {保険分単位数1, 保険分単位数2, 保険分単位数3, 保険分単位数4, 保険分単位数5}
            Dim 公費回数欄() As TextBox = {公費回数1, 公費回数2, 公費回数3, 公費回数4, 公費回数5}
            Dim 公費分単位数欄() As TextBox = {公費分単位数1, 公費分単位数2, 公費分単位数3, 公費分単位数4, 公費分単位数5}
            Dim 摘要欄() As TextBox = {摘要1, 摘要2, 摘要3, 摘要4, 摘要5}

            Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim cmd As OleDbCommand = cn.CreateCommand
                    cn.Open()
                    Dim sql As String = "UPDATE " & 様式 & " SET 傷病名=?"
                    cmd.Parameters.AddWithValue("?", txt傷病名.Text)
                    For i As Integer = 0 To 4
                        Dim n As String = CStr(i + 1)
                        sql &= ", 識別番号" & n & "=?, 内容" & n & "=?, 単位数" & n & "=?, 回数" & n & "=?, 保険分単位数" & n & "=?, " &
                               "公費回数1" & n & "=?, 公費分単位数1" & n & "=?, 摘要" & n & "=?"
                        cmd.Parameters.AddWithValue("?", 識別番号欄(i).Text)
                        cmd.Parameters.AddWithValue("?", 内容欄(i).Text)
                        cmd.Parameters.AddWithValue("?", Val(単位数欄(i).Text))
                        cmd.Parameters.AddWithValue("?", Val(回数欄(i).Text))
                        cmd.Parameters.AddWithValue("?", Val(保険分単位数欄(i).Text))
                        cmd.Parameters.AddWithValue("?", Val(公費回数欄(i).Text))
                        cmd.Parameters.AddWithValue("?", Val(公費分単位数欄(i).Text))
                        cmd.Parameters.AddWithValue("?", 摘要欄(i).Text)
                    Next
                    sql &= ", 保険分単位数合計=?, 公費分単位数合計=? WHERE 整理番号=?"
                    cmd.Parameters.AddWithValue("?", Val(保険分単位数合計.Text))
                    cmd.Parameters.AddWithValue("?", 公費分単位数合計.Text)
                    cmd.Parameters.AddWithValue("?", Val(整理番号.Text))
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            End Using
        End If

        Me.Close()
    End Sub

End Class
