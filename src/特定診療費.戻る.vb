Imports System.Data.OleDb

Partial Public Class 特定診療費

    ''' <summary>The month of the lines, taken in Load with 整理番号 from the form that number comes from.</summary>
    Private 実施年月 As String

    ''' <summary>
    ''' Writes the five treatment lines into the recipient's 介護記録マスタ rows of the month (整理番号 and
    ''' 実施年月), where Load and the 様式第五/様式第十 builders read them, marks those rows 特定診療有, then
    ''' closes. A line is kept as its 識別番号, 回数 and 摘要 (its 内容 and 単位数 are the 識別番号's in
    ''' 特定診療費). When the month has no row yet, one is added with only these items, so they read back.
    ''' </summary>
    Private Sub cmd戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd戻る.Click
        Dim 識別番号欄() As TextBox = {識別番号1, 識別番号2, 識別番号3, 識別番号4, 識別番号5}
        Dim 回数欄() As TextBox = {回数1, 回数2, 回数3, 回数4, 回数5}
        Dim 摘要欄() As TextBox = {摘要1, 摘要2, 摘要3, 摘要4, 摘要5}

        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim cmd As OleDbCommand = cn.CreateCommand
                cn.Open()
                Dim 列 As String = "特定診療有, 特定診療無, 特定診療傷病名"
                Dim 値 As String = "?, ?, ?"
                cmd.Parameters.AddWithValue("?", True)
                cmd.Parameters.AddWithValue("?", False)
                cmd.Parameters.AddWithValue("?", txt傷病名.Text)
                For i As Integer = 0 To 4
                    Dim n As String = CStr(i + 1)
                    列 &= ", 識別番号" & n & ", 回数" & n & ", 摘要" & n
                    値 &= ", ?, ?, ?"
                    cmd.Parameters.AddWithValue("?", 識別番号欄(i).Text)
                    cmd.Parameters.AddWithValue("?", Val(回数欄(i).Text))
                    cmd.Parameters.AddWithValue("?", 摘要欄(i).Text)
                Next
                cmd.Parameters.AddWithValue("?", Val(整理番号.Text))
                cmd.Parameters.AddWithValue("?", 実施年月)
                cmd.CommandText = "UPDATE 介護記録マスタ SET " & 列.Replace(",", "=?,") & "=? WHERE 整理番号=? AND 実施年月=?"
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO 介護記録マスタ (" & 列 & ", 整理番号, 実施年月) VALUES (" & 値 & ", ?, ?)"
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Exit Sub
            End Try
        End Using

        Me.Close()
    End Sub

    ''' <summary>
    ''' The recipient's 特定診療 lines of the month as 戻る keeps them in 介護記録マスタ, under the names of the
    ''' 様式第五/様式第十 columns (傷病名, 識別番号1–5, 内容1–5, 単位数1–5, 回数1–5, 摘要1–5), with 内容 and 単位数
    ''' of each 識別番号 from 特定診療費. No row when the month has none.
    ''' </summary>
    Friend Shared Function 特定診療の行(ByVal 番号 As String, ByVal 年月 As String) As DataTable
        Dim sql As String = "SELECT 特定診療傷病名 AS 傷病名"
        For k As Integer = 1 To 5
            sql &= ", 識別番号" & k & ", 回数" & k & ", 摘要" & k &
                   ", (SELECT 特定診療費の内容 FROM 特定診療費 WHERE 特定診療費.識別番号 = 介護記録マスタ.識別番号" & k & ") AS 内容" & k &
                   ", (SELECT 単位数 FROM 特定診療費 WHERE 特定診療費.識別番号 = 介護記録マスタ.識別番号" & k & ") AS 単位数" & k
        Next
        Dim da As New OleDbDataAdapter(sql & " FROM 介護記録マスタ WHERE 整理番号=? AND 実施年月=?",
                                       New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"))
        da.SelectCommand.Parameters.AddWithValue("?", Val(番号))
        da.SelectCommand.Parameters.AddWithValue("?", 年月)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

End Class
