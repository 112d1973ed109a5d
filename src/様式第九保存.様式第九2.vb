' Recomputes the billing form for one resident and month using two open forms. 提供サービス_実績フォロー
' supplies the name, month, 整理番号 and the unit grid, and 利用者登録 supplies most field values.
' Read-only tables are filled first through con. When a 様式第九 row exists, a long chain of UPDATE
' statements runs on a second connection, each matching on 整理番号 and month. DT2 is refilled between
' steps, so each derived amount is computed from what the statements before it stored, and the
' order of the steps is part of the result. Afterwards the matching 請求書 row, if there is one, is
' rewritten from the refreshed 様式第九 amounts.
Imports System.Data.OleDb
Partial Module 様式第九保存
    ''' <summary>
    ''' Rebuilds the 様式第九 row for the resident and month chosen on 提供サービス_実績フォロー, then refreshes the
    ''' matching 請求書 row. Every UPDATE matches on 整理番号 and the chosen month, so rows of other
    ''' months stay as they are. The statements run one at a time with no transaction. If one
    ''' fails, the statements before it stay written.
    ''' </summary>
    Public Sub 様式第九2()
        ' This connection is never opened here. Each Fill opens and closes it itself. The updates
        ' go through a separate connection.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' DT2 is the working copy of the form row. It is refilled many times below through this
        ' same adapter, and every formula reads its first row DT2(0), so only the first matching
        ' row counts when several exist.
        Dim DA2 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 様式第九.* FROM 様式第九 WHERE 氏名 = ? And 実施年月=?", con)
        ' OleDb binds ? placeholders by position, not by name, so these AddWithValue calls must
        ' follow the order of the ? marks in the SQL: name first, then month. The "?" given as the
        ' name has no effect on binding.
        DA2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        DA2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim DT2 As DataTable = New DataTable
        ' The row count taken here decides whether the update chain runs at all. Later refills
        ' inside the chain do not change that decision.
        DA2.Fill(DT2)

        ' Only the first public-funding row of the month is used, even when there are several.
        Dim DA4 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", con)
        DA4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        DA4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim DT4 As DataTable = New DataTable
        ' DT4 is read by the public-rate step, the 12-prefix step, the public-claim step and the
        ' first payer-prefix step. Each of those checks DT4.Rows.Count first, so a month with no
        ' public-funding row skips them and the related columns keep their stored values.
        DA4.Fill(DT4)

        Dim DA5 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", con)
        DA5.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        Dim DT5 As DataTable = New DataTable
        DA5.Fill(DT5)

        ' The rows are not filtered by month. They are ordered by service code, so DT6(0) is the
        ' 52-code row with the lowest code.
        Dim DA6 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '52%' ORDER BY 介護記録マスタ.サービスコード;", con)
        ' DT6(0) feeds the emergency-treatment, special-treatment and service-line updates, and
        ' each of those blocks runs only inside a DT6.Rows.Count check.
        DA6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        Dim DT6 As DataTable = New DataTable
        DA6.Fill(DT6)

        ' DT7 is read only by the 529000 loop inside the emergency-treatment block.
        Dim DA7 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '52%' ORDER BY 介護記録サブ.サービスコード;", con)
        DA7.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        Dim DT7 As DataTable = New DataTable
        DA7.Fill(DT7)

        ' DT9 needs at least one row, or DT9(0) below throws inside the Try. In that case the
        ' statements run before it stay written.
        Dim DA0 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        Dim DT9 As DataTable = New DataTable
        DA0.Fill(DT9)

        ' Number of days in the month chosen on the picker. Example: February 2016 gives 29. It is
        ' the base for the stay-day count below.
        Dim i As Integer = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))

        ' The update step runs only when a 様式第九 row already exists for this name and month.
        ' Nothing here inserts one. The 請求書 step also reads DT2(0), so it needs that row too.
        If DT2.Rows.Count > 0 Then
            ' Inside this With, names that begin with a dot are controls of 利用者登録. The WHERE keys
            ' of every 様式第九 update still come from 提供サービス_実績フォロー, written out in full.
            With 利用者登録
                ' The updates run on their own connection. It is opened inside the Try and
                ' disposed in the Finally, whether the chain finishes or stops on an error.
                Dim con2 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd2 As OleDbCommand
                Try
                    ' cmd2 is reused for every statement. After each ExecuteNonQuery the
                    ' parameters are cleared. Without that, the next statement's ? marks would
                    ' bind to the leftover values of the previous statement, in order.
                    cmd2 = con2.CreateCommand()
                    con2.Open()

                    ' The 整理番号 in every WHERE is concatenated into the SQL through Val, which
                    ' reads leading digits and gives 0 for blank text. For example, "0123" gives
                    ' 123 and "" gives 0. Only the month goes in as a parameter.
                    cmd2.CommandText = "UPDATE 様式第九 SET " & _
                    "公費1負担者番号 =?, " & _
                    "公費2負担者番号 =?, " & _
                    "公費3負担者番号 =?, " & _
                    "公費1受給者番号 = ?, " & _
                    "公費2受給者番号 = ?, " & _
                    "公費3受給者番号 = ? " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' An empty public-fund payer or recipient number is stored as 0, not as an
                    ' empty string.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text))
                    ' IIf returns the number 0 for a blank box and the text otherwise, so
                    ' AddWithValue infers an integer parameter in one case and a string parameter
                    ' in the other.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text))
                    ' The month is added last because its ? is the last one in the statement,
                    ' after the six SET values.
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' 実施年月 is set from 利用者登録's month, while the WHERE matches 提供サービス_実績フォロー's
                    ' month. When the two differ, the row moves to the new month, and the
                    ' statements after this one, which still match the old month, find no row.
                    cmd2.CommandText = "UPDATE 様式第九 SET " & _
                    "被保険者番号 =?, " & _
                    "フリガナ = ?, " & _
                    "氏名 = ?, " & _
                    "生年月日 = ?, " & _
                    "性別 =?, " & _
                    "要介護状態区分 = ?, " & _
                    "認定有効期間開始 =?, " & _
                    "認定有効期間終了 = ?,  " & _
                    "実施年月 = ? " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' IIf(x = "", "", x) passes the text through unchanged in both cases, so a
                    ' blank box writes an empty string, not a number or a null.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.よみ.Text = "", "", .よみ.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.氏名.Text = "", "", .氏名.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "", "", .cbo性別.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text))
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' 給付 is written as the literal 2 here, whatever value 様式第九1 stored from the
                    ' 予防給付 option.
                    cmd2.CommandText = "UPDATE 様式第九 SET " & _
                    "給付 =2, " & _
                    "保険者番号 = ?, " & _
                    "請求事業者事業所番号 = ?, " & _
                    "請求事業者事業所名称 = ?, " & _
                    "請求事業者郵便番号 = ?, " & _
                    "請求事業者所在地 = ?, " & _
                    "請求事業者連絡先 = ?, " & _
                    "入所年月日 = ?, " & _
                    "退所年月日 =? " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' A blank insurer number is passed as the number 0 and a filled one as its
                    ' text, so the parameter type follows the value.
                    cmd2.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", 0, .保険者番号.Text))
                    ' The five provider fields come from the first DT9 row, which is selected by
                    ' 整理番号 only, not by month. ToString turns a null column into an empty string,
                    ' so a missing field clears the stored one.
                    cmd2.Parameters.AddWithValue("?", DT9(0)("居宅サービス業者番号").ToString)
                    cmd2.Parameters.AddWithValue("?", DT9(0)("居宅サービス業者事業所名").ToString)
                    cmd2.Parameters.AddWithValue("?", DT9(0)("郵便番号").ToString)
                    cmd2.Parameters.AddWithValue("?", DT9(0)("居宅サービス業者事業所所在地").ToString)
                    cmd2.Parameters.AddWithValue("?", DT9(0)("居宅サービス業者事業所連絡先").ToString)
                    ' Blank admission or discharge dates are written as empty strings, not as
                    ' nulls.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt入所日.Text = "", "", .txt入所日.Text))
                    cmd2.Parameters.AddWithValue("?", IIf(.txt退所日.Text = "", "", .txt退所日.Text))
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' Uses the admission date already stored, not the date just written from
                    ' .txt入所日 above.
                    If .txt退所日.Text = "" Then
                        ' Countable stay days with no discharge = days in month − outing days −
                        ' admission day + 1. The admission day is the last two characters of the
                        ' stored 入所年月日, or 1 when admission was in an earlier month. Example:
                        ' 30-day month, admitted on day 11, 3 outing days: 30 − 3 − 11 + 1 = 17.
                        ' Admitted on day 1 with no outings gives the full 30.
                        Dim XY As Integer = i - Val(.txt外泊日数.Text) - 入所実日数の初日(DT2(0)("入所年月日").ToString) + 1
                        ' The stay-day count is concatenated into the SQL as quoted text, for
                        ' example '17', and only the month is a parameter. With many outing days
                        ' the count can fall below 1, for example 30 − 25 − 11 + 1 = −5, and that
                        ' value is written as it is.
                        cmd2.CommandText = "UPDATE 様式第九 SET 入所実日数 ='" & XY & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    ElseIf Not IsDBNull(DT2(0)("入所年月日")) And DT2(0)("退所年月日").ToString <> "0" Then

                        ' The stored date is split by position: characters 2–3 plus 1988 give the
                        ' year, characters 5–6 the month, and the last two the day. Example: "27"
                        ' at 2–3, "04" at 5–6 and "15" at the end give 2015/04/15. Any other
                        ' layout fails the Date conversion and throws.
                        Dim AAA As Date = Mid(DT2(0)("入所年月日").ToString, 2, 2) + 1988 & "/" & Mid(DT2(0)("入所年月日"), 5, 2) & "/" & Right(DT2(0)("入所年月日").ToString, 2)
                        ' The end of the counted span is the stored discharge date, split by
                        ' position in the same way as AAA. The IIf also builds the last day of the
                        ' picker month as its other branch, for example 2016/4/30, and both
                        ' branches are evaluated before one is chosen.
                        Dim BBB As Date = IIf(DT2(0)("退所年月日").ToString = "0", Year(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & Month(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value)), Mid(DT2(0)("退所年月日").ToString, 2, 2) + 1988 & "/" & Mid(DT2(0)("退所年月日"), 5, 2) & "/" & Right(DT2(0)("退所年月日").ToString, 2))

                        ' The day count is rewritten only when the stay in the month, after
                        ' outings, exceeds 9 days. Example: the 3rd to the 20th is 18 days; with 4
                        ' outing days that leaves 14, so the count is updated.
                        If DateDiff("d", AAA, BBB) + 1 - Val(.txt外泊日数.Text) > 9 Then
                            ' XT is the module-level field, so this day count stays in it until
                            ' the insurer-claim step assigns it again.
                            XT = DateDiff("d", AAA, BBB) + 1 - Val(.txt外泊日数.Text)
                            cmd2.CommandText = "UPDATE 様式第九 SET 入所実日数 ='" & XT & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If

                    ' A blank outing count writes 0. A filled box is passed as its text.
                    cmd2.CommandText = "UPDATE 様式第九 SET " & _
                     "外泊日数 =? " & _
                     "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", IIf(.txt外泊日数.Text = "", 0, .txt外泊日数.Text))
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    cmd2.CommandText = "UPDATE 様式第九 SET " & _
                   "主傷病 =? " & _
                   "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' 主傷病 is copied from the form, and a blank box writes an empty string.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt主傷病.Text = "", "", .txt主傷病.Text))
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' The first checked option, in this order, gives the code 1 to 8. With none
                    ' checked the code is 0.
                    cmd2.CommandText = "UPDATE 様式第九 SET 入所前の状況 ='" & IIf(.rdo居宅.Checked, 1, IIf(.rdo医療機関.Checked, 2, IIf(.rdo介護老人福祉施設.Checked, 3, IIf(.rdo介護老人保健施設.Checked, 4, IIf(.rdo介護療養型医療施設.Checked, 5, IIf(.rdo認知症対応型共同生活介護.Checked, 6, IIf(.rdo特定施設入居者生活介護.Checked, 7, IIf(.opt医療機関入院2.Checked, 8, 0)))))))) & "' " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' Same rule as above: the first checked option gives 1 to 8, otherwise 0.
                    cmd2.CommandText = "UPDATE 様式第九 SET 退所後の状況 ='" & IIf(.opt居宅.Checked, 1, IIf(.opt介護施設2.Checked, 2, IIf(.opt医療機関入院2.Checked, 3, IIf(.opt死亡2.Checked, 4, IIf(.optその他2.Checked, 5, IIf(.opt介護福祉施設入所2.Checked, 6, IIf(.opt介護保険施設入所2.Checked, 7, IIf(.opt介護療養型医療施設入院2.Checked, 8, 0)))))))) & "' " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' With no 52-code record for the resident, the whole emergency and
                    ' special-treatment block is skipped, and those columns keep whatever they
                    ' held before.
                    If DT6.Rows.Count > 0 Then
                        ' The column text is converted to Boolean. "True", "False" or a number
                        ' work. An empty value throws and ends in the Catch at the bottom, leaving
                        ' the earlier updates in place.
                        ' 緊急時治療管理のない月は 0（帳票は 0 を空欄にする）。
                        cmd2.CommandText = "UPDATE 様式第九 SET 緊急時治療管理単位数計 =0, 緊急時治療管理単位数 =0, 緊急時治療管理日 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' These three columns are zeroed before the 緊急時診療有 test, so they read 0
                        ' unless the 529000 loop below writes totals.
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                        If DT6(0)("緊急時診療有").ToString Then
                            ' Each disease name goes in through its own UPDATE. A null column
                            ' comes out of ToString as an empty string, so an empty name in the
                            ' record overwrites the stored one.
                            If Not IsDBNull(DT6(0)("緊急時傷病名1").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 緊急時傷病名1 =? " & _
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時傷病名1").ToString), "", DT6(0)("緊急時傷病名1").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            If Not IsDBNull(DT6(0)("緊急時傷病名2").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 緊急時傷病名2 =? " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時傷病名2").ToString), "", DT6(0)("緊急時傷病名2").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            If Not IsDBNull(DT6(0)("緊急時傷病名3").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET " & _
                                "緊急時傷病名3 =? " & _
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時傷病名3").ToString), "", DT6(0)("緊急時傷病名3").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            ' The source column 緊急時治療開始月日1 is written to the target column
                            ' 緊急治療開始年月日1. The names differ between the two tables, and the same
                            ' holds for 2 and 3.
                            If Not IsDBNull(DT6(0)("緊急時治療開始月日1").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 緊急治療開始年月日1 =? " & _
                                  "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時治療開始月日1").ToString), "", DT6(0)("緊急時治療開始月日1").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            If Not IsDBNull(DT6(0)("緊急時治療開始月日2").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 緊急治療開始年月日2 =? " & _
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時治療開始月日2").ToString), "", DT6(0)("緊急時治療開始月日2").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            If Not IsDBNull(DT6(0)("緊急時治療開始月日3").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 緊急治療開始年月日3 =? " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("緊急時治療開始月日3").ToString), "", DT6(0)("緊急時治療開始月日3").ToString))
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                            ' With no DT7 rows the loop body does not run, and the three emergency
                            ' columns keep the 0 written above.
                            For j = 1 To DT7.Rows.Count
                                ' Only the code 529000 fills the emergency totals. Any other code
                                ' in the first DT7 row leaves them at 0.
                                If DT7(0)("サービスコード") = "529000" Then
                                    ' Total units = 実績計 × 合成単位数. Example: 3 × 500 = 1500. Val
                                    ' reads a blank value as 0, so a blank factor makes the total
                                    ' 0.
                                    cmd2.CommandText = "UPDATE 様式第九 SET 緊急時治療管理単位数計 ='" & (IIf(IsDBNull(DT7(0)("実績計").ToString), 0, Val(DT7(0)("実績計").ToString)) * IIf(IsDBNull(DT7(0)("合成単位数").ToString), 0, Val(DT7(0)("合成単位数").ToString))) & "', " & _
                           "緊急時治療管理単位数 ='" & IIf(IsDBNull(DT7(0)("合成単位数").ToString), 0, Val(DT7(0)("合成単位数").ToString)) & "', " & _
                           "緊急時治療管理単位数 ='" & IIf(IsDBNull(DT7(0)("合成単位数").ToString), 0, Val(DT7(0)("合成単位数").ToString)) & "' " & _
                           "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                    cmd2.ExecuteNonQuery()
                                    cmd2.Parameters.Clear()
                                End If
                            Next
                        End If
                        ' 特定診療有 is converted to Boolean in the same way as 緊急時診療有. When it is
                        ' False, the special-treatment, visit and 摘要 columns below keep their
                        ' stored values.
                        If DT6(0)("特定診療有").ToString Then
                            ' Each amount goes through Val, which reads only the leading number,
                            ' for example "120" gives 120 and "12a" gives 12. It is then written
                            ' as quoted text, and the SQL is sent as one statement with only the
                            ' month as a parameter.
                            cmd2.CommandText = "UPDATE 様式第九 SET リハビリテーション ='" & IIf(IsDBNull(DT6(0)("リハビリテーション").ToString), 0, Val(DT6(0)("リハビリテーション").ToString)) & "', " & _
                           "処置 = '" & If(IsDBNull(DT6(0)("処置").ToString), 0, Val(DT6(0)("処置").ToString)) & "', " & _
                           "手術 = '" & IIf(IsDBNull(DT6(0)("手術").ToString), 0, Val(DT6(0)("手術").ToString)) & "', " & _
                           "麻酔 ='" & IIf(IsDBNull(DT6(0)("麻酔").ToString), 0, Val(DT6(0)("麻酔").ToString)) & "', " & _
                           "放射線治療 = '" & IIf(IsDBNull(DT6(0)("放射線治療").ToString), 0, Val(DT6(0)("放射線治療").ToString)) & "' " & _
                           "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            ' 合計 is the sum of the five special-treatment amounts written just
                            ' above. Blanks read as 0 through Val.
                            cmd2.CommandText = "UPDATE 様式第九 SET 合計 ='" & IIf(IsDBNull(DT6(0)("リハビリテーション").ToString), 0, Val(DT6(0)("リハビリテーション").ToString)) + IIf(IsDBNull(DT6(0)("処置").ToString), 0, Val(DT6(0)("処置").ToString)) + IIf(IsDBNull(DT6(0)("手術").ToString), 0, Val(DT6(0)("手術").ToString)) + IIf(IsDBNull(DT6(0)("麻酔").ToString), 0, Val(DT6(0)("麻酔").ToString)) + IIf(IsDBNull(DT6(0)("放射線治療").ToString), 0, Val(DT6(0)("放射線治療").ToString)) & "' " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            ' 往診日数 goes through Val as well, so a blank record writes 0, not an
                            ' empty string.
                            cmd2.CommandText = "UPDATE 様式第九 SET 往診日数 ='" & IIf(IsDBNull(DT6(0)("往診日数").ToString), "", Val(DT6(0)("往診日数").ToString)) & "' " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            cmd2.CommandText = "UPDATE 様式第九 SET 往診医療機関名 =? " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The house-call hospital name comes from 医療機関名往診 and is passed as a
                            ' parameter. A blank record writes an empty string.
                            cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("医療機関名往診").ToString), "", DT6(0)("医療機関名往診").ToString))
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            ' 通院日数 is handled like 往診日数: Val turns a blank into 0.
                            cmd2.CommandText = "UPDATE 様式第九 SET 通院日数 ='" & IIf(IsDBNull(DT6(0)("通院日数").ToString), "", Val(DT6(0)("通院日数").ToString)) & "' " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            cmd2.CommandText = "UPDATE 様式第九 SET 通院医療機関名 =? " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("医療機関名通院").ToString), "", DT6(0)("医療機関名通院").ToString))
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                            cmd2.CommandText = "UPDATE 様式第九 SET 摘要 =? " & _
                            "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' 摘要 is copied as text, so an empty record clears any stored note.
                            cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("摘要").ToString), "", DT6(0)("摘要").ToString))
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If

                    ' The text is converted to a number for this comparison, so a blank or
                    ' non-numeric rate throws. A rate entered as 1 is stored as 100, and any other
                    ' value is stored as typed.
                    If .txt保険給付率.Text = 1 Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険給付率 = 100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    Else
                        ' Any rate other than 1 is passed as the form text, so "90" is stored as
                        ' 90.
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険給付率 = ? WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", .txt保険給付率.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    ' The public rate is written only when DT4 has a public-funding row for the
                    ' resident and month.
                    If DT4.Rows.Count > 0 Then
                        ' Like the insurance rate, the text is compared as a number, so a blank or
                        ' non-numeric public rate throws here, and the Catch at the bottom takes
                        ' over.
                        If .txt公費1給付率.Text = 1 Then
                            cmd2.CommandText = "UPDATE 様式第九 SET 公費1給付率 = 100 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        ElseIf DT4(0)("公費給付率1").ToString <> "" Then
                            ' The form rate is written through Val, so "0.9" writes 0.9 and a
                            ' blank box writes 0.
                            cmd2.CommandText = "UPDATE 様式第九 SET 公費1給付率 ='" & IIf(.txt公費1給付率.Text = "", 0, Val(.txt公費1給付率.Text)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If
                    ' 公費2・公費3 の給付率も同じく、1 は 100 として（入力のないときは 0）。利用者負担額公費分は 0 から
                    ' （法別12 の本人負担額は下で入れる）。特定診療費・特別療養費の欄は記録がないので 0（帳票は 0 を空欄にする）。
                    cmd2.CommandText = "UPDATE 様式第九 SET 公費2給付率 ='" & IIf(.txt公費2給付率.Text = "1", 100, Val(.txt公費2給付率.Text)) & "', 公費3給付率 ='" & IIf(.txt公費3給付率.Text = "1", 100, Val(.txt公費3給付率.Text)) & "', 利用者負担額公費分 =0, " &
                        "識別番号1 ='0', 識別番号2 ='0', 保険分単位数1 =0, 保険分単位数2 =0, 保険分単位数合計 =0, 公費回数1 =0, 公費回数2 =0, 公費分単位数1 =0, 公費分単位数2 =0, 公費分単位数合計 =0, " &
                        "特別療養費単位数1 =0, 特別療養費単位数2 =0, 特別療養費回数1 =0, 特別療養費回数2 =0, 公費日数1 =0, 公費日数2 =0, 公費分1 =0, 公費分2 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' DK is reused below for several different totals, so its value at any point
                    ' depends on the last step that assigned it.
                    Dim DK As Integer = 0
                    ' Column 5 of DataGridView2 holds the insurance units per row. Val reads empty
                    ' or Nothing cells as 0. The Double sum is rounded into an Integer when it is
                    ' assigned.
                    For DP = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                        DK = DK + Val(提供サービス_実績フォロー.DataGridView2.Rows(DP).Cells(5).Value)
                    Next
                    ' This also rewrites 整理番号 with the value from 利用者登録. The later statements
                    ' still filter on the number from 提供サービス_実績フォロー, so they find the row only
                    ' while both forms show the same number.
                    cmd2.CommandText = "UPDATE 様式第九 SET 整理番号 = ?, サービス単位数合計 ='" & DK & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' 整理番号 is passed first and the month second, matching the two ? marks in
                    ' order.
                    cmd2.Parameters.AddWithValue("?", .txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' Same sum over column 7, the public-fund units.
                    Dim DK7 As Integer = 0
                    For DP = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                        DK7 = DK7 + Val(提供サービス_実績フォロー.DataGridView2.Rows(DP).Cells(7).Value)
                    Next
                    ' 公費対象単位数合計 gets DK7 as quoted text. The public-claim step later reads it back
                    ' and copies it to 単位数合計公費分.
                    cmd2.CommandText = "UPDATE 様式第九 SET 公費対象単位数合計 = '" & DK7 & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' Progress values only. They have no effect on the data.
                    .ToolStripProgressBar1.Value = 18
                    .ToolStripProgressBar1.Value = 42

                    ' The same column-5 sum is taken again, so 単位数合計保険分 ends up equal to the
                    ' サービス単位数合計 written above.
                    DK = 0
                    For DP = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                        DK = DK + Val(提供サービス_実績フォロー.DataGridView2.Rows(DP).Cells(5).Value)
                    Next
                    cmd2.CommandText = "UPDATE 様式第九 SET 単位数合計保険分 ='" & DK & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                    If DT2.Rows.Count = 0 Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 公費対象単位数合計 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    ' Unit prices for service type 52. The name of the second column picks which
                    ' grade column supplies the price, and only the first row is read.
                    Dim DA8 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=52));", con)
                    Dim DT8 As DataTable = New DataTable
                    ' DT8 holds the unit prices for service type 52. Its columns 1級地 to 7級地 and
                    ' その他 match the 級地区分 values tested below, and only its first row is read.
                    DA8.Fill(DT8)

                    ' DT1 selects the provider row for the month shown on 利用者登録, not on
                    ' 提供サービス_実績フォロー. If no such row exists, DT1(0) below throws and the Catch at
                    ' the bottom shows the error.
                    Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
                    DA1.SelectCommand.Parameters.AddWithValue("?", .cbo実施年月.Text)
                    Dim DT1 As DataTable = New DataTable
                    DA1.Fill(DT1)

                    ' The provider's 級地区分 for the month picks the 地域区分 column of that name. A
                    ' 級地区分 not in the list leaves 単位数単価保険分 unchanged.
                    If DT1(0)("級地区分").ToString = "1級地" Then
                        ' The price is read through Val, so "10.90" writes 10.9. The insurer-claim
                        ' step then multiplies the units by it.
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("1級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    ' The 級地 tests are separate Ifs. Because the value can equal one string at
                    ' most, at most one of these UPDATEs runs.
                    If DT1(0)("級地区分").ToString = "2級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("2級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "3級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("3級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "4級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("4級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "5級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("5級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "6級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("6級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "7級地" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("7級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If DT1(0)("級地区分").ToString = "その他" Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 単位数単価保険分 ='" & Val(DT8(0)("その他").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    .ToolStripProgressBar1.Value = 66

                    DK = 0
                    For DP = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                        DK = DK + Val(提供サービス_実績フォロー.DataGridView2.Rows(DP).Cells(5).Value)
                    Next
                    ' DT2 is read again here and after the later updates, so the formulas use the amounts
                    ' written above (単位数合計保険分, 単位数単価保険分, 保険給付率 ...).
                    DT2.Clear() : DA2.Fill(DT2)
                    ' A blank unit price sets the insurer claim to 0 without going through the
                    ' formula.
                    If DT2(0)("単位数単価保険分").ToString = "" Then
                        XT = 0
                    Else
                        ' Insurer claim = Int(Int(units × unit price) × rate / 100). Example: 12345
                        ' units × 10 = 123450, × 90 / 100 = 111105. IIf evaluates all of its arguments, so
                        ' every Val and string-to-number conversion inside it runs even when the
                        ' other branch is chosen.
                        XT = Int(IIf(IsDBNull(DT2(0)("単位数合計保険分").ToString), 0, Int((Val(DT2(0)("単位数合計保険分").ToString)) * IIf(DT2(0)("単位数単価保険分").ToString = "", 0, Val(DT2(0)("単位数単価保険分").ToString))) * IIf(IsDBNull(DT2(0)("保険給付率").ToString), 0, DT2(0)("保険給付率").ToString / 100)))
                    End If
                    ' 請求額保険分 takes XT as quoted text. The public-claim and co-pay steps read it
                    ' back after the next refills.
                    cmd2.CommandText = "UPDATE 様式第九 SET 請求額保険分 ='" & XT & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                    ' The 12-prefix rule is tested on the payer number in the first DT4 row, not
                    ' on the form's 公費1負担者番号.
                    If DT4.Rows.Count > 0 Then
                        ' Applies only to payer numbers starting with "12". Their personal-charge
                        ' amount becomes 利用者負担額公費分.
                        If DT4(0)("介護券公費負担者番号").ToString Like "12*" Then
                            If IsDBNull(DT4(0)("介護老人保険施設本人負担額").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額公費分 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            Else
                                ' The personal charge goes through Val, so "15000" writes 15000.
                                ' It is then subtracted in the public-claim and resident co-pay
                                ' formulas below.
                                cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額公費分 ='" & IIf(IsDBNull(DT4(0)("介護老人保険施設本人負担額").ToString), 0, Val(DT4(0)("介護老人保険施設本人負担額").ToString)) & "' " & _
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                        End If
                    End If
                    ' 単位数合計公費分 is copied from 公費対象単位数合計, which DT2 read back after DK7 was
                    ' written, so both columns hold the column-7 sum.
                    If DT4.Rows.Count > 0 Then
                        If Not IsDBNull(DT2(0)("公費対象単位数合計").ToString) Then
                            cmd2.CommandText = "UPDATE 様式第九 SET  単位数合計公費分 ='" & IIf(IsDBNull(DT2(0)("公費対象単位数合計").ToString), "", Val(DT2(0)("公費対象単位数合計").ToString)) & "' " & _
                                 "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                        ' The refill lets the formula see 単位数合計公費分 and 利用者負担額公費分 as just written.
                        DT2.Clear() : DA2.Fill(DT2)
                        If DT2(0)("単位数単価保険分").ToString = "" Then

                            ' With a blank unit price, the public claim is minus the public
                            ' co-pay, for example a co-pay of 5000 gives −5000.
                            XT = Int(0 - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)))
                        Else
                            ' Public-fund claim = what the public rate covers of Int(public units ×
                            ' unit price), less what the insurance rate covers of it (rounded as the
                            ' insurer claim) and the resident public co-pay. Example: Int(6582 ×
                            ' 10.90) = 71743, 71743 − Int(71743 × 90 / 100) − 0 = 7175. The
                            ' .txt保険給付率 text must be numeric, or the product throws.
                            XT = Int(Int(IIf(IsDBNull(DT2(0)("単位数合計公費分").ToString), 0, Val(DT2(0)("単位数合計公費分").ToString)) * IIf(IsDBNull(DT2(0)("単位数単価保険分").ToString), 0, Val(DT2(0)("単位数単価保険分").ToString))) * IIf(IsDBNull(DT4(0)("公費給付率1").ToString), 0, Val(DT4(0)("公費給付率1").ToString)) / 100) - Int(Int(IIf(IsDBNull(DT2(0)("単位数合計公費分").ToString), 0, Val(DT2(0)("単位数合計公費分").ToString)) * IIf(IsDBNull(DT2(0)("単位数単価保険分").ToString), 0, Val(DT2(0)("単位数単価保険分").ToString))) * .txt保険給付率.Text / 100) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString))
                        End If
                        ' 請求額公費分 is written only when DT4 has a row. Otherwise it keeps its stored
                        ' value.
                        cmd2.CommandText = "UPDATE 様式第九 SET 請求額公費分 ='" & XT & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    .ToolStripProgressBar1.Value = 81

                    ' DK holds the column-5 total again. It is what 公費分特定治療単位数合計 receives when the
                    ' day ratio is filled in but 合計 is negative, because neither branch of that
                    ' later test then assigns DK.
                    DK = 0
                    For DP = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                        DK = DK + Val(提供サービス_実績フォロー.DataGridView2.Rows(DP).Cells(5).Value)
                    Next
                    ' The refill brings in the 請求額保険分 and 請求額公費分 just written, which the co-pay
                    ' formulas subtract.
                    DT2.Clear() : DA2.Fill(DT2)
                    ' The two branches differ in what they write: with 公費給付無 checked, 利用者負担額公費分 is
                    ' set as well, and otherwise only 利用者負担額保険分 changes.
                    If .opt公費給付無.Checked Then


                        XT = Int(IIf(IsDBNull(DT2(0)("単位数合計保険分").ToString), 0, (Val(DT2(0)("単位数合計保険分").ToString))) * (IIf(IsDBNull(DT2(0)("単位数単価保険分").ToString), 0, Val(DT2(0)("単位数単価保険分").ToString))) - IIf(IsDBNull(DT2(0)("請求額保険分").ToString), 0, Val(DT2(0)("請求額保険分").ToString)) - IIf(IsDBNull(DT2(0)("請求額公費分").ToString), 0, Val(DT2(0)("請求額公費分").ToString)) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)))
                        ' After a further refill, XT is computed again from the same columns, and
                        ' this second value is the one written.
                        DT2.Clear() : DA2.Fill(DT2)
                        If DT2(0)("単位数単価保険分").ToString = "" Then

                            ' With a blank unit price, the co-pay is minus the claims and the
                            ' public co-pay. For example, an insurer claim of 111105 with no
                            ' public amounts gives −111105.
                            XT = Int(0 - IIf(IsDBNull(DT2(0)("請求額保険分").ToString), 0, Val(DT2(0)("請求額保険分").ToString)) - IIf(IsDBNull(DT2(0)("請求額公費分").ToString), 0, Val(DT2(0)("請求額公費分").ToString)) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)))
                        Else
                            ' Resident insurance co-pay is what the units cost minus what the
                            ' insurer, the public fund and the public co-pay cover. Example: 12345
                            ' × 10 = 123450, and 123450 − 111105 − 12345 − 0 = 0. With no public
                            ' claim it is 123450 − 111105 = 12345.
                            XT = Int(IIf(IsDBNull(DT2(0)("単位数合計保険分").ToString), 0, (Val(DT2(0)("単位数合計保険分").ToString))) * (IIf(IsDBNull(DT2(0)("単位数単価保険分").ToString), 0, Val(DT2(0)("単位数単価保険分").ToString))) - IIf(IsDBNull(DT2(0)("請求額保険分").ToString), 0, Val(DT2(0)("請求額保険分").ToString)) - IIf(IsDBNull(DT2(0)("請求額公費分").ToString), 0, Val(DT2(0)("請求額公費分").ToString)) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)))
                        End If
                        ' 利用者負担額公費分 here takes the module field X4, which replaces any value the
                        ' 12-prefix step wrote.
                        cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額保険分 ='" & XT & "', 利用者負担額公費分='" & X4 & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    Else


                        ' Same co-pay formula with no blank-price branch. Val reads a blank price
                        ' as 0. For example, 1000 units × 10.90 = 10900, and with an insurer claim
                        ' of 9810 and no public amounts that leaves 1090.
                        XT = Int((Val(DT2(0)("単位数合計保険分").ToString) * Val(DT2(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(DT2(0)("請求額保険分").ToString), 0, Val(DT2(0)("請求額保険分").ToString)) - IIf(IsDBNull(DT2(0)("請求額公費分").ToString), 0, Val(DT2(0)("請求額公費分").ToString)) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)))
                        cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額保険分 ='" & XT & "' WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    If IsDBNull(DT2(0)("利用者負担額保険分").ToString) Then
                        If DT2(0)("利用者負担額保険分").ToString <= 1 Then
                            cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額保険分 = 0, 利用者負担額公費分 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If
                    ' The refill picks up 合計 as written in the special-treatment block.
                    DT2.Clear() : DA2.Fill(DT2)
                    If Not IsDBNull(DT2(0)("合計").ToString) Then
                        ' 合計 is copied into 保険分特定治療単位数合計 through Val, and a blank gives 0.
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療単位数合計 = '" & IIf(IsDBNull(DT2(0)("合計").ToString), 0, Val(DT2(0)("合計").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    If Not IsDBNull(DT2(0)("保険給付率").ToString) Then
                        ' The rate is taken from the form through Val, so "90" writes 90 and "1"
                        ' writes 1, not the 100 that 保険給付率 received for a rate of 1.
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療給付率 ='" & IIf(.txt保険給付率.Text = "", 0, Val(.txt保険給付率.Text)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    ' The refill lets the next step see 保険分特定治療単位数合計 as just written.
                    DT2.Clear() : DA2.Fill(DT2)
                    If Not IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString) Then
                        ' Special-treatment insurer claim = units × 10 × rate / 100. Example: 200
                        ' × 10 × 90 / 100 = 1800. A blank rate gives 0.
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療請求額 ='" & IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 * IIf(.txt保険給付率.Text = "", 0, Val(.txt保険給付率.Text)) / 100 & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    If 利用者登録.txt公費日数の割合1.Text = "" Then
                        DK = 0
                    ElseIf Val(DT2(0)("合計").ToString) >= 0 Then
                        ' Public special-treatment units = 合計 × day ratio, rounded into an
                        ' Integer. Example: 300 × 0.5 = 150. A blank ratio leaves DK at 0.
                        DK = Val(DT2(0)("合計").ToString) * IIf(利用者登録.txt公費日数の割合1.Text = "", 0, Val(利用者登録.txt公費日数の割合1.Text))
                    End If
                    ' DK goes in as quoted text. The public special-treatment claim below reads it
                    ' back after the next refill.
                    cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療単位数合計 ='" & DK & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' The public rate is stored as a percentage (1 as 100); a blank one as 0.
                    If 利用者登録.txt公費1給付率.Text = "" Then
                        DK7 = 0
                    Else
                        ' For example, "0.9" gives 90, and the value is rounded into the Integer
                        ' DK7.
                        DK7 = Val(利用者登録.txt公費1給付率.Text) * 100
                    End If
                    cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療給付率 ='" & DK7 & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' The refill brings in 公費分特定治療単位数合計 and 公費分特定治療給付率 as just written. DT2 is not
                    ' refilled again before the co-pay blocks below, so they see the table as it
                    ' stood at this point.
                    DT2.Clear() : DA2.Fill(DT2)
                    If IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString) Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療請求額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    If Not IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString) Then
                        If IsDBNull(DT2(0)("公費分特定治療給付率").ToString) Then
                            cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療請求額 ='" & IIf(IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString), 0, Val(DT2(0)("公費分特定治療単位数合計").ToString)) * 10 * 0 - IIf(IsDBNull(DT2(0)("保険分特定治療給付率").ToString), 0, Val(DT2(0)("保険分特定治療給付率").ToString)) / 100 - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()

                        End If
                        If Not IsDBNull(DT2(0)("公費分特定治療給付率").ToString) Then
                            If IsDBNull(DT2(0)("利用者負担額公費分").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療請求額 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            Else
                                ' Public special-treatment claim = units × 10 × (public rate −
                                ' insurance rate) / 100 − public co-pay, rounded into DK. For
                                ' example, 100 units with rates 100 and 90 and no co-pay give 100
                                ' × 10 × 10 / 100 = 100.
                                DK = IIf(IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString), 0, Val(DT2(0)("公費分特定治療単位数合計").ToString)) * 10 * (IIf(IsDBNull(DT2(0)("公費分特定治療給付率").ToString), 0, Val(DT2(0)("公費分特定治療給付率").ToString)) - IIf(IsDBNull(DT2(0)("保険分特定治療給付率").ToString), 0, Val(DT2(0)("保険分特定治療給付率").ToString))) / 100 - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString))
                                cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療請求額 ='" & DK & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                        End If

                    End If
                    If IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString) Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    ' The block from here writes the resident's special-treatment co-pay twice.
                    ' The second block, from the next If on 利用者負担額公費分, always runs after the
                    ' first, so its value is the one that stays.
                    If Not IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString) Then
                        If IsDBNull(DT2(0)("利用者負担額公費分").ToString) Then
                            If Not IsDBNull(DT2(0)("保険分特定治療請求額").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            Else
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & (IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 - Val(DT2(0)("保険分特定治療請求額").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                        Else
                            If IsDBNull(DT2(0)("保険分特定治療請求額").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & (IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString))) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            Else
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & (IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 - Val(DT2(0)("保険分特定治療請求額").ToString) - Val(DT2(0)("利用者負担額公費分").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                        End If
                        If IsDBNull(DT2(0)("利用者負担額公費分").ToString) Then
                            If IsDBNull(DT2(0)("保険分特定治療請求額").ToString) Then
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & (IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10) - IIf(IsDBNull(DT2(0)("公費分特定治療請求額").ToString), 0, Val(DT2(0)("公費分特定治療請求額").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            Else
                                cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 - Val(DT2(0)("保険分特定治療請求額").ToString) - IIf(IsDBNull(DT2(0)("公費分特定治療請求額").ToString) = 0, 0, Val(DT2(0)("公費分特定治療請求額").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                cmd2.ExecuteNonQuery()
                                cmd2.Parameters.Clear()
                            End If
                        Else
                            ' The formula is units × 10, less the insurer special claim, the
                            ' public special claim and the public co-pay. The public special claim
                            ' is the value DT2 held at its last refill, before the new claim above
                            ' was written. For example, 200 × 10 − 1800 − 100 − 0 = 100.
                            cmd2.CommandText = "UPDATE 様式第九 SET 保険分特定治療利用者負担額 ='" & IIf(IsDBNull(DT2(0)("保険分特定治療単位数合計").ToString), 0, Val(DT2(0)("保険分特定治療単位数合計").ToString)) * 10 - Val(DT2(0)("保険分特定治療請求額").ToString) - IIf(IsDBNull(DT2(0)("公費分特定治療請求額").ToString), 0, Val(DT2(0)("公費分特定治療請求額").ToString)) - IIf(IsDBNull(DT2(0)("利用者負担額公費分").ToString), 0, Val(DT2(0)("利用者負担額公費分").ToString)) & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If
                    ' Val reads a blank public co-pay as 0. That value is copied to 公費分特定治療利用者負担額
                    ' below.
                    If IsDBNull(DT2(0)("利用者負担額公費分").ToString) Then
                        DK = 0
                    Else
                        DK = Val(DT2(0)("利用者負担額公費分").ToString)
                    End If

                    If IsDBNull(DT2(0)("公費分特定治療単位数合計").ToString) Then
                        cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療利用者負担額 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    Else
                        cmd2.CommandText = "UPDATE 様式第九 SET 公費分特定治療利用者負担額 ='" & DK & "' WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    ' Copies up to four service lines and their totals from DT6(0). Text goes in
                    ' as parameters, and numbers are built into the SQL through Val, so a blank
                    ' reads as 0.
                    If DT6.Rows.Count > 0 Then
                        cmd2.CommandText = "UPDATE 様式第九  SET " & _
                         "サービス内容1 =?, " & _
                         "サービス内容2 =?, " & _
                         "サービス内容3 =?, " & _
                         "サービス内容4 =?," & _
                         "サービスコード1 =?, " & _
                         "サービスコード2 =?, " & _
                         "サービスコード3 =?, " & _
                         "サービスコード4 =?, " & _
                         "費用単価1 ='" & IIf(IsDBNull(DT6(0)("費用単価1").ToString), 0, Val(DT6(0)("費用単価1").ToString)) & "', " & _
                         "費用単価2 ='" & IIf(IsDBNull(DT6(0)("費用単価2").ToString), 0, Val(DT6(0)("費用単価2").ToString)) & "', " & _
                         "費用単価3 ='" & IIf(IsDBNull(DT6(0)("費用単価3").ToString), 0, Val(DT6(0)("費用単価3").ToString)) & "', " & _
                         "費用単価4 ='" & IIf(IsDBNull(DT6(0)("費用単価4").ToString), 0, Val(DT6(0)("費用単価4").ToString)) & "', " & _
                         "負担限度額1 ='" & IIf(IsDBNull(DT6(0)("負担限度額1").ToString), 0, Val(DT6(0)("負担限度額1").ToString)) & "', " & _
                         "負担限度額2 ='" & IIf(IsDBNull(DT6(0)("負担限度額2").ToString), 0, Val(DT6(0)("負担限度額2").ToString)) & "', " & _
                         "負担限度額3 ='" & IIf(IsDBNull(DT6(0)("負担限度額3").ToString), 0, Val(DT6(0)("負担限度額3").ToString)) & "', " & _
                         "負担限度額4 ='" & IIf(IsDBNull(DT6(0)("負担限度額4").ToString), 0, Val(DT6(0)("負担限度額4").ToString)) & "' " & _
                         "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' The eight text values fill the first eight ? marks in order, contents
                        ' 1–4 then codes 1–4. The month fills the last one.
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービス内容1").ToString), "", DT6(0)("サービス内容1").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービス内容2").ToString), "", DT6(0)("サービス内容2").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービス内容3").ToString), "", DT6(0)("サービス内容3").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービス内容4").ToString), "", DT6(0)("サービス内容4").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービスコード1").ToString), "", DT6(0)("サービスコード1").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービスコード2").ToString), "", DT6(0)("サービスコード2").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービスコード3").ToString), "", DT6(0)("サービスコード3").ToString))
                        cmd2.Parameters.AddWithValue("?", IIf(IsDBNull(DT6(0)("サービスコード4").ToString), "", DT6(0)("サービスコード4").ToString))
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()

                        ' Source columns 公費日数1 to 4 go to target columns 公費日数11 to 14. Each value
                        ' passes through Val, so a blank writes 0.
                        cmd2.CommandText = "UPDATE 様式第九  SET " & _
                        "日数1 ='" & IIf(IsDBNull(DT6(0)("日数1").ToString), 0, Val(DT6(0)("日数1").ToString)) & "', " & _
                        "日数2 ='" & IIf(IsDBNull(DT6(0)("日数2").ToString), 0, Val(DT6(0)("日数2").ToString)) & "', " & _
                        "日数3 ='" & IIf(IsDBNull(DT6(0)("日数3").ToString), 0, Val(DT6(0)("日数3").ToString)) & "', " & _
                        "日数4 ='" & IIf(IsDBNull(DT6(0)("日数4").ToString), 0, Val(DT6(0)("日数4").ToString)) & "', " & _
                        "費用額1 ='" & IIf(IsDBNull(DT6(0)("費用額1").ToString), 0, Val(DT6(0)("費用額1").ToString)) & "', " & _
                        "費用額2 ='" & IIf(IsDBNull(DT6(0)("費用額2").ToString), 0, Val(DT6(0)("費用額2").ToString)) & "', " & _
                        "費用額3 ='" & IIf(IsDBNull(DT6(0)("費用額3").ToString), 0, Val(DT6(0)("費用額3").ToString)) & "', " & _
                        "費用額4 ='" & IIf(IsDBNull(DT6(0)("費用額4").ToString), 0, Val(DT6(0)("費用額4").ToString)) & "', " & _
                        "保険分1 ='" & IIf(IsDBNull(DT6(0)("保険分1").ToString), 0, Val(DT6(0)("保険分1").ToString)) & "', " & _
                        "保険分2 ='" & IIf(IsDBNull(DT6(0)("保険分2").ToString), 0, Val(DT6(0)("保険分2").ToString)) & "', " & _
                        "保険分3 ='" & IIf(IsDBNull(DT6(0)("保険分3").ToString), 0, Val(DT6(0)("保険分3").ToString)) & "', " & _
                        "保険分4 ='" & IIf(IsDBNull(DT6(0)("保険分4").ToString), 0, Val(DT6(0)("保険分4").ToString)) & "', " & _
                        "公費日数11 ='" & IIf(IsDBNull(DT6(0)("公費日数1").ToString), 0, Val(DT6(0)("公費日数1").ToString)) & "', " & _
                        "公費日数12 ='" & IIf(IsDBNull(DT6(0)("公費日数2").ToString), 0, Val(DT6(0)("公費日数2").ToString)) & "', " & _
                        "公費日数13 ='" & IIf(IsDBNull(DT6(0)("公費日数3").ToString), 0, Val(DT6(0)("公費日数3").ToString)) & "', " & _
                        "公費日数14 ='" & IIf(IsDBNull(DT6(0)("公費日数4").ToString), 0, Val(DT6(0)("公費日数4").ToString)) & "' " & _
                        "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()

                        ' 公費分1 is written to the column 公費分111, and 公費分2 to 4 to 公費分12 to 14. The
                        ' totals and claims are copied from the record, not recomputed here.
                        cmd2.CommandText = "UPDATE 様式第九  SET " & _
                         "公費分111 ='" & IIf(IsDBNull(DT6(0)("公費分1").ToString), 0, Val(DT6(0)("公費分1").ToString)) & "', " & _
                         "公費分12 ='" & IIf(IsDBNull(DT6(0)("公費分2").ToString), 0, Val(DT6(0)("公費分2").ToString)) & "', " & _
                         "公費分13 ='" & IIf(IsDBNull(DT6(0)("公費分3").ToString), 0, Val(DT6(0)("公費分3").ToString)) & "', " & _
                         "公費分14 ='" & IIf(IsDBNull(DT6(0)("公費分4").ToString), 0, Val(DT6(0)("公費分4").ToString)) & "', " & _
                         "利用者負担額1 ='" & IIf(IsDBNull(DT6(0)("利用者負担額1").ToString), 0, Val(DT6(0)("利用者負担額1").ToString)) & "', " & _
                         "利用者負担額2 ='" & IIf(IsDBNull(DT6(0)("利用者負担額2").ToString), 0, Val(DT6(0)("利用者負担額2").ToString)) & "', " & _
                         "利用者負担額3 ='" & IIf(IsDBNull(DT6(0)("利用者負担額3").ToString), 0, Val(DT6(0)("利用者負担額3").ToString)) & "', " & _
                         "利用者負担額4 ='" & IIf(IsDBNull(DT6(0)("利用者負担額4").ToString), 0, Val(DT6(0)("利用者負担額4").ToString)) & "', " & _
                         "費用額合計 ='" & IIf(IsDBNull(DT6(0)("費用額合計").ToString), 0, Val(DT6(0)("費用額合計").ToString)) & "', " & _
                         "公費分合計 ='" & IIf(IsDBNull(DT6(0)("公費分合計").ToString), 0, Val(DT6(0)("公費分合計").ToString)) & "', " & _
                         "利用者負担額合計 ='" & IIf(IsDBNull(DT6(0)("利用者負担額合計").ToString), 0, Val(DT6(0)("利用者負担額合計").ToString)) & "', " & _
                         "保険分請求額 ='" & IIf(IsDBNull(DT6(0)("保険分請求額").ToString), 0, Val(DT6(0)("保険分請求額").ToString)) & "', " & _
                         "公費分請求額 ='" & IIf(IsDBNull(DT6(0)("公費分請求額").ToString), 0, Val(DT6(0)("公費分請求額").ToString)) & "', " & _
                         "公費分本人負担月額 ='" & IIf(IsDBNull(DT6(0)("公費分本人負担月額").ToString), 0, Val(DT6(0)("公費分本人負担月額").ToString)) & "', " & _
                         "枚中 = 1,  " & _
                         "枚目 = 1 " & _
                         "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If

                    ' Both statements run one after the other, so the row ends up as page 1 of 1,
                    ' as 様式第九1 and the block above write it.
                    cmd2.CommandText = "UPDATE 様式第九 SET 枚中 = 2, 枚目 = 1 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                    cmd2.CommandText = "UPDATE 様式第九 SET 枚中 = 1, 枚目 = 1 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    If DT4.Rows.Count > 0 Then
                        ' For payer numbers starting with these digits, both resident co-pays and
                        ' the public claim are set to 0. Left is compared to a number here, so a
                        ' non-numeric prefix throws.
                        If Left(.txt公費1負担者番号.Text, 2) = 19 Or Left(.txt公費1負担者番号.Text, 2) = 86 Or Left(.txt公費1負担者番号.Text, 2) = 88 Or Left(.txt公費1負担者番号.Text, 2) = 87 Or Left(.txt公費1負担者番号.Text, 2) = 66 Then
                            cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額保険分 = 0, 利用者負担額公費分 = 0, 請求額公費分 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If

                    ' This reads only rows whose 枚目 is 1, at the time of this query.
                    Dim DA9 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 様式第九.* FROM 様式第九 WHERE 氏名 = ? And 実施年月=? And 枚目=1 ", con)
                    ' The query runs after all the updates above, so it sees 枚目 as just set to 1.
                    DA9.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
                    DA9.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    Dim DT9DT9 As DataTable = New DataTable
                    DA9.Fill(DT9DT9)

                    If DT9DT9.Rows.Count > 0 Then
                        ' Same prefix rule, applied to the payer number as stored when DT2 was
                        ' loaded, not to the text on the form.
                        If Val(Left(DT2(0)("公費1負担者番号").ToString, 2)) = 19 Or Val(Left(DT2(0)("公費1負担者番号").ToString, 2)) = 86 Or Val(Left(DT2(0)("公費1負担者番号").ToString, 2)) = 88 Or Val(Left(DT2(0)("公費1負担者番号").ToString, 2)) = 87 Or Val(Left(DT2(0)("公費1負担者番号").ToString, 2)) = 66 Then
                            ' This statement zeros 請求額公費2分, while the earlier prefix rule zeros
                            ' 請求額公費分.
                            cmd2.CommandText = "UPDATE 様式第九 SET 利用者負担額保険分 = 0, 利用者負担額公費分 = 0, 請求額公費2分 = 0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd2.ExecuteNonQuery()
                            cmd2.Parameters.Clear()
                        End If
                    End If
                    .ToolStripProgressBar1.Value = 80

                Catch ex As Exception
                    ' Only an error whose message is exactly this text reaches the caller, so the
                    ' match depends on the runtime's message language. Any other error shows a
                    ' message box, and the method then goes on to the 請求書 step below.
                    If ex.Message = "引数'Expression'は型'DBNull'に変換できません。" Then
                        ' Throw rethrows the same exception. The Finally still disposes con2
                        ' before the exception leaves the method, and the 請求書 step does not run.
                        Throw
                    Else
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End If
                Finally
                    ' Dispose closes the update connection opened at the start of the Try.
                    If con2 IsNot Nothing Then
                        con2.Dispose()
                    End If
                End Try
            End With
        End If

        ' Example: resident name plus month text inside 様式第九( ... ). It is stored as the 請求書 file
        ' name.
        Dim ファイル名 As String = "様式第九" & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"

        ' The 請求書 row is found by the two-digit year/month key and the 整理番号 read through Val, so a
        ' blank number looks for 0.
        Dim DA3 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        ' The key is characters 2–3 and the last two characters of the month text, joined by "/".
        ' Example: "27" and "04" give "27/04".
        DA3.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' DT2 is refilled here, so the 請求書 amounts use the 様式第九 values left by the updates above,
        ' including those of a run that stopped in the Catch.
        DT2.Clear() : DA2.Fill(DT2)
        Dim DT3 As DataTable = New DataTable
        DA3.Fill(DT3)

        ' Only an existing 請求書 row is updated. Nothing here inserts one, so without it the amounts
        ' are not carried over.
        If DT3.Rows.Count > 0 Then
            With 利用者登録
                ' The 請求書 updates get a fresh connection of their own, opened in the Try and
                ' disposed in the Finally, in the same way as the 様式第九 chain.
                Dim con2 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd2 As OleDbCommand
                Dim DK9 As Integer
                Dim K0 As Integer
                Dim K1 As Integer
                Try
                    cmd2 = con2.CreateCommand()
                    con2.Open()

                    ' 作成日付 is today's date in the machine's short date format. 件数 is always 1.
                    cmd2.CommandText = "UPDATE 請求書 SET " & _
                        "ファイル名 =?, " & _
                         "作成日付 ='" & Date.Now.ToShortDateString & "', " & _
                        "サービス提供年月 =?, " & _
                        "法別=?, " & _
                        "件数 ='" & 1 & "', " & _
                        "単位数・点数 ='" & IIf(IsDBNull(DT2(0)("単位数合計保険分").ToString), 0, DT2(0)("単位数合計保険分").ToString) & "' " & _
                        "WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' ファイル名, the key, 法別 and the key again fill the four ? marks in that order.
                    ' 単位数・点数 takes the stored 単位数合計保険分 text as it is.
                    cmd2.Parameters.AddWithValue("?", ファイル名)
                    ' The same key as the lookup above.
                    cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    ' 法別 is the first two characters of the public payer number, or 0 when it is
                    ' blank.
                    cmd2.Parameters.AddWithValue("?", IIf(.txt公費1負担者番号.Text = "", 0, Left(.txt公費1負担者番号.Text, 2)))
                    cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()

                    ' The stored insurer claim goes through Val, so "111105" gives 111105.
                    If Not IsDBNull(DT2(0)("請求額保険分").ToString) Then
                        DK9 = Val(DT2(0)("請求額保険分").ToString)
                    Else
                        DK9 = 0
                    End If

                    If Not IsDBNull(DT2(0)("請求額公費分").ToString) Then
                        K0 = Val(DT2(0)("請求額公費分").ToString)
                    End If

                    ' The stored resident co-pay is read the same way, and a blank value gives 0
                    ' through Val.
                    If Not IsDBNull(DT2(0)("利用者負担額保険分").ToString) Then
                        K1 = Val(DT2(0)("利用者負担額保険分").ToString)
                    Else
                        K1 = 0
                    End If

                    ' 費用合計 is insurer claim + public claim + resident co-pay, read from the row as
                    ' loaded at the top. Example: 111105 + 12345 + 0 = 123450, the units times the
                    ' unit price. K0 starts at 0, so it stays 0 unless the stored value parses.
                    XT = Int(DK9 + K0 + K1)
                    ' 費用合計 is written as quoted text. The three amounts that follow are written
                    ' with separate statements that use the same key.
                    cmd2.CommandText = "UPDATE 請求書 SET 費用合計 ='" & XT & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                    ' 保険請求額 takes the stored insurer claim unchanged.
                    cmd2.CommandText = "UPDATE 請求書 SET 保険請求額 ='" & DK9 & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                    cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                    ' With no public payer number on the form, 公費請求額 is 0 whatever amount is
                    ' stored.
                    If .txt公費1負担者番号.Text <> "" Then
                        cmd2.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & K0 & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    Else
                        cmd2.CommandText = "UPDATE 請求書 SET 公費請求額 = 0 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()
                    End If
                    ' 利用者負担額 takes the stored resident co-pay unchanged.
                    cmd2.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & K1 & "' WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cmd2.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cmd2.ExecuteNonQuery()
                    cmd2.Parameters.Clear()
                Catch ex As Exception
                    ' A failure here leaves the 請求書 statements that already ran in place, because
                    ' each one runs on its own with no transaction.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Finally
                    If con2 IsNot Nothing Then
                        con2.Dispose()
                    End If
                End Try
            End With
        End If

    End Sub

End Module
