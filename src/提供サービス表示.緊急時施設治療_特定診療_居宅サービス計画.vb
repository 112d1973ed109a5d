' Three procedures each load the record whose 整理番号 is typed in 提供サービス_実績フォロー from the Access
' database and select the matching option buttons on 利用者登録. They share no state and can be called
' in any order.
Imports System.Data.OleDb
Partial Module 提供サービス表示

    Public Sub 緊急時施設治療()
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Val reduces the text to a number, so text that is not numeric becomes 0, and only the
        ' first returned row is read.
        Dim adp As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        Dim tbl As New DataTable
        ' Fill opens and closes the still-closed connection by itself.
        adp.Fill(tbl)
        If tbl.Rows.Count > 0 Then
            ' The two flags are tested separately, so if neither is True the buttons keep whatever
            ' they showed before.
            If tbl(0)("緊急時診療有") = True Then
                利用者登録.opt緊急時施設治療有.Checked = True
            End If
            If tbl(0)("緊急時診療無") = True Then
                利用者登録.opt緊急時施設治療無.Checked = True
            End If
        End If
    End Sub

    Public Sub 特定診療()
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim adp As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        Dim tbl As New DataTable
        adp.Fill(tbl)
        If tbl.Rows.Count > 0 Then
            If tbl(0)("特定診療有") = True Then
                利用者登録.opt特定診療有.Checked = True
            End If
            If tbl(0)("特定診療無") = True Then
                利用者登録.opt特定診療無.Checked = True
            End If
        End If
    End Sub
    Public Sub 居宅サービス計画()
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim adp As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        Dim tbl As New DataTable
        adp.Fill(tbl)
        If tbl.Rows.Count > 0 Then
            ' Values other than 1, 2 or 3 leave all three buttons unchanged.
            Select Case tbl(0)("居宅サービス計画")
                Case 1
                    利用者登録.opt居宅介護支援事業所作成.Checked = True
                Case 2
                    利用者登録.opt自己作成.Checked = True
                Case 3
                    利用者登録.opt介護予防支援事業所作成.Checked = True
            End Select
        End If
    End Sub
End Module
