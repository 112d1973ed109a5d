''' <summary>
''' Saves one detail row per service month and insured number into 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.
''' The row is built from the first AF-coded record in 介護記録サブ and from text on the 利用者登録 and
''' 提供サービス_実績フォロー forms. 新規保存 inserts the row only when none exists yet for that month and number,
''' using the typed DataSet and TableAdapter on 利用者登録. 更新保存 runs only when such a row exists and
''' overwrites it with a series of positional-parameter UPDATE statements on its own connection.
''' Both methods act only when the service code text starts with AF and at least one AF record
''' exists, and both derive the year-month key the same way. Errors raised inside their save step
''' are shown in a message box.
''' </summary>
Module 介護予防_日常生活支援総合事業明細情報保存
    '新規保存
    Public Sub 新規保存()

        'レコードセット とコネクト
        Dim connect As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")


        ' Everything below runs only for service codes beginning with AF; any other code makes the
        ' call return without touching the database.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            ' Looks for an existing detail row for this month and insured number. The month
            ' parameter adds 1988 to the number in characters 2–3 of the month text and appends
            ' its last two characters, so a text with "27" in those positions that ends in "04"
            ' gives "201504". Because + binds tighter than &, the addition happens before the
            ' concatenation.
            Dim da居宅介護サービス基本部分 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", connect)
            da居宅介護サービス基本部分.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da居宅介護サービス基本部分.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            Dim dt居宅介護サービス基本部分 As New DataTable
            ' Fill opens connect itself and closes it again afterwards, so the connection never
            ' needs an explicit Open in this method.
            da居宅介護サービス基本部分.Fill(dt居宅介護サービス基本部分)

            ' Val turns the 整理番号 text into a number before it is concatenated into the SQL, so
            ' non-numeric text yields 0 and the query matches 整理番号=0.
            Dim da提供サービス実績入力表 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), connect)
            Dim dt提供サービス実績入力表 As New DataTable
            da提供サービス実績入力表.Fill(dt提供サービス実績入力表)

            ' Public-expense rows are matched by name and by the raw month text, not by the
            ' derived year-month used in the other lookups.
            Dim da公費給付 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " & "ORDER BY 共通項目.氏名;", connect)
            da公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            da公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt公費給付 As New DataTable
            da公費給付.Fill(dt公費給付)

            ' DaysInMonth takes the same derived year and uses the last two characters as the
            ' month; a month outside 1–12 raises an exception here, outside any Try block.
            Dim 日数 As Integer = System.DateTime.DaysInMonth((Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988), Strings.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))

            ' Loads the care records whose service code starts with AF for this 整理番号; only the
            ' first of them feeds the saved row.
            Dim da介護記録サブ As New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like 'AF%' And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), connect)
            Dim dt介護記録サブ As New DataTable
            da介護記録サブ.Fill(dt介護記録サブ)

            ' A row is inserted only when none exists yet for this month and number and there is
            ' at least one AF record; in every other case the method ends quietly. The check reads
            ' the month from 提供サービス_実績フォロー, while the new row takes its month from 利用者登録's combo
            ' box, so both month texts must agree for the check to hold.
            If dt居宅介護サービス基本部分.Rows.Count = 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then

                    Dim r As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row

                    With 利用者登録

                        ' New...Row creates a detached row shaped like the typed table; it does
                        ' not belong to the table until the Add call further down.
                        r = .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.New介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row

                        Try
                            ' Fixed exchange and record codes are written into every new row; 更新保存
                            ' writes the same two literals.
                            r.交換情報識別番号 = "8171"
                            r.レコード種別コード = "02"

                            r.サービス提供年月 = (Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                            r.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)

                            r.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            r.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)

                            ' The service code is split into its first two and last four
                            ' characters, so "AF1234" gives "AF" and "1234"; a code shorter than
                            ' six characters makes the two parts overlap.
                            r.サービス種類コード = Left(dt介護記録サブ(0)("サービスコード").ToString, 2)
                            r.サービス項目コード = Strings.Right(dt介護記録サブ(0)("サービスコード").ToString, 4)
                            ' For these three care types the column gets the text NULL instead of
                            ' the composite unit count; 更新保存 makes the same choice.
                            If .cbo介護の種類.Text = "福祉用具貸与" Or .cbo介護の種類.Text = "夜間対応型訪問介護" Or .cbo介護の種類.Text = "小規模多機能型居宅介護" Then
                                r.単位数 = "NULL"
                            Else
                                r.単位数 = (dt介護記録サブ(0)("合成単位数").ToString)
                            End If
                            ' 日数_回数 keeps the actual total as text, taken straight from the first
                            ' AF record.
                            r.日数_回数 = (dt介護記録サブ(0)("実績計").ToString)

                            If .txt公費1受給者番号.Text <> "" Then
                                ' Each public-expense day count is the actual total times its
                                ' ratio text, and is set only when that recipient number is filled
                                ' in; with 実績計 4 and ratio 0.5 the result is 2. Val reads
                                ' unparsable text as 0.
                                r.公費1対象日数_回数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合1.Text)
                            End If
                            If .txt公費2受給者番号.Text <> "" Then
                                r.公費2対象日数_回数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合2.Text)
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                r.公費3対象日数_回数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合3.Text)
                            End If
                            ' Service units are the actual total times the composite units, so 2
                            ' and 300 give 600; the public-expense unit counts below multiply this
                            ' by the matching ratio, giving 300 for ratio 0.5.
                            r.サービス単位数 = Val(dt介護記録サブ(0)("実績計").ToString) * Val(dt介護記録サブ(0)("合成単位数").ToString)
                            If .txt公費1受給者番号.Text <> "" Then
                                r.公費1対象サービス単位数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(dt介護記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合1.Text)
                            End If
                            If .txt公費2受給者番号.Text <> "" Then
                                r.公費2対象サービス単位数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(dt介護記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合2.Text)
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                r.公費3対象サービス単位数 = Val((dt介護記録サブ(0)("実績計").ToString)) * Val(dt介護記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合3.Text)
                            End If

                            ' ToString already turns a DBNull 摘要 into an empty string, so the
                            ' column ends up with "" whenever the source is null.
                            r.摘要 = IIf(IsDBNull(dt介護記録サブ(0)("摘要").ToString), "", dt介護記録サブ(0)("摘要").ToString)

                            ' Add attaches the row to the table. Update then sends every pending
                            ' change in that typed table to the database through the TableAdapter,
                            ' not only this row.
                            .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row(r)
                            .介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報)

                        Catch ex As Exception
                            ' Errors from filling or saving the row are shown with the 利用者登録 form
                            ' caption as the title, and the method stops.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End With

                Else
                End If
            End If
        End If

    End Sub

    '更新保存
    Public Sub 更新保存()

        'レコードセット とコネクト
        Dim connect As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Uses the same AF gate, the same lookups and the same month derivation as 新規保存, but here
        ' the row must already exist.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            Dim da居宅介護サービス As New OleDb.OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 WHERE サービス提供年月=? AND 被保険者番号=?", connect)
            da居宅介護サービス.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da居宅介護サービス.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            Dim dt居宅介護サービス As New DataTable
            da居宅介護サービス.Fill(dt居宅介護サービス)

            Dim da提供サービス実績入力表 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), connect)
            Dim dt提供サービス実績入力表 As New DataTable
            da提供サービス実績入力表.Fill(dt提供サービス実績入力表)

            Dim da公費給付 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " & "ORDER BY 共通項目.氏名;", connect)
            da公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            da公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt公費給付 As New DataTable
            da公費給付.Fill(dt公費給付)

            Dim da介護記録サブ As New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like 'AF%' And 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), connect)
            Dim dt介護記録サブ As New DataTable
            da介護記録サブ.Fill(dt介護記録サブ)

            ' Updates happen only when a detail row already exists for this month and number and
            ' an AF record is available; otherwise nothing is written.
            If dt居宅介護サービス.Rows.Count <> 0 Then
                If dt介護記録サブ.Rows.Count > 0 Then

                    With 利用者登録

                        ' A separate connection carries all the UPDATE statements; it is opened
                        ' explicitly and closed by Using when the block ends.
                        Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                            Try

                                ' One command object is reused for every statement, with its text
                                ' and parameters replaced each time.
                                Dim cmd As OleDb.OleDbCommand = cn.CreateCommand
                                cn.Open()

                                ' OLE DB binds ? placeholders by position, not by name. The
                                ' AddWithValue calls must follow the SET order and then the WHERE
                                ' month and number.
                                cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "交換情報識別番号 ='" & "8171" & "', " & _
                                                "レコード種別コード ='" & "02" & "', " & _
                                                "サービス提供年月 = ?, " & _
                                                "事業所番号 = ?, " & _
                                                "証記載保険者番号 = ?, " & _
                                                "サービス種類コード = ?, " & _
                                                "サービス項目コード = ?, " & _
                                                "日数_回数 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                cmd.Parameters.Clear()
                                ' The SET values bind first and the two key values last. 被保険者番号 is
                                ' both set and matched with the same text, so the key column is
                                ' rewritten with its existing value.
                                cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)))
                                cmd.Parameters.AddWithValue("?", CStr(IIf(.保険者番号.Text = "", "", .保険者番号.Text)))
                                cmd.Parameters.AddWithValue("?", Left(dt介護記録サブ(0)("サービスコード").ToString, 2))
                                cmd.Parameters.AddWithValue("?", Strings.Right(dt介護記録サブ(0)("サービスコード").ToString, 4))
                                cmd.Parameters.AddWithValue("?", dt介護記録サブ(0)("実績計").ToString)
                                cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()


                                cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "単位数 = ?, " & _
                                                "サービス単位数 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                ' Clear drops the nine parameters of the previous statement;
                                ' without it the new five would be appended after them and the
                                ' placeholders would bind to the old values.
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                ' IIf evaluates both branches before choosing, so 合成単位数 is read
                                ' even for the three care types that store the text NULL.
                                cmd.Parameters.AddWithValue("?", IIf(.cbo介護の種類.Text = "福祉用具貸与" Or .cbo介護の種類.Text = "夜間対応型訪問介護" Or .cbo介護の種類.Text = "小規模多機能型居宅介護", "NULL", dt介護記録サブ(0)("合成単位数").ToString))
                                ' Stores the product as text, for example 2 × 300 gives "600".
                                cmd.Parameters.AddWithValue("?", CStr(Val(dt介護記録サブ(0)("実績計").ToString) * Val(dt介護記録サブ(0)("合成単位数").ToString)))
                                cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()

                                ' When a recipient number is blank, its statement is skipped and
                                ' the stored public-expense values stay as they were.
                                If .txt公費1受給者番号.Text <> "" Then
                                    cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "公費1対象日数_回数 = ?, " & _
                                                "公費1対象サービス単位数 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                    ' These are the same formulas as in 新規保存, converted to text;
                                    ' with 実績計 4, 合成単位数 300 and ratio 0.5 the values are "2" and
                                    ' "600".
                                    cmd.Parameters.AddWithValue("?", CStr(Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合1.Text)))
                                    cmd.Parameters.AddWithValue("?", CStr(Val(dt介護記録サブ(0)("合成単位数").ToString) * Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合1.Text)))
                                    cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費2受給者番号.Text <> "" Then
                                    cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "公費2対象日数_回数 = ?, " & _
                                                "公費2対象サービス単位数 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                    cmd.Parameters.AddWithValue("?", CStr(Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合2.Text)))
                                    cmd.Parameters.AddWithValue("?", CStr(Val(dt介護記録サブ(0)("合成単位数").ToString) * Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合2.Text)))
                                    cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費3受給者番号.Text <> "" Then
                                    cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "公費3対象日数_回数 = ?, " & _
                                                "公費3対象サービス単位数 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                    cmd.Parameters.AddWithValue("?", CStr(Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合3.Text)))
                                    cmd.Parameters.AddWithValue("?", CStr(Val(dt介護記録サブ(0)("合成単位数").ToString) * Val((dt介護記録サブ(0)("実績計").ToString)) * Val(.txt公費日数の割合3.Text)))
                                    cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If

                                cmd.CommandText = ("UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 SET " & _
                                                "被保険者番号 = ?, " & _
                                                "摘要 = ? " & _
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?")
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                                ' A DBNull 摘要 becomes an empty string through ToString.
                                cmd.Parameters.AddWithValue("?", dt介護記録サブ(0)("摘要").ToString)
                                cmd.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Strings.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception
                                ' A failing statement ends the sequence and is only reported. The
                                ' statements run without a transaction, so the columns already
                                ' updated keep their new values.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try

                        End Using
                    End With
                Else
                End If
            End If
        End If

    End Sub

End Module
