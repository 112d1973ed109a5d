' Gates access to the LoginSeikyu form behind a remittance confirmation number, kept in the
' Password column of zstblPreLoadForms in a local Access database. On load, the stored value fills
' the text box, and LoginSeikyu opens at once if that value begins with "K592". Pressing Enter in
' the box, or clicking OK while the table is empty, saves the typed value through the typed
' dataset's table adapter. OK then checks the prefix; on a mismatch it clears the box and deletes
' every row, so the next load starts blank.
Imports System.Data.OleDb

Public Class インストールパスワード

    Private Sub インストールパスワード_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ZstblPreloadFormsTableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms)

        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT Password FROM zstblPreLoadForms", con)
        Dim dt As New DataTable

        da.Fill(dt)

        ' Only the first row is read; an empty table leaves the box blank and LoginSeikyu
        ' unopened.
        If dt.Rows.Count > 0 Then
            txtPassword.Text = dt(0)("Password").ToString
            ' Like with "K592*" is a prefix match: "K592" and "K5920" pass, "K59" fails.
            If dt(0)("Password").ToString Like "K592*" Then
                LoginSeikyu.Show()
            End If
        End If
        ' This runs whether or not the form was shown.
        LoginSeikyu.TopMost = True
    End Sub

    Private Sub cmdok_Click(sender As Object, e As EventArgs) Handles cmdok.Click

        Dim com As New OleDbCommand()

        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM zstblPreLoadForms", con)
        Dim dt As New DataTable

        da.Fill(dt)

        ' The typed value is saved only when no row exists yet, so a row stored earlier by
        ' pressing Enter makes this step do nothing.
        If dt.Rows.Count = 0 Then
            Try
                Dim nr As 介護給付費請求業務_H27FYTrialDataSet.zstblPreloadFormsRow
                'DataSet にデータ行を追加
                nr = Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms.NewzstblPreloadFormsRow
                nr.Password = txtPassword.Text
                Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms.AddzstblPreloadFormsRow(nr)

                'DataSet の内容をＤＢへ反映
                Me.ZstblPreloadFormsTableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms)

            Catch ex As Exception
                MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)

            End Try

        End If

        ' This empty check runs after the possible save above.
        If txtPassword.Text = "" Then
            MsgBox("送金確認番号を入力してください。", , "送金確認")
            Return
        End If

        If txtPassword.Text Like "K592*" Then
            Me.Hide()
            LoginSeikyu.Show()
            LoginSeikyu.TopMost = True
        Else
            MsgBox("送金確認番号が間違っています。再度入力してください。", , "送金確認")
            ' Deleting all rows means the next load finds nothing and does not open LoginSeikyu.
            con.Open()
            txtPassword.Text = ""
            com = New OleDbCommand("DELETE FROM zstblPreLoadForms", con)
            com.ExecuteNonQuery()
            Me.TopMost = True
        End If

    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Each Enter press appends another row; Load reads only the first.
        If e.KeyCode = Keys.Enter Then
            Try

                Dim nr As 介護給付費請求業務_H27FYTrialDataSet.zstblPreloadFormsRow
                'DataSet にデータ行を追加
                nr = Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms.NewzstblPreloadFormsRow
                nr.Password = txtPassword.Text
                Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms.AddzstblPreloadFormsRow(nr)

                'DataSet の内容をＤＢへ反映
                Me.ZstblPreloadFormsTableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.zstblPreloadForms)

            Catch ex As Exception
                MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)

            End Try

        End If
    End Sub
End Class
