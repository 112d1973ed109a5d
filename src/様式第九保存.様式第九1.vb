' Creates the 様式第九 record and its matching 請求書 record for the person and month selected on
' 提供サービス_実績フォロー, but only when no 様式第九 row exists yet for them. 様式第九1 first loads the related
' tables from the Jet database. It then copies the registration fields shown on 利用者登録 into a new
' typed 様式第九 row and saves it through that form's table adapter. Next it looks for a 請求書 row with
' the same 整理番号 and service month; if there is none, it fills one from amounts in the first 様式第九
' row and saves it. Both forms must be loaded and showing the same person, since values are read
' from each.
Partial Module 様式第九保存
    ''' <summary>
    ''' Module-level values. In 様式第九1 only X is assigned, because the locals declared there hide X1,
    ''' X2 and X3.
    ''' </summary>
    Private X, X1, X2, X3, X4, XT As Integer
    Public Sub 様式第九1()
        Dim X1, X2, X3 As Integer
        Dim cnn As New OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Despite its table being named ds公費給付, this adapter reads 様式第九 rows, and an empty result
        ' for the name and month is what triggers creating both records below. OleDb parameters
        ' are positional, so the AddWithValue order must match the order of the ? marks.
        Dim da1 As New OleDb.OleDbDataAdapter("SELECT 様式第九.* FROM 様式第九 WHERE 氏名 = ? And 実施年月=?", cnn)
        da1.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim ds公費給付 As New DataTable
        ' Rows from this query only decide whether the public-fund numbers are copied into the new
        ' 様式第九 row.
        Dim da2_2 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cnn)
        da2_2.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        da2_2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim ds公費給付1 As New DataTable

        Dim da2_3 As New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?", cnn)
        da2_3.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim ds共通項目1 As New DataTable

        ' Only service codes beginning with 52 are selected, and the pattern is fixed in the SQL
        ' text.
        Dim da2_4 As New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '52%' ORDER BY 介護記録マスタ.サービスコード;", cnn)
        da2_4.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim ds介護記録マスタ1 As New DataTable


        Dim da2_5 As New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '52%' ORDER BY 介護記録サブ.サービスコード;", cnn)
        da2_5.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
        Dim ds介護記録サブ1 As New DataTable

        Dim da6 As New OleDb.OleDbDataAdapter("SELECT * FROM 事業者登録", cnn)
        Dim ds事業者登録 As New DataTable

        ' All queries run up front on the same connection; Fill opens the connection and closes it
        ' again when it starts out closed.
        da1.Fill(ds公費給付)
        da2_2.Fill(ds公費給付1)
        da2_3.Fill(ds共通項目1)
        da2_4.Fill(ds介護記録マスタ1)
        da2_5.Fill(ds介護記録サブ1)
        da6.Fill(ds事業者登録)

        If ds公費給付.Rows.Count = 0 Then
            With 利用者登録

                Dim dr新規 As 介護給付費請求業務_H27FYTrialDataSet.様式第九Row
                dr新規 = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第九.New様式第九Row()
                Try
                    dr新規.整理番号 = 利用者登録.txt整理番号.Text
                    If ds公費給付1.Rows.Count > 0 Then
                        ' Each public-fund number becomes 0 when its box is empty, and otherwise
                        ' becomes Val of the text, so "123abc" gives 123.
                        dr新規.公費1負担者番号 = IIf(利用者登録.txt公費1負担者番号.Text = vbNullString, 0, Val(利用者登録.txt公費1負担者番号.Text))
                        dr新規.公費1受給者番号 = IIf(利用者登録.txt公費1受給者番号.Text = vbNullString, 0, Val(利用者登録.txt公費1受給者番号.Text))
                        dr新規.公費2負担者番号 = IIf(利用者登録.txt公費2負担者番号.Text = vbNullString, 0, Val(利用者登録.txt公費2負担者番号.Text))
                        dr新規.公費2受給者番号 = IIf(利用者登録.txt公費2受給者番号.Text = vbNullString, 0, Val(利用者登録.txt公費2受給者番号.Text))
                        dr新規.公費3負担者番号 = IIf(利用者登録.txt公費3負担者番号.Text = vbNullString, 0, Val(利用者登録.txt公費3負担者番号.Text))
                        dr新規.公費3受給者番号 = IIf(利用者登録.txt公費3受給者番号.Text = vbNullString, 0, Val(利用者登録.txt公費3受給者番号.Text))
                    End If
                    dr新規.被保険者番号 = 利用者登録.txt被保険者番号.Text
                    dr新規.フリガナ = 利用者登録.よみ.Text
                    dr新規.氏名 = 利用者登録.氏名.Text
                    dr新規.生年月日 = 利用者登録.txt生年月日.Text
                    dr新規.性別 = 利用者登録.cbo性別.Text
                    dr新規.要介護状態区分 = 利用者登録.cbo介護区分.Text
                    dr新規.認定有効期間開始 = 利用者登録.txt認定有効期間開始.Text
                    dr新規.認定有効期間終了 = 利用者登録.txt認定有効期間終了.Text
                    ' This value is overwritten further down by the 予防給付 choice, which gives 1
                    ' when checked and 2 otherwise.
                    dr新規.給付 = 2
                    dr新規.実施年月 = 利用者登録.cbo実施年月.Text
                    dr新規.保険者番号 = Val(利用者登録.保険者番号.Text)
                    dr新規.請求事業者事業所番号 = 利用者登録.居宅サービス業者番号.Text
                    dr新規.請求事業者事業所名称 = 利用者登録.居宅サービス業者事業所名.Text
                    dr新規.請求事業者郵便番号 = 利用者登録.郵便番号.Text
                    dr新規.請求事業者所在地 = 利用者登録.居宅サービス業者事業所所在地.Text
                    dr新規.請求事業者連絡先 = 利用者登録.居宅サービス業者事業所連絡先.Text
                    dr新規.入所年月日 = 利用者登録.txt入所日.Text
                    dr新規.退所年月日 = 利用者登録.txt退所日.Text
                    dr新規.給付 = IIf(利用者登録.rdb予防給付.Checked = True, 1, 2).ToString
                    dr新規.枚中 = 1
                    dr新規.枚目 = 1

                    利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第九.Add様式第九Row(dr新規)
                    利用者登録.様式第九TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第九)
                    ' After the save, the new row is copied into ds公費給付 and the table is refilled,
                    ' so the 請求書 step below has a first row to read amounts from.
                    ds公費給付.ImportRow(dr新規)
                    da1.Fill(ds公費給付)
                Catch ex As Exception
                    ' A failed save ends the method here, so no 請求書 row is created without its
                    ' 様式第九 row.
                    MsgBox(ex.Message, , 利用者登録.Text)
                    Exit Sub
                End Try

            End With
            ' The file name joins the name and month inside 様式第九( ), e.g. name A and month H27.04
            ' give 様式第九(AH27.04).
            Dim ファイル名 As String = "様式第九(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
            ' 整理番号 is concatenated into the SQL as a number through Val, while the month is bound
            ' as the only parameter.
            Dim da5 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & (Val(提供サービス_実績フォロー.txt整理番号.Text)), cnn)
            ' The month in this lookup and the one stored in the new row both come from
            ' 提供サービス_実績フォロー, e.g. "H27.04" gives "27/04".
            da5.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim ds請求書5 As New DataTable
            da5.Fill(ds請求書5)

            ' At most one 請求書 row is created per 整理番号 and month, and an existing row is left
            ' unchanged.
            If ds請求書5.Rows.Count = 0 Then

                With 利用者登録
                    Dim dr新規1 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row

                    dr新規1 = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row

                    Try
                        If 利用者登録.txt整理番号.Text <> "" Then dr新規1.整理番号 = 利用者登録.txt整理番号.Text
                        dr新規1.ファイル名 = ファイル名
                        dr新規1.作成日付 = Date.Now
                        dr新規1.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                        If 利用者登録.txt公費1負担者番号.Text = "" Then
                            dr新規1.法別 = 0
                        Else
                            ' 法別 takes the first two characters of 公費1負担者番号, so "12345678" gives
                            ' "12".
                            dr新規1.法別 = IIf(利用者登録.txt公費1負担者番号.Text = vbNullString, 0, Left(利用者登録.txt公費1負担者番号.Text, 2))
                        End If

                        dr新規1.件数 = 1
                        ' Every amount is read from the first row of ds公費給付 as text and converted
                        ' with Val.
                        If Not IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("単位数合計保険分").ToString) Then
                            dr新規1._単位数_点数 = Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("単位数合計保険分").ToString)
                        End If
                        If Not IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額保険分").ToString) Then
                            X1 = Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額保険分").ToString)
                        Else
                            X1 = 0
                        End If
                        If Not IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額公費分").ToString) Then
                            X2 = Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額公費分").ToString)
                        Else
                            X2 = 0
                        End If

                        If Not IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("利用者負担額保険分").ToString) Then
                            X3 = Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("利用者負担額保険分").ToString)
                        Else
                            X3 = 0
                        End If

                        ' 費用合計 is the truncated sum of the insurance claim, the public claim and
                        ' the user share, e.g. 9000 + 600 + 400 gives 10000.
                        X = Int(IIf(IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額保険分").ToString), 0, Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額保険分").ToString)) + IIf(IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額公費分").ToString), 0, Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("請求額公費分").ToString)) + IIf(IsDBNull(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("利用者負担額保険分").ToString), 0, Val(ds公費給付.AsEnumerable().ElementAtOrDefault(0)("利用者負担額保険分").ToString)))

                        dr新規1.費用合計 = X
                        dr新規1.保険請求額 = X1
                        ' The public claim is kept only when a first public-fund number was
                        ' entered; otherwise it is stored as 0 even if 請求額公費分 holds a value.
                        If 利用者登録.txt公費1負担者番号.Text <> "" Then

                            dr新規1.公費請求額 = X2
                        Else
                            dr新規1.公費請求額 = 0

                        End If
                        dr新規1.利用者負担額 = X3

                        利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(dr新規1)
                        提供サービス_実績フォロー.請求書TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書)
                    Catch ex As Exception
                        ' A failed invoice save shows the error under the 利用者登録 caption and ends
                        ' the method, while the 様式第九 row saved earlier stays in place.
                        MsgBox(ex.Message, , 利用者登録.Text)
                        Exit Sub
                    End Try
                End With
            End If


        End If


    End Sub


End Module
