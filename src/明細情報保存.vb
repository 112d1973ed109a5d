' Saves the 明細情報 detail rows for one recipient and one month, built from that month's 介護記録サブ
' records. 新規保存 uses the code typed in 提供サービス_実績フォロー.txtサービスコード only to pick a service group. That
' group's branch looks up 明細情報 by the converted month key and the insured number, reads a 様式
' table, 公費給付 and the group's 介護記録サブ records, and inserts rows only when the lookup finds nothing.
' The month, 整理番号 and name for the queries come from 提供サービス_実績フォロー, while the insured number, the
' new row's fields and the typed DataSet come from the 利用者登録 default instance, so both forms must
' show the same recipient and month before the call. Rows are saved through
' 提供サービス_実績フォロー.明細情報TableAdapter.
Imports System.Data.OleDb

Partial Module 明細情報保存

    ''' <summary>
    ''' Adds 明細情報 rows for the client and month chosen on the forms (the first block one per service
    ''' code of the month, the others at most one). The service-code
    ''' prefix picks one of the If blocks below. No prefix is tested in two blocks, so only one
    ''' block runs per call, and a code matching no prefix writes nothing. Exceptions from the
    ''' queries or from the month conversion happen outside the Try blocks and reach the caller.
    ''' </summary>
    Public Sub 新規保存()

        'Access用のコネクションを設定
        Dim cn As New OleDbConnection(
         "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The code in the text box only selects this branch; the codes actually written come from
        ' the 介護記録サブ rows found below. The same prefix list is repeated in that query's SQL with %
        ' in place of *. The two lists must change together, or the branch is entered for codes
        ' whose records the query does not return. Here "1*" and "6*" take every code beginning
        ' with 1 or 6, so 13xxxx and 61xxxx both land in this branch.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then

            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' OleDb binds ? placeholders by position, not by name, so these two AddWithValue calls
            ' must stay in the same order as the placeholders in the SQL. The month key is
            ' characters 2–3 of cbo実施年月 plus 1988, followed by its last two characters. If those
            ' are "27" and "04", the key is "201504". A text shorter than three characters makes
            ' Mid return "", which cannot be added to 1988, and the call throws.
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number comes from 利用者登録, the same control that is written to 被保険者番号 at
            ' 75. The lookup and the stored row therefore use one source.
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            ' cn is closed at this point, so Fill opens it for the query and closes it again
            ' afterwards. No explicit Open or Close is needed.
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第二 As OleDbDataAdapter
            Dim dt様式第二 As DataTable

            ' Val reads the leading number of the 整理番号 text before it is joined into the SQL. "12"
            ' gives 整理番号=12, "12abc" also gives 12, and an empty box gives 整理番号=0. Only this
            ' number, not the raw text, reaches the statement.
            da様式第二 = New OleDbDataAdapter(
                "SELECT * FROM 様式第二 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第二 = New DataTable
            da様式第二.Fill(dt様式第二)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            ' The INNER JOIN keeps only 公費給付 rows whose 整理番号 also exists in 共通項目. The recipient is
            ' chosen by 氏名, not by 整理番号, so all recipients stored under the same name contribute
            ' rows to dt給付.
            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            ' Parameter order must follow the placeholders: 氏名 first, then 実施年月. 実施年月 is passed as
            ' the raw combo box text, without the conversion used for the key at 24.
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim IkenLastDate As Integer
            ' DaysInMonth takes Integer arguments; the Double sum (2015 for "27") and the
            ' two-character month text are converted implicitly. For "27" and "02" it returns 28.
            ' A month text outside 01 to 12, or one that is not a number, makes this call throw
            ' before any row is built.
            IkenLastDate = DateTime.DaysInMonth(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988, Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' The OLE DB provider for Jet reads % as the any-characters wildcard, so '1%' is the
            ' SQL form of "1*" above. Only 実施年月 is a parameter; 整理番号 is the Val number joined into
            ' the text. Unlike the queries of the other branches, this one has no ORDER BY, so the
            ' loop below writes the records in whatever order Jet returns them.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '1%' Or 介護記録サブ.サービスコード Like '31%' Or 介護記録サブ.サービスコード Like '71%' Or 介護記録サブ.サービスコード Like '72%' Or 介護記録サブ.サービスコード Like '73%' Or 介護記録サブ.サービスコード Like '6%' Or 介護記録サブ.サービスコード Like '34%' Or 介護記録サブ.サービスコード Like '74%' Or 介護記録サブ.サービスコード Like '75%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' 介護記録サブ.実施年月 is compared with the raw combo box text, so that table must hold the
            ' month in the form the combo box shows. 明細情報, by contrast, is searched with the
            ' converted key.
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            ' A row is added only when 明細情報 holds nothing yet for this month and insured number,
            ' whatever its service type. This keeps a repeated save from creating a second detail
            ' row.
            If dtMEISAI.Rows.Count = 0 Then
                ' Each service code of the month gets its own row.
                If dt介護記録サブ.Rows.Count > 0 Then
                    ' DataNew only holds a reference to that form and makes no copy. The DataSet
                    ' the new rows join is therefore the one 利用者登録 keeps, and any other code using
                    ' that form sees them.
                    Dim DataNew As 利用者登録

                    ' 利用者登録 here is the form's default instance, so the values below come from
                    ' whatever that form currently holds.
                    DataNew = 利用者登録

                    ' Inside this With, every dotted name, such as .cbo実施年月 or .Text, refers to
                    ' 利用者登録, while the lookup and the queries above read 提供サービス_実績フォロー.cbo実施年月.
                    ' The duplicate check holds only while both combo boxes show the same month.
                    ' If they differ, the row is stored under a month that the next lookup does
                    ' not search, and a later save inserts again.
                    With DataNew
                        ' The new row stays detached until Add at 93. An exception before that
                        ' point discards it, and nothing reaches the table.
                        For i = 0 To dt介護記録サブ.Rows.Count - 1
                        ' A fresh row object is created on every pass, so each 介護記録サブ record
                        ' becomes its own 明細情報 row. With three records for the month, up to three
                        ' rows are inserted, each by its own Update.
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        ' The Try is inside the loop, so records saved before a failure stay in
                        ' the database. With records 0, 1 and 2 and a failure on record 1, record
                        ' 0 is kept, record 1 is reported, and record 2 is never tried.
                        Try
                            ' 交換情報識別番号 and レコード種別コード are the same for every record of the loop.
                            ' Only the 介護記録サブ fields and the 公費 shares differ from row to row.
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            ' Built with the same expression as the lookup key at 24. If either
                            ' one changes alone, the check at 59 stops finding rows written here,
                            ' and saving again inserts a second row.
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            ' Empty text is stored as an empty string, not as DBNull.
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service code is split into its first two and last four
                            ' characters, so "112345" gives "11" and "2345". Only a six-character
                            ' code is split exactly. With a shorter one the two parts overlap, and
                            ' with a longer one the middle characters are dropped.
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(i)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(i)("サービスコード").ToString(), 4)
                            ' For these three care types, 単位数 receives the four-letter text
                            ' "NULL", not DBNull. サービス単位数 at 87 is still computed from 合成単位数.
                            If .cbo介護の種類.Text = "福祉用具貸与" Or .cbo介護の種類.Text = "夜間対応型訪問介護" Or .cbo介護の種類.Text = "小規模多機能型居宅介護" Then
                                ' The care type is read from 利用者登録's combo box, not from each
                                ' record's service code, so the same choice applies to every
                                ' record in the loop.
                                row1.単位数 = "NULL"
                            Else
                                ' Here 単位数 takes 合成単位数, as the other blocks do.
                                row1.単位数 = dt介護記録サブ(i)("合成単位数").ToString()
                            End If
                            ' 日数_回数 stores 実績計 as text. A null 実績計 becomes "" here, while the
                            ' products below read the same null as 0 through Val.
                            row1.日数_回数 = dt介護記録サブ(i)("実績計").ToString()
                            ' The share is written only when the recipient number is filled;
                            ' otherwise the column is left unset. For example, 実績計 8 and a ratio
                            ' of 0.5 give 4. Val always reads "." as the decimal point whatever
                            ' the culture, stops at the first character it cannot read, and gives
                            ' 0 for an empty ratio.
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            ' 公費2 and 公費3 follow the 公費1 rule, each with its own recipient number
                            ' and ratio. Each test stands alone: a filled 公費3 number with an empty
                            ' 公費2 number writes the 公費3 share and leaves 公費2 unset.
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' Total units are 実績計 times 合成単位数, for example 8 × 250 = 2000. A null
                            ' or empty field reads as 0 through Val, which makes the total 0.
                            row1.サービス単位数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(dt介護記録サブ(i)("合成単位数").ToString())
                            ' Subsidy units are the total units times the subsidy day ratio, for
                            ' example 8 × 250 × 0.5 = 1000. The product is a Double and is
                            ' assigned without rounding.
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(dt介護記録サブ(i)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            ' 公費2 and 公費3 use the same product with their own ratio. For example,
                            ' 実績計 8, 合成単位数 250 and a ratio of 0.25 give 500.
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(dt介護記録サブ(i)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(i)("実績計").ToString()) * Val(dt介護記録サブ(i)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' DBNull.ToString() returns an empty string, so a null 摘要 is stored as
                            ' "".
                            row1.摘要 = IIf(IsDBNull(dt介護記録サブ(i)("摘要").ToString()), "", dt介護記録サブ(i)("摘要").ToString())

                            ' Update sends every added, changed or deleted row of this 明細情報 table,
                            ' not only row1. It uses the adapter of 提供サービス_実績フォロー with the DataSet
                            ' of 利用者登録. If Update throws, row1 keeps its Added state, so the next
                            ' Update on this table tries to insert it again.
                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            ' The form's own title is used as the message caption. Exit Sub then
                            ' leaves the method.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            ' Exit Sub also skips the branches below, but none of them could match
                            ' this code, since no prefix is tested in two branches.
                            Exit Sub
                        End Try
                        Next
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then

            ' Same steps as the first block, for codes starting with 21 or 24. Here the 介護記録サブ
            ' query is sorted.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' Every branch builds the month key with this same expression, and builds the row
            ' value with it again further down. A change to the combo box's format has to be made
            ' in each copy, or lookups and stored rows stop agreeing.
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第三 As OleDbDataAdapter
            Dim dt様式第三 As DataTable

            da様式第三 = New OleDbDataAdapter(
                "SELECT * FROM 様式第三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第三 = New DataTable
            da様式第三.Fill(dt様式第三)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' ORDER BY サービスコード makes row 0 the result with the lowest code, so that row supplies
            ' the values written below.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '21%' Or 介護記録サブ.サービスコード Like '24%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            ' The lookup matches month and insured number only. A 明細情報 row saved earlier by
            ' another branch, for example for a 1x code, therefore also keeps this branch from
            ' writing its 21/24 row for that month.
            If dtMEISAI.Rows.Count = 0 Then
                ' When the month has no 21 or 24 records, the empty Else lets the method finish
                ' with nothing written and no message shown.
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        ' Only one row is built, from record 0, however many 21/24 records the
                        ' month holds. With records for codes 211111 and 241111, only the 211111
                        ' record is saved, and the 241111 record adds nothing.
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        ' A failure in this Try shows the message and ends the method. Because
                        ' only one row is built, nothing from this call reaches the database.
                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            ' 単位数 is 合成単位数, and サービス単位数 multiplies it by 実績計.
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' サービス単位数 describes record 0 only; the units of other 21/24 records of
                            ' the month are not added in. For example, 実績計 4 and 合成単位数 300 give
                            ' 1200.
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' ToString turns a null 摘要 into "".
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            ' Add attaches row1 to the 利用者登録 DataSet before the save. If Add
                            ' itself throws, the Catch runs and the row was never attached.
                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            ' The caption comes from .Text inside the With, so it is the title of
                            ' 利用者登録, not of 提供サービス_実績フォロー.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then

            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第四 As OleDbDataAdapter
            Dim dt様式第四 As DataTable

            da様式第四 = New OleDbDataAdapter(
                "SELECT * FROM 様式第四 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第四 = New DataTable
            da様式第四.Fill(dt様式第四)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' The SQL prefixes '22%' and '25%' mirror the "22*" and "25*" test that opened this
            ' branch. ORDER BY サービスコード puts a 22 record before any 25 record, so a month holding
            ' both saves the 22 one.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '22%' Or 介護記録サブ.サービスコード Like '25%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            ' IIf gives the box text when it is filled and "" when it is empty.
                            ' That is the same string either way, so the stored value always
                            ' equals the box text.
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            ' With 実績計 6 and a ratio text of "0.5", the 公費1 count is 3. A ratio
                            ' text such as "1/2" reads as 1, since Val stops at the slash.
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "26*" Then

            ' Handles codes starting with 23 or 26 and reads 様式第五. Its other steps match the 21/24
            ' branch, including the single row taken from the lowest-coded record.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第五 As OleDbDataAdapter
            Dim dt様式第五 As DataTable

            ' 様式第五 is matched by the same Val number as the 介護記録サブ query below, so both follow the
            ' 整理番号 shown on 提供サービス_実績フォロー.
            da様式第五 = New OleDbDataAdapter(
                "SELECT * FROM 様式第五 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第五 = New DataTable
            da様式第五.Fill(dt様式第五)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' Under ORDER BY, 23 records sort before 26 records, so with both present the 23
            ' record supplies the row.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '23%' Or 介護記録サブ.サービスコード Like '26%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "32*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "38*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "33*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "37*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "39*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "35*" Then

            ' Covers six 3x prefixes: 32, 33, 35, 37, 38 and 39. Of the other 3x codes, 31 and 34
            ' go to the first branch, and 30 and 36 match no branch, so a code starting with 36
            ' writes nothing.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第六 As OleDbDataAdapter
            Dim dt様式第六 As DataTable

            da様式第六 = New OleDbDataAdapter(
                "SELECT * FROM 様式第六 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第六 = New DataTable
            da様式第六.Fill(dt様式第六)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' The SQL lists the same six prefixes in another order. Order inside the OR has no
            ' effect, but the set must equal the test above. ORDER BY then picks the lowest code,
            ' so a 32 record wins over a 35 record.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '32%' Or 介護記録サブ.サービスコード Like '38%' Or 介護記録サブ.サービスコード Like '33%' Or 介護記録サブ.サービスコード Like '37%' Or 介護記録サブ.サービスコード Like '39%' Or 介護記録サブ.サービスコード Like '35%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' The total comes from record 0 alone. With 実績計 2 and 合成単位数 1000 the
                            ' row holds 2000, whatever the other 3x records of the month add up
                            ' to.
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            ' Update follows right after Add, so a saved row is in the database
                            ' before the method returns, and the next call's 明細情報 lookup finds it.
                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then

            ' Handles 51 and 54 and reads 様式第八. 52 and 53 have branches of their own, and 50 and
            ' 55 to 59 match no branch.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第八 As OleDbDataAdapter
            Dim dt様式第八 As DataTable

            da様式第八 = New OleDbDataAdapter(
                "SELECT * FROM 様式第八 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第八 = New DataTable
            da様式第八.Fill(dt様式第八)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' A 51 record sorts before a 54 record, so a month holding both saves the 51 one.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '51%' Or 介護記録サブ.サービスコード Like '54%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            ' 単位数 here is 合成単位数 as text in every case. The care-type test that
                            ' writes "NULL" appears only in the first branch.
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then

            ' The only branch for codes starting with 52. Its SQL filter has a single prefix, so
            ' ORDER BY only orders 52 records among themselves.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第九 As OleDbDataAdapter
            Dim dt様式第九 As DataTable

            ' Unlike the other branches, this 整理番号 is taken from 利用者登録.txt整理番号, while the 介護記録サブ
            ' query below uses 提供サービス_実績フォロー.txt整理番号. The two boxes have to hold the same number
            ' for both queries to describe one recipient.
            da様式第九 = New OleDbDataAdapter(
                "SELECT * FROM 様式第九 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), cn)
            dt様式第九 = New DataTable
            da様式第九.Fill(dt様式第九)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '52%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then

            ' Codes starting with 53 are saved here, with 様式第十 read for the recipient.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第十 As OleDbDataAdapter
            Dim dt様式第十 As DataTable

            da様式第十 = New OleDbDataAdapter(
                "SELECT * FROM 様式第十 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第十 = New DataTable
            da様式第十.Fill(dt様式第十)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' With a single prefix, ORDER BY only decides among 53 records, and the lowest 53 code
            ' supplies the row.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '53%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = 7131
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            ' For example, 実績計 12 and 合成単位数 600 give a stored total of 7200.
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "A1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A2*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A3*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A4*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A5*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A6*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A7*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A8*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A9*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AA*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AB*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AC*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AD*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AE*" Then

            ' Takes codes made of A followed by 1 to 9 or A to E, fourteen prefixes in all. Codes
            ' starting with A0 or AF and beyond match no branch and write nothing.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第二の三 As OleDbDataAdapter
            Dim dt様式第二の三 As DataTable

            da様式第二の三 = New OleDbDataAdapter(
                "SELECT * FROM 様式第二の三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第二の三 = New DataTable
            da様式第二の三.Fill(dt様式第二の三)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' The fourteen SQL prefixes repeat the test above in the same order. Adding a prefix
            ' means changing both lists.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like 'A1%' Or 介護記録サブ.サービスコード Like 'A2%' Or 介護記録サブ.サービスコード Like 'A3%' Or 介護記録サブ.サービスコード Like 'A4%' Or 介護記録サブ.サービスコード Like 'A5%' Or 介護記録サブ.サービスコード Like 'A6%' Or 介護記録サブ.サービスコード Like 'A7%' Or 介護記録サブ.サービスコード Like 'A8%' Or 介護記録サブ.サービスコード Like 'A9%' Or 介護記録サブ.サービスコード Like 'AA%' Or 介護記録サブ.サービスコード Like 'AB%' Or 介護記録サブ.サービスコード Like 'AC%' Or 介護記録サブ.サービスコード Like 'AD%' Or 介護記録サブ.サービスコード Like 'AE%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            ' This block and the 27/28 block write "71R1"; all other blocks write
                            ' 7131.
                            row1.交換情報識別番号 = "71R1"
                            row1.レコード種別コード = "02"
                            ' サービス提供年月 uses the same expression as in the other branches, so the
                            ' 71R1 rows are found by the same lookup key.
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' For an A code the type keeps the letter: "A11111" gives the type
                            ' "A1" and the item "1111".
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If

        '明細情報テーブルを読み込み
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "27*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "28*" Then

            ' Codes starting with 27 or 28 are saved here, with 様式第六の七 read. Together with the
            ' other 2x branches, this leaves 20 and 29 matching none.
            Dim daMEISAI As OleDbDataAdapter
            Dim dtMEISAI As DataTable

            '明細情報テーブルを読み込み
            daMEISAI = New OleDbDataAdapter(
                "SELECT * FROM 明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            daMEISAI.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daMEISAI.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            dtMEISAI = New DataTable
            daMEISAI.Fill(dtMEISAI) '読取結果をデータテーブルに反映

            Dim da様式第六の七 As OleDbDataAdapter
            Dim dt様式第六の七 As DataTable

            da様式第六の七 = New OleDbDataAdapter(
                "SELECT * FROM 様式第六の七 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt様式第六の七 = New DataTable
            da様式第六の七.Fill(dt様式第六の七)

            Dim da給付 As OleDbDataAdapter
            Dim dt給付 As DataTable

            da給付 = New OleDbDataAdapter(
                "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da給付.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da給付.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt給付 = New DataTable
            da給付.Fill(dt給付)

            Dim da介護記録サブ As OleDbDataAdapter
            Dim dt介護記録サブ As DataTable

            ' 27 records sort before 28 records, so with both present the row holds the 27 record.
            da介護記録サブ = New OleDbDataAdapter(
                "SELECT * FROM 介護記録サブ WHERE (介護記録サブ.サービスコード Like '27%' Or 介護記録サブ.サービスコード Like '28%') And 介護記録サブ.実施年月=? And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
            da介護記録サブ.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt介護記録サブ = New DataTable()
            '　実績をデータテーブルにセット
            da介護記録サブ.Fill(dt介護記録サブ)

            If dtMEISAI.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then
                    Dim DataNew As 利用者登録

                    DataNew = 利用者登録

                    With DataNew
                        Dim row1 As 介護給付費請求業務_H27FYTrialDataSet.明細情報Row =
                                .介護給付費請求業務_H27FYTrialDataSet.明細情報.New明細情報Row

                        Try
                            row1.交換情報識別番号 = "71R1"
                            row1.レコード種別コード = "02"
                            row1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            row1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            row1.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            row1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            row1.サービス種類コード = Microsoft.VisualBasic.Left(dt介護記録サブ(0)("サービスコード").ToString(), 2)
                            row1.サービス項目コード = Microsoft.VisualBasic.Right(dt介護記録サブ(0)("サービスコード").ToString(), 4)
                            row1.単位数 = dt介護記録サブ(0)("合成単位数").ToString()
                            row1.日数_回数 = dt介護記録サブ(0)("実績計").ToString()
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象日数_回数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString())
                            If .txt公費1受給者番号.Text <> "" Then row1.公費1対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then row1.公費2対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then row1.公費3対象サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString()) * Val(dt介護記録サブ(0)("合成単位数").ToString()) * Val(.txt公費日数の割合3.Text)
                            row1.摘要 = dt介護記録サブ(0)("摘要").ToString()

                            ' Add then Update, as in the other branches. A code that matches none
                            ' of the prefix groups never reaches any Add, and 新規保存 returns without
                            ' querying the database.
                            .介護給付費請求業務_H27FYTrialDataSet.明細情報.Add明細情報Row(row1)
                            提供サービス_実績フォロー.明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.明細情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If


    End Sub

End Module
