' Recomputes one user's monthly totals, claims and shares on their 様式第十 row, then copies the
' results to the matching 請求書 row. Input comes from the 提供サービス_実績フォロー form (name, month, 整理番号 and
' the unit column of DataGridView2) and from the rate and payer boxes on the 利用者登録 form. It also
' reads 公費給付 and 共通項目 rows over one read connection. Writes go through a separate connection, one
' UPDATE at a time, in stages: unit totals, rates and grid totals, then the insurance claim, the
' public units and claim, the user shares, and finally the treatment figures. The form row is
' re-read between stages because later formulas read columns that earlier UPDATEs wrote. The 請求書
' stage runs last and reads a final re-read of the row, so it must come after every 様式第十 write.
Partial Module 様式第十保存

    ''' <summary>
    ''' Totals the insured and public units on one 様式第十 form, computes the insurance claim, the
    ''' public claim and the user's share, then copies them to the matching 請求書 row.
    ''' </summary>
    Public Sub 様式第十4()

        ' Jet 4.0 OLE DB connection to a fixed .mdb path. The two write connections opened later
        ' in this method use the same string, so reads and writes reach the same database file.
        Dim cnn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        If cnn1.State = ConnectionState.Open = True Then cnn1.Close()
        cnn1.Open()

        ' The form row is matched by name and month. Only the first row (dt9(0)) is used if
        ' several match.
        Dim da9 As New OleDb.OleDbDataAdapter("SELECT 様式第十.* FROM 様式第十 WHERE 氏名 = ? And 実施年月=?", cnn1)
        ' The name and month come straight from the 提供サービス_実績フォロー form, so it must be filled in
        ' before this runs. The same pair keys every later re-read of dt9 through da9.
        da9.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da9.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt9 As New DataTable
        da9.Fill(dt9)
        ' dt10 joins public benefit rows to the user through 整理番号. Only its first row is ever
        ' read. Whether it has any row at all decides if the public rate, the public unit total,
        ' the public user share and the public claim are written.
        Dim da10 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cnn1)
        da10.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da10.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt10 As New DataTable
        da10.Fill(dt10)

        ' dt6 is matched by name alone, with no month. Only 保険給付率 of its first row is read later,
        ' to choose how the insurance rate is stored.
        Dim da6 As New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?", cnn1)
        da6.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dt6 As New DataTable
        da6.Fill(dt6)
        Dim adpre4 As New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '53%' ORDER BY 介護記録マスタ.サービスコード;", cnn1)
        adpre4.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dtpre4 As New DataTable
        adpre4.Fill(dtpre4)
        ' Only the row count of dtpre5 is used below. None of its columns are read.
        Dim adpre5 As New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '53%' ORDER BY 介護記録サブ.サービスコード;", cnn1)
        adpre5.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dtpre5 As New DataTable
        adpre5.Fill(dtpre5)


        ' dt9 is read again after the amounts the later formulas rest on are written, so they
        ' use the figures of this run; the insurance claim takes the unit total and price that
        ' 様式第十5, run just before, has written. Nothing is written when no 様式第十 row exists
        ' for this name and month.
        If dt9.Rows.Count > 0 Then
            ' Inside this With, members written with a leading dot (the rate boxes, the public
            ' payer number, the public day ratio and the progress bar) belong to the 利用者登録 form,
            ' not to 提供サービス_実績フォロー.
            With 利用者登録
                ' Writes use their own connection. cnn1 serves only the reads.
                Using cnn5 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        ' One command object serves every UPDATE in this block. Each statement has
                        ' a single ? marker, so the parameters are cleared after each run. A value
                        ' left behind would shift the binding of the next statement's marker,
                        ' because binding goes by position.
                        Dim cmd As OleDb.OleDbCommand = cnn5.CreateCommand
                        cnn5.Open()

                        ' Each UPDATE matches on 整理番号 and the chosen month, so rows of other months
                        ' stay as they are.
                        cmd.CommandText = "UPDATE 様式第十 SET 保険分単位数合計 ='" & (IIf(IsDBNull(dt9(0).Item("保険分単位数1").ToString) = True, 0, Val(dt9(0).Item("保険分単位数1").ToString)) + IIf(IsDBNull(dt9(0).Item("保険分単位数2").ToString) = True, 0, Val(dt9(0).Item("保険分単位数2").ToString)) + IIf(IsDBNull(dt9(0).Item("保険分単位数3").ToString) = True, 0, Val(dt9(0).Item("保険分単位数3").ToString)) + IIf(IsDBNull(dt9(0).Item("保険分単位数4").ToString) = True, 0, Val(dt9(0).Item("保険分単位数4").ToString)) + IIf(IsDBNull(dt9(0).Item("保険分単位数5").ToString) = True, 0, Val(dt9(0).Item("保険分単位数5").ToString))) & "', " &
                                "公費分単位数合計 ='" & (IIf(IsDBNull(dt9(0).Item("公費分単位数11").ToString) = True, 0, Val(dt9(0).Item("公費分単位数11").ToString)) + IIf(IsDBNull(dt9(0).Item("公費分単位数12").ToString) = True, 0, Val(dt9(0).Item("公費分単位数12").ToString)) + IIf(IsDBNull(dt9(0).Item("公費分単位数13").ToString) = True, 0, Val(dt9(0).Item("公費分単位数13").ToString)) + IIf(IsDBNull(dt9(0).Item("公費分単位数14").ToString) = True, 0, Val(dt9(0).Item("公費分単位数14").ToString)) + IIf(IsDBNull(dt9(0).Item("公費分単位数15").ToString) = True, 0, Val(dt9(0).Item("公費分単位数15").ToString))) & "' " &
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' 整理番号 goes through Val. Text "12abc" matches row 12, and text with no
                        ' leading digits becomes 0.
                        cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' Rates and grid unit totals are written only when the user has sub
                        ' records with service codes starting with "53".
                        If dtpre5.Rows.Count > 0 Then
                            ' A stored rate of 1 is written as 100. Any other value is taken
                            ' from the rate on the registration form.
                            If dt6(0).Item("保険給付率") = 1 Then
                                cmd.CommandText = "UPDATE 様式第十 SET 保険給付率 =100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                ' Val of an empty or non-numeric rate box stores 0 as the
                                ' insurance rate.
                                cmd.CommandText = "UPDATE 様式第十 SET 保険給付率 ='" & Val(.txt保険給付率.Text) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                            If dt10.Rows.Count > 0 Then
                                If .txt公費1給付率.Text = 1 Then
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費1給付率 = 100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                Else
                                    ' The public rate is stored as a fraction and saved as a
                                    ' percent. Example: 0.9 → 90.
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費1給付率 = '" & (IIf(IsDBNull(dt10(0).Item("公費給付率1").ToString) = True, 0, dt10(0).Item("公費給付率1").ToString) * 100) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                End If
                            End If


                            ' X starts at 0, so the sum covers only the rows of DataGridView2.
                            X = 0
                            For ss = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                ' Val turns empty or non-numeric cells in column 5 into 0, so
                                ' such rows add nothing.
                                X = X + Val(提供サービス_実績フォロー.DataGridView2.Rows(ss).Cells(5).Value)
                            Next
                            ' The same grid total is written both as the service unit total
                            ' and as the insured unit total.
                            cmd.CommandText = "UPDATE 様式第十 SET サービス単位数合計 = '" & X & "', 単位数合計保険分 = '" & X & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()

                            If dt10.Rows.Count > 0 Then
                                Dim X1 As Integer = 0
                                ' Example of the per-step rounding with ratio 0.5: rows of 3 and 5
                                ' units give 0 + 1.5 → 2, then 2 + 2.5 = 4.5 → 4 under Integer's
                                ' round-half-to-even conversion. Here the exact sum 4 happens to
                                ' match, but other inputs drift.
                                For qq = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                    ' X1 is an Integer, so the running total is rounded to a
                                    ' whole number each time a row's units × ratio is added.
                                    X1 = X1 + Val(提供サービス_実績フォロー.DataGridView2.Rows(qq).Cells(5).Value) * Val(.txt公費日数の割合1.Text)
                                Next
                                ' This figure is the one later copied into 単位数合計公費分, which the
                                ' public claim multiplies.
                                cmd.CommandText = "UPDATE 様式第十 SET 公費対象単位数合計 = '" & (X1) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If
                        ' The unit price comes from the first region row for service type 53,
                        ' keyed by the name of its second column.
                        Dim da11 As New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= 53", cnn1)
                        Dim dt11 As New DataTable
                        da11.Fill(dt11)

                        Dim da12 As New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=?", cnn1)
                        da12.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        Dim dt12 As New DataTable
                        da12.Fill(dt12)

                        If dt11.Columns(1).ColumnName = "1級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("1級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "2級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("2級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "3級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("3級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "4級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("4級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "5級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("5級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "6級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("6級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "7級地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("7級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        If dt11.Columns(1).ColumnName = "その地" Then cmd.CommandText = "UPDATE 様式第十 SET 単位数単価保険分 ='" & Val(dt11(0).Item("その地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        ' The progress bar on the 利用者登録 form is set to 66 here and to 81 after the
                        ' public claim, to mark how far the save has got.
                        .ToolStripProgressBar1.Value = 66
                        If IsDBNull(dt9(0).Item("保険給付率").ToString) = True Then cmd.CommandText = "UPDATE 様式第十 SET 保険給付率 ='" & (.txt保険給付率.Text) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        ' Insurance claim = units × unit price × insurance rate / 100, floored
                        ' by Int. Example: 1000 units × 10 × 90 / 100 = 9000.
                        XT = Int((((IIf(IsDBNull(dt9(0).Item("単位数合計保険分").ToString) = True, 0, Val(dt9(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True, 0, Val(dt9(0).Item("単位数単価保険分").ToString))) * Val(.txt保険給付率.Text)) / 100))
                        If IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True Then
                            XT = 0
                        Else
                            XT = Int((((IIf(IsDBNull(dt9(0).Item("単位数合計保険分").ToString) = True, 0, Val(dt9(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True, 0, Val(dt9(0).Item("単位数単価保険分").ToString))) * Val(.txt保険給付率.Text)) / 100))
                        End If
                        ' 請求額保険分 must be stored before the user share is computed, because that
                        ' formula subtracts it after dt9 is re-read.
                        cmd.CommandText = "UPDATE 様式第十 SET 請求額保険分 ='" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        ' The re-read picks up the rates and the public unit total written above
                        ' before the public-side checks read them.
                        dt9.Clear() : da9.Fill(dt9)
                        If dt10.Rows.Count > 0 Then
                            ' Only public payer numbers beginning with "12" copy 介護老人保険施設本人負担額
                            ' into the user's public share.
                            If dt10(0).Item("介護券公費負担者番号").ToString Like "12*" Then
                                If IsDBNull(dt10(0).Item("介護老人保険施設本人負担額").ToString) = True Then
                                    cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額公費分 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                ElseIf IsDBNull(dt10(0).Item("介護老人保険施設本人負担額").ToString) = False Then
                                    cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額公費分 ='" & (IIf(IsDBNull(dt10(0).Item("介護老人保険施設本人負担額").ToString) = True, 0, Val(dt10(0).Item("介護老人保険施設本人負担額").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                End If
                            End If
                        End If

                        ' This block runs only when a 公費給付 row exists for the month. Without one,
                        ' 単位数合計公費分 and 請求額公費分 are not written here and keep whatever the row
                        ' already holds.
                        If dt10.Rows.Count > 0 Then
                            ' This copies the grid-based public unit total into 単位数合計公費分, the
                            ' column the public claim below multiplies.
                            If IsDBNull(dt9(0).Item("公費対象単位数合計").ToString) = True Then
                                cmd.CommandText = "UPDATE 様式第十 SET 単位数合計公費分 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                cmd.CommandText = "UPDATE 様式第十 SET 単位数合計公費分 ='" & (IIf(IsDBNull(dt9(0).Item("公費対象単位数合計").ToString) = True, 0, Val(dt9(0).Item("公費対象単位数合計").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                            ' The re-read lets the public claim use the 単位数合計公費分 just written and
                            ' the current 利用者負担額公費分.
                            dt9.Clear() : da9.Fill(dt9)
                            If IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True Then
                                ' Without a unit price the public claim is just the negative
                                ' of the user's public share.
                                XT = Int((0 - (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString)))))
                                cmd.CommandText = "UPDATE 様式第十 SET 請求額公費分 ='" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                ' Public claim = units × unit price × (public rate − insurance
                                ' rate) / 100 − the user's public share. The public rate text
                                ' holds a fraction and is turned into a percent here. Example:
                                ' 1000 units, price 10, public 1 → 100, insurance 90: 1000 ×
                                ' 10 × 10 / 100 = 1000, minus the public share.
                                XT = Int((((IIf(IsDBNull(dt9(0).Item("単位数合計公費分").ToString) = True, 0, Val(dt9(0).Item("単位数合計公費分").ToString)) * IIf(IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True, 0, Val(dt9(0).Item("単位数単価保険分").ToString))) * (.txt公費1給付率.Text * 100 - .txt保険給付率.Text)) / 100) - (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString))))
                                cmd.CommandText = "UPDATE 様式第十 SET 請求額公費分 ='" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If
                        ' The re-read lets the user-share formulas below see 請求額保険分 and 請求額公費分 as
                        ' stored by this run.
                        dt9.Clear() : da9.Fill(dt9)
                        .ToolStripProgressBar1.Value = 81

                        ' The branch follows whether the 利用者登録 form shows a public payer number,
                        ' not whether dt10 found a row.
                        If .txt公費1負担者番号.Text <> "" Then
                            If IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True Then
                                ' Example: a public share of 500 gives XT = −500, which the rule
                                ' below then stores as 0.
                                XT = Int((0 - (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString)))))
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 = '" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                ' With a public payer, the user's share is whatever the
                                ' insurance claim, the public claim and the public user share
                                ' leave of units × price.
                                XT = Int((((IIf(IsDBNull(dt9(0).Item("単位数合計保険分").ToString) = True, 0, Val(dt9(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True, 0, Val(dt9(0).Item("単位数単価保険分").ToString))) - (IIf(IsDBNull(dt9(0).Item("請求額保険分").ToString) = True, 0, Val(dt9(0).Item("請求額保険分").ToString)))) - (IIf(IsDBNull(dt9(0).Item("請求額公費分").ToString) = True, 0, Val(dt9(0).Item("請求額公費分").ToString)))) - (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString))))
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 = '" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                            ' A share of 1 or less, negative ones included, is stored as 0.
                            If XT <= 1 Then
                                XT = 0
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 ='" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        Else
                            If IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True Then
                                ' With no unit price and no public payer, the user's share is
                                ' stored as 0 without any formula.
                                XT = 0
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 = '" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                ' Without a public payer the user pays the remaining percent.
                                ' Example: 1000 × 10 × (100 − 90) / 100 = 1000.
                                XT = Int((((IIf(IsDBNull(dt9(0).Item("単位数合計保険分").ToString) = True, 0, Val(dt9(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(dt9(0).Item("単位数単価保険分").ToString) = True, 0, Val(dt9(0).Item("単位数単価保険分").ToString))) * (100 - Val(.txt保険給付率.Text))) / 100))
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 = '" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If

                        ' dt9 was last filled before the user-share writes. From here to the end
                        ' of this block, each check and formula reads the row as it stood then,
                        ' not the share or treatment columns written after it. XT is the share
                        ' just computed in whichever branch ran.
                        If IsDBNull(dt9(0).Item("利用者負担額保険分").ToString) = False Then
                            If XT <= 1 Then
                                XT = 0
                                cmd.CommandText = "UPDATE 様式第十 SET 利用者負担額保険分 ='" & (XT) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If

                        ' The treatment unit total is a copy of 保険分単位数合計, the five-column sum
                        ' written at the start of this block.
                        If IsDBNull(dt9(0).Item("保険分単位数合計").ToString) = False Then
                            cmd.CommandText = "UPDATE 様式第十 SET 保険分特定治療単位数合計 ='" & (IIf(IsDBNull(dt9(0).Item("保険分単位数合計").ToString) = True, 0, Val(dt9(0).Item("保険分単位数合計").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If
                        ' Example with a fraction: rate 85 and 333 units give 333 × 10 × 85 / 100
                        ' = 2830.5. No Int is applied to this amount, unlike the main insurance
                        ' claim.
                        If IsDBNull(dt9(0).Item("保険分特定治療単位数合計").ToString) = False Then
                            ' Every unit here counts as 10 at a fixed rate, not the regional
                            ' price. Example: 500 units × 10 × 90 / 100 = 4500.
                            cmd.CommandText = "UPDATE 様式第十 SET 保険分特定治療請求額 ='" & (IIf(IsDBNull(dt9(0).Item("保険分特定治療単位数合計").ToString) = True, 0, Val(dt9(0).Item("保険分特定治療単位数合計").ToString)) * 10 * Val(.txt保険給付率.Text) / 100) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        ' The public treatment figures need a public day ratio on the 利用者登録 form.
                        ' With that box empty, none of the four treatment columns below is written
                        ' in this run.
                        If .txt公費日数の割合1.Text <> "" Then
                            If IsDBNull(dt9(0).Item("保険分単位数合計").ToString) = False Then
                                If .txt公費日数の割合1.Text = "" Then
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療単位数合計 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                Else
                                    ' Public units = insured units total × the public day
                                    ' ratio. Example: 1200 × 0.5 = 600.
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療単位数合計 ='" & (IIf(IsDBNull(dt9(0).Item("保険分単位数合計").ToString) = True, 0, Val(dt9(0).Item("保険分単位数合計").ToString))) * Val(.txt公費日数の割合1.Text) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                End If
                                If IsDBNull(dt9(0).Item("公費分特定治療単位数合計").ToString) = True Then
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療請求額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                Else
                                    ' Unlike the formula above, 公費1給付率 is read already as a
                                    ' percent. Example: 600 units × 10 × (100 − 90) / 100 =
                                    ' 600, minus the user's public share.
                                    cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療請求額 ='" & ((((IIf(IsDBNull(dt9(0).Item("公費分特定治療単位数合計").ToString) = True, 0, Val(dt9(0).Item("公費分特定治療単位数合計").ToString)) * 10) * (IIf(IsDBNull(dt9(0).Item("公費1給付率").ToString) = True, 0, Val(dt9(0).Item("公費1給付率").ToString)) - Val(.txt保険給付率.Text))) / 100) - (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString)))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                End If
                            End If

                            If IsDBNull(dt9(0).Item("公費分特定治療単位数合計").ToString) = True Then
                                cmd.CommandText = "UPDATE 様式第十 SET 保険分特定治療利用者負担額 = 0  WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            ElseIf Val(dt9(0).Item("公費分特定治療単位数合計").ToString) = 0 Then
                                cmd.CommandText = "UPDATE 様式第十 SET 保険分特定治療利用者負担額 = 0  WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            Else
                                ' The user's treatment share is the insured units × 10 minus
                                ' the insurance claim, the public claim and the public user
                                ' share.
                                cmd.CommandText = "UPDATE 様式第十 SET 保険分特定治療利用者負担額 ='" & ((IIf(IsDBNull(dt9(0).Item("保険分特定治療単位数合計").ToString) = True, 0, Val(dt9(0).Item("保険分特定治療単位数合計").ToString)) * 10 - IIf(IsDBNull(dt9(0).Item("保険分特定治療請求額").ToString) = True, 0, Val(dt9(0).Item("保険分特定治療請求額").ToString)) - IIf(IsDBNull(dt9(0).Item("公費分特定治療請求額").ToString) = True, 0, Val(dt9(0).Item("公費分特定治療請求額").ToString)) - IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString)))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                            ' The public treatment user share repeats 利用者負担額公費分 as read into dt9,
                            ' or is 0 when there are no public treatment units.
                            If IsDBNull(dt9(0).Item("公費分特定治療単位数合計").ToString) = True Then
                                cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療利用者負担額 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            ElseIf IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = False Then
                                cmd.CommandText = "UPDATE 様式第十 SET 公費分特定治療利用者負担額 ='" & (IIf(IsDBNull(dt9(0).Item("利用者負担額公費分").ToString) = True, 0, Val(dt9(0).Item("利用者負担額公費分").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If

                        ' The form is always saved as sheet 1 of 1.
                        cmd.CommandText = "UPDATE 様式第十 SET 枚中 = 1, 枚目 = 1 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    Catch ex As Exception
                        ' There is no transaction, so an error leaves every UPDATE that ran
                        ' before it in place and skips the rest.
                        MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using
            End With
        End If

        ' This lookup runs whether or not the 様式第十 block above ran. It only decides whether a 請求書
        ' row exists to update. This method never inserts one.
        Dim adp55 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn1)
        ' The 請求書 month key is characters 2–3 plus the last two characters of the month text.
        ' Example: "H2704" → "27/04".
        adp55.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + "/" + Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        Dim dt55 As New DataTable
        adp55.Fill(dt55)

        ' Every figure copied to 請求書 comes from this final read, so it reflects all the 様式第十
        ' writes above.
        dt9.Clear() : da9.Fill(dt9)
        ' If no 様式第十 row matched, reading dt9(0) while the command text is built raises an error
        ' that the Catch reports, and no 請求書 column changes.
        If dt55.Rows.Count > 0 Then
            With 利用者登録
                Using cnn4 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = cnn4.CreateCommand
                        cnn4.Open()

                        ' OleDb binds "?" markers by position, not by name, so the four
                        ' AddWithValue calls below must stay in the same order as the markers
                        ' in this text.
                        cmd.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & _
                                          "作成日付 =?, " & _
                                          "サービス提供年月 =?, " & _
                                          "法別=?, " & _
                                          "件数 =1, " & _
                                          "単位数・点数 ='" & Val(dt9(0).Item("単位数合計保険分").ToString) & "' " & _
                                          "WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' Example: a name N and month text H2704 give the file name 様式第十(NH2704).
                        cmd.Parameters.AddWithValue("@ファイル名", "様式第十(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                        ' The creation date is stored as text in the current culture's short date
                        ' format.
                        cmd.Parameters.AddWithValue("@作成日付", Date.Now.ToShortDateString)
                        ' This takes the month from characters 5–6, not the last two as in the
                        ' lookup above. The two agree only when the month text is six
                        ' characters long.
                        cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2))
                        ' 法別 is the first two characters of the public payer number, or "0"
                        ' when there is none.
                        cmd.Parameters.AddWithValue("@法別", CStr(IIf(.txt公費1負担者番号.Text = "", 0, Microsoft.VisualBasic.Left(.txt公費1負担者番号.Text, 2))))
                        ' This fourth value fills the WHERE marker. It uses the same key format as
                        ' the lookup above, so the update reaches the row found there.
                        cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' X1, X2 and X3 take the insurance claim, the public claim and the user's
                        ' insured share as stored on the form row after all the writes above.
                        If IsDBNull(dt9(0).Item("請求額保険分").ToString) = False Then
                            X1 = Val(dt9(0).Item("請求額保険分").ToString)
                        Else
                            X1 = 0
                        End If
                        If IsDBNull(dt9(0).Item("請求額公費分").ToString) = False Then
                            X2 = Val(dt9(0).Item("請求額公費分").ToString)
                        End If
                        If IsDBNull(dt9(0).Item("利用者負担額保険分").ToString) = False Then
                            X3 = Val(dt9(0).Item("利用者負担額保険分").ToString)
                        Else
                            X3 = 0
                        End If

                        ' Total cost = insurance claim + public claim + user share, read from
                        ' dt9 as written above.
                        cmd.CommandText = "UPDATE 請求書 SET 費用合計 ='" & Int(X1 + X2 + X3) & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' Each 請求書 column is written by its own UPDATE with the same month and
                        ' 整理番号 key. An error part way through leaves the earlier ones written.
                        cmd.CommandText = "UPDATE 請求書 SET 保険請求額 ='" & (X1) & "'  WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' With no public payer the public claim is forced to 0, whatever X2
                        ' holds.
                        If .txt公費1負担者番号.Text <> "" Then
                            cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & (X2) & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        Else
                            cmd.CommandText = "UPDATE 請求書 SET 公費請求額 = 0 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        ' X3 was stored under the rule that turns shares of 1 or less into 0, so
                        ' the invoice's user share is never a small negative amount.
                        cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & (X3) & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                    Catch ex As Exception
                        MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using
            End With
        End If

    End Sub
End Module
