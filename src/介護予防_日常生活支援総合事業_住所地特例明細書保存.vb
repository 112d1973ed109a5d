''' <summary>
''' Writes one person's monthly address-exception care-management statement row, using care record
''' rows whose service code begins with AF. 新規保存 inserts the row through 利用者登録's typed dataset and
''' table adapter, but only when no row exists for the month and insured number. 更新保存 rewrites an
''' existing row with a series of parameterized UPDATE statements. For the same inputs, exactly one
''' of the two passes its existence check. Both take the month and record number from 提供サービス_実績フォロー
''' and the other values from 利用者登録, and every derived value comes from the first matching care
''' record row. Errors are shown in a message box instead of being thrown.
''' </summary>
Module 介護予防_日常生活支援総合事業_住所地特例明細書保存

    ''' <summary>
    ''' Inserts a new statement row for the selected month, and only when none exists yet and a
    ''' matching AF care record row is available.
    ''' </summary>
    Public Sub 新規保存()
        Const cnStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' The connection is never opened here; each DataAdapter.Fill below opens it and closes it
        ' again by itself.
        Dim cn As New System.Data.OleDb.OleDbConnection(cnStr)

        ' The whole save applies only to service codes starting with AF; any other code returns
        ' without reading or writing anything.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            Dim dasubForm As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 WHERE サービス提供年月=? AND 被保険者番号=?", _
                                                                    cn)
            ' Characters two and three of the month text are an era year, and adding 1988 makes a
            ' four-digit year before the last two characters (the month) are appended. For
            ' example, a text whose middle digits are 27 and whose last two are 05 gives "201505".
            ' The parameters must stay in this order because OLE DB binds them by position.
            dasubForm.SelectCommand.Parameters.AddWithValue("@サービス提供年月", (Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number for the existence check comes from 利用者登録, while the month comes
            ' from 提供サービス_実績フォロー.
            dasubForm.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtSubForm As New System.Data.DataTable
            dasubForm.Fill(dtSubForm)

            ' Val turns a blank or non-numeric record number into 0, so the query then matches
            ' 整理番号 = 0.
            Dim da様式 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt様式 As New System.Data.DataTable
            da様式.Fill(dt様式)

            ' Unlike the statement query, this passes the month text as shown in the combo box,
            ' with no year conversion.
            Dim da公費 As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da公費.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da公費.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt公費 As New System.Data.DataTable
            da公費.Fill(dt公費)

            ' Reuses the same year conversion, so a month of 04 in year 2015 gives 30.
            Dim 日数 As Integer = System.DateTime.DaysInMonth(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988, Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))

            '孫
            Dim da記録サブ As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like 'AF%' And 介護記録サブ.整理番号=" _
                                                                      & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt記録サブ As New System.Data.DataTable
            ' Every AF-coded row for the record number is loaded, but only row 0 is read below, so
            ' any further matching rows are ignored.
            da記録サブ.Fill(dt記録サブ)

            ' An existing row for this month and person makes the insert a no-op; 更新保存 handles
            ' that case.
            If dtSubForm.Rows.Count = 0 Then
                ' Row 0 of the care records is the only source for codes, counts and units, so
                ' nothing is written without it.
                If dt記録サブ.Rows.Count > 0 Then
                    With 利用者登録
                        Dim dtRowSubForm As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
                        ' The new row is detached and gets the table's schema; it joins the table
                        ' only at the Add call further down.
                        dtRowSubForm = .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.New介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
                        Try
                            ' These two fixed codes match the literals that 更新保存 writes, so
                            ' inserted and updated rows carry the same values.
                            dtRowSubForm.交換情報識別番号 = "8171"
                            dtRowSubForm.レコード種別コード = "14"
                            ' Inside this With block the month is read from 利用者登録's own combo box.
                            ' Without parentheses the conversion is still the same, because +
                            ' binds tighter than &.
                            dtRowSubForm.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            dtRowSubForm.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dtRowSubForm.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dtRowSubForm.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service code is split into kind and item: for a six-character
                            ' code, the first two characters go to the kind and the last four to
                            ' the item.
                            dtRowSubForm.サービス種類コード = Microsoft.VisualBasic.Left(dt記録サブ(0)("サービスコード").ToString, 2)
                            dtRowSubForm.サービス項目コード = Microsoft.VisualBasic.Right(dt記録サブ(0)("サービスコード").ToString, 4)

                            ' For these three care types the unit count is stored as the literal
                            ' text "NULL", not as a database null.
                            If .cbo介護の種類.Text = "福祉用具貸与" Or .cbo介護の種類.Text = "夜間対応型訪問介護" Or .cbo介護の種類.Text = "小規模多機能型居宅介護" Then
                                dtRowSubForm.単位数 = "NULL"
                            Else
                                dtRowSubForm.単位数 = dt記録サブ(0)("合成単位数").ToString
                            End If

                            dtRowSubForm.日数_回数 = dt記録サブ(0)("実績計").ToString
                            ' A subsidy's day count is set only when its recipient number is
                            ' filled in. It equals the actual count times the subsidy's ratio, and
                            ' Val makes a blank ratio 0.
                            If .txt公費1受給者番号.Text <> "" Then dtRowSubForm.公費1対象日数_回数 = Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then dtRowSubForm.公費2対象日数_回数 = Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then dtRowSubForm.公費3対象日数_回数 = Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合3.Text)
                            ' Total service units are count times unit value. For example, 2
                            ' visits at 400 units give 800.
                            dtRowSubForm.サービス単位数 = Val(dt記録サブ(0)("実績計").ToString) * Val(dt記録サブ(0)("合成単位数").ToString)
                            ' The subsidy unit totals apply the same ratio to the product above,
                            ' so with a ratio of 1 they equal サービス単位数.
                            If .txt公費1受給者番号.Text <> "" Then dtRowSubForm.公費1対象サービス単位数 = Val(dt記録サブ(0)("実績計").ToString) * Val(dt記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合1.Text)
                            If .txt公費2受給者番号.Text <> "" Then dtRowSubForm.公費2対象サービス単位数 = Val(dt記録サブ(0)("実績計").ToString) * Val(dt記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合2.Text)
                            If .txt公費3受給者番号.Text <> "" Then dtRowSubForm.公費3対象サービス単位数 = Val(dt記録サブ(0)("実績計").ToString) * Val(dt記録サブ(0)("合成単位数").ToString) * Val(.txt公費日数の割合3.Text)
                            dtRowSubForm.施設所在保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            ' ToString turns a database null memo into an empty string, so the
                            ' stored memo is never null.
                            dtRowSubForm.摘要 = IIf(IsDBNull(dt記録サブ(0)("摘要").ToString), "", dt記録サブ(0)("摘要").ToString)

                            ' The row must be added to the dataset table first, because Update
                            ' sends only rows the table tracks as added.
                            .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row(dtRowSubForm)
                            .介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例)
                        Catch ex As Exception
                            ' Any failure in filling or saving the row is shown under the form's
                            ' caption, and the method returns without retrying.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End With
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the existing statement row for the selected month and person, using the same
    ''' derivations as 新規保存, and only when that row already exists.
    ''' </summary>
    Public Sub 更新保存()
        Const cnStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        Dim cn As New System.Data.OleDb.OleDbConnection(cnStr)

        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            Dim dasubForm As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 WHERE サービス提供年月=? AND 被保険者番号=?", _
                                                                    cn)
            dasubForm.SelectCommand.Parameters.AddWithValue("@サービス提供年月", (Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            dasubForm.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtSubForm As New System.Data.DataTable
            dasubForm.Fill(dtSubForm)

            Dim da様式 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt様式 As New System.Data.DataTable
            da様式.Fill(dt様式)

            Dim da公費 As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            da公費.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da公費.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt公費 As New System.Data.DataTable
            da公費.Fill(dt公費)

            '孫
            Dim da記録サブ As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like 'AF%' And 介護記録サブ.整理番号=" _
                                                                      & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt記録サブ As New System.Data.DataTable
            da記録サブ.Fill(dt記録サブ)

            ' This is the mirror of the insert's check: with no stored row there is nothing to
            ' update, and 新規保存 must create it.
            If dtSubForm.Rows.Count <> 0 Then
                If dt記録サブ.Rows.Count > 0 Then
                    With 利用者登録
                        ' A separate connection is opened for the commands and is closed by Using,
                        ' even when an exception occurs.
                        Using cn2 = New System.Data.OleDb.OleDbConnection(cnStr)
                            Try
                                ' One command object is reused for every statement, so its
                                ' parameters are cleared before each new set is bound.
                                Dim cmd As OleDb.OleDbCommand = cn2.CreateCommand
                                ' The connection must be open before any ExecuteNonQuery; the
                                ' adapters above only opened it temporarily during Fill.
                                cn2.Open()
                                ' Every WHERE clause matches the month and the insured number, so
                                ' only this month's statement row of this person is overwritten.
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                  "被保険者番号 = ?, " & _
                                                  "交換情報識別番号 ='" & "8171" & "', " & _
                                                  "レコード種別コード ='14', " & _
                                                  "サービス提供年月 = ?, " & _
                                                  "事業所番号 = ?, " & _
                                                  "証記載保険者番号 = ?, " & _
                                                  "サービス種類コード = ?, " & _
                                                  "サービス項目コード = ? " & _
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                ' OLE DB binds parameters by position, not by name. Values must be
                                ' added in the same order as the question marks, with the new
                                ' insured number first and the WHERE month and number last.
                                cmd.Parameters.Clear()
                                ' The new and the matched insured numbers come from the same text
                                ' box, so the row keeps its number and the later statements still
                                ' find it.
                                cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                cmd.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                cmd.Parameters.AddWithValue("@サービス種類コード", Microsoft.VisualBasic.Left(dt記録サブ(0)("サービスコード").ToString, 2))
                                cmd.Parameters.AddWithValue("@サービス項目コード", Microsoft.VisualBasic.Right(dt記録サブ(0)("サービスコード").ToString, 4))
                                cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                ' Each statement takes effect as soon as it runs. An exception in
                                ' a later statement leaves the columns already written in place
                                ' and shows the message.
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                  "被保険者番号 = ?, " & _
                                                  "日数_回数 = ? " & _
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                ' The day count is stored as the text of the actual count, the
                                ' same as on insert.
                                cmd.Parameters.AddWithValue("@日数_回数", dt記録サブ(0)("実績計").ToString)
                                cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                  "被保険者番号 = ?, " & _
                                                  "単位数= ?, " & _
                                                  "サービス単位数= ? " & _
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                ' This follows the same "NULL" text rule as the insert. IIf
                                ' evaluates both branches, so row 0's unit value is read even for
                                ' the three listed types.
                                cmd.Parameters.AddWithValue("@単位数", IIf(.cbo介護の種類.Text = "福祉用具貸与" Or .cbo介護の種類.Text = "夜間対応型訪問介護" Or .cbo介護の種類.Text = "小規模多機能型居宅介護", "NULL", dt記録サブ(0)("合成単位数").ToString))
                                ' The total is the product converted to text. For example, 3
                                ' visits at 250 units give "750".
                                cmd.Parameters.AddWithValue("@サービス単位数", CStr(Val(dt記録サブ(0)("実績計").ToString) * Val(dt記録サブ(0)("合成単位数").ToString)))
                                cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()
                                ' Each subsidy with a recipient number is rewritten on update. Its
                                ' shares use the same count, units and ratio products as the insert.
                                If .txt公費1受給者番号.Text <> "" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                      "被保険者番号 = ?, " & _
                                                      "公費1対象日数_回数 = ?, " & _
                                                      "公費1対象サービス単位数 = ? " & _
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    cmd.Parameters.AddWithValue("@公費1対象日数_回数", CStr(Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合1.Text)))
                                    ' The factors are in a different order from the insert, but
                                    ' the product is the same. For example, 250 units times 3
                                    ' visits times a ratio of 1 gives "750".
                                    cmd.Parameters.AddWithValue("@公費1対象サービス単位数", CStr(Val(dt記録サブ(0)("合成単位数").ToString) * Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合1.Text)))
                                    cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費2受給者番号.Text <> "" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                      "被保険者番号 = ?, " & _
                                                      "公費2対象日数_回数 = ?, " & _
                                                      "公費2対象サービス単位数 = ? " & _
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    cmd.Parameters.AddWithValue("@公費2対象日数_回数", CStr(Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合2.Text)))
                                    cmd.Parameters.AddWithValue("@公費2対象サービス単位数", CStr(Val(dt記録サブ(0)("合成単位数").ToString) * Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合2.Text)))
                                    cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費3受給者番号.Text <> "" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                      "被保険者番号 = ?, " & _
                                                      "公費3対象日数_回数 = ?, " & _
                                                      "公費3対象サービス単位数 = ? " & _
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    cmd.Parameters.AddWithValue("@公費3対象日数_回数", CStr(Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合3.Text)))
                                    cmd.Parameters.AddWithValue("@公費3対象サービス単位数", CStr(Val(dt記録サブ(0)("合成単位数").ToString) * Val(dt記録サブ(0)("実績計").ToString) * Val(.txt公費日数の割合3.Text)))
                                    cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 SET " & _
                                                  "被保険者番号 = ?, " & _
                                                  "摘要 = ?, " & _
                                                  "施設所在保険者番号 = ? " & _
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@新被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                ' As on insert, a database null memo becomes an empty string
                                ' through ToString.
                                cmd.Parameters.AddWithValue("@摘要", dt記録サブ(0)("摘要").ToString())
                                ' The facility insurer number is filled from the same insurer text
                                ' box as the certificate insurer number.
                                cmd.Parameters.AddWithValue("@施設所在保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmd.Parameters.AddWithValue("@被保険者番号", .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()
                                ''終了
                            Catch ex As Exception
                                ' Unlike the insert path, the message box here has no caption, and
                                ' the method ends naturally afterwards.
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
