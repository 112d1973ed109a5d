''' <summary>
''' Builds one monthly benefit statement row (様式第四) for short-stay care, whose service codes begin
''' with 25, and then one matching invoice row (請求書) for the month. 保存 reads the 提供サービス_実績フォロー and
''' 利用者登録 forms and fills a set of scratch DataTables from the Access database with the same
''' connection. From these it works out the unit totals, the unit price for the provider's area
''' grade, and the insurance, public-expense and user amounts. It then adds the row through the
''' forms' typed dataset and table adapters. Nothing is written when a statement already exists for
''' the 整理番号. The invoice step runs only after the statement has been saved and read back.
''' </summary>
Module 様式第四の二保存
    ''' <summary>
    ''' Takes no arguments. The 整理番号, 氏名 and 実施年月 that key every query come from 提供サービス_実績フォロー,
    ''' while the client, provider and public-expense fields of the new row come from 利用者登録, so both
    ''' forms need to show the same client before the call.
    ''' </summary>
    Public Sub 保存()
        Dim cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As OleDb.OleDbDataAdapter
        Dim da2 As OleDb.OleDbDataAdapter
        Dim da3 As OleDb.OleDbDataAdapter
        Dim da4 As OleDb.OleDbDataAdapter
        Dim da5 As OleDb.OleDbDataAdapter
        Dim da6 As OleDb.OleDbDataAdapter
        Dim da10 As OleDb.OleDbDataAdapter
        Dim da11 As OleDb.OleDbDataAdapter
        Dim da12 As OleDb.OleDbDataAdapter
        Dim da13 As OleDb.OleDbDataAdapter

        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable
        Dim dt4 As DataTable
        Dim dt5 As DataTable
        Dim dt6 As DataTable
        Dim dt10 As DataTable
        Dim dt11 As DataTable
        Dim dt12 As DataTable
        Dim dt13 As DataTable

        Dim m6 As 介護給付費請求業務_H27FYTrialDataSet.様式第四Row
        Dim i As Integer
        Dim k As Integer
        Dim tシステム利用料 As Integer
        Dim tサービス単位数 As Integer
        Dim t限度額対象単位数 As Integer
        Dim t限度額適用単位数 As Integer
        Dim t計画単位数 As Integer
        Dim t保険請求額 As Integer
        Dim t公費請求額 As Integer
        Dim c給付率 As Integer
        Dim j As Integer
        Dim m As Integer
        Dim m2 As Integer
        Dim m3 As Integer
        Dim m5 As Integer

        ' VB Like with "25*" matches any code whose text starts with 25. For any other code the
        ' procedure returns without a query or a write.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then



            ' Val turns the 整理番号 text into a number before it is joined into the SQL, so blank or
            ' non-numeric text queries 整理番号 0. An existing row here decides at the If below
            ' whether anything is built.
            da = New OleDb.OleDbDataAdapter("SELECT * " & _
                    "FROM 様式第四 " & _
                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn2)
            dt = New DataTable
            da.Fill(dt)

            ' dt2 holds the 共通項目 row matched by name. Only its first row's 保険給付率 is read later, so
            ' with no match the indexing throws into the catch.
            da2 = New OleDb.OleDbDataAdapter("SELECT 共通項目.* " & _
                   "FROM 共通項目 " & _
                   "WHERE ([共通項目].氏名=?)", cn2)
            da2.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            dt2 = New DataTable
            da2.Fill(dt2)

            ' dt3 holds the public-expense rows for this name, month and number. Its row count
            ' alone switches every public-expense step below on or off, and its first row supplies
            ' the 公費負担者番号 prefix and the user charge.
            da3 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* " & _
                "FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  " & _
                "Where (共通項目.氏名) = ?" & _
                " And (公費給付.実施年月)=? AND Val(共通項目.整理番号)=?" & _
                " ORDER BY 共通項目.氏名;", cn2)
            da3.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            da3.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            dt3 = New DataTable
            da3.Fill(dt3)

            ' dt4 holds the master care records for the client's short-stay codes. Almost every
            ' descriptive field of the statement is copied from its first row.
            da4 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* " & _
                "FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '25%'))" & _
                "ORDER BY 介護記録マスタ.サービスコード;", cn2)
            da4.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            dt4 = New DataTable
            da4.Fill(dt4)

            ' dt5 holds the detail care records with the same filter. Its rows are the source of
            ' the 実績計 and 合成単位数 products summed below.
            da5 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* " & _
                "FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '25%'))" & _
                "ORDER BY 介護記録サブ.サービスコード;", cn2)
            da5.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            dt5 = New DataTable
            da5.Fill(dt5)

            ' Groups the detail rows by code and number and sums 実績計×合成単位数 per group. Only the
            ' first group's sum is read, at the 限度額管理対象単位数 step.
            da6 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " & _
                "FROM(介護記録サブ) " & _
                "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " & _
                "HAVING (((介護記録サブ.サービスコード) Like '25*') AND ((Val(介護記録サブ.整理番号))=?));", cn2)
            da6.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            dt6 = New DataTable
            da6.Fill(dt6)

            ' Same grouping, but it sums 実績計×単位数 for codes ending in 9000. These units are
            ' subtracted from the limit-managed units.
            da10 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード " & _
                "FROM (介護記録サブ) " & _
                "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " & _
                "HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", cn2)
            da10.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            dt10 = New DataTable
            da10.Fill(dt10)

            ' dt11 holds the area-class table for service kind 25. Its first row has one column
            ' per grade, from 1級地 to その他, and each column gives a unit price.
            da11 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=25));", cn2)
            dt11 = New DataTable
            da11.Fill(dt11)

            ' dt12 holds the provider row for the month and number. Its 級地区分 text picks which dt11
            ' column becomes the unit price.
            da12 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn2)
            da12.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            dt12 = New DataTable
            da12.Fill(dt12)

            ' dt13 holds invoices already filed for this month and number. The parameter takes
            ' characters 2–3 and the last two characters of the month text; for "H27/04" that is
            ' "27/04".
            da13 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 " & _
                                              "WHERE サービス提供年月=? " & _
                                              "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn2)
            da13.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            dt13 = New DataTable
            da13.Fill(dt13)

            ' Every step, including the invoice, sits inside this branch. A second call for a
            ' number that already has a statement does nothing.
            If dt.Rows.Count = 0 Then

                With 利用者登録

                    ' The new row belongs to 利用者登録's dataset, so it is added and saved there and
                    ' never touches the forms' other tables.
                    m6 = .介護給付費請求業務_H27FYTrialDataSet.様式第四.New様式第四Row

                    ' Any failure in this block shows the message and leaves the procedure before
                    ' the row is added. Failures include a missing first row in dt2, dt4, dt6,
                    ' dt11 or dt12, and text that CInt or CDbl cannot convert. No statement or
                    ' invoice is then written.
                    Try

                        ' CInt throws on blank or non-numeric text, which ends in the catch before
                        ' any field is stored.
                        m6.整理番号 = CInt(.txt整理番号.Text)

                        ' A blank public-expense number is stored as 0 instead of being left
                        ' empty.
                        m6.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        m6.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        m6.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        m6.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        m6.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        m6.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        m6.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        m6.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        m6.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        m6.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        m6.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)

                        m6.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        m6.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        m6.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        m6.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        m6.保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)

                        m6.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        m6.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        m6.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        m6.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        m6.居宅サービス計画 = IIf(.opt居宅介護支援事業所作成.Checked = True, "", "居宅介護支援事業者作成").ToString
                        m6.居宅サービス計画 = IIf(.opt自己作成.Checked = True, "", "被保険者自己作成").ToString
                        m6.居宅サービス計画事業所番号 = IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)
                        m6.居宅サービス計画事業所名称 = IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)
                        m6.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        m6.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        ' Reading dt4(0) here throws when the client has no master record for a 25
                        ' code, which sends the whole save to the catch.
                        m6.短期入所実日数 = IIf(IsDBNull(dt4(0).Item("予定計").ToString) = True, "", dt4(0).Item("予定計").ToString)

                        ' 保険給付率 is held as a percentage and stored as it is (90 stays 90, 1
                        ' becomes 100); the 公費 rates are fractions stored as percentages.
                        If CDbl(dt2(0).Item("保険給付率").ToString) = 1 Then
                            m6.保険給付率 = 100
                        Else
                            m6.保険給付率 = Val(IIf(IsDBNull(dt2(0).Item("保険給付率").ToString) = True, 0, dt2(0).Item("保険給付率").ToString))
                        End If

                        ' A public-expense rate is set only when dt3 has rows and that scheme's
                        ' recipient number is filled in. Its rate box must then hold a number,
                        ' because CDbl runs before the blank check in the Else branch; for example
                        ' 0.5 becomes 50.
                        If dt3.Rows.Count <> 0 Then
                            If .txt公費1受給者番号.Text <> "" Then
                                If CDbl(.txt公費1給付率.Text) = 1 Then
                                    m6.公費1給付率 = 100
                                Else
                                    m6.公費1給付率 = Val(IIf(.txt公費1給付率.Text = "", 0, .txt公費1給付率.Text)) * 100
                                End If
                            End If
                            If .txt公費2受給者番号.Text <> "" Then
                                If CDbl(.txt公費2給付率.Text) = 1 Then
                                    m6.公費2給付率 = 100
                                Else
                                    m6.公費2給付率 = Val(IIf(.txt公費2給付率.Text = "", 0, .txt公費2給付率.Text)) * 100
                                End If
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                If CDbl(.txt公費3給付率.Text) = 1 Then
                                    m6.公費3給付率 = 100
                                Else
                                    m6.公費3給付率 = Val(IIf(.txt公費3給付率.Text = "", 0, .txt公費3給付率.Text)) * 100
                                End If
                            End If

                        End If

                        ' The total takes 実績計×合成単位数 from dt5's first row and adds it once for each
                        ' dt5 row. With three rows and a first row of 5 and 800, the total is
                        ' 12000. Val turns blank fields into 0.
                        i = 0
                        For k = 1 To dt5.Rows.Count
                            i = i + (Val(IIf(IsDBNull(dt5(0).Item("実績計").ToString) = True, 0, dt5(0).Item("実績計").ToString)) * Val(IIf(IsDBNull(dt5(0).Item("合成単位数").ToString) = True, 0, dt5(0).Item("合成単位数").ToString)))
                        Next
                        m6.サービス単位数合計 = i

                        ' Same product, scaled by the percentage in 公費日数の割合1. With 5, 800 and 50,
                        ' each pass adds 2000. With the box blank, nothing is added and the total
                        ' is 0.
                        i = 0
                        For k = 1 To dt5.Rows.Count
                            If 利用者登録.txt公費日数の割合1.Text <> "" Then
                                i = i + (Val(IIf(IsDBNull(dt5(0).Item("実績計").ToString) = True, 0, dt5(0).Item("実績計").ToString)) * Val(IIf(IsDBNull(dt5(0).Item("合成単位数").ToString) = True, 0, dt5(0).Item("合成単位数").ToString)) * Val(IIf(利用者登録.txt公費日数の割合1.Text = "", 0, 利用者登録.txt公費日数の割合1.Text)) / 100)
                            End If
                        Next
                        m6.公費対象単位数合計 = i

                        m6.短期入所実日数 = IIf(IsDBNull(dt4(0).Item("予定計").ToString) = True, "", dt4(0).Item("予定計").ToString)


                        ' A statement is always one page of one, so 枚中 and 枚目 are both 1.
                        m6.枚中 = 1

                        m6.枚目 = 1

                        ' The emergency-treatment fields are copied from the master record. The
                        ' unit count and days are taken from dt5's first row only when its code
                        ' reads as 229000.
                        If dt4.Rows.Count <> 0 Then
                            m6.緊急時傷病名1 = IIf(IsDBNull(dt4(0).Item("緊急時傷病名1").ToString()), "", dt4(0).Item("緊急時傷病名1").ToString())
                            m6.緊急時傷病名2 = IIf(IsDBNull(dt4(0).Item("緊急時傷病名2").ToString()), "", dt4(0).Item("緊急時傷病名2").ToString())
                            m6.緊急時傷病名3 = IIf(IsDBNull(dt4(0).Item("緊急時傷病名3").ToString()), "", dt4(0).Item("緊急時傷病名3").ToString())
                            m6.緊急治療開始年月日1 = IIf(IsDBNull(dt4(0).Item("緊急時治療開始月日1").ToString()), "", dt4(0).Item("緊急時治療開始月日1").ToString())

                            If Not IsDBNull(dt4(0).Item("緊急時治療開始月日2").ToString()) Then
                                m6.緊急治療開始年月日2 = dt4(0).Item("緊急時治療開始月日2").ToString()
                            End If
                            If Not IsDBNull(dt4(0).Item("緊急時治療開始月日3").ToString()) Then
                                m6.緊急治療開始年月日3 = dt4(0).Item("緊急時治療開始月日3").ToString()
                            End If
                            For j = 1 To dt5.Rows.Count
                                If CDbl(dt5(0).Item("サービスコード").ToString()) = 229000 Then
                                    m6.緊急時治療管理単位数計 = Val(dt5(0).Item("実績計").ToString()) * Val(dt5(0).Item("合成単位数").ToString())
                                    m6.緊急時治療管理単位数 = Val(dt5(0).Item("合成単位数").ToString())
                                    m6.緊急時治療管理日 = Val(dt5(0).Item("実績計").ToString())
                                End If
                            Next

                        End If
                        ' The five treatment values are copied one by one and also added into 合計,
                        ' for example 10+20+0+0+5 = 35. Because the values go through Val, blank
                        ' text counts as 0.
                        m6.リハビリテーション = Val(dt4(0).Item("リハビリテーション").ToString)
                        m6.処置 = IIf(IsDBNull(dt4(0).Item("処置").ToString) = True, "", Val(dt4(0).Item("処置").ToString))
                        m6.手術 = IIf(IsDBNull(dt4(0).Item("手術").ToString) = True, "", Val(dt4(0).Item("手術").ToString))
                        m6.麻酔 = IIf(IsDBNull(dt4(0).Item("麻酔").ToString) = True, "", Val(dt4(0).Item("麻酔").ToString))
                        m6.放射線治療 = IIf(IsDBNull(dt4(0).Item("放射線治療").ToString) = True, "", Val(dt4(0).Item("放射線治療").ToString))
                        m6.合計 = IIf(IsDBNull(dt4(0).Item("リハビリテーション").ToString) = True, 0, Val(dt4(0).Item("リハビリテーション").ToString)) + _
                                IIf(IsDBNull(dt4(0).Item("処置").ToString) = True, 0, Val(dt4(0).Item("処置").ToString)) + _
                                IIf(IsDBNull(dt4(0).Item("手術").ToString) = True, 0, Val(dt4(0).Item("手術").ToString)) + _
                                IIf(IsDBNull(dt4(0).Item("麻酔").ToString) = True, 0, Val(dt4(0).Item("麻酔").ToString)) + _
                                IIf(IsDBNull(dt4(0).Item("放射線治療").ToString) = True, 0, Val(dt4(0).Item("放射線治療").ToString))
                        ' Day counts go through Val, so they are stored as numbers, while the
                        ' clinic names are kept as text.
                        m6.往診日数 = IIf(IsDBNull(dt4(0).Item("往診日数").ToString) = True, "", Val(dt4(0).Item("往診日数").ToString()))
                        m6.往診医療機関名 = IIf(IsDBNull(dt4(0).Item("医療機関名往診").ToString) = True, "", dt4(0).Item("医療機関名往診").ToString())
                        m6.通院日数 = IIf(IsDBNull(dt4(0).Item("通院日数").ToString) = True, "", Val(dt4(0).Item("通院日数").ToString()))
                        m6.通院医療機関名 = IIf(IsDBNull(dt4(0).Item("医療機関名通院").ToString) = True, "", dt4(0).Item("医療機関名通院").ToString())
                        m6.摘要 = IIf(IsDBNull(dt4(0).Item("摘要").ToString) = True, "", dt4(0).Item("摘要").ToString())

                        ' 計画単位数 is built by the same product sum as サービス単位数合計, so for the same dt5
                        ' rows the two hold equal values.
                        i = 0
                        For j = 1 To dt5.Rows.Count
                            i = i + (IIf(IsDBNull(dt5(0).Item("実績計").ToString) = True, 0, Val(dt5(0).Item("実績計").ToString)) * IIf(IsDBNull(dt5(0).Item("合成単位数").ToString) = True, 0, Val(dt5(0).Item("合成単位数").ToString)))
                        Next
                        m6.計画単位数 = i


                        ' Limit-managed units are the summed units from dt6's first row minus the
                        ' 9000-code units from dt10's first row; with no 9000 code dt10 has no row
                        ' and those units are 0. dt6 must return a row, or indexing throws into the catch.
                        Dim 限度額管理対象外 As String = If(dt10.Rows.Count = 0, "", dt10(0).Item("限度額管理対象外単位数").ToString)
                        m6.限度額管理対象単位数 = Val(dt6(0).Item("サービス単位数").ToString) - Val(限度額管理対象外)

                        If Not IsDBNull(限度額管理対象外) Then
                            m6.限度額管理対象外単位数 = Val(限度額管理対象外)
                        End If


                        ' The t variables are reused scratch slots, and their names do not match
                        ' what they hold here. At this point they carry the planned units, the
                        ' limit-managed units and the units outside the limit.
                        t計画単位数 = Val(m6.計画単位数)
                        t限度額対象単位数 = Val(m6.限度額管理対象単位数)
                        If Not IsDBNull(m6.限度額管理対象外単位数) Then
                            t限度額適用単位数 = Val(m6.限度額管理対象外単位数)
                        Else
                            t限度額適用単位数 = 0
                        End If

                        ' The insured benefit units are the smaller of the planned and
                        ' limit-managed units. With 12000 planned and 10000 managed, 10000 is
                        ' used.
                        If t計画単位数 <= t限度額対象単位数 Then
                            m6.給付単位数保険分 = t計画単位数
                        End If
                        If t計画単位数 > t限度額対象単位数 Then
                            m6.給付単位数保険分 = t限度額対象単位数
                        End If

                        ' The unit price comes from dt11's first row, in the column named by the
                        ' provider's grade. Format "##.#0" gives two decimals, so 10.9 becomes
                        ' "10.90". A grade outside these eight labels leaves 単位数単価 unset.
                        If dt12(0).Item("級地区分").ToString = "1級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("1級地"), "##.#0").ToString

                        ElseIf dt12(0).Item("級地区分").ToString = "2級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("2級地"), "##.#0").ToString

                        ElseIf dt12(0).Item("級地区分").ToString = "3級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("3級地"), "##.#0").ToString


                        ElseIf dt12(0).Item("級地区分").ToString = "4級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("4級地"), "##.#0").ToString


                        ElseIf dt12(0).Item("級地区分").ToString = "5級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("5級地"), "##.#0").ToString


                        ElseIf dt12(0).Item("級地区分").ToString = "6級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("6級地"), "##.#0").ToString


                        ElseIf dt12(0).Item("級地区分").ToString = "7級地" Then
                            m6.単位数単価 = Format(dt11(0).Item("7級地"), "##.#0").ToString


                        ElseIf dt12(0).Item("級地区分").ToString = "その他" Then
                            m6.単位数単価 = Format(dt11(0).Item("その他"), "##.#0").ToString

                        End If

                        ' m and m2 are Integers, so assigning Val's Double to them rounds to a
                        ' whole number.
                        m = Val(m6.給付単位数保険分)
                        m2 = Val(m6.単位数単価)
                        m3 = m6.保険給付率

                        ' There are two ways to compute the insurance claim, and the larger is
                        ' kept. t multiplies units × price × rate / 100 and rounds on assignment.
                        ' m5 truncates the yen amount before the rate and truncates again. For
                        ' 1234 units at 10.72 and 90%, t is 11905.632, rounded to 11906, and m5 is
                        ' Int(13228)×90/100 = 11905.2, truncated to 11905, so 11906 is stored.
                        t保険請求額 = (m * IIf(IsDBNull(Val(m6.単位数単価)) = True, 0, Val(m6.単位数単価)) * IIf(IsDBNull(Val(m6.保険給付率)) = True, 0, Val(m6.保険給付率))) / 100

                        m5 = Int(Int(m * IIf(IsDBNull(Val(m6.単位数単価)) = True, 0, Val(m6.単位数単価))) * IIf(IsDBNull(m6.保険給付率) = True, 0, Val(m6.保険給付率)) / 100)

                        If t保険請求額 >= m5 Then
                            m6.保険請求額保険分 = t保険請求額
                        Else
                            m6.保険請求額保険分 = m5
                        End If


                        ' For a payer number starting with 12, the user's public-expense charge is
                        ' the 短期入所療養介護本人負担額 from the first public-expense row.
                        If dt3.Rows.Count <> 0 Then
                            If dt3(0).Item("認定証公費負担者番号").ToString Like "12*" Then
                                m6.利用者負担額公費分 = Val(dt3(0).Item("短期入所療養介護本人負担額").ToString)
                            End If
                        End If
                        '公費があれば！
                        If dt3.Rows.Count <> 0 Then
                            i = 0
                            For j = 1 To dt5.Rows.Count
                                i = i + (IIf(IsDBNull(dt5(0).Item("実績計").ToString) = True, 0, Val(dt5(0).Item("実績計").ToString)) * _
                                IIf(.txt公費日数の割合1.Text = "", 0, Val(.txt公費日数の割合1.Text = "")) * _
                                IIf(IsDBNull(dt5(0).Item("合成単位数").ToString) = True, 0, Val(dt5(0).Item("合成単位数").ToString)))
                            Next
                            m6.給付単位数公費分 = i

                            ' The three public-expense blocks run in order, and each overwrites
                            ' 利用者負担額公費分 and 保険請求額公費分. The last filled 負担者番号 box among 公費1–3
                            ' therefore decides the stored values.
                            t計画単位数 = Val(m6.給付単位数公費分)
                            tサービス単位数 = Val(m6.単位数単価)
                            t限度額対象単位数 = Int((t計画単位数 * Val(m6.単位数単価)))
                            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                                c給付率 = Val(m6.公費1給付率)
                                t限度額適用単位数 = Int((t限度額対象単位数 * c給付率))
                                m6.利用者負担額公費分 = Val(dt3(0).Item("短期入所療養介護本人負担額").ToString)
                                tシステム利用料 = Val(m6.利用者負担額公費分)
                                t保険請求額 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費1給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                                m6.保険請求額公費分 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費1給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                            End If

                            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                                c給付率 = Val(m6.公費2給付率)
                                t限度額適用単位数 = Int((t限度額対象単位数 * c給付率))
                                m6.利用者負担額公費分 = Val(dt3(0).Item("短期入所療養介護本人負担額").ToString)
                                tシステム利用料 = Val(m6.利用者負担額公費分)
                                t保険請求額 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費2給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                                m6.保険請求額公費分 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費2給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                            End If


                            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                                c給付率 = Val(m6.公費3給付率)
                                t限度額適用単位数 = Int((t限度額対象単位数 * c給付率))
                                m6.利用者負担額公費分 = Val(dt3(0).Item("短期入所療養介護本人負担額").ToString)
                                tシステム利用料 = Val(m6.利用者負担額公費分)
                                t保険請求額 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費3給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                                m6.保険請求額公費分 = Int(Int((t計画単位数 * Val(m6.単位数単価))) * (Val(m6.公費3給付率) - ((Val(m6.保険給付率)) / 100))) - Val(m6.利用者負担額公費分)
                            End If

                        End If



                        ' The user's insurance share is the whole-yen cost Int(units×price), minus
                        ' the truncated insurance amount, minus the public-expense claim, minus
                        ' the public-expense user charge. For 1000 units at 10.9 and 90% with no
                        ' public expense: 10900 − 9810 − 0 − 0 = 1090.
                        tサービス単位数 = Val(m6.給付単位数保険分)
                        t計画単位数 = Val(m6.単位数単価)
                        t限度額対象単位数 = Int(Int((tサービス単位数 * Val(m6.単位数単価))) * Val(m6.保険給付率) / 100)

                        ' The row indexer is used because reading an unset typed column through
                        ' its property throws on DBNull. Unset public-expense amounts therefore
                        ' count as 0 instead of failing.
                        If Not IsDBNull(m6("保険請求額公費分")) Then
                            t保険請求額 = Val(m6.保険請求額公費分)
                        Else
                            t保険請求額 = 0
                        End If

                        If Not IsDBNull(m6("利用者負担額公費分")) Then
                            t限度額適用単位数 = Val(m6.利用者負担額公費分)
                        Else
                            t限度額適用単位数 = 0
                        End If

                        t保険請求額 = Int(tサービス単位数 * Val(m6.単位数単価)) - t限度額対象単位数 - t保険請求額 - t限度額適用単位数
                        m6.利用者負担額保険分 = t保険請求額

                        m6.サービス内容1 = IIf(IsDBNull(dt4(0).Item("サービス内容1").ToString) = True, "", dt4(0).Item("サービス内容1").ToString)
                        m6.サービス内容2 = IIf(IsDBNull(dt4(0).Item("サービス内容2").ToString) = True, "", dt4(0).Item("サービス内容2").ToString)
                        m6.サービス内容3 = IIf(IsDBNull(dt4(0).Item("サービス内容3").ToString) = True, "", dt4(0).Item("サービス内容3").ToString)
                        m6.サービス内容4 = IIf(IsDBNull(dt4(0).Item("サービス内容4").ToString) = True, "", dt4(0).Item("サービス内容4").ToString)

                        m6.サービスコード1 = IIf(IsDBNull(dt4(0).Item("サービスコード1").ToString) = True, "", dt4(0).Item("サービスコード1").ToString)
                        m6.サービスコード2 = IIf(IsDBNull(dt4(0).Item("サービスコード2").ToString) = True, "", dt4(0).Item("サービスコード2").ToString)
                        m6.サービスコード3 = IIf(IsDBNull(dt4(0).Item("サービスコード3").ToString) = True, "", dt4(0).Item("サービスコード3").ToString)
                        m6.サービスコード4 = IIf(IsDBNull(dt4(0).Item("サービスコード4").ToString) = True, "", dt4(0).Item("サービスコード4").ToString)

                        m6.費用単価1 = IIf(IsDBNull(dt4(0).Item("費用単価1").ToString) = True, "", Val(dt4(0).Item("費用単価1").ToString))
                        m6.費用単価2 = IIf(IsDBNull(dt4(0).Item("費用単価2").ToString) = True, "", Val(dt4(0).Item("費用単価2").ToString))
                        m6.費用単価3 = IIf(IsDBNull(dt4(0).Item("費用単価3").ToString) = True, "", Val(dt4(0).Item("費用単価3").ToString))
                        m6.費用単価4 = IIf(IsDBNull(dt4(0).Item("費用単価4").ToString) = True, "", Val(dt4(0).Item("費用単価4").ToString))

                        m6.負担限度額1 = IIf(IsDBNull(dt4(0).Item("負担限度額1").ToString) = True, "", Val(dt4(0).Item("負担限度額1").ToString))
                        m6.負担限度額2 = IIf(IsDBNull(dt4(0).Item("負担限度額2").ToString) = True, "", Val(dt4(0).Item("負担限度額2").ToString))
                        m6.負担限度額3 = IIf(IsDBNull(dt4(0).Item("負担限度額3").ToString) = True, "", Val(dt4(0).Item("負担限度額3").ToString))
                        m6.負担限度額4 = IIf(IsDBNull(dt4(0).Item("負担限度額4").ToString) = True, "", Val(dt4(0).Item("負担限度額4").ToString))


                        m6.日数1 = IIf(IsDBNull(dt4(0).Item("日数1").ToString) = True, "", Val(dt4(0).Item("日数1").ToString))
                        m6.日数2 = IIf(IsDBNull(dt4(0).Item("日数2").ToString) = True, "", Val(dt4(0).Item("日数2").ToString))
                        m6.日数3 = IIf(IsDBNull(dt4(0).Item("日数3").ToString) = True, "", Val(dt4(0).Item("日数3").ToString))
                        m6.日数4 = IIf(IsDBNull(dt4(0).Item("日数4").ToString) = True, "", Val(dt4(0).Item("日数4").ToString))

                        m6.費用額1 = IIf(IsDBNull(dt4(0).Item("費用額1").ToString) = True, "", Val(dt4(0).Item("費用額1").ToString))
                        m6.費用額2 = IIf(IsDBNull(dt4(0).Item("費用額2").ToString) = True, "", Val(dt4(0).Item("費用額2").ToString))
                        m6.費用額3 = IIf(IsDBNull(dt4(0).Item("費用額3").ToString) = True, "", Val(dt4(0).Item("費用額3").ToString))
                        m6.費用額4 = IIf(IsDBNull(dt4(0).Item("費用額4").ToString) = True, "", Val(dt4(0).Item("費用額4").ToString))

                        m6.保険分1 = IIf(IsDBNull(dt4(0).Item("保険分1").ToString) = True, "", Val(dt4(0).Item("保険分1").ToString))
                        m6.保険分2 = IIf(IsDBNull(dt4(0).Item("保険分2").ToString) = True, "", Val(dt4(0).Item("保険分2").ToString))
                        m6.保険分3 = IIf(IsDBNull(dt4(0).Item("保険分3").ToString) = True, "", Val(dt4(0).Item("保険分3").ToString))
                        m6.保険分4 = IIf(IsDBNull(dt4(0).Item("保険分4").ToString) = True, "", Val(dt4(0).Item("保険分4").ToString))

                        ' Each public-expense slot whose recipient number is filled gets the same
                        ' day counts and amounts from the master record. With two schemes filled,
                        ' slots 1x and 2x hold identical values.
                        If .txt公費1受給者番号.Text <> "" Then
                            m6.公費日数11 = IIf(IsDBNull(dt4(0).Item("公費日数1").ToString) = True, "", Val(dt4(0).Item("公費日数1").ToString))
                            m6.公費日数12 = IIf(IsDBNull(dt4(0).Item("公費日数2").ToString) = True, "", Val(dt4(0).Item("公費日数2").ToString))
                            m6.公費日数13 = IIf(IsDBNull(dt4(0).Item("公費日数3").ToString) = True, "", Val(dt4(0).Item("公費日数3").ToString))
                            m6.公費日数14 = IIf(IsDBNull(dt4(0).Item("公費日数4").ToString) = True, "", Val(dt4(0).Item("公費日数4").ToString))

                            m6.公費分11 = IIf(IsDBNull(dt4(0).Item("公費分1").ToString) = True, "", Val(dt4(0).Item("公費分1").ToString))
                            m6.公費分12 = IIf(IsDBNull(dt4(0).Item("公費分2").ToString) = True, "", Val(dt4(0).Item("公費分2").ToString))
                            m6.公費分13 = IIf(IsDBNull(dt4(0).Item("公費分3").ToString) = True, "", Val(dt4(0).Item("公費分3").ToString))
                            m6.公費分14 = IIf(IsDBNull(dt4(0).Item("公費分4").ToString) = True, "", Val(dt4(0).Item("公費分4").ToString))

                        End If
                        If .txt公費2受給者番号.Text <> "" Then
                            m6.公費日数21 = IIf(IsDBNull(dt4(0).Item("公費日数1").ToString) = True, "", Val(dt4(0).Item("公費日数1").ToString))
                            m6.公費日数22 = IIf(IsDBNull(dt4(0).Item("公費日数2").ToString) = True, "", Val(dt4(0).Item("公費日数2").ToString))
                            m6.公費日数23 = IIf(IsDBNull(dt4(0).Item("公費日数3").ToString) = True, "", Val(dt4(0).Item("公費日数3").ToString))
                            m6.公費日数24 = IIf(IsDBNull(dt4(0).Item("公費日数4").ToString) = True, "", Val(dt4(0).Item("公費日数4").ToString))

                            m6.公費分21 = IIf(IsDBNull(dt4(0).Item("公費分1").ToString) = True, "", Val(dt4(0).Item("公費分1").ToString))
                            m6.公費分22 = IIf(IsDBNull(dt4(0).Item("公費分2").ToString) = True, "", Val(dt4(0).Item("公費分2").ToString))
                            m6.公費分23 = IIf(IsDBNull(dt4(0).Item("公費分3").ToString) = True, "", Val(dt4(0).Item("公費分3").ToString))
                            m6.公費分24 = IIf(IsDBNull(dt4(0).Item("公費分4").ToString) = True, "", Val(dt4(0).Item("公費分4").ToString))
                        End If
                        If .txt公費3受給者番号.Text <> "" Then
                            m6.公費日数31 = IIf(IsDBNull(dt4(0).Item("公費日数1").ToString) = True, "", Val(dt4(0).Item("公費日数1").ToString))
                            m6.公費日数32 = IIf(IsDBNull(dt4(0).Item("公費日数2").ToString) = True, "", Val(dt4(0).Item("公費日数2").ToString))
                            m6.公費日数33 = IIf(IsDBNull(dt4(0).Item("公費日数3").ToString) = True, "", Val(dt4(0).Item("公費日数3").ToString))
                            m6.公費日数34 = IIf(IsDBNull(dt4(0).Item("公費日数4").ToString) = True, "", Val(dt4(0).Item("公費日数4").ToString))

                            m6.公費分31 = IIf(IsDBNull(dt4(0).Item("公費分1").ToString) = True, "", Val(dt4(0).Item("公費分1").ToString))
                            m6.公費分32 = IIf(IsDBNull(dt4(0).Item("公費分2").ToString) = True, "", Val(dt4(0).Item("公費分2").ToString))
                            m6.公費分33 = IIf(IsDBNull(dt4(0).Item("公費分3").ToString) = True, "", Val(dt4(0).Item("公費分3").ToString))
                            m6.公費分34 = IIf(IsDBNull(dt4(0).Item("公費分4").ToString) = True, "", Val(dt4(0).Item("公費分4").ToString))
                        End If


                        ' The per-line user charges and the totals below are copied from the
                        ' master record as stored there, not recomputed from the amounts worked
                        ' out above.
                        m6.利用者負担額1 = IIf(IsDBNull(dt4(0).Item("利用者負担額1").ToString) = True, "", Val(dt4(0).Item("利用者負担額1").ToString))
                        m6.利用者負担額2 = IIf(IsDBNull(dt4(0).Item("利用者負担額2").ToString) = True, "", Val(dt4(0).Item("利用者負担額2").ToString))
                        m6.利用者負担額3 = IIf(IsDBNull(dt4(0).Item("利用者負担額3").ToString) = True, "", Val(dt4(0).Item("利用者負担額3").ToString))
                        m6.利用者負担額4 = IIf(IsDBNull(dt4(0).Item("利用者負担額4").ToString) = True, "", Val(dt4(0).Item("利用者負担額4").ToString))


                        m6.費用額合計 = IIf(IsDBNull(dt4(0).Item("費用額合計").ToString) = True, "", Val(dt4(0).Item("費用額合計").ToString))
                        m6.公費分合計 = IIf(IsDBNull(dt4(0).Item("公費分合計").ToString) = True, "", Val(dt4(0).Item("公費分合計").ToString))
                        m6.利用者負担額合計 = IIf(IsDBNull(dt4(0).Item("利用者負担額合計").ToString) = True, "", Val(dt4(0).Item("利用者負担額合計").ToString))
                        m6.保険分請求額 = IIf(IsDBNull(dt4(0).Item("保険分請求額").ToString) = True, "", Val(dt4(0).Item("保険分請求額").ToString))
                        m6.公費分請求額 = IIf(IsDBNull(dt4(0).Item("公費分請求額").ToString) = True, "", Val(dt4(0).Item("公費分請求額").ToString))
                        m6.公費分本人負担月額 = IIf(IsDBNull(dt4(0).Item("公費分本人負担月額").ToString) = True, "", Val(dt4(0).Item("公費分本人負担月額").ToString))


                        ' Add attaches the row to the 様式第四 table in 利用者登録's dataset. The table
                        ' adapter on 提供サービス_実績フォロー then sends every pending change in that table
                        ' to the database.
                        .介護給付費請求業務_H27FYTrialDataSet.様式第四.Add様式第四Row(m6)

                        提供サービス_実績フォロー.様式第四TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第四)

                    Catch ex As Exception
                        ' The message box is titled with 利用者登録's caption. Exit Sub keeps the
                        ' invoice step from running when the statement was not saved.
                        MsgBox(ex.Message, , .Text)
                        Exit Sub
                    End Try
                End With

                ' dt13 was read before the statement was saved. An invoice already filed for this
                ' month and number is never added twice. dt is read again for the statement just saved.
                dt.Clear() : da.Fill(dt)
                ' The invoice is built only when dt13, read before the save, found no invoice for
                ' this month and number.
                If dt13.Rows.Count = 0 Then
                    With 提供サービス_実績フォロー

                        Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Dim m7 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row

                            'データ設定
                            m7 = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row

                            Try

                                ' The amounts come from dt, which was refilled after the save, so
                                ' the invoice reflects the statement as stored, not the scratch
                                ' variables.
                                m7.整理番号 = CInt(.txt整理番号.Text)
                                ' The file name joins the client name and the month text in one
                                ' label. For example, month text "H27/04" gives
                                ' "様式第四(<氏名>H27/04)".
                                m7.ファイル名 = "様式第四(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                                ' The date is stored as text in the current culture's short date
                                ' format.
                                m7.作成日付 = Date.Now.ToShortDateString()
                                ' The month key uses characters 2–3 and 5–6 of the month text, so
                                ' "H27/04" gives "27/04". That matches the key dt13 was queried
                                ' with.
                                m7.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                                ' 法別 is the number made of the first two characters of the payer
                                ' number, for example "12…" gives 12. A blank payer number gives
                                ' 0.
                                m7.法別 = CInt(IIf(IsDBNull(dt(0).Item("公費負担者番号").ToString), 0, Val(Left(dt(0).Item("公費負担者番号").ToString, 2))))
                                m7.件数 = 1 '住所合止利用件数（ 複数事業所を利用する方がいる場合、その件数） 
                                m7._単位数_点数 = IIf(IsDBNull(dt(0).Item("計画単位数").ToString), "", dt(0).Item("計画単位数").ToString)
                                t保険請求額 = Val(dt(0).Item("保険請求額保険分").ToString)
                                If Not IsDBNull(dt(0).Item("保険請求額公費分").ToString) Then
                                    t公費請求額 = Val(dt(0).Item("保険請求額公費分").ToString)
                                Else
                                    t公費請求額 = 0
                                End If
                                t限度額適用単位数 = Val(dt(0).Item("利用者負担額保険分").ToString) '被保険者が事業所に支払う額 

                                ' The total cost adds the insurance claim, the public-expense
                                ' claim and the user's share, for example 9810 + 0 + 1090 = 10900.
                                m7.費用合計 = Int(t保険請求額 + t公費請求額 + t限度額適用単位数)
                                m7.保険請求額 = t保険請求額
                                If Not IsDBNull(dt(0).Item("公費負担者番号").ToString) Then
                                    m7.公費請求額 = t公費請求額
                                Else
                                    m7.公費請求額 = 0
                                End If

                                m7.利用者負担額 = t限度額適用単位数

                                'データ更新
                                .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(m7)
                                ' Update sends the new invoice row through the adapter on
                                ' 提供サービス_実績フォロー.
                                .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)

                            Catch ex As Exception
                                ' A failure here only shows a message. The statement saved above
                                ' stays in the database, and since dt13 then holds no invoice,
                                ' later calls still skip the whole procedure because the statement
                                ' exists.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try

                        End Using

                    End With
                End If
            End If

        End If

    End Sub
End Module
