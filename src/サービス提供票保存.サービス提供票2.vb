' Turns one recipient's monthly service records into the billing figures held on that recipient's
' サービス提供票 row, taking the name, 整理番号, month and benefit type straight from the 提供サービス_実績フォロー form.
' The work runs as stages, and each stage writes columns that the next stage reads back: per-type
' unit totals (only when 給付 is 2), per-type overages, their sum and the overall unit total, then
' the block excess and the in-limit amounts. Dt0, refilled through da0 between stages, carries
' each stage's results forward, so the stages must keep this order. Errors inside the update
' stages end in a message box.
Imports System.Data.OleDb
Partial Module サービス提供票保存

    ''' <summary>
    ''' Recomputes the per-type unit totals, the overages and the in-limit amounts for the recipient
    ''' and month selected on 提供サービス_実績フォロー, and writes them to サービス提供票. Some queries match on 氏名
    ''' and others on 整理番号, so both must identify the same person.
    ''' </summary>
    Sub サービス提供票2()

        ' The adapters open and close this connection themselves during Fill. cn4 and cn2 below
        ' are separate connections used for the UPDATEs.
        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' goannSuu takes each per-type overage in turn. Assigning the Double from Val to this Long
        ' rounds to the nearest whole number, and halves go to the even neighbour, so 12.5 is
        ' stored as 12 and 13.5 as 14.
        Dim goannSuu As Long
        ' In VB.NET every name in this list is a Long. The wk variables are reused, first for
        ' overages and later for unit totals.
        Dim wk1, wk2, wk3, wk4, wk5, wk6, wk7, wk8, wk9, wk10, wk11, wk12, wk13, wkKei As Long

        'サービス提供票の内容を反映したレコードを参照  2015.07.03 
        Dim da0 As New OleDbDataAdapter("SELECT サービス提供票.* " &
                        "FROM サービス提供票 " &
                        "WHERE 被保険者氏名 = ? And 実施年月=?", cn0)
        ' OLE DB binds parameters by position, not by name. The AddWithValue calls must stay in
        ' the same order as the ? marks in the SQL.
        da0.SelectCommand.Parameters.AddWithValue("@被保険者氏名", 提供サービス_実績フォロー.氏名.Text)
        ' Both values are read from the form at the moment of the call, so the form must already
        ' show the recipient's name and month. A name and month with no saved row leave Dt0 empty,
        ' and every update below is then skipped.
        da0.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt0 As New DataTable
        ' da0 keeps its two bound parameters, so each later refill runs the same query again
        ' without rebuilding the command or its parameters.
        da0.Fill(Dt0)
        ' The 整理番号 is inserted as a number produced by Val. Text that does not start with digits
        ' becomes 0 and selects 整理番号 0.
        Dim da1 As New OleDbDataAdapter("SELECT 介護記録マスタ.* " &
                        "FROM 介護記録マスタ " &
                        "WHERE 介護記録マスタ.実施年月=? AND 介護記録マスタ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        ' Only the month is bound here. The 整理番号 is already part of the SQL text, so the statement
        ' holds a single ? mark and needs a single AddWithValue.
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim Dt1 As New DataTable
        da1.Fill(Dt1)
        ' Rows that came from Fill are only marked Deleted, so Rows.Count does not change and the
        ' index loop stays in range. Reading a field of a marked row later throws, so later reads
        ' must skip deleted rows.
        For i = 0 To Dt1.Rows.Count - 1
            If IsDBNull(Dt1(i)("サービスコード").ToString) Then
                Dt1.Rows(i).Delete()
            End If
        Next

        ' 介護記録サブ is the same table that the 給付 = 2 stage later totals with GROUP BY. Here its rows
        ' are loaded whole for the selected 整理番号 and month.
        Dim da2 As New OleDbDataAdapter("SELECT 介護記録サブ.* " &
                        "FROM 介護記録サブ " &
                        "WHERE 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim Dt2 As New DataTable
        ' No ORDER BY is given, so Dt2 holds the rows in whatever order Jet returns them.
        da2.Fill(Dt2)

        ' The Count test only guards the loop. A For whose end value is -1 already runs zero
        ' times, so an empty Dt2 passes through either way.
        If Dt2.Rows.Count > 0 Then
            For i = 0 To Dt2.Rows.Count - 1

                If IsDBNull(Dt2(i)("サービスコード").ToString) Then
                    Dt2.Rows(i).Delete()
                End If

            Next
        End If

        ' 予防給付 pulls service codes starting with 6, 74, 75, 24, 25 and 26. 介護給付 pulls 1, 71, 72,
        ' 21, 22 and 23 below. 地域密着型 satisfies both conditions, so it runs both blocks.
        If 提供サービス_実績フォロー.rdb予防給付.Checked Or 提供サービス_実績フォロー.rdb地域密着型.Checked Then

            ' The join is on 整理番号 but the filter is on 共通項目.氏名, so two recipients with the same
            ' name both contribute rows. The Like patterns use %, the wildcard of the ANSI mode
            ' that the Jet OLE DB provider uses, so Like '6%' matches any code that begins with 6.
            Dim da3 As New OleDbDataAdapter("SELECT 共通項目.保険者番号, 共通項目.保険者名, 共通項目.被保険者番号, 共通項目.公費負担者番号1,共通項目.公費負担者番号2,共通項目.よみ, " &
                        "共通項目.氏名, 共通項目.生年月日, 共通項目.性別, 共通項目.介護区分, 共通項目.認定, 共通項目.変更後介護区分, 共通項目.介護区分変更日, " &
                        "共通項目.介護支援事業所, 共通項目.担当者名, 共通項目.軽減率, 介護記録マスタ.区分支給限度基準額, 介護記録マスタ.限度額適用期間開始, " &
                        "介護記録マスタ.限度額適用期間終了, 介護記録マスタ.届出年月日, 共通項目.前月までの短期入所利用日数, 介護記録マスタ.サービスコード, " &
                        "介護記録マスタ.整理番号, 介護記録マスタ.実施年月 " &
                        "FROM 介護記録マスタ INNER JOIN 共通項目 ON 介護記録マスタ.整理番号 = 共通項目.整理番号" & " " &
                        "WHERE (((介護記録マスタ.サービスコード) Like '6%' Or (介護記録マスタ.サービスコード) Like '74%' Or (介護記録マスタ.サービスコード) Like '75%' Or (介護記録マスタ.サービスコード) Like '24%' Or (介護記録マスタ.サービスコード) Like '25%' Or (介護記録マスタ.サービスコード) Like '26%') AND ((共通項目.氏名)=?)" & " " &
                        "AND ((介護記録マスタ.実施年月)=?))", cn0)
            ' These two values feed the nested WHERE. There the Like alternatives are grouped in
            ' parentheses before the And with 氏名 and month.
            da3.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ' The name comes first and the month second, the order in which the two ? marks appear
            ' in the WHERE clause. Swapping these lines would compare the name against 実施年月.
            da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim Dt3 As New DataTable
            da3.Fill(Dt3)
            If Dt3.Rows.Count > 0 Then
                For i = 0 To Dt3.Rows.Count - 1

                    If IsDBNull(Dt3(i)("サービスコード").ToString) Then
                        Dt3.Rows(i).Delete()
                    End If

                Next
            End If

            ' The ORDER BY returns the rows sorted by サービスコード, so rows for the same code sit next
            ' to each other.
            Dim da4 As New OleDbDataAdapter("SELECT 介護記録サブ.* " &
                        "FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " &
                        "WHERE 介護記録サブ.サービスコード Like '6%' Or　介護記録サブ.サービスコード Like '74%' Or 介護記録サブ.サービスコード Like '75%' Or 介護記録サブ.サービスコード Like '24%' Or 介護記録サブ.サービスコード Like '25%' Or 介護記録サブ.サービスコード Like '26%' " &
                        "AND 共通項目.氏名=? AND 介護記録サブ.実施年月=? " &
                        "ORDER BY 介護記録サブ.サービスコード;", cn0)
            da4.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ' This is bound in the same 氏名-then-month order as the ? marks in da4's SQL.
            da4.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim Dt4 As New DataTable
            da4.Fill(Dt4)

            '保険者に公費給付データがある場合
            Dim da5 As New OleDbDataAdapter("SELECT 公費給付.* " &
                        "FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " &
                        "Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " &
                        "ORDER BY 共通項目.氏名;", cn0)
            ' 公費給付 rows are reached through 共通項目 by name, not by 整理番号, so any recipient sharing
            ' the name adds rows here too.
            da5.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da5.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

            Dim Dt5 As New DataTable
            ' Dt5 ends up empty when the recipient has no 公費給付 row for the month.
            da5.Fill(Dt5)

        End If

        ' For 地域密着型, this block runs after the 予防給付 block above, so both sets of tables are
        ' filled.
        If 提供サービス_実績フォロー.rdb介護給付.Checked Or 提供サービス_実績フォロー.rdb地域密着型.Checked Then

            ' Like '1%' covers every code beginning with 1. That includes the 11 to 17 prefixes,
            ' which the 給付 = 2 stage splits into separate per-type totals.
            Dim da6 As New OleDbDataAdapter("SELECT 共通項目.保険者番号, 共通項目.保険者名, 共通項目.被保険者番号, 共通項目.公費負担者番号1,共通項目.公費負担者番号2,共通項目.よみ, " &
                        "共通項目.氏名, 共通項目.生年月日, 共通項目.性別, 共通項目.介護区分, 共通項目.認定, 共通項目.変更後介護区分, 共通項目.介護区分変更日, " &
                        "共通項目.介護支援事業所, 共通項目.担当者名, 共通項目.軽減率, 介護記録マスタ.区分支給限度基準額, 介護記録マスタ.限度額適用期間開始, " &
                        "介護記録マスタ.限度額適用期間終了, 介護記録マスタ.届出年月日, 共通項目.前月までの短期入所利用日数, 介護記録マスタ.サービスコード, " &
                        "介護記録マスタ.整理番号, 介護記録マスタ.実施年月 " &
                        "FROM 介護記録マスタ INNER JOIN 共通項目 ON 介護記録マスタ.整理番号 = 共通項目.整理番号" & " " &
                        "WHERE (((介護記録マスタ.サービスコード) Like '1%' Or (介護記録マスタ.サービスコード) Like '71%' Or (介護記録マスタ.サービスコード) Like '72%' Or (介護記録マスタ.サービスコード) Like '21%' Or (介護記録マスタ.サービスコード) Like '22%' Or (介護記録マスタ.サービスコード) Like '23%') AND ((共通項目.氏名)=?)" & " " &
                        "AND ((介護記録マスタ.実施年月)=?))", cn0)
            da6.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da6.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim Dt6 As New DataTable
            ' Dt6 is the 介護給付 counterpart of Dt3. It is filled from the same join and column list,
            ' with the other set of code prefixes.
            da6.Fill(Dt6)

            Dim da7 As New OleDbDataAdapter("SELECT 介護記録サブ.* " &
                        "FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " &
                        "WHERE (((介護記録サブ.サービスコード) Like '1%' Or (介護記録サブ.サービスコード) Like '71%' Or (介護記録サブ.サービスコード) Like '72%' Or (介護記録サブ.サービスコード) Like '21%' Or (介護記録サブ.サービスコード) Like '22%' Or (介護記録サブ.サービスコード) Like '23%') AND ((共通項目.氏名)=?)" & " " &
                        "AND ((介護記録サブ.実施年月)=?)) " &
                        "ORDER BY 介護記録サブ.サービスコード;", cn0)
            da7.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da7.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

            Dim Dt7 As New DataTable
            da7.Fill(Dt7)

            '保険者に公費給付データがある場合
            Dim da8 As New OleDbDataAdapter("SELECT 公費給付.* " &
                        "FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " &
                        "Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " &
                        "ORDER BY 共通項目.氏名;", cn0)
            da8.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da8.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

            Dim Dt8 As New DataTable
            da8.Fill(Dt8)

        End If

        ' Dt0 is found by name and month, but every UPDATE targets 整理番号 and month. Both must point
        ' at the same サービス提供票 row, and only the first matching row is read.
        If Dt0.Rows.Count > 0 Then
            ' Only a 給付 of 2 recomputes the per-type unit totals from 介護記録サブ. For any other value,
            ' the overage steps below use the totals already stored.
            If Val(Dt0(0)("給付").ToString) = 2 Then
                ' Every reference inside this With still spells out 提供サービス_実績フォロー, so a statement
                ' can be moved in or out of the block without changing what it reads.
                With 提供サービス_実績フォロー

                    ' cn4 is declared before the Try so that the Finally can dispose it even when
                    ' Open or an UPDATE throws.
                    Dim cn4 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                    Try

                        Dim cmd4 As OleDbCommand = cn4.CreateCommand()
                        ' CreateCommand has already tied cmd4 to cn4, and the connection must be
                        ' open before the first ExecuteNonQuery. If Open fails, control goes
                        ' straight to the Catch and nothing has been written.
                        cn4.Open()
                        ' This single parameter is bound once and reused by every UPDATE below,
                        ' which changes only CommandText. Each statement must keep exactly one ?
                        ' placeholder, for the month.
                        cmd4.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

                        ' Each row is the sum of 実績計 × 合成単位数 for one service code. The loop adds
                        ' the rows together, so 4 × 250 = 1000 and 2 × 400 = 800 give a 訪問介護合計単位数
                        ' of 1800.
                        Dim dc1 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '11%' And 介護記録サブ.サービスコード <> '118000' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        ' HAVING here tests grouped columns rather than aggregates, so it drops
                        ' whole groups just as a WHERE would drop rows. Only the groups for codes
                        ' starting 11, other than 118000, and for this 整理番号 remain.
                        Dim Dtc1 As New DataTable

                        dc1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        ' The month parameter fills the only ? in dc1's SQL, which sits in the
                        ' WHERE before the GROUP BY.
                        dc1.Fill(Dtc1)

                        ' When no codes match, the UPDATE is skipped and the column keeps whatever
                        ' value it already had.
                        If Dtc1.Rows.Count > 0 Then
                            ' k001 starts at 0 on each call. Each += adds the IIf result, an
                            ' Object holding a Double, so the addition runs in Double and is
                            ' rounded back to Long after every row. Rows of 100.4 and 200.4 give
                            ' 100 and then 300.
                            Dim k001 As Long = 0
                            For i = 0 To Dtc1.Rows.Count - 1
                                ' DBNull.ToString gives an empty string and Val of that is 0, so a
                                ' null sum adds nothing. Val returns a Double, which is converted
                                ' to Long here.
                                k001 += IIf(IsDBNull(Dtc1(i)("計画単位数").ToString), 0, Val(Dtc1(i)("計画単位数").ToString))
                            Next

                            ' The total is written inside quotes, and the single ? takes the month
                            ' from the parameter added above.
                            cmd4.CommandText = "UPDATE サービス提供票 SET 訪問介護合計単位数 ='" & k001 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The affected-row count returned here is not checked. If no サービス提供票
                            ' row has this 整理番号 and month, the UPDATE changes nothing and raises
                            ' no error.
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Each service type below follows the same pattern: one GROUP BY row per
                        ' code, a loop that adds the groups, and an UPDATE of one total column.
                        ' Here codes starting 12, except 128000, make up 訪問入浴介護合計単位数.
                        Dim dc2 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '12%' And 介護記録サブ.サービスコード <> '128000' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dtc2 As New DataTable

                        dc2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc2.Fill(Dtc2)

                        If Dtc2.Rows.Count > 0 Then
                            Dim k002 As Long = 0
                            For i = 0 To Dtc2.Rows.Count - 1
                                k002 += IIf(IsDBNull(Dtc2(i)("計画単位数").ToString), 0, Val(Dtc2(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 訪問入浴介護合計単位数 ='" & k002 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 13 feed 訪問看護合計単位数, and 138000 is left out as in the two
                        ' blocks above.
                        Dim dc3 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '13%' And 介護記録サブ.サービスコード <> '138000' And 介護記録サブ.サービスコード <> '637000' And 介護記録サブ.サービスコード <> '634000' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        ' These Dt3 to Dt10 are new tables local to this Try. The Dt3 to Dt8
                        ' filled earlier were scoped to their If blocks and no longer exist here.
                        Dim Dt3 As New DataTable

                        dc3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc3.Fill(Dt3)

                        If Dt3.Rows.Count > 0 Then
                            Dim k003 As Long = 0
                            For i = 0 To Dt3.Rows.Count - 1
                                k003 += IIf(IsDBNull(Dt3(i)("計画単位数").ToString), 0, Val(Dt3(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 訪問看護合計単位数 ='" & k003 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 14 feed 訪問リハ合計単位数. This block and the four after it, for
                        ' 15, 16, 17 and 21, leave out no single code.
                        Dim dc4 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '14%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt4 As New DataTable

                        dc4.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc4.Fill(Dt4)

                        If Dt4.Rows.Count > 0 Then
                            Dim k004 As Long = 0
                            For i = 0 To Dt4.Rows.Count - 1
                                k004 += IIf(IsDBNull(Dt4(i)("計画単位数").ToString), 0, Val(Dt4(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 訪問リハ合計単位数 ='" & k004 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 15 feed 通所介護合計単位数.
                        Dim dc5 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '15%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt5 As New DataTable

                        dc5.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc5.Fill(Dt5)

                        If Dt5.Rows.Count > 0 Then
                            Dim k005 As Long = 0
                            For i = 0 To Dt5.Rows.Count - 1
                                k005 += IIf(IsDBNull(Dt5(i)("計画単位数").ToString), 0, Val(Dt5(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 通所介護合計単位数 ='" & k005 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 16 feed 通所リハ合計単位数.
                        Dim dc6 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '16%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt6 As New DataTable

                        dc6.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc6.Fill(Dt6)

                        If Dt6.Rows.Count > 0 Then
                            Dim k006 As Long = 0
                            For i = 0 To Dt6.Rows.Count - 1
                                k006 += IIf(IsDBNull(Dt6(i)("計画単位数").ToString), 0, Val(Dt6(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 通所リハ合計単位数 ='" & k006 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 17 feed 福祉用具貸与合計単位数.
                        Dim dc7 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '17%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt7 As New DataTable

                        dc7.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc7.Fill(Dt7)

                        If Dt7.Rows.Count > 0 Then
                            Dim k007 As Long = 0
                            For i = 0 To Dt7.Rows.Count - 1
                                k007 += IIf(IsDBNull(Dt7(i)("計画単位数").ToString), 0, Val(Dt7(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 福祉用具貸与合計単位数 ='" & k007 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 21 feed 短期入所生活介護合計単位数.
                        Dim dc8 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '21%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt8 As New DataTable

                        dc8.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc8.Fill(Dt8)

                        If Dt8.Rows.Count > 0 Then
                            Dim k008 As Long = 0
                            For i = 0 To Dt8.Rows.Count - 1
                                k008 += IIf(IsDBNull(Dt8(i)("計画単位数").ToString), 0, Val(Dt8(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 短期入所生活介護合計単位数='" & k008 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 22 feed 短期入所療養介護老健合計単位数. The unqualified サービスコード in the
                        ' HAVING resolves to 介護記録サブ, the only table in the FROM clause.
                        Dim dc9 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '22%' And サービスコード <> '259000' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt9 As New DataTable

                        dc9.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc9.Fill(Dt9)

                        If Dt9.Rows.Count > 0 Then
                            Dim k009 As Long = 0
                            For i = 0 To Dt9.Rows.Count - 1
                                k009 += IIf(IsDBNull(Dt9(i)("計画単位数").ToString), 0, Val(Dt9(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 短期入所療養介護老健合計単位数='" & k009 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 23 feed 短期入所療養介護病院等合計単位数. The overage stage later tests
                        ' this total against the same shared limit as the 老健 total.
                        Dim dc10 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '23%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt10 As New DataTable

                        dc10.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc10.Fill(Dt10)

                        If Dt10.Rows.Count > 0 Then
                            Dim k010 As Long = 0
                            For i = 0 To Dt10.Rows.Count - 1
                                k010 += IIf(IsDBNull(Dt10(i)("計画単位数").ToString), 0, Val(Dt10(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 短期入所療養介護病院等合計単位数='" & k010 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting 72 feed 認知症対応型通所介護合計単位数.
                        Dim dc13 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING 介護記録サブ.サービスコード Like '72%' And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt13 As New DataTable

                        dc13.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc13.Fill(Dt13)

                        If Dt13.Rows.Count > 0 Then
                            Dim k013 As Long = 0
                            For i = 0 To Dt13.Rows.Count - 1
                                k013 += IIf(IsDBNull(Dt13(i)("計画単位数").ToString), 0, Val(Dt13(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 認知症対応型通所介護合計単位数='" & k013 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                        ' Codes starting with 32 and 38 are added into a single 認知症対応型共同生活介護
                        ' total.
                        Dim dc14 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS 計画単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "From 介護記録サブ WHERE 介護記録サブ.実施年月=? " &
                                      "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " &
                                      "HAVING (介護記録サブ.サービスコード Like '32%' Or 介護記録サブ.サービスコード Like '38%') And 介護記録サブ.整理番号 = " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
                        Dim Dt14 As New DataTable

                        dc14.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        dc14.Fill(Dt14)

                        If Dt14.Rows.Count > 0 Then
                            Dim k014 As Long = 0
                            For i = 0 To Dt14.Rows.Count - 1
                                k014 += IIf(IsDBNull(Dt14(i)("計画単位数").ToString), 0, Val(Dt14(i)("計画単位数").ToString))
                            Next

                            cmd4.CommandText = "UPDATE サービス提供票 SET 認知症対応型共同生活介護合計単位数='" & k014 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd4.ExecuteNonQuery()

                        End If

                    Catch ex As Exception

                        ' Each UPDATE commits on its own with no transaction around them. If one
                        ' fails, the columns already written keep their new values and the rest
                        ' keep their old ones.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        If cn4 IsNot Nothing Then
                            ' Dispose also closes the connection if it was opened, whether or not
                            ' an UPDATE failed.
                            cn4.Dispose()
                        End If
                    End Try


                End With
            End If  '#給付１か２か

            ' This runs for every 給付 value whenever Dt0 has a row.
            With 提供サービス_実績フォロー

                ' cn2 is a separate connection from cn4, which the Finally above has already
                ' disposed. It is declared before the Try so that the Finally below can dispose it
                ' on every path.
                Dim cn2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim cmd As OleDbCommand = cn2.CreateCommand()
                    cn2.Open()
                    ' Parameters stay attached to cmd when its CommandText changes, so this one
                    ' bound month serves every UPDATE in this Try.
                    cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

                    ' Dt0 is read again here and after each group of UPDATEs below, so every step
                    ' uses what the step before it wrote, starting with the 給付 = 2 totals above.
                    Dt0.Clear()
                    ' Clear empties the rows but keeps the columns. Without it, Fill would append
                    ' the fresh row after the stale one, because the adapter adds no primary key
                    ' to Dt0, and Dt0(0) would keep returning the old values.
                    da0.Fill(Dt0)
                    ' If the row has gone since the first read, the refill comes back empty. This
                    ' stage then writes nothing, and any totals written by the 給付 = 2 stage stay
                    ' in place.
                    If Dt0.Rows.Count > 0 Then
                        ' A limit of 0 is treated as no per-type limit, so the overage is 0.
                        ' Otherwise the result is total minus limit and is not clamped. A total of
                        ' 1800 against a limit of 1500 stores 300, while 1200 against 1500 stores
                        ' -300.
                        If Val(Dt0(0)("訪問介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            ' IIf evaluates both of its branches every time. The subtraction runs
                            ' in Double before it is rounded into goannSuu, so 1800 against a
                            ' limit of 1500.5 gives 299.5, which is stored as the even 300.
                            goannSuu = IIf(IsDBNull(Dt0(0)("訪問介護合計単位数").ToString), 0, Val(Dt0(0)("訪問介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("訪問介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("訪問介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 訪問介護限度超過='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' A negative overage is written as quoted text such as '-300', and Val
                        ' reads it back as -300 at the next refill.
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("訪問入浴介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("訪問入浴介護合計単位数").ToString), 0, Val(Dt0(0)("訪問入浴介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("訪問入浴介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("訪問入浴介護種類支給限度基準額").ToString))
                        End If

                        ' Each type's overage follows the same test and subtraction with one
                        ' UPDATE per type, and each UPDATE commits before the next limit is read.
                        cmd.CommandText = "UPDATE サービス提供票 SET 訪問入浴介護限度超過='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' For 訪問看護 with a limit of 1000, totals of 1200 and 800 store 200 and
                        ' -200.
                        If Val(Dt0(0)("訪問看護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("訪問看護合計単位数").ToString), 0, Val(Dt0(0)("訪問看護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("訪問看護種類支給限度基準額").ToString), 0, Val(Dt0(0)("訪問看護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 訪問看護限度超過='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("訪問リハ種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("訪問リハ合計単位数").ToString), 0, Val(Dt0(0)("訪問リハ合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("訪問リハ種類支給限度基準額").ToString), 0, Val(Dt0(0)("訪問リハ種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 訪問リハ限度超過='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("通所介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("通所介護合計単位数").ToString), 0, Val(Dt0(0)("通所介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("通所介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("通所介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 通所介護限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("通所リハ種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("通所リハ合計単位数").ToString), 0, Val(Dt0(0)("通所リハ合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("通所リハ種類支給限度基準額").ToString), 0, Val(Dt0(0)("通所リハ種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 通所リハ限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("福祉用具貸与種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("福祉用具貸与合計単位数").ToString), 0, Val(Dt0(0)("福祉用具貸与合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("福祉用具貸与種類支給限度基準額").ToString), 0, Val(Dt0(0)("福祉用具貸与種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 福祉用具貸与限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("短期入所生活介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("短期入所生活介護合計単位数").ToString), 0, Val(Dt0(0)("短期入所生活介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("短期入所生活介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("短期入所生活介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 短期入所生活介護限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' The 老健 and the 病院等 overages are both measured against the one
                        ' 短期入所療養介護種類支給限度基準額. A null total still reads as 0 through Val.
                        If Val(Dt0(0)("短期入所療養介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = Val(Dt0(0)("短期入所療養介護老健合計単位数").ToString) - _
                                       Val(Dt0(0)("短期入所療養介護種類支給限度基準額").ToString)
                        End If

                        ' The two short-stay medical totals are never added together. With 老健 at
                        ' 600, 病院等 at 500 and a shared limit of 1000, the overages are -400 and
                        ' -500, even though their sum of 1100 is over the limit.
                        cmd.CommandText = "UPDATE サービス提供票 SET 短期入所療養介護老健限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("短期入所療養介護種類支給限度基準額").ToString) = 0 Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("短期入所療養介護病院等合計単位数").ToString), 0, Val(Dt0(0)("短期入所療養介護病院等合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("短期入所療養介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("短期入所療養介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 短期入所療養介護病院等限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' The shared limit is tested again here so that each of the two overages
                        ' gets its own zero-limit check.
                        cmd.ExecuteNonQuery()

                        ' Val returns a Double and never DBNull, so a null limit reaches this test
                        ' as 0 and yields an overage of 0.
                        If Val(Dt0(0)("夜間対応型訪問介護種類支給限度基準額").ToString) = 0 Or IsDBNull(Val(Dt0(0)("夜間対応型訪問介護種類支給限度基準額").ToString)) Then
                            goannSuu = 0
                        Else
                            ' No step of this method writes 夜間対応型訪問介護合計単位数, so this overage
                            ' reflects that column as it was stored before the call.
                            goannSuu = IIf(IsDBNull(Dt0(0)("夜間対応型訪問介護合計単位数").ToString), 0, Val(Dt0(0)("夜間対応型訪問介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("夜間対応型訪問介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("夜間対応型訪問介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 夜間対応型訪問介護限度超過 ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("認知症対応型通所介護種類支給限度基準額").ToString) = 0 Or IsDBNull(Val(Dt0(0)("認知症対応型通所介護種類支給限度基準額").ToString)) Then
                            goannSuu = 0
                        Else
                            ' Both 認知症 totals used here come from the 給付 = 2 stage when it ran.
                            ' Otherwise they are the values already stored on the row.
                            goannSuu = IIf(IsDBNull(Dt0(0)("認知症対応型通所介護合計単位数").ToString), 0, Val(Dt0(0)("認知症対応型通所介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("認知症対応型通所介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("認知症対応型通所介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 認知症対応型通所介護限度超過  ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If Val(Dt0(0)("認知症対応型共同生活介護種類支給限度基準額").ToString) = 0 Or IsDBNull(Val(Dt0(0)("認知症対応型共同生活介護種類支給限度基準額").ToString)) Then
                            goannSuu = 0
                        Else
                            goannSuu = IIf(IsDBNull(Dt0(0)("認知症対応型共同生活介護合計単位数").ToString), 0, Val(Dt0(0)("認知症対応型共同生活介護合計単位数").ToString)) - _
                                       IIf(IsDBNull(Dt0(0)("認知症対応型共同生活介護種類支給限度基準額").ToString), 0, Val(Dt0(0)("認知症対応型共同生活介護種類支給限度基準額").ToString))
                        End If

                        cmd.CommandText = "UPDATE サービス提供票 SET 認知症対応型共同生活介護限度超過  ='" & goannSuu & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' This is the last of the thirteen overage UPDATEs. The refill that
                        ' follows is placed after it so that the wk reads see all thirteen.
                        cmd.ExecuteNonQuery()


                        Dt0.Clear()
                        ' This refill makes the thirteen overage columns just written visible to
                        ' the wk reads below.
                        da0.Fill(Dt0)
                        ' wk1 to wk13 hold the thirteen per-type overages just written. Negative
                        ' overages are summed as well, so 300 and -200 give a 種類支給限度基準超過合計 of 100.
                        If IsDBNull(Dt0(0)("訪問介護限度超過").ToString) Then
                            ' Each wk value is re-read from its stored column rather than taken
                            ' from goannSuu, because goannSuu only holds the last overage
                            ' computed.
                            wk1 = 0
                        Else
                            ' The overage text written above, such as '300' or '-300', comes back
                            ' here as the same whole number through Val.
                            wk1 = Val(Dt0(0)("訪問介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問入浴介護限度超過").ToString) Then
                            wk2 = 0
                        Else
                            wk2 = Val(Dt0(0)("訪問入浴介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問看護限度超過").ToString) Then
                            wk3 = 0
                        Else
                            wk3 = Val(Dt0(0)("訪問看護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問リハ限度超過").ToString) Then
                            wk4 = 0
                        Else
                            wk4 = Val(Dt0(0)("訪問リハ限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("通所介護限度超過").ToString) Then
                            wk5 = 0
                        Else
                            wk5 = Val(Dt0(0)("通所介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("通所リハ限度超過").ToString) Then
                            wk6 = 0
                        Else
                            wk6 = Val(Dt0(0)("通所リハ限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("福祉用具貸与限度超過").ToString) Then
                            wk7 = 0
                        Else
                            wk7 = Val(Dt0(0)("福祉用具貸与限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所生活介護限度超過").ToString) Then
                            wk8 = 0
                        Else
                            wk8 = Val(Dt0(0)("短期入所生活介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所療養介護老健限度超過").ToString) Then
                            wk9 = 0
                        Else
                            wk9 = Val(Dt0(0)("短期入所療養介護老健限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所療養介護病院等限度超過").ToString) Then
                            wk10 = 0
                        Else
                            wk10 = Val(Dt0(0)("短期入所療養介護病院等限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("夜間対応型訪問介護限度超過").ToString) Then
                            wk11 = 0
                        Else
                            wk11 = Val(Dt0(0)("夜間対応型訪問介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("認知症対応型通所介護限度超過").ToString) Then
                            wk12 = 0
                        Else
                            wk12 = Val(Dt0(0)("認知症対応型通所介護限度超過").ToString)
                        End If

                        If IsDBNull(Dt0(0)("認知症対応型共同生活介護限度超過").ToString) Then
                            wk13 = 0
                        Else
                            wk13 = Val(Dt0(0)("認知症対応型共同生活介護限度超過").ToString)
                        End If

                        ' This sum of thirteen Long values is written as the overall per-type
                        ' overage. It can be negative when types under their limit outweigh those
                        ' over it.
                        wkKei = wk1 + wk2 + wk3 + wk4 + wk5 + wk6 + wk7 + wk8 + wk9 + wk10 + wk11 + wk12 + wk13

                        ' Once stored, this sum is read back after a later refill as the source of
                        ' 種類限度超過合計.
                        cmd.CommandText = "UPDATE サービス提供票 SET 種類支給限度基準超過合計  ='" & wkKei & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' Each of these statements overwrites the same 種類限度超過 column. The column
                        ' ends up holding the value from the last statement that ran. The 夜間対応型
                        ' and 認知症 overages are not among them.
                        If Not IsDBNull(Dt0(0)("訪問介護限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("訪問介護限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("訪問入浴介護限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("訪問入浴介護限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("訪問看護限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("訪問看護限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("訪問リハ限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("訪問リハ限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("通所介護限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("通所介護限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("通所リハ限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("通所リハ限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("福祉用具貸与限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("福祉用具貸与限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("短期入所生活介護限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("短期入所生活介護限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("短期入所療養介護老健限度超過").ToString) Then
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("短期入所療養介護老健限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If Not IsDBNull(Dt0(0)("短期入所療養介護病院等限度超過").ToString) Then
                            ' The 病院等 statement runs last in this chain. With 訪問介護 at 300 and 病院等
                            ' at -100, the column finishes at -100.
                            cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過 ='" & Val(Dt0(0)("短期入所療養介護病院等限度超過").ToString) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If

                        ' wk1 to wk10 are reused here for unit totals. Only ten types go into
                        ' サービス単位合計, so the 夜間対応型 and the two 認知症 totals are left out, and wk11 to
                        ' wk13 keep their overage values unused.
                        If IsDBNull(Dt0(0)("訪問介護合計単位数").ToString) Then
                            ' These ten unit totals come from the row as refilled after the
                            ' overage UPDATEs, which already includes any totals written by the 給付
                            ' = 2 stage.
                            wk1 = 0
                        Else
                            wk1 = Val(Dt0(0)("訪問介護合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問入浴介護合計単位数").ToString) Then
                            wk2 = 0
                        Else
                            wk2 = Val(Dt0(0)("訪問入浴介護合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問看護合計単位数").ToString) Then
                            wk3 = 0
                        Else
                            wk3 = Val(Dt0(0)("訪問看護合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("訪問リハ合計単位数").ToString) Then
                            wk4 = 0
                        Else
                            wk4 = Val(Dt0(0)("訪問リハ合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("通所介護合計単位数").ToString) Then
                            wk5 = 0
                        Else
                            wk5 = Val(Dt0(0)("通所介護合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("通所リハ合計単位数").ToString) Then
                            wk6 = 0
                        Else
                            wk6 = Val(Dt0(0)("通所リハ合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("福祉用具貸与合計単位数").ToString) Then
                            wk7 = 0
                        Else
                            wk7 = Val(Dt0(0)("福祉用具貸与合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所生活介護合計単位数").ToString) Then
                            wk8 = 0
                        Else
                            wk8 = Val(Dt0(0)("短期入所生活介護合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所療養介護老健合計単位数").ToString) Then
                            wk9 = 0
                        Else
                            wk9 = Val(Dt0(0)("短期入所療養介護老健合計単位数").ToString)
                        End If

                        If IsDBNull(Dt0(0)("短期入所療養介護病院等合計単位数").ToString) Then
                            wk10 = 0
                        Else
                            wk10 = Val(Dt0(0)("短期入所療養介護病院等合計単位数").ToString)
                        End If

                        ' The unit total covers only the ten types loaded into wk1 to wk10 above.
                        wkKei = wk1 + wk2 + wk3 + wk4 + wk5 + wk6 + wk7 + wk8 + wk9 + wk10

                        ' For example, 訪問介護 at 1800, 通所介護 at 3200 and the other eight at 0 give a
                        ' サービス単位合計 of 5000.
                        cmd.CommandText = "UPDATE サービス提供票 SET サービス単位合計  ='" & wkKei & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        Dt0.Clear()
                        ' The refill brings back the 種類支給限度基準超過合計 written two steps earlier, which
                        ' the next UPDATE copies.
                        da0.Fill(Dt0)
                        '種類支給限度基準以内の場合はゼロ  2015.09.01
                        cmd.CommandText = "UPDATE サービス提供票 SET 種類限度超過合計  ='" & IIf(IsDBNull(Dt0(0)("種類支給限度基準超過合計").ToString), 0, Val(Dt0(0)("種類支給限度基準超過合計").ToString)) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' 種類限度超過合計 is copied from the 種類支給限度基準超過合計 just written, with null
                        ' reading as 0.
                        cmd.ExecuteNonQuery()

                        Dt0.Clear()
                        ' 区分支給限度基準額 is read from this サービス提供票 row itself, so it must already be
                        ' stored there. An empty value reads as 0 through Val, and then any
                        ' positive unit total counts as over the block limit.
                        da0.Fill(Dt0)
                        '種類支給限度基準以内合計  2015.08.20
                        cmd.CommandText = "UPDATE サービス提供票 SET 種類限度内合計 ='" & IIf(IsDBNull(Dt0(0)("種類支給限度基準超過合計").ToString), 0, Val(Dt0(0)("サービス単位合計").ToString)) - _
                                                                                                IIf(IsDBNull(Dt0(0)("種類限度超過合計").ToString), 0, Val(Dt0(0)("種類限度超過合計").ToString)) & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' The in-limit total is サービス単位合計 minus 種類限度超過合計, both as just written,
                        ' so 5000 - 300 = 4700. The subtraction binds tighter than &, so
                        ' the number is computed before it is quoted.
                        cmd.ExecuteNonQuery()

                        '2015.09.01
                        '区分内にある場合金額は0として計上する

                        If Val(Dt0(0)("サービス単位合計").ToString) > Val(Dt0(0)("区分支給限度基準額").ToString) Then
                            ' The block excess is units minus the per-type excess minus the block
                            ' limit. For example, 20000 - 300 - 19000 = 700. It is written
                            ' whenever units exceed the limit, so 19500 - 800 - 19000 stores -300.
                            cmd.CommandText = "UPDATE サービス提供票 SET 区分超過合計  ='" & _
                                                IIf(IsDBNull(Dt0(0)("サービス単位合計").ToString), 0, Val(Dt0(0)("サービス単位合計").ToString)) - _
                                                    IIf(IsDBNull(Dt0(0)("種類限度超過合計").ToString), 0, Val(Dt0(0)("種類限度超過合計").ToString)) - _
                                                    IIf(IsDBNull(Dt0(0)("区分支給限度基準額").ToString), 0, Val(Dt0(0)("区分支給限度基準額").ToString)) & "' " & _
                                                "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        Else
                            ' When units are within the block limit, the excess is stored as zero
                            ' rather than a negative amount.
                            cmd.CommandText = "UPDATE サービス提供票 SET 区分超過合計  ='0' " &
                                              "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' With 15000 units against a limit of 19000 the test fails, and 区分超過合計
                            ' becomes 0 instead of -4000.
                            cmd.ExecuteNonQuery()
                        End If

                        Dt0.Clear()
                        da0.Fill(Dt0)
                        ' 種類限度超過合計 and 区分超過合計 are the values the UPDATEs just above wrote.
                        cmd.CommandText = "UPDATE サービス提供票 SET 区分限度内合計  ='" & _
                                            IIf(IsDBNull(Dt0(0)("種類支給限度基準超過合計").ToString), 0, Val(Dt0(0)("サービス単位合計").ToString)) - _
                                                IIf(IsDBNull(Dt0(0)("種類限度超過合計").ToString), 0, Val(Dt0(0)("種類限度超過合計").ToString)) - _
                                                IIf(IsDBNull(Dt0(0)("区分超過合計").ToString), 0, Val(Dt0(0)("区分超過合計").ToString)) & "' " & _
                                            "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' Continuing the earlier example, 20000 units with a per-type excess of
                        ' 300 and a block excess of 700 give a 区分限度内合計 of 19000, the same as the
                        ' block limit.
                        cmd.ExecuteNonQuery()

                    End If

                Catch ex As Exception

                    ' As above, the UPDATEs before the failing one stay committed. Only a message
                    ' is shown, and the exception is not rethrown to the caller.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                Finally
                    ' Disposing closes cn2 even after a failure, so the database file is not left
                    ' with an open connection.
                    If cn2 IsNot Nothing Then
                        cn2.Dispose()
                    End If

                End Try

            End With
        End If 'If Dt0.Rows.Count>0 Then

    End Sub

End Module
