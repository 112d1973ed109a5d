' Saves a 様式第六 claim sheet and its 請求書 invoice row, but only when the service code on
' 提供サービス_実績フォロー starts with 37; the input values come from that form and from 利用者登録. 保存1 inserts a
' 様式第六 row when none exists for the 整理番号, then inserts a 請求書 row when none exists for that service
' month, copying amounts from the 様式第六 row. 保存2 rewrites an existing 様式第六 row field by field,
' works out unit totals, the unit price, the insurer, subsidy and copay amounts, and then rewrites
' the matching 請求書 rows. The amount columns that 保存1 copies into the invoice are the ones 保存2
' calculates, and 保存2 finds the invoice by the ファイル名 text that 保存1 builds. Both methods open the
' same Jet database file and pick records by Val of the 整理番号 text.
Imports System.Data.OleDb

Module 様式第六の二保存

    ''' <summary>
    ''' Creates the 様式第六 row and the 請求書 row when they do not exist yet. It returns early if the
    ''' sheet insert fails. It does nothing when the service code does not begin with 37.
    ''' </summary>
    Public Sub 保存1()

        ' This connection is never opened here; each Fill below opens and closes it by itself
        ' because it is closed when Fill is called.
        Dim Cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' VB Like with "37*" matches any text that starts with 37, so "371111" passes and "321111"
        ' skips the whole method.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "37*" Then

            ' 整理番号 is put into the SQL as a number through Val, which reads leading digits only:
            ' "12" gives 12, and an empty box gives 0, so the query then looks for 整理番号 = 0.
            Dim cmdSQL As New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
            Dim tb As New DataTable
            cmdSQL.Fill(tb)

            ' Finds 共通項目 rows by the resident's name; the single ? is bound to 氏名 on the next
            ' line.
            Dim cmdSQL02 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", Cn)
            cmdSQL02.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb02 As New DataTable
            cmdSQL02.Fill(tb02)

            ' OleDb parameters are positional, so the three AddWithValue calls below must stay in
            ' the order of the ? marks: name, then 実施年月, then 整理番号. The join keeps only subsidy
            ' rows whose 整理番号 is in 共通項目.
            Dim cmdSQL03 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & _
                                                 " Where (共通項目.氏名) = ? And (公費給付.実施年月)=?" & _
                                                 " AND Val(共通項目.整理番号)=? ORDER BY 共通項目.氏名;", Cn)
            cmdSQL03.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            cmdSQL03.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            cmdSQL03.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim tb03 As New DataTable
            cmdSQL03.Fill(tb03)

            ' Selects the resident's 介護記録マスタ rows whose service code starts with 37, chosen
            ' through the name and not through 整理番号, and ordered by service code.
            Dim cmdSQL04 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                                                 "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '37%'))" & _
                                                 "ORDER BY 介護記録マスタ.サービスコード;", Cn)
            cmdSQL04.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb04 As New DataTable
            cmdSQL04.Fill(tb04)

            ' Same selection as above on the 介護記録サブ detail table, joined through 共通項目 by 整理番号 and
            ' filtered by name.
            Dim cmdSQL05 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                                                 "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '37%'))" & _
                                                 "ORDER BY 介護記録サブ.サービスコード;", Cn)
            cmdSQL05.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb05 As New DataTable
            cmdSQL05.Fill(tb05)

            ' Per service code and 整理番号, sums 実績計 times 合成単位数. For example, rows (30, 800) and (2,
            ' 800) under one code give 25600. Val on the column lets a text 整理番号 compare with the
            ' bound number text.
            Dim cmdSQL08 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                 " FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                 " HAVING (((介護記録サブ.サービスコード) Like '37*') AND ((Val(介護記録サブ.整理番号))=?));", Cn)
            cmdSQL08.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim tb08 As New DataTable
            cmdSQL08.Fill(tb08)

            ' When 実績計 is null a row adds its 単位数 once; otherwise it adds 実績計 times 単位数. So 単位数 50
            ' with a null count adds 50, and with a count of 3 it adds 150.
            Dim cmdSQL09 As New OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                 " FROM(介護記録サブ) GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                 " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", Cn)
            cmdSQL09.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim tb09 As New DataTable
            cmdSQL09.Fill(tb09)

            ' Area-grade price rows for service kind 37; 保存2 reads the first row's column whose
            ' name equals the provider's 級地区分.
            Dim cmdSQL10 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=37));", Cn)
            Dim tb10 As New DataTable
            cmdSQL10.Fill(tb10)

            ' Provider row for the chosen month and 整理番号. Only 実施年月 is bound as a parameter; the
            ' number is concatenated in.
            Dim cmdSQL11 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=?" & _
                                                 " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
            cmdSQL11.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim tb11 As New DataTable
            cmdSQL11.Fill(tb11)

            ' Looks for an invoice already stored for this 整理番号 and service month; an empty result
            ' is what lets the insert further down run.
            Dim cmdSQL12 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=?" & _
                                                 " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
            ' The month key is characters 2–3 of the month text, a slash, then its last two
            ' characters. For a six-character text such as "H27/04" that gives "27/04", which
            ' matches the value written into サービス提供年月 below only when the text has six characters.
            cmdSQL12.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim tb12 As New DataTable
            cmdSQL12.Fill(tb12)

            ' Returns the last day of the picker's month by taking the first day of the next month
            ' and going back one day: February 2015 gives DateSerial(2015, 3, 1) − 1 = 2015-02-28.
            ' Month 12 rolls into January of the next year, so December gives the 31st. The same
            ' text is bound twice because each ? is its own parameter.
            Dim cmdSQL13 As New OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), " & _
                                                "Month(?) + 1, 1))", Cn)
            cmdSQL13.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.DateTimePicker1.Text)
            cmdSQL13.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Dim tb13 As New DataTable
            cmdSQL13.Fill(tb13)

            ' No sheet exists for this 整理番号, so a new row is built from the 利用者登録 form.
            If tb.Rows.Count = 0 Then

                With 利用者登録
                    ' The row comes from the typed dataset table on 利用者登録 and stays detached until
                    ' Add様式第六Row. Its fields are set first so the row is complete when it is
                    ' added.
                    Dim mR様式第六Row As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row = .介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row()
                    Try
                        mR様式第六Row.整理番号 = .txt整理番号.Text
                        ' An empty subsidy or insurer number is stored as 0 and empty text fields
                        ' as "". Text that cannot be converted to the column type throws, and the
                        ' Catch below reports it.
                        mR様式第六Row.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        mR様式第六Row.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        mR様式第六Row.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        mR様式第六Row.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        mR様式第六Row.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        mR様式第六Row.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        mR様式第六Row.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        mR様式第六Row.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        mR様式第六Row.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        mR様式第六Row.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        mR様式第六Row.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        mR様式第六Row.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        mR様式第六Row.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        mR様式第六Row.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        mR様式第六Row.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        mR様式第六Row.保険者番号 = IIf(.保険者番号.Text = "", 0, .保険者番号.Text)
                        mR様式第六Row.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        mR様式第六Row.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        mR様式第六Row.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        mR様式第六Row.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        ' The three plan-source options are checked in turn, so if more than one
                        ' is checked the last wins. If none is checked, 居宅サービス計画 is not assigned
                        ' at all.
                        If .opt居宅介護支援事業所作成.Checked = True Then
                            mR様式第六Row.居宅サービス計画 = "居宅介護支援事業者作成"
                        End If
                        If .opt自己作成.Checked = True Then
                            mR様式第六Row.居宅サービス計画 = "被保険者自己作成"
                        End If
                        If .opt介護予防支援事業所作成.Checked = True Then
                            mR様式第六Row.居宅サービス計画 = "介護予防支援事業所作成"
                        End If
                        mR様式第六Row.居宅サービス計画事業所番号 = IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)
                        mR様式第六Row.居宅サービス計画事業所名称 = IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)
                        mR様式第六Row.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        mR様式第六Row.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        ' 給付 is stored as the text "1" when 予防給付 is selected and "2" otherwise.
                        mR様式第六Row.給付 = IIf(.rdb予防給付.Checked = True, 1, 2).ToString
                        ' The row is added to 利用者登録's dataset but saved through the TableAdapter
                        ' on 提供サービス_実績フォロー. Both must point at the same dataset table for Update
                        ' to see the new row.
                        .介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(mR様式第六Row)
                        提供サービス_実績フォロー.様式第六TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                        ' tb was empty, so refilling it makes tb(0) the row just saved; the
                        ' invoice step below reads tb(0) and would fail on an empty table.
                        cmdSQL.Fill(tb)
                    Catch ex As Exception
                        ' The message uses 利用者登録's caption. The early exit skips the invoice step,
                        ' so no invoice is created for a sheet that was not saved.
                        MsgBox(ex.Message, , .Text)
                        Exit Sub '「保存」を中断する
                    End Try
                End With
            End If

            ' An invoice is inserted only when none was found for this 整理番号 and month, so running
            ' the save twice does not add a second invoice row.
            If tb12.Rows.Count = 0 Then
                With 提供サービス_実績フォロー

                    Using CN02 As OleDbConnection = New OleDbConnection _
                     ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        '請求書へデータを登録処理'

                        Dim mR請求書Row As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()

                        Try

                            ' The invoice row is filled from tb(0), so it needs a sheet row,
                            ' either found at the start or saved just above.
                            mR請求書Row.整理番号 = .txt整理番号.Text
                            ' This name is what 保存2 searches for to decide whether to update an
                            ' invoice, so both places must build it the same way from 氏名 and the
                            ' month text.
                            mR請求書Row.ファイル名 = "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                            ' The creation date is today's date as a short date string in the
                            ' current culture's format.
                            mR請求書Row.作成日付 = Date.Now.ToShortDateString
                            ' Characters 2–3 and 5–6 of the month text joined by a slash, e.g.
                            ' "H27/04" gives "27/04".
                            mR請求書Row.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                            ' 法別 is the first two characters of the subsidy-1 payer number, so
                            ' "12345678" gives "12"; an empty number gives "".
                            mR請求書Row.法別 = IIf(IsDBNull(tb(0).Item("公費1負担者番号").ToString) = True, 0, Left(tb(0).Item("公費1負担者番号").ToString, 2))
                            ' Each invoice row counts as one claim.
                            mR請求書Row.件数 = 1
                            ' Val of the text turns an empty or null 単位数合計保険分 into 0.
                            mR請求書Row._単位数_点数 = Val(IIf(IsDBNull(tb(0).Item("単位数合計保険分").ToString) = True, "", tb(0).Item("単位数合計保険分").ToString))

                            ' These three hold the insurer claim, the subsidy
                            ' claim and the copay read from the claim row. Val returns a Double,
                            ' and assigning it to Integer rounds half to even, so 2.5 becomes 2.
                            Dim 保険請求額 As Integer = Val(tb(0).Item("請求額保険分").ToString)
                            Dim 公費請求額 As Integer
                            Dim 利用者負担額 As Integer

                            ' The subsidy claim is read from 請求額公費1分 only; any amounts for subsidy
                            ' 2 or 3 do not enter the invoice.
                            If IsDBNull(tb(0).Item("請求額公費1分").ToString) = False Then
                                公費請求額 = Val(tb(0).Item("請求額公費1分").ToString)
                            Else
                                公費請求額 = 0
                            End If

                            利用者負担額 = Val(tb(0).Item("利用者負担額保険分").ToString)

                            ' 費用合計 is the sum of the three amounts: 9000 + 500 + 1000 gives 10500.
                            mR請求書Row.費用合計 = Int(保険請求額 + 公費請求額 + 利用者負担額)
                            mR請求書Row.保険請求額 = 保険請求額

                            ' The subsidy claim is copied whenever the test on the payer-number
                            ' text passes; the other branch writes 0.
                            If IsDBNull(tb(0).Item("公費1負担者番号").ToString) = False Then
                                mR請求書Row.公費請求額 = 公費請求額
                            Else
                                mR請求書Row.公費請求額 = 0
                            End If
                            mR請求書Row.利用者負担額 = 利用者負担額
                            ' The row goes into the form's dataset table, and the Update call
                            ' below then writes every pending change of that table to the
                            ' database.
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(mR請求書Row)

                            'テーブルの一覧をデータベースへ更新
                            .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)

                        Catch ex As Exception
                            ' Only the message is shown here, because nothing follows in the
                            ' method.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rewrites an existing 様式第六 row from the forms, works out its unit totals, price and amounts
    ''' step by step, and then rewrites the invoice rows that 保存1 created. It does nothing when the
    ''' service code does not begin with 37.
    ''' </summary>
    Public Sub 保存2()

        Dim Cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        If 提供サービス_実績フォロー.txtサービスコード.Text Like "37*" Then

            ' tb is refilled several times below with this same adapter, after Clear, so later
            ' steps read values that earlier UPDATEs wrote.
            Dim cmdSQL As New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
            Dim tb As New DataTable
            cmdSQL.Fill(tb)

            Dim cmdSQL02 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", Cn)
            cmdSQL02.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb02 As New DataTable
            cmdSQL02.Fill(tb02)

            ' Unlike 保存1, 整理番号 is concatenated into this query here, so only two parameters are
            ' bound: 氏名 and 実施年月.
            Dim cmdSQL03 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & _
                                                 " Where (共通項目.氏名) = ? And (公費給付.実施年月)=?" & _
                                                 " AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", Cn)
            cmdSQL03.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            cmdSQL03.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim tb03 As New DataTable
            cmdSQL03.Fill(tb03)

            ' Only the first row's 予定計 is read later, and it becomes 入所実日数.
            Dim cmdSQL04 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                                                 "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '37%'))" & _
                                                 "ORDER BY 介護記録マスタ.サービスコード;", Cn)
            cmdSQL04.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb04 As New DataTable
            cmdSQL04.Fill(tb04)

            ' These detail rows feed every unit-total loop below. They are chosen by name, so
            ' records under any 整理番号 with the same 氏名 are included.
            Dim cmdSQL05 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                                                 "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '37%'))" & _
                                                 "ORDER BY 介護記録サブ.サービスコード;", Cn)
            cmdSQL05.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            Dim tb05 As New DataTable
            cmdSQL05.Fill(tb05)

            Dim cmdSQL08 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                 " FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                 " HAVING (((介護記録サブ.サービスコード) Like '37*') AND ((Val(介護記録サブ.整理番号))=?));", Cn)
            cmdSQL08.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim tb08 As New DataTable
            cmdSQL08.Fill(tb08)

            Dim cmdSQL09 As New OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                 " FROM(介護記録サブ) GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                 " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", Cn)
            cmdSQL09.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim tb09 As New DataTable
            cmdSQL09.Fill(tb09)

            Dim cmdSQL10 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=37));", Cn)
            Dim tb10 As New DataTable
            cmdSQL10.Fill(tb10)

            Dim cmdSQL11 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=?" & _
                                                 " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
            cmdSQL11.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim tb11 As New DataTable
            cmdSQL11.Fill(tb11)

            ' The invoice is found by the file name that 保存1 writes, combining name and month
            ' text; if the name or month text changes, no invoice is found and the invoice update
            ' is skipped.
            Dim cmdSQL12 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE ファイル名=?", Cn)
            cmdSQL12.SelectCommand.Parameters.AddWithValue("?", "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
            Dim tb12 As New DataTable
            cmdSQL12.Fill(tb12)

            Dim cmdSQL13 As New OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), " & _
                                                "Month(?) + 1, 1))", Cn)
            cmdSQL13.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.DateTimePicker1.Text)
            cmdSQL13.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Dim tb13 As New DataTable
            cmdSQL13.Fill(tb13)

            ' 保存2 only changes an existing sheet; when none exists the sheet block is skipped, but
            ' the invoice update below can still run.
            If tb.Rows.Count <> 0 Then

                With 利用者登録

                    ' One opened connection and one command object carry all sheet updates; the
                    ' parameters are cleared after each bound statement so the next statement
                    ' starts empty.
                    Using Cn03 As OleDbConnection = New OleDbConnection _
                     ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        Try

                            Dim Command03 As OleDbCommand
                            Command03 = Cn03.CreateCommand
                            Cn03.Open()

                            ' Twenty-four ? marks, matched by position to the AddWithValue calls
                            ' below in the same column order; 給付 is concatenated as '1' or '2'.
                            ' Each ExecuteNonQuery runs outside any transaction, so updates
                            ' finished before a failure stay saved.
                            Command03.CommandText = "UPDATE 様式第六 SET 公費1負担者番号 =?, " & _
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
                                "給付 ='" & IIf(.rdb予防給付.Checked = True, 1, 2).ToString & "' " & _
                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' IIf yields either the Integer 0 or the box text, and AddWithValue
                            ' takes the parameter type from that value.
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.よみ.Text = "", "", .よみ.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.氏名.Text = "", "", .氏名.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "", "", .cbo性別.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", 0, .保険者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.郵便番号.Text = "", "", .郵便番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt入所日.Text = "", "", .txt入所日.Text))
                            Command03.Parameters.AddWithValue("?", IIf(.txt退所日.Text = "", "", .txt退所日.Text))
                            Command03.ExecuteNonQuery()
                            Command03.Parameters.Clear()

                            ' Each plan-source option writes its own UPDATE; when none is checked,
                            ' 居宅サービス計画 keeps its stored value.
                            If .opt居宅介護支援事業所作成.Checked = True Then
                                Command03.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='居宅介護支援事業者作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()
                            End If

                            If .opt自己作成.Checked = True Then
                                Command03.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='被保険者自己作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()
                            End If

                            If .opt介護予防支援事業所作成.Checked = True Then
                                Command03.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='介護予防支援事業所作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()
                            End If

                            ' tb was read before this method's first UPDATE, so this tests the
                            ' 退所年月日 that was stored before, not the one just written from txt退所日.
                            If tb(0).Item("退所年月日").ToString = "" Then
                                Dim 入所日数 As Integer

                                入所日数 = DateDiff("d", tb13.Rows(0).Item(0), DateSerial(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text), 1)) - Val(.txt外泊日数.Text)

                                Command03.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & 入所日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()

                            Else
                                If DateDiff("d", tb(0).Item("退所年月日").ToString, tb(0).Item("退所年月日").ToString) + 1 - Val(.txt外泊日数.Text) > 9 Then
                                    Command03.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & DateDiff("d", tb(0).Item("退所年月日").ToString, tb(0).Item("退所年月日").ToString) + 1 - Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Command03.ExecuteNonQuery()
                                End If
                            End If

                            ' Val turns an empty 外泊日数 box into 0.
                            Command03.CommandText = "UPDATE 様式第六 SET 外泊日数 ='" & Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()


                            ' The rate is held and stored as a percentage: 1 is written as 100,
                            ' otherwise 90 stays 90. This reads tb02.Rows(0), so the resident
                            ' needs at least one 共通項目 row.
                            If tb02.Rows(0).Item("保険給付率").ToString = 1 Then
                                Command03.CommandText = "UPDATE 様式第六 SET 保険給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()
                            Else
                                Command03.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & Val(tb02.Rows(0).Item("保険給付率").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.ExecuteNonQuery()
                            End If

                            ' The subsidy rates are written only when the name matched a 共通項目 row,
                            ' and each one only when its recipient number is filled in.
                            If tb02.Rows.Count <> 0 Then

                                If .txt公費1受給者番号.Text <> "" Then

                                    ' Comparing the text with 1 makes VB convert the text to a
                                    ' number, and text that cannot be converted throws into the
                                    ' Catch. A rate of 1 is stored as 100; any other value is
                                    ' multiplied by 100, so "0.95" becomes 95.
                                    If .txt公費1給付率.Text = 1 Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    Else
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    End If

                                End If

                                If .txt公費2受給者番号.Text <> "" Then

                                    If .txt公費2給付率.Text = 1 Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    Else
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & Val(.txt公費2給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    End If

                                End If

                                If .txt公費3受給者番号.Text <> "" Then

                                    If .txt公費3給付率.Text = 1 Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    Else
                                        Command03.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & Val(.txt公費3給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.ExecuteNonQuery()
                                    End If

                                End If

                            End If

                            ' The loops count from 1 and index Rows(ループ - 1), so they cover every
                            ' row of tb05 and do nothing when it is empty.
                            Dim ループ As Integer

                            Dim サービス単位数合計 As Integer = 0
                            ' Adds 実績計 times 合成単位数 for each detail row; Val turns blank values
                            ' into 0. Rows (30, 800) and (2, 50) give 24000 + 100 = 24100.
                            For ループ = 1 To tb05.Rows.Count
                                サービス単位数合計 = サービス単位数合計 + IIf(IsDBNull(tb05.Rows(ループ - 1).Item("実績計").ToString), 0, Val(tb05.Rows(ループ - 1).Item("実績計").ToString)) * IIf(IsDBNull(tb05.Rows(ループ - 1).Item("合成単位数").ToString), 0, Val(tb05.Rows(ループ - 1).Item("合成単位数").ToString))
                            Next
                            Command03.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & サービス単位数合計 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()

                            Dim 公費対象単位数合計 As Integer = 0
                            ' Each row's product is also multiplied by the subsidy-1 day ratio, so
                            ' with a ratio of 0.5 the 24100 above becomes 12050; a blank ratio
                            ' gives Val 0 and a total of 0.
                            For ループ = 1 To tb05.Rows.Count
                                If IsDBNull(.txt公費日数の割合1.Text) = False Then
                                    公費対象単位数合計 = 公費対象単位数合計 + IIf(IsDBNull(tb05.Rows(ループ - 1).Item("実績計").ToString), 0, Val(tb05.Rows(ループ - 1).Item("実績計").ToString)) * IIf(IsDBNull(tb05.Rows(ループ - 1).Item("合成単位数").ToString), 0, Val(tb05.Rows(ループ - 1).Item("合成単位数").ToString)) * Val(.txt公費日数の割合1.Text)
                                End If

                            Next
                            Command03.CommandText = "UPDATE 様式第六 SET 公費対象単位数合計 ='" & 公費対象単位数合計 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()

                            ' This overwrites whatever day count was written to 入所実日数 above with
                            ' the first 介護記録マスタ row's 予定計. If there is no such row, tb04(0) throws
                            ' and the Catch ends the save.
                            Command03.CommandText = "UPDATE 様式第六 SET 入所実日数 =? " & _
                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.Parameters.AddWithValue("?", IIf(IsDBNull(tb04(0).Item("予定計").ToString), "", tb04(0).Item("予定計").ToString))
                            Command03.ExecuteNonQuery()
                            Command03.Parameters.Clear()


                            サービス単位数合計 = 0
                            ' The total is computed again with a discount factor that CInt rounds
                            ' to a whole number. A blank 割引率 gives Val 0 and a factor of 1, which
                            ' matches the total above. The result replaces サービス単位数合計 and also
                            ' becomes 単位数合計保険分.
                            For ループ = 1 To tb05.Rows.Count
                                サービス単位数合計 = サービス単位数合計 + Val(tb05.Rows(ループ - 1).Item("実績計").ToString) * Val(tb05.Rows(ループ - 1).Item("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(tb05.Rows(ループ - 1).Item("割引率").ToString), 0, Val(tb05.Rows(ループ - 1).Item("割引率").ToString)))
                            Next
                            Command03.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & サービス単位数合計 & "', " & _
                            "単位数合計保険分 ='" & サービス単位数合計 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()

                            ' The unit price is taken from the first 地域区分 row's column named after
                            ' the provider's 級地区分, and formatted with two decimals, so 10.9 is
                            ' stored as "10.90". If no grade matches, 単位数単価保険分 keeps its stored
                            ' value. tb11(0) needs a provider row for the month.
                            If tb11(0).Item("級地区分").ToString = "1級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("1級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "2級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("2級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "3級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("3級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "4級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("4級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "5級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("5級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "6級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("6級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "7級地" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("7級地"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            If tb11(0).Item("級地区分").ToString = "その他" Then
                                Command03.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", Format(tb10(0).Item("その他"), "##.#0").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()
                            End If

                            Dim 請求額保険分 As Integer

                            ' tb is read again here, so this amount and the ones below use the
                            ' unit totals, price and rates just written.
                            tb.Clear() : cmdSQL.Fill(tb)
                            ' Insurer claim = Int(units × price × 保険給付率 / 100). With 24100 units,
                            ' price 10.9 and rate 90: 24100 × 10.9 = 262690, and × 0.9 gives
                            ' 236421.
                            If IsDBNull(tb(0).Item("単位数単価保険分").ToString) = True Then
                                請求額保険分 = 0
                            Else
                                請求額保険分 = Int(IIf(IsDBNull(tb(0).Item("単位数合計保険分").ToString), 0, Val(tb(0).Item("単位数合計保険分").ToString)) * _
                                        IIf(IsDBNull(tb(0).Item("単位数単価保険分").ToString), 0, Val(tb(0).Item("単位数単価保険分").ToString)) * _
                                        IIf(IsDBNull(tb(0).Item("保険給付率").ToString * 100), 0, Val(tb(0).Item("保険給付率").ToString) / 100))
                            End If
                            Command03.CommandText = "UPDATE 様式第六 SET 請求額保険分 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()
                            ' Refilled so the subsidy step reads the insurer claim just written.
                            tb.Clear() : cmdSQL.Fill(tb)


                            ' The subsidy copay comes from the first matching 公費給付 row.
                            If tb03.Rows.Count <> 0 Then
                                Command03.CommandText = "UPDATE 様式第六 SET 利用者負担額公費分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Command03.Parameters.AddWithValue("?", tb03.Rows(0).Item("痴呆対応型共同生活介護本人負担額").ToString)
                                Command03.ExecuteNonQuery()
                                Command03.Parameters.Clear()

                            End If


                            ' Each subsidy with a recipient number gets the same 公費対象単位数合計 as its
                            ' unit total. The sheet is then reread, and its claim is worked out
                            ' and stored in turn. 請求額保険分 is reused as the working variable.
                            If tb03.Rows.Count <> 0 Then
                                If .txt公費1受給者番号.Text <> "" Then
                                    If IsDBNull(tb(0).Item("公費対象単位数合計").ToString) = False Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 単位数合計公費1分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.Parameters.AddWithValue("?", tb(0).Item("公費対象単位数合計").ToString)
                                        Command03.ExecuteNonQuery()
                                        Command03.Parameters.Clear()
                                    End If
                                    tb.Clear() : cmdSQL.Fill(tb)

                                    ' Claim = Int(units × price × (公費給付率 × 100 − 保険給付率) / 100 −
                                    ' subsidy copay). For 12050 units, price 10.9, rate 1 against
                                    ' 90 and no copay: 131345 × 10 / 100 = 13134.5, which becomes
                                    ' 13134. Without a price the claim is minus the copay.
                                    If IsDBNull(tb(0).Item("単位数単価保険分").ToString) = True Then
                                        請求額保険分 = Int(0 - IIf(IsDBNull(tb(0).Item("利用者負担額公費1分").ToString), 0, Val(tb(0).Item("利用者負担額公費1分").ToString)))
                                    Else
                                        請求額保険分 = Int((IIf(IsDBNull(tb(0).Item("単位数合計公費1分").ToString), 0, Val(tb(0).Item("単位数合計公費1分").ToString)) * _
                                                IIf(IsDBNull(tb(0).Item("単位数単価保険分").ToString), 0, Val(tb(0).Item("単位数単価保険分").ToString)) * _
                                                (.txt公費1給付率.Text * 100 - .txt保険給付率.Text)) / 100 - _
                                                IIf(IsDBNull(tb(0).Item("利用者負担額公費1分").ToString), 0, Val(tb(0).Item("利用者負担額公費1分").ToString)))
                                    End If
                                    Command03.CommandText = "UPDATE 様式第六 SET 請求額公費1分 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Command03.ExecuteNonQuery()
                                End If

                                If .txt公費2受給者番号.Text <> "" Then
                                    If IsDBNull(tb(0).Item("公費対象単位数合計").ToString) = False Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 単位数合計公費2分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.Parameters.AddWithValue("?", tb(0).Item("公費対象単位数合計").ToString)
                                        Command03.ExecuteNonQuery()
                                        Command03.Parameters.Clear()
                                    End If
                                    tb.Clear() : cmdSQL.Fill(tb)

                                    ' Same calculation as for subsidy 1, using the subsidy-2
                                    ' units, rate and copay.
                                    If IsDBNull(tb(0).Item("単位数単価保険分").ToString) = True Then
                                        請求額保険分 = Int(0 - IIf(IsDBNull(tb(0).Item("利用者負担額公費2分").ToString), 0, Val(tb(0).Item("利用者負担額公費2分").ToString)))
                                    Else
                                        請求額保険分 = Int((IIf(IsDBNull(tb(0).Item("単位数合計公費2分").ToString), 0, Val(tb(0).Item("単位数合計公費2分").ToString)) * _
                                                IIf(IsDBNull(tb(0).Item("単位数単価保険分").ToString), 0, Val(tb(0).Item("単位数単価保険分").ToString)) * _
                                                (.txt公費2給付率.Text * 100 - .txt保険給付率.Text)) / 100 - _
                                                IIf(IsDBNull(tb(0).Item("利用者負担額公費2分").ToString), 0, Val(tb(0).Item("利用者負担額公費2分").ToString)))
                                    End If
                                    Command03.CommandText = "UPDATE 様式第六 SET 請求額公費2分 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Command03.ExecuteNonQuery()
                                End If

                                If .txt公費3受給者番号.Text <> "" Then
                                    If IsDBNull(tb(0).Item("公費対象単位数合計").ToString) = False Then
                                        Command03.CommandText = "UPDATE 様式第六 SET 単位数合計公費3分 =? WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        Command03.Parameters.AddWithValue("?", tb(0).Item("公費対象単位数合計").ToString)
                                        Command03.ExecuteNonQuery()
                                        Command03.Parameters.Clear()
                                    End If
                                    tb.Clear() : cmdSQL.Fill(tb)

                                    ' Same calculation again with the subsidy-3 units, rate and
                                    ' copay.
                                    If IsDBNull(tb(0).Item("単位数単価保険分").ToString) = True Then
                                        請求額保険分 = Int(0 - IIf(IsDBNull(tb(0).Item("利用者負担額公費3分").ToString), 0, Val(tb(0).Item("利用者負担額公費3分").ToString)))
                                    Else
                                        請求額保険分 = Int((IIf(IsDBNull(tb(0).Item("単位数合計公費3分").ToString), 0, Val(tb(0).Item("単位数合計公費3分").ToString)) * _
                                                IIf(IsDBNull(tb(0).Item("単位数単価保険分").ToString), 0, Val(tb(0).Item("単位数単価保険分").ToString)) * _
                                                (.txt公費3給付率.Text * 100 - .txt保険給付率.Text)) / 100 - _
                                                IIf(IsDBNull(tb(0).Item("利用者負担額公費3分").ToString), 0, Val(tb(0).Item("利用者負担額公費3分").ToString)))
                                    End If

                                    Command03.CommandText = "UPDATE 様式第六 SET 請求額公費3分 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Command03.ExecuteNonQuery()
                                End If

                            End If

                            ' The user copay is what remains of units × price after the insurer
                            ' claim, the subsidy-1 claim and the subsidy copay. With the numbers
                            ' above: 262690 − 236421 − 13134 − 0 = 13135. The subsidy-2 and
                            ' subsidy-3 claims are not subtracted.
                            tb.Clear() : cmdSQL.Fill(tb)
                            If IsDBNull(tb(0).Item("単位数単価保険分").ToString) = True Then
                                請求額保険分 = 0 - IIf(IsDBNull(tb(0).Item("請求額公費1分").ToString), 0, Val(tb(0).Item("請求額公費1分").ToString)) - IIf(IsDBNull(tb(0).Item("利用者負担額公費分").ToString), 0, Val(tb(0).Item("利用者負担額公費分").ToString))
                            Else
                                請求額保険分 = Int(IIf(IsDBNull(tb(0).Item("単位数合計保険分").ToString), 0, Val(tb(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(tb(0).Item("単位数単価保険分").ToString), 0, Val(tb(0).Item("単位数単価保険分").ToString)) - _
                                IIf(IsDBNull(tb(0).Item("請求額保険分").ToString), 0, Val(tb(0).Item("請求額保険分").ToString)) - _
                                IIf(IsDBNull(tb(0).Item("請求額公費1分").ToString), 0, Val(tb(0).Item("請求額公費1分").ToString)) - _
                                IIf(IsDBNull(tb(0).Item("利用者負担額公費分").ToString), 0, Val(tb(0).Item("利用者負担額公費分").ToString)))
                            End If

                            ' The copay is stored together with sheet numbering fixed to page 1 of
                            ' 1.
                            Command03.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & 請求額保険分 & "', " & _
                            "枚中 ='1', " & _
                            "枚目 ='1' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command03.ExecuteNonQuery()

                        Catch ex As Exception
                            ' The early exit also skips the invoice update, so an invoice is never
                            ' rewritten after a failed sheet update.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub '「保存」を中断する
                        End Try

                    End Using
                End With

            End If

            ' tb is refilled so the invoice gets the amounts just stored on the sheet rather than
            ' those read at the start.
            If tb12.Rows.Count > 0 Then
                tb.Clear() : cmdSQL.Fill(tb)
                Using CN02 As OleDbConnection = New OleDbConnection _
                 ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    '請求書のデータを更新処理'

                    Try
                        Dim Command02 As OleDbCommand
                        Command02 = CN02.CreateCommand
                        CN02.Open()

                        ' The WHERE clause uses 整理番号 only, so every 請求書 row with that number is
                        ' rewritten, not just the one found by file name. The four ? marks are
                        ' bound below in order: file name, month, 法別, units.
                        Command02.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & _
                            "作成日付 ='" & Date.Now.ToShortDateString & "', " & _
                            "サービス提供年月 =?, " & _
                            "法別 =?, " & _
                            "件数 = '1', " & _
                            "単位数_点数 =? " & _
                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Command02.Parameters.AddWithValue("?", "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                        Command02.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                        ' 法別 is again the first two characters of the subsidy-1 payer number.
                        Command02.Parameters.AddWithValue("?", IIf(IsDBNull(tb(0).Item("公費1負担者番号").ToString) = True, 0, Left(tb(0).Item("公費1負担者番号").ToString, 2)))
                        Command02.Parameters.AddWithValue("?", IIf(IsDBNull(tb(0).Item("単位数合計保険分").ToString) = True, "", tb(0).Item("単位数合計保険分").ToString))
                        Command02.ExecuteNonQuery()
                        Command02.Parameters.Clear()

                        ' The invoice totals follow the same rule as in 保存1: 費用合計 is the insurer
                        ' claim plus the subsidy-1 claim plus the copay.
                        Dim 保険請求額 As Integer = Val(tb(0).Item("請求額保険分").ToString)
                        Dim 公費請求額 As Integer
                        Dim 利用者負担額 As Integer

                        If IsDBNull(tb(0).Item("請求額公費1分").ToString) = False Then
                            公費請求額 = Val(tb(0).Item("請求額公費1分").ToString)
                        Else
                            公費請求額 = 0
                        End If

                        利用者負担額 = Val(tb(0).Item("利用者負担額保険分").ToString)

                        Command02.CommandText = "UPDATE 請求書 SET 保険請求額='" & 保険請求額 & "', 費用合計 ='" & Int(保険請求額 + 公費請求額 + 利用者負担額) & _
                        "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Command02.ExecuteNonQuery()

                        ' Writes the subsidy-1 claim when the test on the payer-number text
                        ' passes, and '0' otherwise.
                        If IsDBNull(tb(0).Item("公費1負担者番号").ToString) = False Then
                            Command02.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command02.ExecuteNonQuery()
                        Else
                            Command02.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Command02.ExecuteNonQuery()
                        End If

                        Command02.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 利用者負担額 & _
                        "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Command02.ExecuteNonQuery()

                    Catch ex As Exception
                        ' The error is only reported; the sheet updates already done stay saved.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If


        End If

    End Sub

End Module
