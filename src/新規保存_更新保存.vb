' Saves the billing base-information row for one insured person and service month when the service
' code on 提供サービス_実績フォロー begins with "AF". All values are read from the controls of the 利用者登録 form.
' 新規保存 inserts a new row through that form's typed DataSet and TableAdapter. 更新保存 rewrites an
' existing row with a series of parameterised UPDATE statements. Both first run the same lookups,
' and totals are taken from the first 様式第七の三 row for the person's 整理番号. パラメータ設定 loads every value
' as a positional string parameter.
Imports System.Data.OleDb

Module 新規保存_更新保存

    ''' <summary>
    ''' Inserts a row only when none exists yet for this service month and insured number, and only
    ''' when a 様式第七の三 row supplies the totals. In every other case it returns without a message. The
    ''' adapters fill through cn1 without opening it, because Fill opens and closes a closed
    ''' connection itself.
    ''' </summary>
    Public Sub 新規保存()
        Dim cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim adapter As OleDbDataAdapter
        Dim datable As DataTable

        Dim d14dt2 As OleDbDataAdapter
        Dim d14dst2 As DataTable

        Dim d7dapter_3 As OleDbDataAdapter
        Dim d7dt_3 As DataTable

        ' VB Like with "AF*" matches any text that starts with "AF", so "AF11" passes and "A1"
        ' does not. Otherwise nothing is read or written.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then
            adapter = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn1)
            パラメータ設定(adapter.SelectCommand, Mid(利用者登録.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(利用者登録.cbo実施年月.Text, 2), 利用者登録.txt被保険者番号.Text)
            datable = New DataTable
            adapter.Fill(datable)

            ' Val reads only the leading number of the text. An empty box gives 0, and "12abc"
            ' gives 12, so the query always receives a plain number.
            d14dt2 = New OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), cn1)
            d14dst2 = New DataTable
            d14dt2.Fill(d14dst2)

            d7dapter_3 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn1)
            パラメータ設定(d7dapter_3.SelectCommand, 利用者登録.氏名.Text, 利用者登録.cbo実施年月.Text)
            d7dt_3 = New DataTable
            d7dapter_3.Fill(d7dt_3)

            ' Both conditions must hold. An existing row leaves the job to 更新保存, and a missing
            ' 様式第七の三 row means there are no totals to copy.
            If datable.Rows.Count = 0 Then
                If d14dst2.Rows.Count > 0 Then
                    With 利用者登録

                        ' NewRow only creates a row with the table's schema. It is not part of the
                        ' table until the Add call further down.
                        Dim hhm_1 As _
                            介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row = .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.New介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
                        Try
                            ' These two codes are fixed for every inserted row, and 更新保存 writes
                            ' the same pair.
                            hhm_1.交換情報識別番号 = "8171"
                            hhm_1.レコード種別コード = "01"
                            ' This uses the same +1988 formula as the lookup key, so the inserted
                            ' row is found by the next lookup and by 更新保存's WHERE clauses.
                            hhm_1.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            hhm_1.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            hhm_1.証記載保険所番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            hhm_1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            hhm_1.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", "", .txt公費1負担者番号.Text)
                            hhm_1.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", "", .txt公費1受給者番号.Text)

                            ' The first letter selects the year offset, and the rest is read by
                            ' position. For "S50.03.15", 50 + 1925 = 1975, then "03" and "15",
                            ' giving "19750315". A text starting with any other letter leaves 生年月日
                            ' unset.
                            If Left(.txt生年月日.Text, 1) = "M" Then
                                hhm_1.生年月日 = Mid(.txt生年月日.Text, 2, 2) + 1867 & Mid(.txt生年月日.Text, 5, 2) & Microsoft.VisualBasic.Right(.txt生年月日.Text, 2)
                            End If
                            If Left(.txt生年月日.Text, 1) = "T" Then
                                hhm_1.生年月日 = Mid(.txt生年月日.Text, 2, 2) + 1911 & Mid(.txt生年月日.Text, 5, 2) & Microsoft.VisualBasic.Right(.txt生年月日.Text, 2)
                            End If
                            If Left(.txt生年月日.Text, 1) = "S" Then
                                hhm_1.生年月日 = Mid(.txt生年月日.Text, 2, 2) + 1925 & Mid(.txt生年月日.Text, 5, 2) & Microsoft.VisualBasic.Right(.txt生年月日.Text, 2)
                            End If
                            ' Only the exact text "男" gives "1". Any other text, including an
                            ' empty box, gives "2".
                            hhm_1.性別コード = IIf(.cbo性別.Text = "男", "1", "2")
                            ' Each label maps to a two-digit code. A text matching none of the
                            ' nine labels leaves 要介護状態区分コード unset on the new row.
                            If .cbo介護区分.Text = "非該当" Then
                                hhm_1.要介護状態区分コード = "01"
                            End If
                            If .cbo介護区分.Text = "要支援(経過的要介護)" Then
                                hhm_1.要介護状態区分コード = "11"
                            End If
                            If .cbo介護区分.Text = "要支援1" Then
                                hhm_1.要介護状態区分コード = "12"
                            End If
                            If .cbo介護区分.Text = "要支援2" Then
                                hhm_1.要介護状態区分コード = "13"
                            End If
                            If .cbo介護区分.Text = "要介護1" Then
                                hhm_1.要介護状態区分コード = "21"
                            End If
                            If .cbo介護区分.Text = "要介護2" Then
                                hhm_1.要介護状態区分コード = "22"
                            End If
                            If .cbo介護区分.Text = "要介護3" Then
                                hhm_1.要介護状態区分コード = "23"
                            End If
                            If .cbo介護区分.Text = "要介護4" Then
                                hhm_1.要介護状態区分コード = "24"
                            End If
                            If .cbo介護区分.Text = "要介護5" Then
                                hhm_1.要介護状態区分コード = "25"
                            End If

                            ' Both period dates use the +1988 offset regardless of their leading
                            ' letter. "H28.04.01" becomes 28 + 1988 = 2016, then "04" and "01",
                            ' giving "20160401".
                            hhm_1.認定有効期間_開始 = Mid(.txt認定有効期間開始.Text, 2, 2) + 1988 & Mid(.txt認定有効期間開始.Text, 5, 2) & Microsoft.VisualBasic.Right(.txt認定有効期間開始.Text, 2)
                            hhm_1.認定有効期間_終了 = Mid(.txt認定有効期間終了.Text, 2, 2) + 1988 & Mid(.txt認定有効期間終了.Text, 5, 2) & Microsoft.VisualBasic.Right(.txt認定有効期間終了.Text, 2)
                            hhm_1.公費1給付率 = IIf(.txt公費1給付率.Text = "", "", .txt公費1給付率.Text)

                            ' A null column turns into "" through ToString, and Val("") is 0, so
                            ' empty figures add nothing. Only the first 様式第七の三 row is read.
                            hhm_1.合計情報事業サービス単位数 = IIf(IsDBNull(d14dst2(0)("サービス単位数合計事業分").ToString), 0, Val(d14dst2(0)("サービス単位数合計事業分").ToString))
                            hhm_1.合計情報事業請求額 = _
                            IIf(IsDBNull(d14dst2(0)("事業費請求額事業分").ToString), 0, Val(d14dst2(0)("事業費請求額事業分").ToString))

                            ' The public-funding totals are copied only when a recipient number is
                            ' entered. Otherwise those columns stay as the new row left them.
                            If .txt公費1受給者番号.Text <> "" Then
                                hhm_1.合計情報公費1サービス単位数 = _
                              IIf(IsDBNull(d14dst2(0)("サービス単位数号家公費分").ToString), 0, Val(d14dst2(0)("サービス単位数号家公費分").ToString))

                                hhm_1.合計情報公費1請求額 = _
                                IIf(IsDBNull(d14dst2(0)("事業費請求額公費分").ToString), 0, Val(d14dst2(0)("事業費請求額公費分").ToString))

                            End If

                            ' The row must be added to the DataTable before Update. Update then
                            ' sends each row still marked as added to the database as an INSERT.
                            .介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.Add介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row(hhm_1)
                            .介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報)
                        Catch ex As Exception
                            ' Any failure while filling or saving the row is shown with the 利用者登録
                            ' form's caption as the title, and the method then stops.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites an existing row only when one is found for the month and insured number and a
    ''' 様式第七の三 row exists. It runs several UPDATE statements in a fixed order on one command.
    ''' </summary>
    Public Sub 更新保存()
        Dim cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim adapter As OleDbDataAdapter
        Dim datable As DataTable
        Dim d14dt2 As OleDbDataAdapter
        Dim d14dst2 As DataTable
        Dim d7dapter_3 As OleDbDataAdapter
        Dim d7dt_3 As DataTable

        ' The same "AF" prefix gate and the same three lookups as 新規保存 decide whether anything is
        ' written.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then

            adapter = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn1)
            パラメータ設定(adapter.SelectCommand,
                           Mid(利用者登録.cbo実施年月.Text, 2, 2) + 1988 &
                           Microsoft.VisualBasic.Right(利用者登録.cbo実施年月.Text, 2),
                           利用者登録.txt被保険者番号.Text)
            datable = New DataTable
            adapter.Fill(datable)

            d14dt2 = New OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), cn1)
            d14dst2 = New DataTable
            d14dt2.Fill(d14dst2)

            d7dapter_3 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn1)
            パラメータ設定(d7dapter_3.SelectCommand, 利用者登録.氏名.Text, 利用者登録.cbo実施年月.Text)
            d7dt_3 = New DataTable
            d7dapter_3.Fill(d7dt_3)

            ' A matching row must already exist. When there is none, the method does nothing and
            ' leaves the insert to 新規保存.
            If datable.Rows.Count > 0 Then
                If d14dst2.Rows.Count > 0 Then

                    With 利用者登録
                        ' The UPDATEs run on their own connection. Using closes it when the block
                        ' ends, including after an exception is caught.
                        Using conn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try
                                ' The same command object is reused for every statement. パラメータ設定
                                ' clears its parameters each time, so values from the previous
                                ' statement never carry over.
                                Dim cmd As OleDb.OleDbCommand = conn1.CreateCommand
                                conn1.Open()

                                ' Twelve "?" placeholders are filled in order: ten SET values,
                                ' then the month and insured number of the WHERE clause. The month
                                ' is also written back with the same value that it is matched on.
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                  "交換情報識別番号 ='" & "8171" & "', " & _
                                                  "レコード種別コード = '01', " & _
                                                  "サービス提供年月 = ?, " & _
                                                  "事業所番号 = ?, " & _
                                                  "証記載保険所番号 = ?, " & _
                                                  "公費1負担者番号 = ?, " & _
                                                  "公費1受給者番号 = ?, " & _
                                                  "公費2負担者番号 = ?, " & _
                                                  "公費2受給者番号 = ?, " & _
                                                  "公費3負担者番号 = ?, " & _
                                                  "公費3受給者番号 = ? " & _
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                               Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2),
                                               IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text),
                                               IIf(.保険者番号.Text = "", "", .保険者番号.Text),
                                               IIf(.txt公費1負担者番号.Text = "", "", .txt公費1負担者番号.Text),
                                               IIf(.txt公費1受給者番号.Text = "", "", .txt公費1受給者番号.Text),
                                               IIf(.txt公費2負担者番号.Text = "", "", .txt公費2負担者番号.Text),
                                               IIf(.txt公費2受給者番号.Text = "", "", .txt公費2受給者番号.Text),
                                               IIf(.txt公費3負担者番号.Text = "", "", .txt公費3負担者番号.Text),
                                               IIf(.txt公費3受給者番号.Text = "", "", .txt公費3受給者番号.Text),
                                               Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2),
                                               .txt被保険者番号.Text)
                                ' Each statement commits on its own, since no transaction wraps
                                ' them. If a later statement fails, the earlier ones stay applied.
                                cmd.ExecuteNonQuery()

                                ' The birth-date statements filter on 被保険者番号 alone, so they change
                                ' that person's rows for every month. Val turns non-numeric digits
                                ' into 0 instead of throwing, so "SXX…" would give year 1925.
                                If Left(.txt生年月日.Text, 1) = "M" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                      "生年月日 = ? " &
                                                      "WHERE 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                                   Val(Mid(.txt生年月日.Text, 2, 2)) + 1867 & Mid(.txt生年月日.Text, 5, 2) &
                                                   Microsoft.VisualBasic.Right(.txt生年月日.Text, 2),
                                                   .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If Left(.txt生年月日.Text, 1) = "T" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                      "生年月日 = ? " &
                                                      "WHERE 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                                   Val(Mid(.txt生年月日.Text, 2, 2)) + 1911 & Mid(.txt生年月日.Text, 5, 2) &
                                                   Microsoft.VisualBasic.Right(.txt生年月日.Text, 2),
                                                   .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If Left(.txt生年月日.Text, 1) = "S" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                      "生年月日 = ? " &
                                                      "WHERE 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                                   Val(Mid(.txt生年月日.Text, 2, 2)) + 1925 & Mid(.txt生年月日.Text, 5, 2) &
                                                   Microsoft.VisualBasic.Right(.txt生年月日.Text, 2),
                                                   .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                ' Gender is also written for every month of the insured person.
                                ' The integer 1 or 2 becomes "1" or "2" through CStr in パラメータ設定.
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                  "性別コード = ? " & _
                                                  "WHERE 被保険者番号 = ?"
                                パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                               IIf(.cbo性別.Text = "男", 1, 2),
                                               .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()

                                ' Only the branch whose label equals the combo text runs. An
                                ' unmatched text leaves the stored code unchanged, unlike an
                                ' insert, where the column stays unset.
                                If .cbo介護区分.Text = "非該当" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "01" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要支援(経過的要介護)" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "11" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要支援1" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "12" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要支援2" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "13" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要介護1" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "21" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要介護2" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "22" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要介護3" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "23" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要介護4" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "24" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .cbo介護区分.Text = "要介護5" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " &
                                                      "要介護状態区分コード = '" & "25" & "' " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text), Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2), .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If

                                ' The eight values must follow the "?" order: the insured number
                                ' first, then the two dates, the rate, the two totals, and the
                                ' month and number of the WHERE last.
                                cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 被保険者番号 = ?, " & _
                                                  "認定有効期間_開始 = ?, " &
                                                  "認定有効期間_終了 = ?, " & _
                                                  "公費1給付率 = ?, " & _
                                                  "合計情報事業サービス単位数 = ?, " &
                                                  "合計情報事業請求額 = ? " &
                                                  "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                パラメータ設定(cmd, IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text),
                                               Mid(.txt認定有効期間開始.Text, 2, 2) + 1988 &
                                               Mid(.txt認定有効期間開始.Text, 5, 2) &
                                               Microsoft.VisualBasic.Right(.txt認定有効期間開始.Text, 2),
                                               Mid(.txt認定有効期間終了.Text, 2, 2) + 1988 &
                                               Mid(.txt認定有効期間終了.Text, 5, 2) &
                                               Microsoft.VisualBasic.Right(.txt認定有効期間終了.Text, 2),
                                               IIf(.txt公費1給付率.Text = "", "", .txt公費1給付率.Text),
                                               IIf(IsDBNull(d14dst2(0)("サービス単位数合計事業分").ToString), 0, Val(d14dst2(0)("サービス単位数合計事業分").ToString)),
                                               IIf(IsDBNull(d14dst2(0)("事業費請求額事業分").ToString), 0, Val(d14dst2(0)("事業費請求額事業分").ToString)),
                                               Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2),
                                               .txt被保険者番号.Text)
                                cmd.ExecuteNonQuery()

                                ' The public-funding totals are written only when a recipient
                                ' number is entered. With an empty number, the previously stored
                                ' totals remain.
                                If .txt公費1受給者番号.Text <> "" Then
                                    cmd.CommandText = "UPDATE 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 SET 合計情報公費1サービス単位数 = ?, " &
                                                      "合計情報公費1請求額 = ? " &
                                                      "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    パラメータ設定(cmd, IIf(IsDBNull(d14dst2(0)("サービス単位数号家公費分").ToString), 0, Val(d14dst2(0)("サービス単位数号家公費分").ToString)),
                                                   IIf(IsDBNull(d14dst2(0)("事業費請求額公費分").ToString), 0, Val(d14dst2(0)("事業費請求額公費分").ToString)),
                                                   Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2),
                                                   .txt被保険者番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            Catch ex As Exception
                                ' The error is shown and not rethrown, so the caller cannot tell
                                ' whether the update succeeded.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        End Using
                    End With
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces all parameters of the command with the given values, in the order given. OleDb
    ''' binds parameters by position, so this order must match the "?" marks in CommandText.
    ''' </summary>
    Private Sub パラメータ設定(ByVal cmd As OleDbCommand, ByVal ParamArray values() As Object)
        cmd.Parameters.Clear()
        For Each value As Object In values
            ' The name "?" plays no part in binding. CStr sends every value as text, so numbers
            ' from Val arrive as strings such as "1234", and Nothing arrives as "".
            cmd.Parameters.AddWithValue("?", CStr(value))
        Next
    End Sub

End Module
