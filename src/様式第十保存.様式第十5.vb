' Recomputes and saves the totals of one 様式第十 record, the one for the person and month chosen on
' 提供サービス_実績フォロー. It works from the values already stored in that record, the 公費給付 row of the same
' person and month, the rate table 地域区分, the provider's 級地区分 and column 5 of DataGridView2. 様式第十5
' first reads its source tables over cn. Then, only when a 様式第十 row exists, it opens a second
' connection and runs a fixed series of UPDATE statements, each restricted to the chosen 実施年月 and
' 整理番号. Every value taken from 様式第十 comes from dt as filled at the start, so a column written by
' one UPDATE is not seen by later ones within the same call. The 利用者登録 form supplies the rates,
' ratios and checkbox, and its progress bar moves to 66 and 81 along the way.
Imports System.Windows.Forms
Imports System.Data.OleDb
Partial Module 様式第十保存

    Public Sub 様式第十5()

        Dim A1 As String
        Dim A2 As String
        Dim A3 As String
        Dim A4 As String
        ' cn serves every SELECT, including the two issued inside the Try below, while all UPDATEs
        ' go through their own connection ac.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim ds As OleDbDataAdapter
        Dim dt As DataTable

        Dim dsK As OleDbDataAdapter
        Dim dtK As DataTable

        Dim dsL As OleDbDataAdapter
        Dim dtL As DataTable

        Dim dsM As OleDbDataAdapter
        Dim dtM As DataTable

        Dim ds11 As OleDbDataAdapter
        Dim dt11 As DataTable


        If cn.State = ConnectionState.Open Then cn.Close()
        cn.Open()
        ' OleDb binds ? placeholders by position, not by the "@..." names, so parameters must be
        ' added in the order they appear in the SQL: name first, then month.
        A1 = "SELECT 様式第十.* FROM 様式第十 " _
         & "WHERE 氏名 = ? And 実施年月=?"

        ds = New OleDbDataAdapter(A1, cn)
        ds.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        ds.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ds.Fill(dt)

        ' Holds the 公費給付 rows for the same person and month. Whether any exist decides if the 公費
        ' rate, 公費対象単位数合計 and 利用者負担額公費分 updates run, and only the first row is ever read.
        A2 = "SELECT 公費給付.* FROM 公費給付 " _
       & "INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " _
       & "Where 共通項目.氏名 = ? And 公費給付.実施年月=? ORDER BY 共通項目.氏名;"

        dsK = New OleDbDataAdapter(A2, cn)
        dsK.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        dsK.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtK = New DataTable
        dsK.Fill(dtK)

        A3 = "SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?"

        dsL = New OleDbDataAdapter(A3, cn)
        dsL.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        dtL = New DataTable
        dsL.Fill(dtL)

        A4 = "SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '53%' ORDER BY 介護記録マスタ.サービスコード;"

        dsM = New OleDbDataAdapter(A4, cn)
        dsM.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        dtM = New DataTable
        dsM.Fill(dtM)


        Dim A6 As String

        A6 = "SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 " _
       & "FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " _
       & "Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '53%' " _
       & "ORDER BY 介護記録サブ.サービスコード;"

        ds11 = New OleDbDataAdapter(A6, cn)
        ds11.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        dt11 = New DataTable
        ds11.Fill(dt11)


        ' Nothing is written unless a 様式第十 row exists for this name and month. Every stored value
        ' below is read from its first row dt(0), while each UPDATE reaches all rows with the same
        ' month and 整理番号.
        If dt.Rows.Count > 0 Then

            ' Dot-prefixed controls belong to the 利用者登録 form; the 整理番号 and month used in the WHERE
            ' clauses come from 提供サービス_実績フォロー.
            With 利用者登録
                Using ac As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cm As OleDbCommand

                        cm = ac.CreateCommand()
                        ac.Open()
                        ' With 公費給付有 checked, each 公費回数1n is the 公費 day ratio times 回数n, so ratio
                        ' 0.5 and 回数1 = 8 give 公費回数11 = 4. Each 公費分単位数1n is 公費回数1n times 単位数n,
                        ' with 公費回数1n taken from dt, the value stored before this UPDATE. Val
                        ' turns empty or non-numeric text into 0, and 整理番号 is inlined as Val of
                        ' the text box, so non-numeric input matches 整理番号 0.
                        If .opt公費給付有.Checked = True Then
                            cm.CommandText = "UPDATE 様式第十 " _
                                    & "SET 公費回数11 ='" & (.txt公費日数の割合1.Text * IIf(IsDBNull(dt(0).Item("回数1").ToString), 0, Val(dt(0).Item("回数1").ToString))) & "', " _
                                    & "公費回数12 ='" & (.txt公費日数の割合1.Text * IIf(IsDBNull(dt(0).Item("回数2").ToString), 0, Val(dt(0).Item("回数2").ToString))) & "', " _
                                    & "公費回数13 ='" & (.txt公費日数の割合1.Text * IIf(IsDBNull(dt(0).Item("回数3").ToString), 0, Val(dt(0).Item("回数3").ToString))) & "', " _
                                    & "公費回数14 ='" & (.txt公費日数の割合1.Text * IIf(IsDBNull(dt(0).Item("回数4").ToString), 0, Val(dt(0).Item("回数4").ToString))) & "', " _
                                    & "公費回数15 ='" & (.txt公費日数の割合1.Text * IIf(IsDBNull(dt(0).Item("回数5").ToString), 0, Val(dt(0).Item("回数5").ToString))) & "', " _
                                    & "公費分単位数11 ='" & (IIf(IsDBNull(dt(0).Item("公費回数11").ToString), 0, Val(dt(0).Item("公費回数11").ToString)) * (Val(dt(0).Item("単位数1").ToString))) & "', " _
                                    & "公費分単位数12 ='" & (IIf(IsDBNull(dt(0).Item("公費回数12").ToString), 0, Val(dt(0).Item("公費回数12").ToString)) * (Val(dt(0).Item("単位数2").ToString))) & "', " _
                                    & "公費分単位数13 ='" & (IIf(IsDBNull(dt(0).Item("公費回数13").ToString), 0, Val(dt(0).Item("公費回数13").ToString)) * (Val(dt(0).Item("単位数3").ToString))) & "', " _
                                    & "公費分単位数14 ='" & (IIf(IsDBNull(dt(0).Item("公費回数14").ToString), 0, Val(dt(0).Item("公費回数14").ToString)) * (Val(dt(0).Item("単位数4").ToString))) & "', " _
                                    & "公費分単位数15 ='" & (IIf(IsDBNull(dt(0).Item("公費回数15").ToString), 0, Val(dt(0).Item("公費回数15").ToString)) * (Val(dt(0).Item("単位数5").ToString))) & "' " _
                                    & "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The same command object is reused for every statement, so its
                            ' parameters are cleared after each execution and each statement
                            ' carries just the one month value for its single placeholder.
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        ' Every UPDATE filters on 整理番号 and 実施年月, so the 様式第十 rows of other months
                        ' stay as they are.
                        cm.CommandText = "UPDATE 様式第十 " _
                                       & "SET 保険分単位数合計='" & (IIf(IsDBNull(dt(0).Item("保険分単位数1").ToString), 0, Val(dt(0).Item("保険分単位数1").ToString)) + IIf(IsDBNull(dt(0).Item("保険分単位数2").ToString), 0, Val(dt(0).Item("保険分単位数2").ToString)) +
                                                                  IIf(IsDBNull(dt(0).Item("保険分単位数3").ToString), 0, Val(dt(0).Item("保険分単位数3").ToString)) + IIf(IsDBNull(dt(0).Item("保険分単位数4").ToString), 0, Val(dt(0).Item("保険分単位数4").ToString)) +
                                                                  IIf(IsDBNull(dt(0).Item("保険分単位数5").ToString), 0, Val(dt(0).Item("保険分単位数5").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' 公費分単位数合計 sums the stored 公費分単位数11 to 15 the same way, so it reflects the
                        ' values from before the 公費 UPDATE above, not the ones that statement just
                        ' wrote.
                        cm.CommandText = "UPDATE 様式第十 " _
                                       & "SET 公費分単位数合計 ='" & (IIf(IsDBNull(dt(0).Item("公費分単位数11").ToString), 0, Val(dt(0).Item("公費分単位数11").ToString)) + IIf(IsDBNull(dt(0).Item("公費分単位数12").ToString), 0, Val(dt(0).Item("公費分単位数12").ToString)) +
                                                                     IIf(IsDBNull(dt(0).Item("公費分単位数13").ToString), 0, Val(dt(0).Item("公費分単位数13").ToString)) + IIf(IsDBNull(dt(0).Item("公費分単位数14").ToString), 0, Val(dt(0).Item("公費分単位数14").ToString)) +
                                                                     IIf(IsDBNull(dt(0).Item("公費分単位数15").ToString), 0, Val(dt(0).Item("公費分単位数15").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' Text equal to 1 as a number is stored as 100; any other value is stored
                        ' as typed, so "90" gives 90. Text that cannot be converted to a number
                        ' for the comparison raises an exception, which the Catch reports.
                        If .txt保険給付率.Text = 1 Then
                            cm.CommandText = "UPDATE 様式第十 SET 保険給付率 = 100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        Else
                            cm.CommandText = "UPDATE 様式第十 SET 保険給付率 = '" & Val(.txt保険給付率.Text) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        If dtK.Rows.Count > 0 Then
                            ' A stored 公費給付率1 of 1 gives 100. Otherwise the rate comes from the
                            ' 公費1給付率 text box of 利用者登録 times 100, so 0.9 gives 90.
                            If dtK(0).Item("公費給付率1") = 1 Then
                                cm.CommandText = "UPDATE 様式第十 SET 公費1給付率 = 100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            Else
                                cm.CommandText = "UPDATE 様式第十 SET 公費1給付率 ='" & (Val(.txt公費1給付率.Text) * 100) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            End If
                        End If
                        ' X totals column 5 over the rows of DataGridView2, e.g. 300 + 200 = 500.
                        ' The same total goes to both サービス単位数合計 and 単位数合計保険分.
                        X = 0
                        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                            X = X + (Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value))
                        Next i

                        cm.CommandText = "UPDATE 様式第十 SET サービス単位数合計 ='" & (Val(X)) & "', 単位数合計保険分 = '" & (Val(X)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' X1 applies the 公費 day ratio to each row before summing, so rows of 300
                        ' and 200 with ratio 0.5 give 250 for 公費対象単位数合計.
                        If dtK.Rows.Count > 0 Then
                            X1 = 0
                            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                X1 = X1 + (Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) * Val(.txt公費日数の割合1.Text))
                            Next i
                            cm.CommandText = "UPDATE 様式第十 SET 公費対象単位数合計 ='" & (Val(X1)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        Dim Adss As String
                        Dim Ads As OleDbDataAdapter
                        Dim Ad As DataTable
                        ' Only the first 地域区分 row whose サービス種類コード is numerically 53 is used. The
                        ' code reads its columns by the grade names 1級地 to 7級地 and その他.
                        Adss = "SELECT 地域区分.* From 地域区分 " _
                          & "WHERE val(地域区分.サービス種類コード)= 53"
                        Ads = New OleDbDataAdapter(Adss, cn)
                        Ad = New DataTable
                        Ads.Fill(Ad)

                        Dim J As String
                        Dim dsJ As OleDbDataAdapter
                        Dim H As DataTable
                        ' The provider row is looked up by the month in 利用者登録's own combo box and
                        ' the 整理番号 of 提供サービス_実績フォロー. If no row matches, H(0) throws, the Catch
                        ' shows the message, and the remaining updates do not run.
                        J = "SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? And 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        dsJ = New OleDbDataAdapter(J, cn)
                        dsJ.SelectCommand.Parameters.AddWithValue("@実施年月", .cbo実施年月.Text)
                        H = New DataTable
                        dsJ.Fill(H)

                        ' The provider's 級地区分 text selects the 地域区分 column of the same name as the
                        ' unit price, e.g. "3級地" stores Ad(0)("3級地"). A value matching none of the
                        ' eight names leaves 単位数単価保険分 unchanged.
                        If H(0).Item("級地区分") = "1級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("1級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "2級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("2級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "3級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("3級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "4級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("4級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "5級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("5級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "6級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("6級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "7級地" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("7級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                        If H(0).Item("級地区分") = "その他" Then
                            cm.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(Ad(0).Item("その他").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        .ToolStripProgressBar1.Value = 66

                        If dtK.Rows.Count > 0 Then
                            ' When the first 公費給付 row's 介護券公費負担者番号 starts with "12", its
                            ' 介護療養型医療施設本人負担額 becomes 利用者負担額公費分; other numbers leave that column as
                            ' it was.
                            If dtK(0).Item("介護券公費負担者番号").ToString Like "12*" Then
                                cm.CommandText = "UPDATE 様式第十 SET 利用者負担額公費分 ='" & Val(dtK(0).Item("介護療養型医療施設本人負担額").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            End If
                        End If
                        .ToolStripProgressBar1.Value = 81

                        ' The 特定治療 columns are derived from stored 様式第十 columns read into dt, so a
                        ' result written in this block is picked up by the formulas after it only
                        ' on a later call.
                        cm.CommandText = "UPDATE 様式第十 SET 保険分特定治療単位数合計 ='" & (IIf(IsDBNull(dt(0).Item("保険分単位数合計").ToString), 0, Val(dt(0).Item("保険分単位数合計").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' The insurance claim is units × 10 × the 保険給付率 text / 100, e.g. 300 × 10
                        ' × 90 / 100 = 2700.
                        cm.CommandText = "UPDATE 様式第十 SET 保険分特定治療請求額 = '" & (IIf(IsDBNull(dt(0).Item("保険分特定治療単位数合計").ToString), 0, Val(dt(0).Item("保険分特定治療単位数合計").ToString)) * 10 * Val(.txt保険給付率.Text)) / 100 & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        cm.CommandText = "UPDATE 様式第十 SET 公費分特定治療単位数合計 ='" & (IIf(IsDBNull(dt(0).Item("保険分単位数合計").ToString), 0, Val(dt(0).Item("保険分単位数合計").ToString)) * Val(.txt公費日数の割合1.Text)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        If IsDBNull(dt(0).Item("公費分特定治療単位数合計").ToString) Then
                            cm.CommandText = "UPDATE 様式第十 SET 公費分特定治療請求額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        Else
                            ' 公費分特定治療請求額 = 公費分特定治療単位数合計 × 10 × (公費1給付率 − 保険給付率) / 100 − 利用者負担額公費分,
                            ' e.g. 300 × 10 × (100 − 90) / 100 − 0 = 300.
                            cm.CommandText = "UPDATE 様式第十 SET 公費分特定治療請求額 ='" & (IIf(IsDBNull(dt(0).Item("公費分特定治療単位数合計").ToString), 0, Val(dt(0).Item("公費分特定治療単位数合計").ToString)) * 10 * (IIf(IsDBNull(dt(0).Item("公費1給付率").ToString), 0, Val(dt(0).Item("公費1給付率").ToString)) - Val(.txt保険給付率.Text)) / 100 - IIf(IsDBNull(dt(0).Item("利用者負担額公費分").ToString), 0, Val(dt(0).Item("利用者負担額公費分").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        If IsDBNull(dt(0).Item("公費分特定治療単位数合計").ToString) Then
                            cm.CommandText = "UPDATE 様式第十 SET 保険分特定治療利用者負担額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        Else
                            ' The user's share is what remains of units × 10 after the insurance
                            ' claim, the 公費 claim and 利用者負担額公費分, e.g. 3000 − 2700 − 300 − 0 = 0.
                            cm.CommandText = "UPDATE 様式第十 SET 保険分特定治療利用者負担額 ='" & (IIf(IsDBNull(dt(0).Item("保険分特定治療単位数合計").ToString), 0, Val(dt(0).Item("保険分特定治療単位数合計").ToString)) * 10 - IIf(IsDBNull(dt(0).Item("保険分特定治療請求額").ToString), 0, Val(dt(0).Item("保険分特定治療請求額").ToString)) - IIf(IsDBNull(Val(dt(0).Item("公費分特定治療請求額").ToString)), 0, Val(dt(0).Item("公費分特定治療請求額").ToString)) - IIf(IsDBNull(Val(dt(0).Item("利用者負担額公費分").ToString)), 0, IIf(IsDBNull(dt(0).Item("利用者負担額公費分").ToString), 0, Val(dt(0).Item("利用者負担額公費分").ToString)))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        ' 公費分特定治療利用者負担額 takes the stored 利用者負担額公費分, with 0 for empty or
                        ' non-numeric text.
                        cm.CommandText = "UPDATE 様式第十 SET 公費分特定治療利用者負担額 ='" & (IIf(IsDBNull(dt(0).Item("公費分特定治療単位数合計").ToString), 0, IIf(IsDBNull(dt(0).Item("利用者負担額公費分").ToString), 0, Val(dt(0).Item("利用者負担額公費分").ToString)))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' The page markers are always set to the fixed values 枚中 2 and 枚目 1.
                        cm.CommandText = "UPDATE 様式第十 SET  枚中 = '2', 枚目 = '1' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                    Catch ex As Exception
                        ' No transaction wraps the series, so updates executed before an exception
                        ' stay in the database. The message box shows a fixed heading followed by
                        ' the exception text.
                        MsgBox("更新が失敗しました" + vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End With
        End If


    End Sub

End Module
