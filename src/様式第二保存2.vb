' Builds the billing form record and the matching invoice row for one person and one service
' month, from the results screen and the user-registration form. It runs only when the entered
' service code starts with 11 to 17, 31, 68, 71 to 73 or 76 to 79. If the form row is missing, it
' first inserts one through the typed dataset. Next it groups the detail-grid rows into up to four
' service-type slots. It then writes rates, per-slot amounts and cleared unused slots with
' positional OLE DB updates. Last, it inserts or updates the invoice row with the month's totals.
Partial Module 様式第二保存2
    ''' <summary>
    ''' Module-level fields, so values persist between calls and start at zero.
    ''' </summary>
    Dim X As Integer
    ''' <summary>
    ''' X01 holds the highest benefit rate reached so far while public-fund shares are computed. X
    ''' is reused, first for the grid row's service-type number and later for one slot's full cost.
    ''' </summary>
    Dim X01 As Integer
    Dim X02 As Integer
    Dim X03 As Integer
    Dim X04 As Integer
    ''' <summary>
    ''' X1 to X4 and XT add up the invoice totals across slots. They are reset before the slot loop,
    ''' so totals from an earlier call are not carried over.
    ''' </summary>
    Dim X1 As Integer
    Dim X2 As Integer
    Dim X3 As Integer
    Dim X4 As Integer
    Dim X6 As Integer
    Dim X7 As Integer
    Dim XT As Integer
    ''' <summary>
    ''' XT1 receives the 法別 value written to the invoice.
    ''' </summary>
    Dim XT1 As Integer
    ''' <summary>
    ''' 様式第二（居宅サービス・地域密着型サービス介護給付費明細書）のデータを作成します。訪問介護・通所介護などの
    ''' 介護給付のサービスコードのときだけ、利用者の実施年月の行がなければ利用者登録から作成し、DataGridView2 の
    ''' 明細をサービス種類（コードの上2桁）ごとに最大4種類まとめて、単位数・単位数単価・請求額を書き込みます。
    ''' 最後に請求書の行を、その月の合計額で追加または更新します。
    ''' </summary>
    Public Sub 保存2()
        ' This connection only feeds the four data adapters. Fill opens and closes it as needed.
        Dim cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Each array has four slots. Slot k maps to the columns numbered k+1 on the form. 公費請求額
        ' holds, for each slot, one amount per public fund 1 to 3.
        Dim 種類(3) As String
        Dim 単位数(3), 公費単位数(3), 実日数(3) As Integer
        Dim 単価(3) As Double
        Dim 保険請求額(3), 公費請求額(3, 2), 利用者負担額(3) As Integer
        Dim 給付率(3) As Double
        Dim i, k As Integer

        ' A code outside these prefixes leaves the method without touching the database.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1[1-7]*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "7[1-3]*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "7[6-9]*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "68*" Then

            ' Whether this lookup finds a row decides if a form row must be created, so that the
            ' later UPDATE statements have a row to match.
            Dim da1 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt1 As New DataTable()
            da1.Fill(dt1)
            ' The first row of this result supplies 軽減率 later; with no row, that read throws and
            ' the outer Try reports it.
            Dim da2 As New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            Dim dt2 As New DataTable()
            da2.Fill(dt2)
            ' The whole region table is loaded once and filtered in memory for each service type.
            Dim da3 As New OleDb.OleDbDataAdapter("SELECT 地域区分.* FROM 地域区分", cnn)
            Dim dt3 As New DataTable()
            da3.Fill(dt3)
            Dim da4 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            ' The invoice month key is two characters from position 2, a slash, then the last two
            ' characters; for example "H2704" gives "27/04".
            da4.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt4 As New DataTable()
            da4.Fill(dt4)

            ' 選択行を作成する
            If dt1.Rows.Count = 0 Then
                ' The new row is filled from the default instance of 利用者登録, so that form must
                ' already show this person's data. Val turns empty number fields into 0.
                Dim f As 利用者登録 = 利用者登録
                With f
                    ' The row stays detached until Add; the TableAdapter.Update that follows then
                    ' inserts it into the database.
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.様式第二Row = .介護給付費請求業務_H27FYTrialDataSet.様式第二.New様式第二Row
                    Try
                        row.整理番号 = Val(.txt整理番号.Text)
                        row.公費1負担者番号 = Val(.txt公費1負担者番号.Text)
                        row.公費1受給者番号 = Val(.txt公費1受給者番号.Text)
                        row.公費2負担者番号 = Val(.txt公費2負担者番号.Text)
                        row.公費2受給者番号 = Val(.txt公費2受給者番号.Text)
                        row.公費3負担者番号 = Val(.txt公費3負担者番号.Text)
                        row.公費3受給者番号 = Val(.txt公費3受給者番号.Text)
                        row.被保険者番号 = .txt被保険者番号.Text
                        row.フリガナ = .よみ.Text
                        row.氏名 = .氏名.Text
                        row.生年月日 = .txt生年月日.Text
                        row.性別 = .cbo性別.Text
                        row.要介護状態区分 = .cbo介護区分.Text
                        row.認定有効期間開始 = .txt認定有効期間開始.Text
                        row.認定有効期間終了 = .txt認定有効期間終了.Text
                        ' The month comes from the results screen, so it matches the WHERE clause
                        ' of every later update.
                        row.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
                        row.保険者番号 = Val(.保険者番号.Text)
                        row.請求事業者事業所番号 = .居宅サービス業者番号.Text
                        row.請求事業者事業所名称 = .居宅サービス業者事業所名.Text
                        row.請求事業者郵便番号 = .郵便番号.Text
                        row.請求事業者所在地 = .居宅サービス業者事業所所在地.Text
                        row.請求事業者連絡先 = .居宅サービス業者事業所連絡先.Text
                        row.受給開始日 = .txt受給開始日.Text
                        row.受給中止日 = .txt受給中止日.Text
                        .介護給付費請求業務_H27FYTrialDataSet.様式第二.Add様式第二Row(row)
                        提供サービス_実績フォロー.様式第二TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第二)
                    Catch ex As Exception
                        ' Exiting here means no invoice is written when the form record could not
                        ' be saved.
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                        Exit Sub
                    End Try
                End With
            End If

            ' サービス種類（サービスコードの上2桁）ごとの単位数・公費対象単位数・実日数（最も多い回数）
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                ' Skips the grid's placeholder row for new entries.
                If Not 提供サービス_実績フォロー.DataGridView2.Rows(i).IsNewRow Then
                    ' For example, a code "111111" in column 2 gives X = 11; an empty code gives
                    ' 0.
                    X = Val(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value.ToString, 2))
                    ' The slot already holding this type is reused; otherwise the first unused
                    ' (Nothing) slot is taken. With all four slots taken by other types, k stays
                    ' -1 and the row is not counted.
                    k = Array.IndexOf(種類, CStr(X))
                    If k < 0 Then k = Array.IndexOf(種類, Nothing)
                    If k >= 0 Then
                        種類(k) = CStr(X)
                        単位数(k) = 単位数(k) + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
                        公費単位数(k) = 公費単位数(k) + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)
                        ' Actual days take the largest value among the type's rows, not the sum;
                        ' rows with 8 and 12 days give 12.
                        If Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) > 実日数(k) Then 実日数(k) = Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)
                    End If
                End If
            Next

            ' 保険・公費1～3の給付率（%）。公費は保険と先の公費が給付した残りを給付する。
            給付率(0) = Val(利用者登録.txt保険給付率.Text)
            給付率(1) = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1給付率.Text) * 100)
            給付率(2) = IIf(利用者登録.txt公費2負担者番号.Text = "", 0, Val(利用者登録.txt公費2給付率.Text) * 100)
            給付率(3) = IIf(利用者登録.txt公費3負担者番号.Text = "", 0, Val(利用者登録.txt公費3給付率.Text) * 100)

            ' One command object is reused for every statement, so Parameters.Clear after each
            ' execution keeps stale values out of the next one.
            Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim cm As OleDb.OleDbCommand = cn.CreateCommand()
                    cn.Open()

                    ' OLE DB matches parameters by position, not by name, so the AddWithValue
                    ' calls must follow the order of the ? marks.
                    cm.CommandText = "UPDATE 様式第二 SET 居宅サービス計画 =?, 居宅サービス計画事業所番号 =?, 居宅サービス計画事業所名称 =?, " &
                        "保険給付率 =?, 公費1給付率 =?, 公費2給付率 =?, 公費3給付率 =?, 軽減率 =? WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' 居宅サービス計画 is "1", "2" or "3" depending on which option is checked, or empty
                    ' if none is.
                    cm.Parameters.AddWithValue("居宅サービス計画", CStr(IIf(利用者登録.opt居宅介護支援事業所作成.Checked = True, "1", IIf(利用者登録.opt自己作成.Checked = True, "2", IIf(利用者登録.opt介護予防支援事業所作成.Checked = True, "3", "")))))
                    cm.Parameters.AddWithValue("居宅サービス計画事業所番号", 利用者登録.cbo介護支援事業所番号.Text)
                    cm.Parameters.AddWithValue("居宅サービス計画事業所名称", 利用者登録.介護支援事業所.Text)
                    cm.Parameters.AddWithValue("保険給付率", 給付率(0))
                    cm.Parameters.AddWithValue("公費1給付率", 給付率(1))
                    cm.Parameters.AddWithValue("公費2給付率", 給付率(2))
                    cm.Parameters.AddWithValue("公費3給付率", 給付率(3))
                    cm.Parameters.AddWithValue("軽減率", Val(dt2(0).Item("軽減率").ToString))
                    cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cm.ExecuteNonQuery()
                    cm.Parameters.Clear()

                    XT = 0 : XT1 = 0 : X1 = 0 : X2 = 0 : X3 = 0 : X4 = 0
                    For k = 0 To 3
                        ' An unused slot still holds Nothing, which VB treats as equal to "", so
                        ' it goes to the clearing branch.
                        If 種類(k) <> "" Then
                            ' 単位数単価は、サービス種類コードの地域区分の行の、事業者の級地区分（1級地～7級地・その他）の列。
                            Dim 地域区分() As DataRow = dt3.Select("サービス種類コード = " & 種類(k))
                            単価(k) = IIf(地域区分.Length = 0, 10, Val(地域区分(0).Item(利用者登録.txt級地区分.Text).ToString))
                            ' The unit price is the region row's column named by the user's 級地区分
                            ' text, or 10 when the type has no region row. With 1000 units at
                            ' 10.84 and an insurance rate of 90, X = 10840 and the insurance claim
                            ' is Int(9756.0) = 9756.
                            X = Int(単位数(k) * 単価(k))
                            保険請求額(k) = Int(単位数(k) * 単価(k) * 給付率(0) / 100)
                            ' Each public fund whose rate is above the highest so far claims only
                            ' the difference, based on the public-fund units. With insurance at
                            ' 90, 公費1 at 100, 1000 units and a price of 10, 公費1 claims 10000 −
                            ' 9000 = 1000. Funds at or below the current maximum keep their
                            ' initial 0.
                            X01 = 給付率(0)
                            For i = 1 To 3
                                If 給付率(i) > X01 Then
                                    公費請求額(k, i - 1) = Int(公費単位数(k) * 単価(k) * 給付率(i) / 100) - Int(公費単位数(k) * 単価(k) * X01 / 100)
                                    X01 = 給付率(i)
                                End If
                            Next
                            利用者負担額(k) = X - 保険請求額(k) - 公費請求額(k, 0) - 公費請求額(k, 1) - 公費請求額(k, 2)
                            ' In the example above, the user share is 10000 − 9000 − 1000 = 0.
                            ' Truncation in the separate Int calls can make it negative, so it is
                            ' clamped at 0.
                            If 利用者負担額(k) < 0 Then 利用者負担額(k) = 0

                            ' The column names carry the slot number k+1. The three 公費分本人負担
                            ' columns are always written as 0.
                            cm.CommandText = "UPDATE 様式第二 SET サービス種類" & k + 1 & " =?, 名称" & k + 1 & " =?, サービス実日数" & k + 1 & " =?, " &
                                "計画単位数" & k + 1 & " =?, 限度額管理対象単位数" & k + 1 & " =?, 給付単位数" & k + 1 & " =?, " &
                                "公費分単位数1" & k + 1 & " =?, 公費分単位数2" & k + 1 & " =?, 公費分単位数3" & k + 1 & " =?, 単位数単価" & k + 1 & " =?, " &
                                "保険請求額" & k + 1 & " =?, 公費請求額1" & k + 1 & " =?, 公費請求額2" & k + 1 & " =?, 公費請求額3" & k + 1 & " =?, " &
                                "利用者負担額" & k + 1 & " =?, 公費分本人負担1" & k + 1 & " =0, 公費分本人負担2" & k + 1 & " =0, 公費分本人負担3" & k + 1 & " =0 WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The type is stored as a number again, for example "11" becomes 11.
                            cm.Parameters.AddWithValue("サービス種類", Val(種類(k)))
                            cm.Parameters.AddWithValue("名称", IIf(地域区分.Length = 0, "", 地域区分(0).Item("サービス種類").ToString))
                            cm.Parameters.AddWithValue("サービス実日数", 実日数(k))
                            ' The same unit total is written to the plan, limit-managed and
                            ' benefit unit columns.
                            cm.Parameters.AddWithValue("計画単位数", 単位数(k))
                            cm.Parameters.AddWithValue("限度額管理対象単位数", 単位数(k))
                            cm.Parameters.AddWithValue("給付単位数", 単位数(k))
                            ' Public-fund units are written only for funds with a nonzero rate.
                            cm.Parameters.AddWithValue("公費分単位数1", IIf(給付率(1) = 0, 0, 公費単位数(k)))
                            cm.Parameters.AddWithValue("公費分単位数2", IIf(給付率(2) = 0, 0, 公費単位数(k)))
                            cm.Parameters.AddWithValue("公費分単位数3", IIf(給付率(3) = 0, 0, 公費単位数(k)))
                            cm.Parameters.AddWithValue("単位数単価", 単価(k))
                            cm.Parameters.AddWithValue("保険請求額", 保険請求額(k))
                            cm.Parameters.AddWithValue("公費請求額1", 公費請求額(k, 0))
                            cm.Parameters.AddWithValue("公費請求額2", 公費請求額(k, 1))
                            cm.Parameters.AddWithValue("公費請求額3", 公費請求額(k, 2))
                            cm.Parameters.AddWithValue("利用者負担額", 利用者負担額(k))
                            cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            ' 請求書の合計：単位数、費用合計、保険請求額、公費請求額、利用者負担額
                            X1 = X1 + 単位数(k)
                            ' The cost total adds the slot's full truncated cost X, before it is
                            ' split between payers.
                            X2 = X2 + X
                            X3 = X3 + 保険請求額(k)
                            X4 = X4 + 公費請求額(k, 0) + 公費請求額(k, 1) + 公費請求額(k, 2)
                            XT = XT + 利用者負担額(k)
                        Else
                            ' 使わない欄のサービス種類は空（集計情報と証明書は空の欄を使わない欄とする）、単位数単価・公費の単位数と請求額は0（帳票は0を空欄にする）
                            cm.CommandText = "UPDATE 様式第二 SET サービス種類" & k + 1 & " =NULL, 単位数単価" & k + 1 & " =0, 公費分単位数1" & k + 1 & " =0, 公費分単位数2" & k + 1 & " =0, 公費分単位数3" & k + 1 & " =0, " &
                                "公費請求額1" & k + 1 & " =0, 公費請求額2" & k + 1 & " =0, 公費請求額3" & k + 1 & " =0, " &
                                "公費分本人負担1" & k + 1 & " =0, 公費分本人負担2" & k + 1 & " =0, 公費分本人負担3" & k + 1 & " =0 WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' This clearing statement has one marker, in its WHERE clause, so only
                            ' the month is bound.
                            cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If
                    Next

                    ' 法別は、入力のある最後の公費の負担者番号の上2桁。
                    XT1 = Val(Left(IIf(利用者登録.txt公費3負担者番号.Text <> "", 利用者登録.txt公費3負担者番号.Text, IIf(利用者登録.txt公費2負担者番号.Text <> "", 利用者登録.txt公費2負担者番号.Text, 利用者登録.txt公費1負担者番号.Text)), 2))
                    ' dt4 was read before any writes, so the insert-or-update choice reflects the
                    ' state when the method started. 件数 is always 1.
                    If dt4.Rows.Count = 0 Then
                        cm.CommandText = "INSERT INTO 請求書 (整理番号, ファイル名, 作成日付, サービス提供年月, 法別, 件数, [単位数・点数], 費用合計, 保険請求額, 公費請求額, 利用者負担額) VALUES (" & Val(提供サービス_実績フォロー.txt整理番号.Text) & ", ?, ?, ?, ?, 1, ?, ?, ?, ?, ?)"
                    Else
                        cm.CommandText = "UPDATE 請求書 SET ファイル名 =?, 作成日付 =?, サービス提供年月 =?, 法別 =?, 件数 =1, [単位数・点数] =?, 費用合計 =?, 保険請求額 =?, 公費請求額 =?, 利用者負担額 =? " &
                            "WHERE サービス提供年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    End If
                    cm.Parameters.AddWithValue("ファイル名", "様式第二(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                    ' The creation date is today's date, without a time part.
                    cm.Parameters.AddWithValue("作成日付", Date.Today)
                    cm.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cm.Parameters.AddWithValue("法別", XT1)
                    cm.Parameters.AddWithValue("単位数・点数", X1)
                    cm.Parameters.AddWithValue("費用合計", X2)
                    cm.Parameters.AddWithValue("保険請求額", X3)
                    cm.Parameters.AddWithValue("公費請求額", X4)
                    cm.Parameters.AddWithValue("利用者負担額", XT)
                    ' Only the UPDATE has a trailing ? in its WHERE clause, so the month key is
                    ' bound last and only in that case.
                    If dt4.Rows.Count > 0 Then cm.Parameters.AddWithValue("キー", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    ' A failure in any statement inside the Try stops the remaining ones.
                    ' Statements already executed are not undone.
                    cm.ExecuteNonQuery()
                    cm.Parameters.Clear()
                Catch ex As Exception
                    ' On failure the message is shown and the routine ends.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                End Try
            End Using
        End If
    End Sub
End Module
