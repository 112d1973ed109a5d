' Builds and saves two records for one resident, chosen by the number in txt整理番号, but only when
' the service code on 提供サービス_実績フォロー starts with "32": the 様式第六 row and the 請求書 row for the month.
' 保存1 inserts whichever of the two is missing, taking values from the 利用者登録 and 提供サービス_実績フォロー form
' instances. 保存2 recalculates an existing 様式第六 row through a chain of UPDATE statements and then
' copies its totals into an existing 請求書 row. In 保存2 the 様式第六 row is re-read between steps, so
' each amount builds on the values written just before it: unit totals, unit price, insurance
' claim, fund claims, then the user's share. Both procedures work on the same Jet database file
' through OleDb, and failures inside their Try blocks are reported in a message box.
Imports System.Data.OleDb
Module 様式第六保存

    ''' <summary>
    ''' Inserts a 様式第六 row when none exists for the 整理番号, then inserts a 請求書 row when none exists
    ''' for that number and month key. Existing rows are never changed here, because each insert
    ''' branch runs only when its lookup comes back empty.
    ''' </summary>
    Public Sub 保存1()
        ' OleDbDataAdapter.Fill opens a closed connection and closes it again when done, so this
        ' connection is never opened explicitly; every adapter below shares it.
        Dim oledbcnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim dt1 As DataTable
        Dim dt4 As DataTable

        ' Like "32*" matches any text whose first two characters are "32", e.g. "321111". For any
        ' other code the procedure returns without reading or writing anything.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "32*" Then
            ' Val reads the leading number from the text, so "15" and "15 " both select 整理番号 15,
            ' and an empty box selects 整理番号 0. The number is concatenated into the SQL, while
            ' names and months below go in as ? parameters.
            Dim da1 As New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            dt1 = New DataTable
            da1.Fill(dt1)

            ' OleDb parameters bind by position, not by name, so each "?" in the SQL takes the
            ' next AddWithValue in order; the "?" passed as the name is only a label.
            Dim da4 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", oledbcnn)
            da4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            dt4 = New DataTable '共通項目データ用　DT4
            da4.Fill(dt4)

            ' dt6 holds the 公費給付 rows for the name, the month in cbo実施年月 and the 整理番号. The two
            ' AddWithValue calls must stay in the order name, then month, to match the two
            ' markers.
            Dim da6 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", oledbcnn)
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt6 As New DataTable      '公費給付履歴データ用　dt6
            da6.Fill(dt6)

            ' Jet SQL run through OleDb uses % as the Like wildcard, so '32%' matches the same
            ' codes as the "32*" test in VB above.
            Dim da7 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '32%'))ORDER BY 介護記録マスタ.サービスコード;", oledbcnn)
            da7.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim dt7 As New DataTable        '介護記録データ用　DT7
            da7.Fill(dt7)

            Dim da14 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '32%'))ORDER BY 介護記録サブ.サービスコード;", oledbcnn)
            da14.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim dt14 As New DataTable        '介護サブ記録データ用　DT14
            da14.Fill(dt14)

            ' Groups 介護記録サブ rows by service code and 整理番号 and sums 実績計 × 合成単位数 per group; e.g.
            ' rows of 30 × 800 and 2 × 50 under one code give 24,100.
            Dim da15 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード Like '32%' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            Dim dt15 As New DataTable        '介護サブ記録データ用　DT15
            da15.Fill(dt15)

            ' The leading % matches codes ending in 9000, and this sum multiplies by 単位数 rather
            ' than 合成単位数.
            Dim da16 As New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM 介護記録サブ GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING 介護記録サブ.サービスコード Like '%9000' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            Dim dt16 As New DataTable        '限度額管理対象外単位数用　DT16
            da16.Fill(dt16)

            Dim da21 As New OleDbDataAdapter("SELECT 級地区分.* From 級地区分 WHERE (((級地区分.サービス種類コード)=32));", oledbcnn)
            Dim dt21 As New DataTable        '級地区分データー用　DT21
            da21.Fill(dt21)

            ' dt22 holds the provider row for the month and 整理番号; in 保存2 its 級地区分 column decides
            ' which unit price is written.
            Dim da22 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            da22.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt22 As New DataTable   '事業者データ DT22
            da22.Fill(dt22)

            Dim da23 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            ' The month key is characters 2–3 of cbo実施年月, a slash, and the last two characters;
            ' e.g. characters "27" and a final "04" give "27/04". An empty dt23 is what triggers
            ' the 請求書 insert below.
            da23.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt23 As New DataTable   '請求書DT23
            da23.Fill(dt23)


            ' Number of days in the month shown by DateTimePicker1, e.g. 29 for February 2016 and
            ' 30 for April.
            Dim intDTen As Integer = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))

            Dim i, j, k As Integer

            ' The insert runs only when no 様式第六 row has this 整理番号. Its values come from the 利用者登録
            ' form rather than 提供サービス_実績フォロー, so that form's fields must already hold this
            ' resident's data.
            If dt1.Rows.Count = 0 Then
                With 利用者登録
                    Dim dr As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row '(1)行を追加する
                    ' New様式第六Row only creates a detached row with the table's columns; it joins
                    ' the table at Add様式第六Row and reaches the database at the TableAdapter.Update
                    ' call.
                    dr = .介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row
                    Try
                        '(3)追加された行に値をセットする
                        dr.整理番号 = .txt整理番号.Text
                        ' Val turns an empty or non-numeric box into 0 and reads only leading
                        ' digits, so each 公費 number is stored as 0 when its box is empty, and
                        ' "12ab" would become 12.
                        dr.公費1負担者番号 = IIf(IsDBNull(.txt公費1負担者番号.Text), 0, Val(.txt公費1負担者番号.Text))
                        dr.公費1受給者番号 = IIf(IsDBNull(.txt公費1受給者番号.Text), 0, Val(.txt公費1受給者番号.Text))
                        dr.公費2負担者番号 = IIf(IsDBNull(.txt公費2負担者番号.Text), 0, Val(.txt公費2負担者番号.Text))
                        dr.公費2受給者番号 = IIf(IsDBNull(.txt公費2受給者番号.Text), 0, Val(.txt公費2受給者番号.Text))
                        dr.公費3負担者番号 = IIf(IsDBNull(.txt公費3負担者番号.Text), 0, Val(.txt公費3負担者番号.Text))
                        dr.公費3受給者番号 = IIf(IsDBNull(.txt公費3受給者番号.Text), 0, Val(.txt公費3受給者番号.Text))
                        ' Text fields are stored as typed, with an empty box stored as an empty
                        ' string. IIf evaluates both branches before choosing, so the control is
                        ' read either way.
                        dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        dr.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        dr.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        dr.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        dr.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        dr.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        dr.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        dr.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        dr.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        ' 保険者番号 is stored as a number, an empty box giving 0; leading zeros in the
                        ' typed text are not kept.
                        dr.保険者番号 = IIf(.保険者番号.Text = "", 0, Val(.保険者番号.Text))
                        dr.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", Val(.居宅サービス業者番号.Text))
                        dr.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        dr.請求事業者所在地 = IIf(.居宅サービス業者事業所所在地.Text = "", "", .居宅サービス業者事業所所在地.Text)
                        dr.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        dr.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        dr.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        dr.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        dr.保険給付率 = IIf(.txt保険給付率.Text = "", 0, Val(.txt保険給付率.Text))
                        ' 給付 is "1" when rdb予防給付 is checked and "2" otherwise, stored as text; 保存2
                        ' writes the same rule through its UPDATE.
                        dr.給付 = IIf(.rdb予防給付.Checked, 1, 2).ToString

                        '(4)行の新規追加　新規追加の場合
                        .介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(dr)
                        'データへの反映
                        .様式第六TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                        ' After Update writes the row, Fill appends it to the still-empty dt1, so
                        ' dt1(0) exists for the 請求書 step below.
                        da1.Fill(dt1)
                    Catch ex As Exception
                        ' A failed insert shows the message titled with the 利用者登録 form's caption,
                        ' and Exit Sub skips the 請求書 step, which would otherwise read a missing
                        ' dt1(0).
                        MsgBox(ex.Message, , .Text)
                        Exit Sub
                    End Try
                End With
            End If
            ' A 請求書 row is added only when none matches both the 整理番号 and the month key used to
            ' fill dt23.
            If dt23.Rows.Count = 0 Then
                With 提供サービス_実績フォロー
                    Dim oledbcnn23 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        '(1)行を追加する
                        Dim dr As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
                        ' The row's amounts come from dt1(0), the 様式第六 row as stored at this
                        ' moment; nothing is recalculated here, so the invoice mirrors whatever
                        ' totals that row already holds.
                        dr = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                        Try
                            '追加された行に値をセットする
                            dr.整理番号 = .txt整理番号.Text
                            ' ファイル名 is "様式第六(" followed by the name and the cbo実施年月 text, then
                            ' ")"; a name N and month M give "様式第六(NM)".
                            dr.ファイル名 = "様式第六(" + 提供サービス_実績フォロー.氏名.Text + 提供サービス_実績フォロー.cbo実施年月.Text + ")"
                            ' 作成日付 is today's date as ToShortDateString formats it under the
                            ' current culture.
                            dr.作成日付 = DateTime.Now.ToShortDateString
                            ' Characters 2–3 and 5–6 of cbo実施年月 joined by a slash, the key the
                            ' 請求書 rows are looked up by. Example: 27 and 04 give "27/04".
                            dr.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                            ' 法別 is the first two digits of the payer number as a number, so
                            ' "12345678" gives 12. An empty payer number gives 0. 公費2 and 公費3 are read only
                            ' while 法別 is still 0, so the first 公費 with a number gives it.
                            If dt1(0)("公費1負担者番号").ToString = "" Then dr.法別 = 0 Else dr.法別 = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), "", Val(Left(dt1(0)("公費1負担者番号").ToString, 2)))
                            If dr.法別 = 0 Then
                            If dt1(0)("公費2負担者番号").ToString = "" Then dr.法別 = 0 Else dr.法別 = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), "", Val(Left(dt1(0)("公費2負担者番号").ToString, 2)))
                            End If
                            If dr.法別 = 0 Then
                            If dt1(0)("公費3負担者番号").ToString = "" Then dr.法別 = 0 Else dr.法別 = IIf(IsDBNull(dt1(0)("公費3負担者番号").ToString), "", Val(Left(dt1(0)("公費3負担者番号").ToString, 2)))
                            End If
                            ' Each 請求書 row is recorded as one case, and its unit total is the
                            ' 単位数合計保険分 of the 様式第六 row, 0 when that column is empty.
                            dr.件数 = 1
                            dr._単位数_点数 = Val(dt1(0)("単位数合計保険分").ToString)

                            If IsDBNull(dt1(0)("請求額保険分").ToString) Then
                                i = 0
                            Else
                                i = Val(dt1(0)("請求額保険分").ToString)
                            End If
                            If Not IsDBNull(dt1(0)("請求額公費1分").ToString) Then
                                j = Val(dt1(0)("請求額公費1分").ToString)
                            Else
                                j = 0
                            End If
                            ' 費用合計 is the sum of the insurance claim, the fund 1 claim and the
                            ' user share read from dt1(0). Example: 72,000 + 5,000 + 8,000 =
                            ' 85,000.
                            k = Val(dt1(0)("利用者負担額保険分").ToString)
                            dr.費用合計 = Int(i + j + k)

                            dr.保険請求額 = i
                            If Not IsDBNull(dt1(0)("公費1負担者番号").ToString) Then
                                dr.公費請求額 = j
                            Else
                                dr.公費請求額 = 0
                            End If
                            If Not IsDBNull(dt1(0)("公費2負担者番号").ToString) Then
                                dr.公費請求額 = j
                            Else
                                dr.公費請求額 = 0
                            End If
                            If Not IsDBNull(dt1(0)("公費3負担者番号").ToString) Then
                                dr.公費請求額 = j
                            Else
                                dr.公費請求額 = 0
                            End If
                            ' 利用者負担額 is the 利用者負担額保険分 read into k above; 保険請求額 is the value read
                            ' into i.
                            dr.利用者負担額 = k
                            '(4)行の新規追加
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(dr)
                            'データへの反映
                            .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                        Catch ex As Exception
                            ' A failed insert shows the message and adds no 請求書 row; the 様式第六 row
                            ' written earlier in this procedure is not undone.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    Finally
                        If oledbcnn23 IsNot Nothing Then
                            oledbcnn23.Dispose()
                        End If
                    End Try
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the existing 様式第六 row for the 整理番号 and then refreshes the existing 請求書 row; it
    ''' inserts nothing. Each figure is written with its own UPDATE and, where a later step needs
    ''' it, read back by refilling dt1, so the order of the steps below carries the calculation.
    ''' </summary>
    Public Sub 保存2()
        Dim oledbcnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim dt1 As DataTable
        Dim dt4 As DataTable

        If 提供サービス_実績フォロー.txtサービスコード.Text Like "32*" Then
            Dim da1 As New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            dt1 = New DataTable
            da1.Fill(dt1)

            Dim da4 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", oledbcnn)
            da4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            dt4 = New DataTable '共通項目データ用　DT4
            da4.Fill(dt4)

            Dim da6 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", oledbcnn)
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt6 As New DataTable      '公費給付履歴データ用　dt6
            da6.Fill(dt6)

            Dim da7 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '32%'))ORDER BY 介護記録マスタ.サービスコード;", oledbcnn)
            da7.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim dt7 As New DataTable        '介護記録データ用　DT7
            da7.Fill(dt7)

            Dim da14 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '32%'))ORDER BY 介護記録サブ.サービスコード;", oledbcnn)
            da14.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim dt14 As New DataTable        '介護サブ記録データ用　DT14
            da14.Fill(dt14)

            Dim da15 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード Like '32%' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            Dim dt15 As New DataTable        '介護サブ記録データ用　DT15
            da15.Fill(dt15)

            Dim da16 As New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM 介護記録サブ GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING 介護記録サブ.サービスコード Like '%9000' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            Dim dt16 As New DataTable        '限度額管理対象外単位数用　DT16
            da16.Fill(dt16)

            ' Here the per-grade unit prices come from 地域区分. The grade columns are read by name
            ' further down, so this table needs columns named "1級地" to "7級地" and "その他".
            Dim da21 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=32));", oledbcnn)
            Dim dt21 As New DataTable        '地域区分データー用　DT21
            da21.Fill(dt21)

            Dim da22 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            da22.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt22 As New DataTable   '事業者データ DT22
            da22.Fill(dt22)

            Dim da23 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oledbcnn)
            ' The same month key as in 保存1; an existing row for it is what triggers the 請求書 update
            ' at the end.
            da23.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt23 As New DataTable   '請求書DT23
            da23.Fill(dt23)


            ' intDTen is used when 様式第六 has no 退所年月日, as the last day the stay can count.
            Dim intDTen As Integer = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))

            Dim i, j, k, l As Integer

            If dt1.Rows.Count > 0 Then
                With 利用者登録
                    ' A separate connection, opened explicitly, carries every UPDATE in this block
                    ' through one command object whose CommandText is replaced before each
                    ' ExecuteNonQuery.
                    Dim oledbcnn3 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try

                        Dim comm As OleDbCommand = oledbcnn3.CreateCommand
                        oledbcnn3.Open()
                        ' The 25 markers are filled by the 25 AddWithValue calls that follow,
                        ' strictly in this order; adding, removing or moving a column means
                        ' changing both lists together. 保険給付率 is written by its own statement
                        ' further down.
                        comm.CommandText = "UPDATE 様式第六 SET 公費1負担者番号 =?, " & _
                                                            "公費1受給者番号 =?, " & _
                                                            "公費2負担者番号 =?, " & _
                                                            "公費2受給者番号 =?, " & _
                                                            "公費3負担者番号 =?, " & _
                                                            "公費3受給者番号 =?, " & _
                                                            "被保険者番号 =?, " & _
                                                            "フリガナ =?, " & _
                                                            "氏名 =?, " & _
                                                            "生年月日 =?, " & _
                                                            "性別 =?, " & _
                                                            "要介護状態区分 =?, " & _
                                                            "認定有効期間開始 =?, " & _
                                                            "認定有効期間終了 =?, " & _
                                                            "実施年月 =?, " & _
                                                            "保険者番号 =?, " & _
                                                            "請求事業者事業所番号 =?, " & _
                                                            "請求事業者事業所名称 =?, " & _
                                                            "請求事業者郵便番号 =?, " & _
                                                            "請求事業者連絡先 =?, " & _
                                                            "居宅サービス計画事業所番号 =?, " & _
                                                            "居宅サービス計画事業所名称 =?, " & _
                                                            "入所年月日 =?, " & _
                                                            "退所年月日 =?, " & _
                                                            "給付 =? " & _
                                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' CStr sends every value as a string; an empty 公費 box becomes "0" and
                        ' other boxes the number Val reads from them.
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費1受給者番号.Text = "", 0, Val(.txt公費1受給者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費2受給者番号.Text = "", 0, Val(.txt公費2受給者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt公費3受給者番号.Text = "", 0, Val(.txt公費3受給者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.よみ.Text = "", "", .よみ.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.氏名.Text = "", "", .氏名.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.cbo性別.Text = "", "", .cbo性別.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.保険者番号.Text = "", 0, .保険者番号.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者番号.Text = "", "", Val(.居宅サービス業者番号.Text))))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.郵便番号.Text = "", "", .郵便番号.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt入所日.Text = "", "", .txt入所日.Text)))
                        comm.Parameters.AddWithValue("?", CStr(IIf(.txt退所日.Text = "", "", .txt退所日.Text)))
                        ' 給付 follows the rule used at insert: "1" for rdb予防給付, otherwise "2".
                        comm.Parameters.AddWithValue("?", IIf(.rdb予防給付.Checked, 1, 2).ToString)
                        comm.ExecuteNonQuery()
                        ' Clearing leaves the command with no parameters, since every later
                        ' statement in this block carries its values inside the SQL text.
                        comm.Parameters.Clear()
                        ' Writes one of three fixed texts into 居宅サービス計画 for each checked option;
                        ' with none checked the column keeps its earlier value.
                        If 利用者登録.opt居宅介護支援事業所作成.Checked Then comm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='居宅介護支援事業者作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) : comm.ExecuteNonQuery()
                        If 利用者登録.opt自己作成.Checked Then comm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='被保険者自己作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) : comm.ExecuteNonQuery()
                        If 利用者登録.opt介護予防支援事業所作成.Checked Then comm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='介護予防支援事業所作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) : comm.ExecuteNonQuery()
                        ' DBNull.ToString returns an empty string, so a null 退所年月日 also takes this
                        ' first branch.
                        If dt1(0)("退所年月日").ToString = "" Then
                            ' With no discharge date, days run from the admission day (the 1st,
                            ' if admission was in an earlier month) to the end of the month, less
                            ' the days away. Only the last two characters of the admission date
                            ' are read, as the day of the month. Example: a 30-day month, admitted
                            ' on the 11th, 2 days away: 30 − 2 − 11 + 1 = 18.
                            i = intDTen - Val(.txt外泊日数.Text) - 入所実日数の初日(dt1(0)("入所年月日").ToString) + 1
                            comm.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()
                        ElseIf Not IsDBNull(dt1(0)("入所年月日")) And Not IsDBNull(dt1(0)("退所年月日")) Then
                            ' Builds a date from the stored text: characters 2–3 plus 1988 as the
                            ' year, characters 5–6 as the month and the last two as the day; e.g.
                            ' "27", "04" and "11" give 2015/04/11. Text that does not form a valid
                            ' date throws, and the Catch ends the block.
                            Dim D1 As Date = Mid(dt1(0)("入所年月日").ToString, 2, 2) + 1988 & "/" & Mid(dt1(0)("入所年月日"), 5, 2) & "/" & Right(dt1(0)("入所年月日").ToString, 2)
                            ' A 退所年月日 of "0" is replaced by the last day of DateTimePicker1's
                            ' month; any other value is read like 入所年月日.
                            Dim D2 As Date = IIf(dt1(0)("退所年月日").ToString = "0", Year(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & Month(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value)), Mid(dt1(0)("退所年月日").ToString, 2, 2) + 1988 & "/" & Mid(dt1(0)("退所年月日"), 5, 2) & "/" & Right(dt1(0)("退所年月日").ToString, 2))
                            ' Days count both ends, less the nights away; e.g. 2015/04/01 to
                            ' 2015/04/20 with 3 away gives 19 + 1 − 3 = 17. 入所実日数 is written only
                            ' when the result is above 9, otherwise the column keeps its previous
                            ' value.
                            If DateDiff("d", D1, D2) + 1 - Val(.txt外泊日数.Text) > 9 Then
                                comm.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & DateDiff("d", D1, D2) + 1 - Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                comm.ExecuteNonQuery()
                            End If
                        End If

                        ' 外泊日数 is stored as the number in txt外泊日数, 0 when the box is empty.
                        comm.CommandText = "UPDATE 様式第六 SET 外泊日数 ='" & Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()

                        ' The rate comes from the first 共通項目 row for the name: "1" is written as
                        ' 100, any other value as its number unchanged, e.g. "90" stays 90. dt4(0)
                        ' throws when no row has this name, and the Catch then skips every later
                        ' update in this block.
                        If dt4(0)("保険給付率").ToString = "1" Then
                            comm.CommandText = "UPDATE 様式第六 SET 保険給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()
                        Else
                            comm.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & Val(dt4(0)("保険給付率").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()
                        End If

                        If Not dt4.Rows.Count = 0 Then
                            ' A fund's rate is written only when its recipient number is filled
                            ' in: "1" becomes 100 and other values are multiplied by 100, e.g.
                            ' "0.9" becomes 90. A fund with no recipient number keeps its stored
                            ' rate.
                            If Not .txt公費1受給者番号.Text = "" Then
                                If .txt公費1給付率.Text = "1" Then
                                    comm.CommandText = "UPDATE 様式第六 SET 公費1給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                Else
                                    comm.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                            If Not .txt公費2受給者番号.Text = "" Then
                                If .txt公費2給付率.Text = "1" Then
                                    comm.CommandText = "UPDATE 様式第六 SET 公費2給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                Else
                                    comm.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & Val(.txt公費2給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                            If Not .txt公費3受給者番号.Text = "" Then
                                If .txt公費3給付率.Text = "1" Then
                                    comm.CommandText = "UPDATE 様式第六 SET 公費3給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                Else
                                    comm.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & Val(.txt公費3給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                        End If

                        ' Sums 実績計 × 合成単位数 over the 介護記録サブ rows loaded for the name with codes
                        ' starting "32"; e.g. 30 × 800 plus 2 × 50 gives 24,100. The loop runs 1
                        ' to Count and reads row i − 1, so an empty dt14 gives 0.
                        Dim intS As Integer = 0
                        For i = 1 To dt14.Rows.Count
                            intS += IIf(IsDBNull(dt14(i - 1)("実績計").ToString), 0, Val(dt14(i - 1)("実績計").ToString)) * IIf(IsDBNull(dt14.Rows(i - 1)("合成単位数").ToString), 0, Val(dt14.Rows(i - 1)("合成単位数").ToString))
                        Next i

                        comm.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & intS & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) : comm.ExecuteNonQuery()

                        ' The same products scaled by the fund day ratio in txt公費日数の割合1; e.g.
                        ' 24,100 × 0.5 = 12,050. intc is an Integer, so each fractional product is
                        ' rounded as it is added. This total becomes 単位数合計公費N分 below.
                        Dim intc As Integer = 0
                        For i = 1 To dt14.Rows.Count
                            If Not IsDBNull(.txt公費日数の割合1.Text) Then
                                intc += IIf(IsDBNull(dt14(i - 1)("実績計").ToString), 0, Val(dt14(i - 1)("実績計").ToString)) * IIf(IsDBNull(dt14(i - 1)("合成単位数").ToString), 0, Val(dt14(i - 1)("合成単位数").ToString)) * Val(.txt公費日数の割合1.Text)
                            End If
                        Next i
                        comm.CommandText = "UPDATE 様式第六 SET 公費対象単位数合計 ='" & intc & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()

                        ' intK is written to both サービス単位数合計 and 単位数合計保険分, and the insurance claim
                        ' below is priced from 単位数合計保険分.
                        Dim intK As Integer = 0
                        For i = 1 To dt14.Rows.Count
                            intK += Val(dt14(i - 1)("実績計").ToString) * Val(dt14(i - 1)("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(dt14(i - 1)("割引率").ToString), 0, Val(dt14(i - 1)("割引率").ToString)))
                        Next i
                        comm.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & intK & "', 単位数合計保険分 ='" & intK & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()

                        Dim intI As Integer

                        ' A unit price is written only when a 地域区分 row exists and the provider's
                        ' 級地区分 for the month equals txt級地区分. The loop checks eight grade names and
                        ' writes the dt21 column named like the provider's grade, e.g. "3級地"
                        ' writes column "3級地". Any other grade writes nothing, leaving 単位数単価保険分 as
                        ' it was. dt22(0) needs a provider row for the month.
                        If dt21.Rows.Count > 0 Then
                            If dt22(0)("級地区分").ToString = 利用者登録.txt級地区分.Text Then
                                For intI = 1 To 8
                                    If intI = 1 Then
                                        If dt22(0)("級地区分").ToString = "1級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("1級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 2 Then
                                        If dt22(0)("級地区分").ToString = "2級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("2級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 3 Then
                                        If dt22(0)("級地区分").ToString = "3級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("3級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 4 Then
                                        If dt22(0)("級地区分").ToString = "4級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("4級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 5 Then
                                        If dt22(0)("級地区分").ToString = "5級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("5級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 6 Then
                                        If dt22(0)("級地区分").ToString = "6級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("6級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 7 Then
                                        If dt22(0)("級地区分").ToString = "7級地" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("7級地").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    ElseIf intI = 8 Then
                                        If dt22(0)("級地区分").ToString = "その他" Then
                                            comm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & dt21.Rows(0)("その他").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                            comm.ExecuteNonQuery()
                                        End If
                                    End If
                                Next intI
                            End If
                        End If

                        ' Clear comes before Fill because a table without a primary key gets rows
                        ' appended, and dt1(0) would stay the stale row. Refilling lets the claim
                        ' below read the unit total and price just written.
                        dt1.Clear() : da1.Fill(dt1)
                        If IsDBNull(dt1(0)("単位数単価保険分").ToString) Then
                            i = 0
                        Else
                            ' dt1 is read again above, so these amounts use the totals and unit
                            ' price just written. Example: 8,000 units at a unit price of 10 with txt保険給付率 90
                            ' gives Int(8000 × 10 × 90 / 100) = 72,000.
                            i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, dt1(0)("単位数単価保険分")) * .txt保険給付率.Text / 100)
                        End If

                        ' The insurance claim is stored, and dt1 is refilled right after so the
                        ' fund and share calculations read it.
                        comm.CommandText = "UPDATE 様式第六 SET 請求額保険分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                        dt1.Clear() : da1.Fill(dt1)

                        ' Runs only when a 公費給付 row exists for the name, month and 整理番号; every
                        ' fund with a recipient number gets the same 痴呆対応型共同生活介護本人負担額 from that
                        ' first row.
                        If Not dt6.Rows.Count = 0 Then
                            If Not .txt公費1受給者番号.Text = "" Then
                                If Not IsDBNull(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費1分 ='" & Val(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                            If Not .txt公費2受給者番号.Text = "" Then
                                If Not IsDBNull(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費2分 ='" & Val(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                            If Not .txt公費3受給者番号.Text = "" Then
                                If Not IsDBNull(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費3分 ='" & Val(dt6(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                            End If
                        End If

                        ' For each fund with a recipient number, its unit total becomes 公費対象単位数合計,
                        ' dt1 is refilled, and the claim is units × unit price × (fund rate × 100
                        ' − insurance rate) / 100 less that fund's 利用者負担額, rounded down by Int.
                        ' Example: 12,050 × 10 × (100 − 90) / 100 = 12,050, less 3,000 gives
                        ' 9,050. Without a 公費給付 row none of this runs.
                        If Not dt6.Rows.Count = 0 Then
                            If Not .txt公費1受給者番号.Text = "" Then
                                If Not IsDBNull(dt1(0)("公費対象単位数合計").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 単位数合計公費1分 ='" & Val(dt1(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                                dt1.Clear() : da1.Fill(dt1)
                                If IsDBNull(dt1(0)("単位数単価保険分").ToString) Then
                                    i = Int(0 - IIf(IsDBNull(dt1(0)("利用者負担額公費1分").ToString), 0, Val(dt1(0)("利用者負担額公費1分").ToString)))
                                Else
                                    i = Int(((IIf(IsDBNull(dt1(0)("単位数合計公費1分").ToString), 0, Val(dt1(0)("単位数合計公費1分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, dt1(0)("単位数単価保険分")) * (.txt公費1給付率.Text * 100 - .txt保険給付率.Text) / 100) - IIf(IsDBNull(dt1(0)("利用者負担額公費1分").ToString), 0, Val(dt1(0)("利用者負担額公費1分").ToString))))
                                End If
                                comm.CommandText = "UPDATE 様式第六 SET 請求額公費1分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                comm.ExecuteNonQuery()
                            End If
                            If Not .txt公費2受給者番号.Text = "" Then
                                If Not IsDBNull(dt1(0)("公費対象単位数合計").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 単位数合計公費2分 ='" & Val(dt1(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                                dt1.Clear() : da1.Fill(dt1)
                                If IsDBNull(dt1(0)("単位数単価保険分").ToString) Then
                                    i = Int(0 - IIf(IsDBNull(dt1(0)("利用者負担額公費2分").ToString), 0, Val(dt1(0)("利用者負担額公費2分").ToString)))
                                Else
                                    i = Int(((IIf(IsDBNull(dt1(0)("単位数合計公費2分").ToString), 0, Val(dt1(0)("単位数合計公費2分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, dt1(0)("単位数単価保険分")) * (.txt公費2給付率.Text * 100 - .txt保険給付率.Text) / 100) - IIf(IsDBNull(dt1(0)("利用者負担額公費2分").ToString), 0, Val(dt1(0)("利用者負担額公費2分").ToString))))
                                End If
                                comm.CommandText = "UPDATE 様式第六 SET 請求額公費2分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                comm.ExecuteNonQuery()
                            End If
                            If Not .txt公費3受給者番号.Text = "" Then
                                If Not IsDBNull(dt1(0)("公費対象単位数合計").ToString) Then
                                    comm.CommandText = "UPDATE 様式第六 SET 単位数合計公費3分 ='" & Val(dt1(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    comm.ExecuteNonQuery()
                                End If
                                dt1.Clear() : da1.Fill(dt1)
                                If IsDBNull(dt1(0)("単位数単価保険分").ToString) Then
                                    i = Int(0 - IIf(IsDBNull(dt1(0)("利用者負担額公費3分").ToString), 0, Val(dt1(0)("利用者負担額公費3分").ToString)))
                                Else
                                    i = Int(((IIf(IsDBNull(dt1(0)("単位数合計公費3分").ToString), 0, Val(dt1(0)("単位数合計公費3分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, dt1(0)("単位数単価保険分")) * (.txt公費3給付率.Text * 100 - .txt保険給付率.Text) / 100) - IIf(IsDBNull(dt1(0)("利用者負担額公費3分").ToString), 0, Val(dt1(0)("利用者負担額公費3分").ToString))))
                                End If
                                comm.CommandText = "UPDATE 様式第六 SET 請求額公費3分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                comm.ExecuteNonQuery()
                            End If
                        End If
                        '利用者負担額
                        dt1.Clear() : da1.Fill(dt1)
                            If IsDBNull(dt1(0)("単位数単価保険分").ToString) Then
                                i = Int(0 - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費1分").ToString), 0, Val(dt1(0)("請求額公費1分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費1分").ToString), 0, Val(dt1(0)("利用者負担額公費1分").ToString)))
                            Else
                                i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, Val(dt1(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費1分").ToString), 0, Val(dt1(0)("請求額公費1分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費1分").ToString), 0, Val(dt1(0)("利用者負担額公費1分").ToString)))
                            End If
                            ' i is units × unit price less the insurance claim, the fund 1 claim
                            ' and fund 1's 利用者負担額, read after the refill above; 1 or less is
                            ' stored as 0. Example: 80,000 − 72,000 = 8,000 is kept, while 80,000
                            ' − 72,000 − 9,050 − 3,000 = −4,050 becomes 0.
                            If i <= 1 Then
                                i = 0
                            Else
                                i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, Val(dt1(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費1分").ToString), 0, Val(dt1(0)("請求額公費1分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費1分").ToString), 0, Val(dt1(0)("利用者負担額公費1分").ToString)))
                            End If
                            comm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()

                        ' When fund 2 or fund 3 has a recipient number, its result replaces the
                        ' 利用者負担額保険分 written above, so the last fund with a recipient number
                        ' sets the stored value.
                        If Not .txt公費2受給者番号.Text = "" Then
                            i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, Val(dt1(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費2分").ToString), 0, Val(dt1(0)("請求額公費2分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費2分").ToString), 0, Val(dt1(0)("利用者負担額公費2分").ToString)))
                            If i <= 1 Then
                                i = 0
                            Else
                                i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, Val(dt1(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費2分").ToString), 0, Val(dt1(0)("請求額公費2分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費2分").ToString), 0, Val(dt1(0)("利用者負担額公費2分").ToString)))
                            End If
                            comm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()
                        End If

                        If Not .txt公費3受給者番号.Text = "" Then
                            i = Int(IIf(IsDBNull(dt1(0)("単位数合計保険分").ToString), 0, Val(dt1(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt1(0)("単位数単価保険分").ToString), 0, Val(dt1(0)("単位数単価保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費3分").ToString), 0, Val(dt1(0)("請求額公費3分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費3分").ToString), 0, Val(dt1(0)("利用者負担額公費3分").ToString)))
                            If i <= 1 Then
                                i = 0
                            Else
                                i = Int(IIf(IsDBNull(dt1(0)("請求額保険分").ToString), 0, Val(dt1(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt1(0)("請求額公費3分").ToString), 0, Val(dt1(0)("請求額公費3分").ToString)) - IIf(IsDBNull(dt1(0)("利用者負担額公費3分").ToString), 0, Val(dt1(0)("利用者負担額公費3分").ToString)))
                            End If
                            comm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & i & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            comm.ExecuteNonQuery()
                        End If

                        comm.CommandText = "UPDATE 様式第六 SET 枚中 =1, 枚目 = 1 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        If oledbcnn3 IsNot Nothing Then
                            oledbcnn3.Dispose()
                        End If
                    End Try
                End With
            End If
            ' Refilling lets the 請求書 step copy the final stored values. This runs even when dt1
            ' had no row, and then dt1(0) below throws into the Catch.
            dt1.Clear() : da1.Fill(dt1)
            ' Only an existing 請求書 row is updated. Every statement here filters on 整理番号 alone, so
            ' it applies to all 請求書 rows with that number, whatever their サービス提供年月.
            If dt23.Rows.Count > 0 Then
                Dim oledbcnn2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim comm As OleDbCommand = oledbcnn2.CreateCommand
                    oledbcnn2.Open()
                    ' The file name follows the pattern used at insert and the date is today's
                    ' short date string; the two ? markers take the file name and then the month
                    ' key, in that order.
                    comm.CommandText = "UPDATE 請求書 SET ファイル名 =?, 作成日付 ='" & DateTime.Now.ToShortDateString & "', サービス提供年月 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.Parameters.AddWithValue("?", "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                    ' The same two-digit key the row is found by, e.g. "27/04".
                    comm.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                    comm.ExecuteNonQuery()
                    comm.Parameters.Clear()
                    ' 法別 is the number in the first two characters of 公費1負担者番号, e.g. a number
                    ' starting "21" gives 21 and an empty value gives 0; only fund 1's number is
                    ' read here.
                    If IsDBNull(dt1(0)("公費1負担者番号").ToString) Then
                        comm.CommandText = "UPDATE 請求書 SET 法別 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                    Else
                        comm.CommandText = "UPDATE 請求書 SET 法別 ='" & Val(Left(dt1(0)("公費1負担者番号").ToString, 2)) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                    End If
                    ' 件数 is set to 1 and 単位数・点数 to the 単位数合計保険分 of the refilled row.
                    comm.CommandText = "UPDATE 請求書 SET 件数 ='1' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.ExecuteNonQuery()
                    comm.CommandText = "UPDATE 請求書 SET 単位数・点数 ='" & Val(dt1(0)("単位数合計保険分").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.ExecuteNonQuery()
                    ' j, k and l take the insurance claim, the fund 1 claim and the user share,
                    ' each 0 when empty because Val("") is 0; 費用合計 is their sum, e.g. 72,000 +
                    ' 9,050 + 0 = 81,050, and 保険請求額 repeats j.
                    If IsDBNull(dt1(0)("請求額保険分").ToString) Then
                        j = 0
                    Else
                        j = Val(dt1(0)("請求額保険分").ToString)
                    End If
                    If Not IsDBNull(dt1(0)("請求額公費1分").ToString) Then
                        k = Val(dt1(0)("請求額公費1分").ToString)
                    Else
                        k = 0
                    End If
                    If IsDBNull(dt1(0)("利用者負担額保険分").ToString) Then
                        l = 0
                    Else
                        l = Val(dt1(0)("利用者負担額保険分").ToString)
                    End If
                    comm.CommandText = "UPDATE 請求書 SET 費用合計 ='" & Int(j + k + l) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.ExecuteNonQuery()
                    comm.CommandText = "UPDATE 請求書 SET 保険請求額 ='" & j & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.ExecuteNonQuery() '保険請求額と同じ
                    If Not IsDBNull(dt1(0)("公費1負担者番号").ToString) Then
                        comm.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & k & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                    Else
                        comm.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        comm.ExecuteNonQuery()
                    End If
                    comm.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & l & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    comm.ExecuteNonQuery()

                Catch ex As Exception
                    ' A failure reports the message and skips the remaining 請求書 updates, while
                    ' those already run stay written.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Finally
                    If oledbcnn2 IsNot Nothing Then
                        oledbcnn2.Dispose()
                    End If
                End Try
            End If
        End If
    End Sub

End Module
