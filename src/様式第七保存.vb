' Saves one 様式第七 record per 整理番号 for the month selected on 提供サービス_実績フォロー, taking user details from
' the 利用者登録 form and service rows from 介護記録サブ. 保存1 first reads four tables: existing 様式第七 rows,
' that month's services of the same two-digit kind, 公費給付 rows, and 請求書 rows for the month. When no
' 様式第七 row exists, it inserts one through 利用者登録's typed dataset and, if the month has no 請求書 row,
' adds a billing row as well. It then rewrites the row's fields with UPDATE statements on one open
' connection and stores the summed units last. The values come straight from both forms' controls,
' so those controls must already be filled when it is called.
Imports System.Data.OleDb

Module 様式第七保存
    ''' <summary>
    ''' Does nothing unless the service code starts with 43 or 46. With no Form 7 row for the 整理番号 it
    ''' inserts one and may add a billing row; then it fills the row with this month's services.
    ''' </summary>
    Sub 保存1()

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Each adapter fills the DataTable with the same number: dt1 holds existing 様式第七 rows, dt2
        ' the month's service rows, dt3 matching 請求書 rows and dt4 公費給付 rows.
        Dim da1 As OleDbDataAdapter
        Dim da2 As OleDbDataAdapter
        Dim da3 As OleDbDataAdapter
        Dim da4 As OleDbDataAdapter

        Dim dt1 As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable
        Dim dt4 As DataTable

        ' Like "4[36]*" needs a first character of 4 and a second of 3 or 6. For example "461234"
        ' matches and "451234" does not. Other codes fall through with no Else, so nothing is read
        ' or written.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "4[36]*" Then
            ' Val turns the 整理番号 text into a number before concatenation, so an empty or
            ' non-numeric box becomes 0.
            da1 = New OleDbDataAdapter("SELECT * FROM 様式第七 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            dt1 = New DataTable
            da1.Fill(dt1)
            ' OleDb binds parameters by position, so the first ? is the code's kind (43 or 46) and the
            ' second is 実施年月; the 整理番号 is concatenated into the text.
            da2 = New OleDbDataAdapter("SELECT 共通項目.整理番号, 共通項目.保険者番号, 共通項目.介護支援事業所番号, 共通項目.介護支援事業所, 共通項目.介護支援事業所郵便番号, 共通項目.介護支援事業所所在地, 共通項目.介護支援事業所連絡先, 共通項目.被保険者番号, 共通項目.公費受給者番号1, 共通項目.介護区分, 共通項目.氏名, 共通項目.よみ, 共通項目.生年月日, 共通項目.性別, 共通項目.認定有効期間開始, 共通項目.認定有効期間終了, 共通項目.居宅サービス計画作成依頼届出月日, 共通項目.給付, 介護記録サブ.サービスコード, 介護記録サブ.合成単位数, 介護給付費単位数サービスコード.サービス内容略称, 介護記録サブ.実績計, 介護記録サブ.実施年月 FROM (共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号) INNER JOIN 介護給付費単位数サービスコード ON 介護記録サブ.サービスコード = 介護給付費単位数サービスコード.サービスコード GROUP BY 共通項目.整理番号, 共通項目.保険者番号, 共通項目.介護支援事業所番号, 共通項目.介護支援事業所, 共通項目.介護支援事業所郵便番号, 共通項目.介護支援事業所所在地, 共通項目.介護支援事業所連絡先, 共通項目.被保険者番号, 共通項目.公費受給者番号1, 共通項目.介護区分, 共通項目.氏名, 共通項目.よみ, 共通項目.生年月日, 共通項目.性別, 共通項目.認定有効期間開始, 共通項目.認定有効期間終了, 共通項目.居宅サービス計画作成依頼届出月日, 共通項目.給付, 介護記録サブ.サービスコード, 介護記録サブ.合成単位数, 介護給付費単位数サービスコード.サービス内容略称, 介護記録サブ.実績計, 介護記録サブ.実施年月 HAVING 介護記録サブ.サービスコード Like ? AND 介護記録サブ.実施年月=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The LIKE value is the first two characters plus %, so a code such as "432101"
            ' becomes "43%". That selects every code of that kind recorded in the chosen month,
            ' not just the one on screen.
            da2.SelectCommand.Parameters.AddWithValue("?", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            da2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt2 = New DataTable
            da2.Fill(dt2)
            ' Whether dt4 has rows decides if 公費 負担者番号 values are written, both on insert and in
            ' the later UPDATE block.
            da4 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where 実施年月=? AND 公費給付.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt4 = New DataTable
            da4.Fill(dt4)
            da3 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? " & "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' サービス提供年月 is compared as characters 2–3 and 4–5 of 実施年月 joined by a slash, e.g.
            ' "12345" gives "23/45". The insert below uses the same formula, so this lookup finds
            ' rows that the insert wrote.
            da3.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            dt3 = New DataTable
            da3.Fill(dt3)

            ' The insert path runs only when no 様式第七 row exists for the 整理番号. An existing row
            ' skips straight to the UPDATE block.
            If dt1.Rows.Count = 0 Then

                With 利用者登録
                    ' The row is built from 利用者登録's dataset and controls, but 実施年月 comes from
                    ' 提供サービス_実績フォロー.
                    Dim newrowS様式第七 As 介護給付費請求業務_H27FYTrialDataSet.様式第七Row = .介護給付費請求業務_H27FYTrialDataSet.様式第七.New様式第七Row()
                    Try

                        newrowS様式第七.整理番号 = .txt整理番号.Text
                        If dt4.Rows.Count <> 0 Then
                            ' A 負担者番号 is stored only when its matching 受給者番号 box is filled. An
                            ' empty 負担者番号 then becomes 0.
                            If .txt公費1受給者番号.Text <> "" Then newrowS様式第七.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text))
                            If .txt公費2受給者番号.Text <> "" Then newrowS様式第七.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text))
                            If .txt公費3受給者番号.Text <> "" Then newrowS様式第七.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text))
                        End If

                        newrowS様式第七.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
                        newrowS様式第七.保険者番号 = Val(.保険者番号.Text)
                        newrowS様式第七.居宅介護支援事業者事業所番号 = .cbo介護支援事業所番号.Text
                        newrowS様式第七.居宅介護支援事業者事業所名称 = .介護支援事業所.Text
                        newrowS様式第七.郵便番号 = .介護支援事業所郵便番号.Text
                        newrowS様式第七.所在地 = .介護支援事業所所在地.Text
                        newrowS様式第七.連絡先 = .介護支援事業所連絡先.Text
                        .介護給付費請求業務_H27FYTrialDataSet.様式第七.Add様式第七Row(newrowS様式第七)
                        ' Update writes the new row to the database immediately, so the UPDATE
                        ' statements further down have a row to change.
                        .様式第七TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第七)

                    Catch ex As Exception
                        MsgBox(ex.Message, , .Text)
                        ' On any insert failure the message is shown and the whole routine ends,
                        ' so no billing row or field updates follow.
                        Exit Sub
                    End Try
                End With
                ' A 請求書 row is added only on the insert path and only when none exists for this
                ' 整理番号 and month.
                If dt3.Rows.Count = 0 Then
                    With 利用者登録
                        Using cn2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            'データテーブルの制約違反までよけた後で追加
                            Dim newrowS請求書 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()
                            Try

                                newrowS請求書.整理番号 = .txt整理番号.Text
                                newrowS請求書.ファイル名 = "様式第七(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                                newrowS請求書.作成日付 = Date.Now.ToShortDateString()
                                newrowS請求書.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                                ' 法別 is the first two digits of 公費1負担者番号, e.g. "12345678" gives
                                ' 12. An empty box gives 0.
                                newrowS請求書.法別 = IIf(.txt公費1負担者番号.Text = "", 0, Val(Left(.txt公費1負担者番号.Text, 2)))
                                newrowS請求書.件数 = 1
                                ' This reads cell 3 of grid row 0. An empty grid throws, and the
                                ' Catch below reports it; execution then continues to the UPDATE
                                ' block.
                                newrowS請求書._単位数_点数 = 提供サービス_実績フォロー.DataGridView2.Rows(0).Cells.Item(3).Value
                                .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(newrowS請求書)
                                提供サービス_実績フォロー.請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbNewLine & vbNewLine & ex.Message)
                            End Try
                        End Using

                    End With

                End If
            End If

                ' The UPDATE block runs whether the row was just inserted or already existed, so
                ' every field is refreshed from the current form values.
                With 利用者登録
                    Using cn2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        'データテーブルの制約違反までよけた後で追加
                        Try
                            ' One command on cn2 is opened once and reused. Its Parameters are
                            ' cleared before each new text, because OleDb matches them to ? by
                            ' position.
                            Dim cmd As OleDbCommand = cn2.CreateCommand()
                            cn2.Open()
                            If dt4.Rows.Count <> 0 Then
                                ' The value is concatenated inside quotes, so the column receives
                                ' text, with '0' when the 負担者番号 box is empty.
                                cmd.CommandText = "UPDATE 様式第七 SET 公費1負担者番号 ='" & IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = "UPDATE 様式第七 SET 公費2負担者番号 ='" & IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = "UPDATE 様式第七 SET 公費3負担者番号 ='" & IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            cmd.CommandText = "UPDATE 様式第七 SET 実施年月 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE 様式第七 SET 保険者番号 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            cmd.ExecuteNonQuery()
                            ' Val drops leading zeros and stops at the first non-digit, so
                            ' "0123456" is written as '123456'.
                            cmd.CommandText = "UPDATE 様式第七 SET 居宅介護支援事業者事業所番号 ='" & IIf(.cbo介護支援事業所番号.Text = "", "", Val(.cbo介護支援事業所番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE 様式第七 SET 居宅介護支援事業者事業所名称 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text))
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE 様式第七 SET 郵便番号 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", IIf(.介護支援事業所郵便番号.Text = "", "", .介護支援事業所郵便番号.Text))
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE 様式第七 SET 所在地 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", .介護支援事業所所在地.Text)
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "UPDATE 様式第七 SET 連絡先 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("?", .介護支援事業所連絡先.Text)
                            cmd.ExecuteNonQuery()

                            Dim da5 As OleDbDataAdapter
                            Dim dt5 As DataTable

                            ' The region table row is found by the service kind as a number, e.g.
                            ' "43…" looks up 43. da5 opens and closes cn itself during Fill.
                            da5 = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=?));", cn)
                            da5.SelectCommand.Parameters.AddWithValue("?", Val(Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)))
                            dt5 = New DataTable
                            da5.Fill(dt5)
                            ' Every pass updates all 様式第七 rows with this 整理番号, so after the loop
                            ' they hold the values of the last dt2 row. When dt2 is empty, the
                            ' loop does nothing.
                            For i = 0 To dt2.Rows.Count - 1
                                ' 請求額合計 multiplies units by count by the dt5 column named by the
                                ' 級地区分 text, e.g. 200 × 3 × 10.5 = 6300. When dt5 has no rows,
                                ' dt5(0) throws and the Catch reports it.
                                cmd.CommandText = _
                                     "UPDATE 様式第七 SET 被保険者番号 ='" & IIf(利用者登録.txt被保険者番号.Text = "", "", Val(利用者登録.txt被保険者番号.Text)) & "', " & _
                                     "公費受給者番号 ='" & IIf(.txt公費1受給者番号.Text = "", "", Val(.txt公費1受給者番号.Text)) & "', " & _
                                      "生年月日 =?, " & _
                                     "フリガナ =?, " & _
                                   "氏名 =?, " & _
                                   "性別 =?, " & _
                                   "認定有効期間開始 =?, " & _
                                   "認定有効期間終了 =?, " & _
                                   "担当介護支援専門員番号 =?, " & _
                                   "居宅サービス計画届出年月日 =?, " & _
                                   "サービス内容 =?, " & _
                                   "サービスコード =?, " & _
                                   "単位数 ='" & IIf(IsDBNull(dt2(i).Item("合成単位数").ToString), "", Val(dt2(i).Item("合成単位数").ToString)) & "', " & _
                                   "回数 ='" & IIf(dt2(i).Item("実績計").ToString = "", 0, Val(dt2(i).Item("実績計").ToString)) & "', " & _
                                   "サービス単位数 ='" & Val(dt2(i).Item("合成単位数").ToString) * Val(dt2(i).Item("実績計").ToString) & "', " & _
                                    "摘要 =?, " & _
                                   "請求額合計 ='" & Val(dt2(i).Item("合成単位数").ToString) * Val(dt2(i).Item("実績計").ToString) * Val(dt5(0).Item(利用者登録.txt級地区分.Text).ToString) & "', " & _
                                   "要介護状態区分 =? " & _
                                    "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                ' Clearing inside the loop keeps exactly twelve parameters per
                                ' pass, in the same order as the twelve ? marks from 生年月日 to
                                ' 要介護状態区分.
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                                cmd.Parameters.AddWithValue("?", If(.よみ.Text = "", "", .よみ.Text))
                                cmd.Parameters.AddWithValue("?", IIf(.氏名.Text = "", "", .氏名.Text))
                                cmd.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "", "", .cbo性別.Text))
                                cmd.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                                cmd.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                                cmd.Parameters.AddWithValue("?", IIf(IsDBNull(.担当介護支援専門員番号.Text), "", .担当介護支援専門員番号.Text))
                                cmd.Parameters.AddWithValue("?", IIf(.居宅サービス計画作成依頼届出月日.Text = "", "", .居宅サービス計画作成依頼届出月日.Text))
                                cmd.Parameters.AddWithValue("?", IIf(dt2(i).Item("サービス内容略称").ToString = "", "", dt2(i).Item("サービス内容略称").ToString))
                                cmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt2(i).Item("サービスコード").ToString), "", dt2(i).Item("サービスコード").ToString))
                                ' Grid row i is paired with dt2 row i by position for 摘要, so the
                                ' grid must list at least as many rows as dt2, in the same order.
                                cmd.Parameters.AddWithValue("?", Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells.Item(10).Value))
                                cmd.Parameters.AddWithValue("?", .cbo介護区分.Text)
                                cmd.ExecuteNonQuery()
                            Next

                            ' Val returns Double, and each product is added into an Integer. For
                            ' example, rows of 200 × 3 and 150 × 2 total 900.
                            Dim _totaltanisuu As Integer
                            _totaltanisuu = 0
                            For i = 0 To dt2.Rows.Count - 1
                                _totaltanisuu += Val(IIf(IsDBNull(dt2(i).Item("実績計").ToString), 0, dt2(i).Item("実績計").ToString)) * Val(IIf(IsDBNull(dt2(i).Item("合成単位数").ToString), 0, dt2(i).Item("合成単位数").ToString))
                            Next
                            ' The sum is written after the loop to every row with this 整理番号, and
                            ' it is 0 when dt2 had no rows.
                            cmd.CommandText = "UPDATE 様式第七 SET サービス単位数合計 ='" & _totaltanisuu & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.Clear()
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' Any failure in the UPDATE block, including one part way through, is
                            ' only reported, and statements already run stay applied.
                            MsgBox("更新が失敗しました" & vbNewLine & vbNewLine & ex.Message)
                        End Try
                    End Using
                End With

        End If
    End Sub

End Module
