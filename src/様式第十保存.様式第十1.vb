' Saves the 様式第十 record and its matching 請求書 entry for the person and month chosen on
' 提供サービス_実績フォロー. 様式第十1 opens the Access database and queries 様式第十 by name and 実施年月, along with
' related 公費給付, 共通項目 and 介護記録 rows. If no 様式第十 row exists yet, it builds one from the 利用者登録 form's
' fields and saves it through that form's dataset. It then adds a 請求書 row for the same month, but
' only if none exists yet, with amounts read back from the newly saved 様式第十 row. Module-level
' fields X1 to X3 carry those amounts between steps.
Partial Module 様式第十保存
    Dim i As Integer
    Dim varX As Byte
    Dim X As Long
    ''' <summary>
    ''' VB.NET applies As Long to every name in this list, so X1 through X7 are all Long. They keep
    ''' their values between calls.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6, X7 As Long
    Dim XT As Long
    Dim FileName As String

    Public Sub 様式第十1()
        ' The Using block closes the connection on every exit, including the early Returns inside
        ' the Catch blocks.
        Using cn As New OleDb.OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()


        ' OleDb binds ? placeholders by position, so the AddWithValue calls must stay in the order
        ' the placeholders appear. The parameter names are not used for matching.
        Dim da As New OleDb.OleDbDataAdapter("SELECT 様式第十.* FROM 様式第十 WHERE 氏名 = ? And 実施年月=?", cn)
        da.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt_様式第十 As New DataTable
        da.Fill(dt_様式第十)

        Dim da1 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " &
                    "ORDER BY 共通項目.氏名;", cn)
        da1.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt_公費給付 As New DataTable
        da1.Fill(dt_公費給付)

        Dim da2 As New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?", cn)
        da2.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dt_共通項目 As New DataTable
        da2.Fill(dt_共通項目)

        Dim da3 As New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '53%' " & _
                                            "ORDER BY 介護記録マスタ.サービスコード;", cn)
        da3.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dt_介護記録 As New DataTable
        da3.Fill(dt_介護記録)

        Dim da4 As New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '53%' " & _
                                       "ORDER BY 介護記録サブ.サービスコード;", cn)
        da4.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim dt_介護記録サブ As New DataTable
        da4.Fill(dt_介護記録サブ)


        ' The rest of the method runs only when no 様式第十 row exists for this name and month. As a
        ' result, a 請求書 row is created only together with a new 様式第十 row.
        If dt_様式第十.Rows.Count = 0 Then
            With 利用者登録

                Dim r様式第十 As 介護給付費請求業務_H27FYTrialDataSet.様式第十Row = .介護給付費請求業務_H27FYTrialDataSet.様式第十.New様式第十Row
                Try
                    r様式第十.整理番号 = CInt(.txt整理番号.Text)
                    ' Public-expense numbers are copied only when 公費給付 has rows for this person
                    ' and month. An empty box gives 0, and Val reads only the leading digits, so
                    ' "12ab" becomes 12.
                    If dt_公費給付.Rows.Count > 0 Then
                        r様式第十.公費1負担者番号 = CInt(IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text)))
                        r様式第十.公費1受給者番号 = CInt(IIf(.txt公費1受給者番号.Text = "", 0, Val(.txt公費1受給者番号.Text)))
                        r様式第十.公費2負担者番号 = CInt(IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text)))
                        r様式第十.公費2受給者番号 = CInt(IIf(.txt公費2受給者番号.Text = "", 0, Val(.txt公費2受給者番号.Text)))
                        r様式第十.公費3負担者番号 = CInt(IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text)))
                        r様式第十.公費3受給者番号 = CInt(IIf(.txt公費3受給者番号.Text = "", 0, Val(.txt公費3受給者番号.Text)))
                    End If
                    r様式第十.被保険者番号 = .txt被保険者番号.Text
                    r様式第十.フリガナ = .よみ.Text
                    r様式第十.氏名 = .氏名.Text
                    r様式第十.生年月日 = .txt生年月日.Text
                    r様式第十.性別 = .cbo性別.Text
                    r様式第十.要介護状態区分 = .cbo介護区分.Text
                    r様式第十.認定有効期間開始 = .txt認定有効期間開始.Text
                    r様式第十.認定有効期間終了 = .txt認定有効期間終了.Text
                    r様式第十.実施年月 = .cbo実施年月.Text
                    r様式第十.給付 = "2"
                    r様式第十.保険者番号 = Val(.保険者番号.Text)
                    r様式第十.請求事業者事業所番号 = .居宅サービス業者番号.Text
                    r様式第十.請求事業者事業所名称 = .居宅サービス業者事業所名.Text
                    r様式第十.請求事業者郵便番号 = .郵便番号.Text
                    r様式第十.請求事業者所在地 = .居宅サービス業者事業所所在地.Text
                    r様式第十.請求事業者連絡先 = .居宅サービス業者事業所連絡先.Text
                    r様式第十.入所年月日 = .txt入所日.Text
                    r様式第十.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                    ' This overwrites the "2" set above: it becomes "1" when 予防給付 is checked and
                    ' "2" otherwise.
                    r様式第十.給付 = IIf(.rdb予防給付.Checked = True, 1, 2).ToString()

                    .介護給付費請求業務_H27FYTrialDataSet.様式第十.Add様式第十Row(r様式第十)
                    .様式第十TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第十)
                    da.Fill(dt_様式第十)
                Catch ex As Exception
                    ' On failure the form caption titles the message, and the sub returns before
                    ' any 請求書 row is written.
                    MsgBox(ex.Message, , .Text)
                    Return
                End Try
            End With

            Dim da5 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =?", cn)
            ' The key takes characters 2–3 of 実施年月, a slash, and its last two characters. For
            ' example, "H2704" becomes "27/04".
            da5.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da5.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            Dim dt_請求書 As New DataTable
            da5.Fill(dt_請求書)
            ' At most one 請求書 row is added per 整理番号 and サービス提供年月.
            If dt_請求書.Rows.Count = 0 Then


                With 利用者登録

                    Dim r請求書 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    Try
                        r請求書.整理番号 = CInt(.txt整理番号.Text)
                        r請求書.ファイル名 = "様式第十(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                        r請求書.作成日付 = Date.Now.ToShortDateString
                        r請求書.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                        If .txt公費1負担者番号.Text = "" Then
                            r請求書.法別 = 0
                        Else
                            ' 法別 is the first two characters of 公費1負担者番号 converted to an integer,
                            ' so "12345678" gives 12.
                            r請求書.法別 = CInt(IIf(IsDBNull(.txt公費1負担者番号.Text), "", Left(.txt公費1負担者番号.Text, 2)))
                        End If
                        r請求書.件数 = 1
                        ' A DBNull cell turns into an empty string through ToString, and Val turns
                        ' that into 0, so a missing amount counts as zero.
                        r請求書._単位数_点数 = CInt(Val(dt_様式第十(0)("単位数合計保険分").ToString()))
                        If Not IsDBNull(dt_様式第十(0)("請求額保険分").ToString()) Then
                            X1 = CLng(Val(dt_様式第十(0)("請求額保険分").ToString()))
                        Else
                            X1 = 0
                        End If
                        If Not IsDBNull(dt_様式第十(0)("請求額公費分").ToString()) Then
                            X2 = CLng(Val(dt_様式第十(0)("請求額公費分").ToString()))
                        Else
                            X2 = 0
                        End If
                        If Not IsDBNull(dt_様式第十(0)("利用者負担額保険分").ToString()) Then
                            X3 = CLng(Val(dt_様式第十(0)("利用者負担額保険分").ToString()))
                        Else
                            X3 = 0
                        End If

                        ' The total includes the public amount even when 公費請求額 below is stored as
                        ' 0. For example, 9000 + 500 + 1000 gives 10500.
                        r請求書.費用合計 = Int(X1 + X2 + X3)
                        r請求書.保険請求額 = CInt(X1)
                        ' The public claim amount is recorded only when a 公費1負担者番号 was entered.
                        If Not (.txt公費1負担者番号.Text = "") Then
                            r請求書.公費請求額 = CInt(X2)
                        Else
                            r請求書.公費請求額 = 0
                        End If
                        r請求書.利用者負担額 = CInt(X3)

                        ' The row is added to 利用者登録's dataset but written by 提供サービス_実績フォロー's table
                        ' adapter.
                        .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(r請求書)
                        提供サービス_実績フォロー.請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                    Catch ex As Exception
                        MsgBox(ex.Message, , .Text)
                        Return
                    End Try
                End With
            End If

        End If
        End Using
    End Sub

End Module
