' Builds the one 様式第一 row per 整理番号 for the recipient shown on 提供サービス_実績フォロー, in three steps. 様式第一1
' adds the row with the office details from 利用者登録 if it is missing. 様式第一2 sums the month's 介護記録サブ
' lines into the insurance-claim columns. 様式第一3 reads those columns back and splits the 居宅サービス
' cost among up to three public expenses. The later two steps only UPDATE by 整理番号, so they change
' nothing until 様式第一1 has added the row. 様式第一3 subtracts its total from whatever 利用者負担 values are
' stored, so it expects them as 様式第一2 left them.
Imports System.Data.OleDb

''' <summary>
''' Fills 様式第一 (介護給付費請求書) for the recipient on 提供サービス_実績フォロー, as 介護給付費請求書作成 reads it: one
''' row per 整理番号, holding the claiming office, the month and the month's claim totals.
''' </summary>
Module 様式第一保存

    ''' <summary>
    ''' Adds the recipient's 様式第一 row, with the claiming office from 利用者登録, when there is none yet.
    ''' </summary>
    Public Sub 様式第一1()
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim rw001 As 介護給付費請求業務_H27FYTrialDataSet.様式第一Row
        Dim frm As 利用者登録

        ' 整理番号 is passed through Val and inlined as a number literal, so non-numeric text becomes
        ' 0. This connection is never opened here; Fill opens and closes it.
        Dim da001 As New OleDbDataAdapter("SELECT 様式第一.* FROM 様式第一 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        Dim ds001 As New DataTable
        da001.Fill(ds001)

        ' An existing row is left untouched here. 様式第一2 later refreshes its month and office
        ' columns.
        If ds001.Rows.Count = 0 Then
            ' Naming the form type gives its default instance. The row is staged in that form's
            ' typed dataset and saved through its table adapter.
            frm = 利用者登録
            ' New様式第一Row only creates a detached row with the table's schema. It reaches the
            ' database only through the Add and Update below.
            rw001 = frm.介護給付費請求業務_H27FYTrialDataSet.様式第一.New様式第一Row
            Try
                rw001.整理番号 = Val(提供サービス_実績フォロー.txt整理番号.Text)
                rw001.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
                rw001.事業者番号 = frm.居宅サービス業者番号.Text
                rw001.請求事業所名称 = frm.居宅サービス業者事業所名.Text
                rw001.請求事業所郵便番号 = frm.郵便番号.Text
                rw001.請求事業所所在地 = frm.居宅サービス業者事業所所在地.Text
                rw001.請求事業所連絡先 = frm.居宅サービス業者事業所連絡先.Text

                frm.介護給付費請求業務_H27FYTrialDataSet.様式第一.Add様式第一Row(rw001)
                ' Update sends every pending change in the form's 様式第一 table, not only this row.
                frm.様式第一TableAdapter.Update(frm.介護給付費請求業務_H27FYTrialDataSet.様式第一)
            Catch ex_err As Exception
                ' The form's caption is the message title. The routine then returns without
                ' clearing frm. If an assignment failed, the row was never added to the table.
                MsgBox(ex_err.Message, , frm.Text)
                Exit Sub
            End Try
            frm = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The 保険請求 part, from the month's service lines of 介護記録サブ: each line's units (実績計 × 合成単位数)
    ''' cost units × the unit price of its service type. Lines of 居宅介護支援 / 介護予防支援 (codes 43*, 46*)
    ''' are claimed in full from the insurance; the others at 保険給付率 %, the rest being the recipient's.
    ''' Also brings the row's month and office up to date.
    ''' </summary>
    Public Sub 様式第一2()
        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' This is a percent as typed, such as 90. 様式第一3 uses the same box as its starting rate.
        Dim 給付率 As Double = Val(利用者登録.txt保険給付率.Text)
        Dim 単位, 費用, 居宅単位, 居宅費用, 居宅保険, 支援単位, 支援費用 As Long

        Dim da1 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 介護記録サブ " &
                        "WHERE 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt1 As New DataTable
        da1.Fill(Dt1)

        For i = 0 To Dt1.Rows.Count - 1
            ' Lines with an empty サービスコード are skipped; a DBNull cell's ToString also gives "".
            If Dt1(i)("サービスコード").ToString <> "" Then
                単位 = Int(Val(Dt1(i)("実績計").ToString) * Val(Dt1(i)("合成単位数").ToString))
                費用 = Int(単位 * サービス提供票保存.単位数単価(Left(Dt1(i)("サービスコード").ToString, 2)))
                ' For example, 実績計 4 × 合成単位数 250 gives 1000 units. At the price returned by
                ' サービス提供票保存.単位数単価 for the code's first two characters, say 10.9, the cost is
                ' 10900. At 90 % the insurance share is Int(9810) = 9810. Both products are
                ' truncated per line before summing, so the totals can be lower than truncating
                ' the summed amounts.
                If Dt1(i)("サービスコード").ToString Like "43*" Or Dt1(i)("サービスコード").ToString Like "46*" Then
                    支援単位 += 単位
                    支援費用 += 費用
                Else
                    居宅単位 += 単位
                    居宅費用 += 費用
                    居宅保険 += Int(費用 * 給付率 / 100)
                End If
            End If
        Next

        ' The update uses its own connection, opened just before the command runs and disposed in
        ' Finally.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Try
            Dim cmd As OleDbCommand = cn.CreateCommand()
            cn.Open()
            ' OLE DB parameters are positional. The AddWithValue calls below must keep the order
            ' of the "?" marks, ending with 整理番号 for the WHERE.
            cmd.CommandText = "UPDATE 様式第一 SET 実施年月=?, 事業者番号=?, 請求事業所名称=?, 請求事業所郵便番号=?, 請求事業所所在地=?, 請求事業所連絡先=?, " &
                              "居宅サービス施設サービス件数=?, 居宅サービス施設サービス単位数=?, 居宅サービス施設サービス費用合計=?, " &
                              "居宅サービス施設サービス保険請求額=?, 居宅サービス施設サービス公費請求額=?, 居宅サービス施設サービス利用者負担=?, " &
                              "居宅介護支援件数=?, 居宅介護支援単位数=?, 居宅介護支援費用合計=?, 居宅介護支援保険請求額=?, 居宅介護支援公費請求額=?, 居宅介護支援利用者負担=?, " &
                              "保険請求件数合計=?, 保険請求単位数合計=?, 保険請求費用合計=?, 保険請求保険請求額合計=?, 保険請求公費請求額合計=?, 保険請求利用者負担合計=? " &
                              "WHERE 整理番号=?"
            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            cmd.Parameters.AddWithValue("@事業者番号", 利用者登録.居宅サービス業者番号.Text)
            cmd.Parameters.AddWithValue("@請求事業所名称", 利用者登録.居宅サービス業者事業所名.Text)
            cmd.Parameters.AddWithValue("@請求事業所郵便番号", 利用者登録.郵便番号.Text)
            cmd.Parameters.AddWithValue("@請求事業所所在地", 利用者登録.居宅サービス業者事業所所在地.Text)
            cmd.Parameters.AddWithValue("@請求事業所連絡先", 利用者登録.居宅サービス業者事業所連絡先.Text)
            ' 件数 counts the category once when it has any units, whatever the number of lines.
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス件数", IIf(居宅単位 > 0, 1, 0))
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス単位数", 居宅単位)
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス費用合計", 居宅費用)
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス保険請求額", 居宅保険)
            ' Public-expense columns are zeroed here; 様式第一3 fills them afterwards.
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス公費請求額", 0)
            ' This is what the insurance leaves, e.g. 10900 − 9810 = 1090.
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス利用者負担", 居宅費用 - 居宅保険)
            cmd.Parameters.AddWithValue("@居宅介護支援件数", IIf(支援単位 > 0, 1, 0))
            cmd.Parameters.AddWithValue("@居宅介護支援単位数", 支援単位)
            cmd.Parameters.AddWithValue("@居宅介護支援費用合計", 支援費用)
            ' 居宅介護支援 is claimed in full, so its 利用者負担 is 0.
            cmd.Parameters.AddWithValue("@居宅介護支援保険請求額", 支援費用)
            cmd.Parameters.AddWithValue("@居宅介護支援公費請求額", 0)
            cmd.Parameters.AddWithValue("@居宅介護支援利用者負担", 0)
            ' This is 2 when both categories have units, e.g. 1 + 1.
            cmd.Parameters.AddWithValue("@保険請求件数合計", IIf(居宅単位 > 0, 1, 0) + IIf(支援単位 > 0, 1, 0))
            cmd.Parameters.AddWithValue("@保険請求単位数合計", 居宅単位 + 支援単位)
            cmd.Parameters.AddWithValue("@保険請求費用合計", 居宅費用 + 支援費用)
            ' Only the 居宅 part carries a recipient share; 支援 adds its whole cost to the insurance
            ' total.
            cmd.Parameters.AddWithValue("@保険請求保険請求額合計", 居宅保険 + 支援費用)
            cmd.Parameters.AddWithValue("@保険請求公費請求額合計", 0)
            cmd.Parameters.AddWithValue("@保険請求利用者負担合計", 居宅費用 - 居宅保険)
            cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            ' If 様式第一1 has not added the row, this updates no rows and raises no error.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The single UPDATE either applies or not, so a failure leaves the row as it was.
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The 公費請求 part. Each public expense on 利用者登録 (負担者番号 1 to 3, in order) pays the share of the
    ''' 居宅サービス cost between the rate before it (保険給付率 first) and its own 給付率. Its row is the one of
    ''' its 法別番号 (the first two digits of the 負担者番号); what it pays leaves the recipient's share.
    ''' </summary>
    Public Sub 様式第一3()
        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Starts at the insurance rate and rises to each applied public expense's rate. Each later
        ' expense pays only the gap above it.
        Dim 前の率 As Double = Val(利用者登録.txt保険給付率.Text)
        Dim 公費, 公費計 As Long
        Dim 列 As String

        Dim da1 As New OleDbDataAdapter("SELECT 様式第一.* FROM 様式第一 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        Dim Dt1 As New DataTable
        da1.Fill(Dt1)
        ' Without the row from 様式第一1 there is nothing to split.
        If Dt1.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Index 0 to 2 stands for 公費1 to 公費3, and the loop below keeps that order.
        Dim 負担者番号() As String = {利用者登録.txt公費1負担者番号.Text, 利用者登録.txt公費2負担者番号.Text, 利用者登録.txt公費3負担者番号.Text}
        Dim 給付率() As Double = {Val(利用者登録.txt公費1給付率.Text), Val(利用者登録.txt公費2給付率.Text), Val(利用者登録.txt公費3給付率.Text)}
        ' 利用者登録 shows a rate of 100 % as 1 (保存.保存1 stores the box × 100).
        For n = 0 To 2
            If 給付率(n) <= 1 Then 給付率(n) = 給付率(n) * 100
        Next
        ' These are the values 様式第一2 stored; the split is applied to them.
        Dim 件数 As Long = Val(Dt1(0)("居宅サービス施設サービス件数").ToString)
        Dim 単位 As Long = Val(Dt1(0)("居宅サービス施設サービス単位数").ToString)
        Dim 費用 As Long = Val(Dt1(0)("居宅サービス施設サービス費用合計").ToString)

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Try
            Dim cmd As OleDbCommand = cn.CreateCommand()
            cn.Open()

            For n = 0 To 2
                ' The first two digits pick the column prefix. An empty or unlisted number gives
                ' "" and is skipped.
                Select Case Left(負担者番号(n), 2)
                    Case "12" : 列 = "生保居宅施設サービス"
                    Case "10" : 列 = "感染症"
                    Case "21" : 列 = "障自通院医療"
                    Case "15" : 列 = "障自更正医療"
                    Case "19" : 列 = "原爆一般"
                    Case "51" : 列 = "特定疾患"
                    Case "81" : 列 = "被爆者助成"
                    Case "86" : 列 = "被爆体験者"
                    Case "87" : 列 = "有機ヒ素緊急措置"
                    Case "88" : 列 = "水俣病総合対策メチル水銀"
                    Case "66" : 列 = "石綿救済措置"
                    Case "58" : 列 = "障害者支援措置"
                    Case "25" : 列 = "中国残留邦人等"
                    Case Else : 列 = ""
                End Select

                ' For example, with 保険 90 and 公費1 at 100, Int(10900 × 10 / 100) = 1090. A second
                ' expense at 100 is then skipped, because 100 is not above 100.
                If 列 <> "" And 給付率(n) > 前の率 Then
                    公費 = Int(費用 * (給付率(n) - 前の率) / 100)
                    ' Column names are built as prefix + suffix, so each 列 value must match a real
                    ' column prefix of 様式第一.
                    cmd.CommandText = "UPDATE 様式第一 SET " & 列 & "件数=?, " & 列 & "単位数=?, " & 列 & "費用合計=?, " & 列 & "公費請求額=? WHERE 整理番号=?"
                    cmd.Parameters.AddWithValue("@件数", 件数)
                    cmd.Parameters.AddWithValue("@単位数", 単位)
                    cmd.Parameters.AddWithValue("@費用合計", 費用)
                    cmd.Parameters.AddWithValue("@公費請求額", 公費)
                    cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cmd.ExecuteNonQuery()
                    ' The same command is reused in the loop. Clearing keeps the next query's
                    ' parameters from shifting position.
                    cmd.Parameters.Clear()
                    公費計 += 公費
                    前の率 = 給付率(n)
                End If

                ' 生活保護 also lists the care plan of a 生保 recipient (insurance pays it in full).
                If 列 = "生保居宅施設サービス" And Val(Dt1(0)("居宅介護支援件数").ToString) > 0 Then
                    ' The 公費請求額 of the care plan is written as a literal 0.
                    cmd.CommandText = "UPDATE 様式第一 SET 生保居宅介護支援件数=?, 生保居宅介護支援単位数=?, 生保居宅介護支援費用合計=?, 生保居宅介護支援公費請求額=0 WHERE 整理番号=?"
                    cmd.Parameters.AddWithValue("@件数", Val(Dt1(0)("居宅介護支援件数").ToString))
                    cmd.Parameters.AddWithValue("@単位数", Val(Dt1(0)("居宅介護支援単位数").ToString))
                    cmd.Parameters.AddWithValue("@費用合計", Val(Dt1(0)("居宅介護支援費用合計").ToString))
                    cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                End If
            Next

            ' Runs once after the loop, even when no expense applied; then 公費計 is 0 and the shares
            ' stay as stored.
            cmd.CommandText = "UPDATE 様式第一 SET 公費請求公費請求額合計=?, 居宅サービス施設サービス公費請求額=?, 居宅サービス施設サービス利用者負担=?, " &
                              "保険請求公費請求額合計=?, 保険請求利用者負担合計=? WHERE 整理番号=?"
            cmd.Parameters.AddWithValue("@公費請求公費請求額合計", 公費計)
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス公費請求額", 公費計)
            ' The 公費 amount leaves the recipient's share, e.g. 1090 − 1090 = 0.
            cmd.Parameters.AddWithValue("@居宅サービス施設サービス利用者負担", Val(Dt1(0)("居宅サービス施設サービス利用者負担").ToString) - 公費計)
            cmd.Parameters.AddWithValue("@保険請求公費請求額合計", 公費計)
            cmd.Parameters.AddWithValue("@保険請求利用者負担合計", Val(Dt1(0)("保険請求利用者負担合計").ToString) - 公費計)
            cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try

    End Sub

End Module
