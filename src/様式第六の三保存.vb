''' <summary>
''' Keeps one resident's 様式第六 statement row and 請求書 invoice row in the Access database in step with
''' the screens, and acts only when the service code on 提供サービス_実績フォロー starts with 33 or 36. 保存1
''' inserts a statement row from the 利用者登録 form through its typed DataSet and a TableAdapter if none
''' exists, then inserts an invoice row from that statement's amounts if none exists for the month.
''' 保存2 recomputes an existing statement row one column at a time with UPDATE commands on its own
''' open connection. It reads the row again after each step whose result a later step needs, then
''' copies the final amounts into an existing invoice row. Both methods look up their source rows
''' with DataAdapters keyed by the 整理番号, name and 実施年月 on 提供サービス_実績フォロー.
''' </summary>
Module 様式第六の三保存
    ''' <summary>
    ''' When no statement row exists for the resident, this builds one from the registration screen
    ''' and writes it through the TableAdapter. When no invoice row exists for the month, it
    ''' adds an invoice row from the statement values.
    ''' </summary>
    Public Sub 保存1()

        ' Each Fill below opens this connection if it is closed and closes it again afterwards, so
        ' it is never opened by hand in this method; the TableAdapter writes go through their own
        ' connections.
        Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim AdapterA As OleDb.OleDbDataAdapter
        Dim TableA As DataTable
        Dim Adapterキ As OleDb.OleDbDataAdapter
        Dim Tableキ As DataTable
        Dim Adapter各 As OleDb.OleDbDataAdapter
        Dim Table各 As DataTable
        Dim Adapterサ As OleDb.OleDbDataAdapter
        Dim Tableサ As DataTable
        Dim Adapterサ2 As OleDb.OleDbDataAdapter
        Dim Tableサ2 As DataTable
        Dim Adapter地 As OleDb.OleDbDataAdapter
        Dim Table地 As DataTable
        Dim Adapter請 As OleDb.OleDbDataAdapter
        Dim Table請 As DataTable
        Dim Adapterサ事 As OleDb.OleDbDataAdapter
        Dim Tableサ事 As DataTable
        Dim Adapter主 As OleDb.OleDbDataAdapter
        Dim Table主 As DataTable
        Dim 日数 As Integer
        ' Any other service code makes the method return without reading or writing anything; Like
        ' with "33*" matches any text whose first two characters are 33.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "33*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "36*" Then
            '様式第六の三
            AdapterA = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            TableA = New DataTable() '様式第六兼明細書テーブル（件数１）
            AdapterA.Fill(TableA)
            '公費
            Adapterキ = New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", con)
            Adapterキ.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Tableキ = New DataTable() '共通テーブル
            Adapterキ.Fill(Tableキ)

            ' The 公費 rows are filtered by name, by the month text exactly as the combo box shows
            ' it, and by the numeric value of 整理番号, so "007" on screen matches a stored "7".
            Adapter各 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & _
                                                   " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND Val(共通項目.整理番号)=? ORDER BY 共通項目.氏名;", con)
            Adapter各.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Adapter各.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Adapter各.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Table各 = New DataTable() '　公費給付テーブル
            Adapter各.Fill(Table各)

            Adapter請 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                                                   "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like ?))ORDER BY 介護記録マスタ.サービスコード;", con)
            Adapter請.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ' The pattern is the first two characters of the screen's service code followed by %,
            ' so every 介護記録マスタ row in the same service group for this name comes back, ordered by
            ' code.
            Adapter請.SelectCommand.Parameters.AddWithValue("@サービスコード", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            Table請 = New DataTable()   　　'　介護記録マスタテーブル
            Adapter請.Fill(Table請)

            ' Table主 holds the 介護記録サブ rows for the same name and service group; the unit totals in
            ' 保存2 are summed over exactly these rows.
            Adapter主 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                                                   "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like ?))ORDER BY 介護記録サブ.サービスコード;", con)
            Adapter主.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Adapter主.SelectCommand.Parameters.AddWithValue("@サービスコード", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            Table主 = New DataTable()   　　'　介護記録サブテーブル
            Adapter主.Fill(Table主)

            ' Gives one row per service code and 整理番号, with サービス単位数 as the sum of 実績計 × 合成単位数 over
            ' that group's rows.
            Adapterサ = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                   " HAVING (((介護記録サブ.サービスコード) Like '32*') AND ((Val(介護記録サブ.整理番号))=?));", con)
            Adapterサ.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Tableサ = New DataTable()  '　サービス記録テーブル
            Adapterサ.Fill(Tableサ)

            ' Each row adds 実績計 × 単位数, or 単位数 alone when 実績計 is null; for example a row with 実績計 3
            ' and 単位数 100 adds 300, and one with a null 実績計 adds 100.
            Adapterサ2 = New OleDb.OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM(介護記録サブ)" & _
                                                    " GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                    " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", con)
            Adapterサ2.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Tableサ2 = New DataTable()  '　サービス記録テーブル
            Adapterサ2.Fill(Tableサ2)

            ' Row 0 of this table carries one unit price per area grade, in columns named 1級地 to
            ' 7級地 and その他; 保存2 picks the column that matches the provider's 級地区分.
            Adapter地 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=32));", con)
            Table地 = New DataTable()  '　地域区分
            Adapter地.Fill(Table地)

            ' The provider row for the month supplies 級地区分, which decides the unit price in 保存2.
            Adapterサ事 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            Adapterサ事.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Tableサ事 = New DataTable() '　サービス提供事業者テーブル
            Adapterサ事.Fill(Tableサ事)

            Dim Adapter作 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            ' The invoice month key is built from characters 2–3 of the month text, a slash, and
            ' its last two characters; the insert below builds it from characters 5–6 instead, and
            ' the two agree only when the text is six characters long.
            Adapter作.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim Table作 As New DataTable() '　請求書テーブル
            Adapter作.Fill(Table作)

            日数 = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))
            If TableA.Rows.Count = 0 Then
                Dim str As 利用者登録
                Dim rowB As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row
                str = 利用者登録
                ' The new row comes from the DataSet on the 利用者登録 form, so it takes that DataSet's
                ' column types and constraints, and its 整理番号 is the one typed on that form, not
                ' the one on 提供サービス_実績フォロー.
                rowB = str.介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row
                Try
                    rowB.整理番号 = str.txt整理番号.Text
                    ' A blank 公費 number is stored as 0 and a blank text field as an empty string,
                    ' so no column is left null by this insert.
                    rowB.公費1負担者番号 = IIf(str.txt公費1負担者番号.Text = "", 0, str.txt公費1負担者番号.Text)
                    rowB.公費1受給者番号 = IIf(str.txt公費1受給者番号.Text = "", 0, str.txt公費1受給者番号.Text)
                    rowB.公費2負担者番号 = IIf(str.txt公費2負担者番号.Text = "", 0, str.txt公費2負担者番号.Text)
                    rowB.公費2受給者番号 = IIf(str.txt公費2受給者番号.Text = "", 0, str.txt公費2受給者番号.Text)
                    rowB.公費3負担者番号 = IIf(str.txt公費3負担者番号.Text = "", 0, str.txt公費3負担者番号.Text)
                    rowB.公費3受給者番号 = IIf(str.txt公費3受給者番号.Text = "", 0, str.txt公費3受給者番号.Text)
                    rowB.被保険者番号 = IIf(str.txt被保険者番号.Text = "", "", str.txt被保険者番号.Text)
                    rowB.フリガナ = IIf(str.よみ.Text = "", "", str.よみ.Text)
                    rowB.氏名 = IIf(str.氏名.Text = "", "", str.氏名.Text)
                    rowB.生年月日 = IIf(str.txt生年月日.Text = "", "", str.txt生年月日.Text)
                    rowB.性別 = IIf(str.cbo性別.Text = "", "", str.cbo性別.Text)
                    rowB.要介護状態区分 = IIf(str.cbo介護区分.Text = "", "", str.cbo介護区分.Text)
                    rowB.認定有効期間開始 = IIf(str.txt認定有効期間開始.Text = "", "", str.txt認定有効期間開始.Text)
                    rowB.認定有効期間終了 = IIf(str.txt認定有効期間終了.Text = "", "", str.txt認定有効期間終了.Text)
                    rowB.実施年月 = IIf(str.cbo実施年月.Text = "", "", str.cbo実施年月.Text)
                    rowB.保険者番号 = IIf(str.保険者番号.Text = "", 0, str.保険者番号.Text)
                    rowB.請求事業者事業所番号 = IIf(str.居宅サービス業者番号.Text = "", "", str.居宅サービス業者番号.Text)
                    rowB.請求事業者事業所名称 = IIf(str.居宅サービス業者事業所名.Text = "", "", str.居宅サービス業者事業所名.Text)
                    rowB.請求事業者郵便番号 = IIf(str.郵便番号.Text = "", "", str.郵便番号.Text)
                    rowB.請求事業者連絡先 = IIf(str.居宅サービス業者事業所連絡先.Text = "", "", str.居宅サービス業者事業所連絡先.Text)
                    ' The three plan options are checked in turn, so if more than one were checked
                    ' the last one checked here wins; if none is checked, 居宅サービス計画 is not set.
                    If str.opt居宅介護支援事業所作成.Checked = True Then
                        rowB.居宅サービス計画 = "居宅介護支援事業者作成"
                    End If
                    If str.opt自己作成.Checked = True Then
                        rowB.居宅サービス計画 = "被保険者自己作成"
                    End If
                    If str.opt介護予防支援事業所作成.Checked = True Then
                        rowB.居宅サービス計画 = "介護予防支援事業所作成"
                    End If
                    rowB.居宅サービス計画事業所番号 = IIf(str.cbo介護支援事業所番号.Text = "", "", str.cbo介護支援事業所番号.Text)
                    rowB.居宅サービス計画事業所名称 = IIf(str.介護支援事業所.Text = "", "", str.介護支援事業所.Text)
                    rowB.入所年月日 = IIf(str.txt入所日.Text = "", "", str.txt入所日.Text)
                    rowB.退所年月日 = IIf(str.txt退所日.Text = "", "", str.txt退所日.Text)
                    ' 給付 is "1" when 予防給付 is selected and "2" otherwise.
                    rowB.給付 = IIf(str.rdb予防給付.Checked, 1, 2).ToString
                    ' The row is first added to the form's DataSet, and the Update call then sends
                    ' every pending change in that DataTable to the database, not just this new
                    ' row.
                    str.介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(rowB)
                    提供サービス_実績フォロー.様式第六TableAdapter.Update(str.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                    ' TableA was empty when read above, so it is filled again here; without this,
                    ' the invoice step below would find no TableA(0) and fail.
                    AdapterA.Fill(TableA)
                Catch exp As Exception
                    ' A failed insert shows its message under the form's title and leaves the
                    ' method, so no invoice row is added for a statement that was not saved.
                    MsgBox(exp.Message, , str.Text)
                    Exit Sub
                End Try
                str = Nothing

            End If
            ' The invoice check uses Table作 as read before the statement insert, so a month that
            ' already has an invoice keeps it unchanged here.
            If Table作.Rows.Count = 0 Then
                Dim cn6 As 利用者登録
                cn6 = 利用者登録
                Dim con2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim rowB As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
                    rowB = cn6.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    Try
                        rowB.整理番号 = cn6.txt整理番号.Text
                        rowB.ファイル名 = "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                        rowB.作成日付 = Date.Now.ToShortDateString
                        rowB.サービス提供年月 = Mid(cn6.cbo実施年月.Text, 2, 2) & "/" & Mid(cn6.cbo実施年月.Text, 5, 2)
                        ' 法別 is the first two digits of 公費1負担者番号 as a number, for example 12 from
                        ' a number starting "12"; a blank number gives Val("") = 0.
                        rowB.法別 = IIf(IsDBNull(TableA(0)("公費1負担者番号").ToString), 0, Val(Left(TableA(0)("公費1負担者番号").ToString, 2)))
                        rowB.件数 = 1
                        ' The invoice takes its units from the statement's insured unit total and
                        ' its amounts from the statement columns read just below.
                        rowB._単位数_点数 = IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), "", Val(TableA(0)("単位数合計保険分").ToString))
                        Dim 請求額合計 As Integer = Val(TableA(0)("請求額保険分").ToString)
                        Dim 公費合計 As Integer
                        If IsDBNull(TableA(0)("請求額公費1分").ToString) = False Then
                            公費合計 = Val(TableA(0)("請求額公費1分").ToString)
                        Else
                            公費合計 = 0
                        End If
                        Dim 負担割合 As Integer = Val(TableA(0)("利用者負担額保険分").ToString)
                        ' 費用合計 adds the insurance claim, the 公費1 claim and the user's share; for
                        ' example 221832 + 24648 + 0 gives 246480.
                        rowB.費用合計 = Int(請求額合計 + 公費合計 + 負担割合)
                        rowB.保険請求額 = 請求額合計
                        If IsDBNull(TableA(0)("公費1負担者番号").ToString) = False Then
                            rowB.公費請求額 = 公費合計
                        Else
                            rowB.公費請求額 = 0
                        End If
                        rowB.利用者負担額 = 負担割合
                        cn6.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(rowB)
                        提供サービス_実績フォロー.請求書TableAdapter.Update(cn6.介護給付費請求業務_H27FYTrialDataSet.請求書)
                    Catch exp As Exception
                        ' A failed insert only shows the message; the method then ends normally
                        ' with no invoice row written.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exp.Message)
                    End Try
                Finally
                    If Not con2 Is Nothing Then
                        con2.Dispose()
                    End If
                End Try
                cn6 = Nothing

            End If
        End If
    End Sub

    Public Sub 保存2()

        Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim AdapterA As OleDb.OleDbDataAdapter
        Dim TableA As DataTable
        Dim Adapterキ As OleDb.OleDbDataAdapter
        Dim Tableキ As DataTable
        Dim Adapter各 As OleDb.OleDbDataAdapter
        Dim Table各 As DataTable
        Dim Adapter請 As OleDb.OleDbDataAdapter
        Dim Table請 As DataTable
        Dim Adapterサ As OleDb.OleDbDataAdapter
        Dim Tableサ As DataTable
        Dim Adapterサ2 As OleDb.OleDbDataAdapter
        Dim Tableサ2 As DataTable
        Dim Adapter地 As OleDb.OleDbDataAdapter
        Dim Table地 As DataTable
        Dim Adapterサ事 As OleDb.OleDbDataAdapter
        Dim Tableサ事 As DataTable
        Dim Adapter作 As OleDb.OleDbDataAdapter
        Dim Table作 As DataTable
        Dim 日数 As Integer
        ' Like 保存1, this does nothing unless the service code starts with 33 or 36.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "33*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "36*" Then
            '様式第六の三
            AdapterA = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            TableA = New DataTable() '様式第六兼明細書テーブル（件数１）
            AdapterA.Fill(TableA)
            '公費
            Adapterキ = New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", con)
            Adapterキ.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Tableキ = New DataTable() '共通テーブル
            Adapterキ.Fill(Tableキ)

            Adapter各 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & _
                                                   " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND Val(共通項目.整理番号)=? ORDER BY 共通項目.氏名;", con)
            Adapter各.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Adapter各.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Adapter各.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Table各 = New DataTable() '　公費給付テーブル
            Adapter各.Fill(Table各)

            Adapter請 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                                                   "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like ?))ORDER BY 介護記録マスタ.サービスコード;", con)
            Adapter請.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Adapter請.SelectCommand.Parameters.AddWithValue("@サービスコード", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            Table請 = New DataTable()   　　'　介護記録マスタテーブル
            Adapter請.Fill(Table請)

            Dim Adapter主 As New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                                                   "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like ?))ORDER BY 介護記録サブ.サービスコード;", con)
            Adapter主.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Adapter主.SelectCommand.Parameters.AddWithValue("@サービスコード", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            Dim Table主 As New DataTable()
            Adapter主.Fill(Table主)

            Adapterサ = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                                   " HAVING (((介護記録サブ.サービスコード) Like '32*') AND ((Val(介護記録サブ.整理番号))=?));", con)
            Adapterサ.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Tableサ = New DataTable()  '　サービス記録テーブル
            Adapterサ.Fill(Tableサ)

            Adapterサ2 = New OleDb.OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM(介護記録サブ)" & _
                                                    " GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                                    " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", con)
            Adapterサ2.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Tableサ2 = New DataTable()  '　サービス記録テーブル
            Adapterサ2.Fill(Tableサ2)


            Adapter地 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=32));", con)
            Table地 = New DataTable()  '　地域区分
            Adapter地.Fill(Table地)

            Adapterサ事 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            Adapterサ事.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Tableサ事 = New DataTable() '　サービス提供事業者テーブル
            Adapterサ事.Fill(Tableサ事)

            Adapter作 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
            ' Same month key as in 保存1; it must match how 請求書 rows were stored for the invoice to
            ' be found.
            Adapter作.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Table作 = New DataTable() '　請求書テーブル
            Adapter作.Fill(Table作)

            日数 = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))
            ' Only an existing statement row is recalculated here; a resident without one is
            ' skipped, and only the invoice step below can still run.
            If TableA.Rows.Count > 0 Then
                Dim str As 利用者登録
                str = 利用者登録
                ' A second connection, opened explicitly, carries every UPDATE below; the Finally
                ' block disposes it whether or not an update fails.
                Dim conB As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim cm As OleDb.OleDbCommand = conB.CreateCommand
                    conB.Open()
                    ' OleDb binds ? placeholders by position, not by name, so the AddWithValue
                    ' calls below must stay in the same order as the SET list; 給付 is written into
                    ' the SQL as a literal "1" or "2" instead.
                    cm.CommandText = "UPDATE 様式第六 SET 公費1負担者番号 =?, " & _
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
                                                        "給付 ='" & IIf(str.rdb予防給付.Checked, "1", "2").ToString & "' " & _
                                                        "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' Unlike the insert in 保存1, blank 公費 numbers are written as empty strings
                    ' here, not 0.
                    cm.Parameters.AddWithValue("@公費1負担者番号", IIf(str.txt公費1負担者番号.Text = "", "", str.txt公費1負担者番号.Text))
                    cm.Parameters.AddWithValue("@公費1受給者番号", IIf(str.txt公費1受給者番号.Text = "", "", str.txt公費1受給者番号.Text))
                    cm.Parameters.AddWithValue("@公費2負担者番号", IIf(str.txt公費2負担者番号.Text = "", "", str.txt公費2負担者番号.Text))
                    cm.Parameters.AddWithValue("@公費2受給者番号", IIf(str.txt公費2受給者番号.Text = "", "", str.txt公費2受給者番号.Text))
                    cm.Parameters.AddWithValue("@公費3負担者番号", IIf(str.txt公費3負担者番号.Text = "", "", str.txt公費3負担者番号.Text))
                    cm.Parameters.AddWithValue("@公費3受給者番号", IIf(str.txt公費3受給者番号.Text = "", "", str.txt公費3受給者番号.Text))
                    cm.Parameters.AddWithValue("@被保険者番号", IIf(str.txt被保険者番号.Text = "", "", str.txt被保険者番号.Text))
                    cm.Parameters.AddWithValue("@フリガナ", IIf(str.よみ.Text = "", "", str.よみ.Text))
                    cm.Parameters.AddWithValue("@氏名", IIf(str.氏名.Text = "", "", str.氏名.Text))
                    cm.Parameters.AddWithValue("@生年月日", IIf(str.txt生年月日.Text = "", "", str.txt生年月日.Text))
                    cm.Parameters.AddWithValue("@性別", IIf(str.cbo性別.Text = "", "", str.cbo性別.Text))
                    cm.Parameters.AddWithValue("@要介護状態区分", IIf(str.cbo介護区分.Text = "", "", str.cbo介護区分.Text))
                    cm.Parameters.AddWithValue("@認定有効期間開始", IIf(str.txt認定有効期間開始.Text = "", "", str.txt認定有効期間開始.Text))
                    cm.Parameters.AddWithValue("@認定有効期間終了", IIf(str.txt認定有効期間終了.Text = "", "", str.txt認定有効期間終了.Text))
                    cm.Parameters.AddWithValue("@実施年月", IIf(str.cbo実施年月.Text = "", "", str.cbo実施年月.Text))
                    cm.Parameters.AddWithValue("@保険者番号", IIf(str.保険者番号.Text = "", "", str.保険者番号.Text))
                    cm.Parameters.AddWithValue("@請求事業者事業所番号", IIf(str.居宅サービス業者番号.Text = "", "", str.居宅サービス業者番号.Text))
                    cm.Parameters.AddWithValue("@請求事業者事業所名称", IIf(str.居宅サービス業者事業所名.Text = "", "", str.居宅サービス業者事業所名.Text))
                    cm.Parameters.AddWithValue("@請求事業者郵便番号", IIf(str.郵便番号.Text = "", "", str.郵便番号.Text))
                    cm.Parameters.AddWithValue("@請求事業者連絡先", IIf(str.居宅サービス業者事業所連絡先.Text = "", "", str.居宅サービス業者事業所連絡先.Text))
                    cm.Parameters.AddWithValue("@居宅サービス計画事業所番号", IIf(str.cbo介護支援事業所番号.Text = "", "", str.cbo介護支援事業所番号.Text))
                    cm.Parameters.AddWithValue("@居宅サービス計画事業所名称", IIf(str.介護支援事業所.Text = "", "", str.介護支援事業所.Text))
                    cm.Parameters.AddWithValue("@入所年月日", IIf(str.txt入所日.Text = "", "", str.txt入所日.Text))
                    cm.Parameters.AddWithValue("@退所年月日", IIf(str.txt退所日.Text = "", "", str.txt退所日.Text))
                    cm.ExecuteNonQuery()
                    ' The later commands reuse cm with all their values written into the SQL, so
                    ' the earlier parameters are removed first.
                    cm.Parameters.Clear()
                    ' Each checked plan option sends its own UPDATE, so if more than one were
                    ' checked, the last UPDATE sent decides the stored value.
                    If str.opt居宅介護支援事業所作成.Checked = True Then
                        cm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='居宅介護支援事業者作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If str.opt自己作成.Checked = True Then
                        cm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='被保険者自己作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If str.opt介護予防支援事業所作成.Checked = True Then
                        cm.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='介護予防支援事業所作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If


                    ' TableA still holds the row as read before this method's updates, so this
                    ' tests the discharge date stored before the save, not the one just written
                    ' from the form.
                    If TableA(0)("退所年月日").ToString = "" Then
                        ' With no discharge date, the days in the month less the nights away count
                        ' as days in residence; for example a 30-day month with 4 nights away
                        ' gives 26.
                        Dim 入所日数 As Integer = 日数 - Val(str.txt外泊日数.Text)
                        cm.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & 入所日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    Else
                        ' With a discharge date, the count is the days from entry to discharge
                        ' inclusive less the nights away, and it is written only when it exceeds
                        ' 9; for example 19 days apart with 3 nights away gives 19 + 1 − 3 = 17.
                        ' At 9 or fewer, the stored value is left as it was.
                        If DateDiff("d", TableA(0)("入所年月日").ToString, TableA(0)("退所年月日").ToString) + 1 - Val(str.txt外泊日数.Text) > 9 Then
                            cm.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & DateDiff("d", TableA(0)("入所年月日").ToString, TableA(0)("退所年月日").ToString) + 1 - Val(str.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                    End If
                    ' Val turns a blank nights-away box into 0.
                    cm.CommandText = "UPDATE 様式第六 SET 外泊日数 ='" & Val(str.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()
                    ' 共通項目 holds the rate as a percent, as 様式第六 does, so "1" becomes 100 and
                    ' "90" stays 90.
                    If Tableキ(0)("保険給付率").ToString = "1" Then
                        ' Tableキ(0) is read before the row-count check below, so a name with no
                        ' 共通項目 row raises an error here; the Catch then shows it, and none of the
                        ' later steps run.
                        cm.CommandText = "UPDATE 様式第六 SET 保険給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    Else
                        cm.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & Val(Tableキ(0)("保険給付率").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    ' A 公費 rate is written only when that 公費's 受給者番号 is filled; the form holds
                    ' it as a fraction, written as a percent ("1" becomes 100).
                    If Tableキ.Rows.Count <> 0 Then
                        If str.txt公費1受給者番号.Text <> "" Then
                            If str.txt公費1給付率.Text = "1" Then
                                cm.CommandText = "UPDATE 様式第六 SET 公費1給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            Else
                                ' A fractional rate is scaled to a percent, for example "0.1"
                                ' gives 0.1 × 100 = 10.
                                cm.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='" & Val(str.txt公費1給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                        End If
                        If str.txt公費2受給者番号.Text <> "" Then
                            If str.txt公費2給付率.Text = "1" Then
                                cm.CommandText = "UPDATE 様式第六 SET 公費2給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            Else
                                cm.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & Val(str.txt公費2給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                        End If
                        If str.txt公費3受給者番号.Text <> "" Then
                            If str.txt公費3給付率.Text = "1" Then
                                cm.CommandText = "UPDATE 様式第六 SET 公費3給付率 = 100 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            Else
                                cm.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & Val(str.txt公費3給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                        End If
                    End If

                    ' Working totals for the unit and amount steps below; each is an Integer, so
                    ' fractional results are rounded when assigned.
                    Dim サ単 As Integer = 0
                    Dim 公単 As Integer = 0
                    Dim 利 As Integer = 0
                    Dim サ単数 As Integer = 0
                    Dim 請求額 As Integer = 0
                    ' Adds 実績計 × 合成単位数 over every Table主 row; for example one row with 30 days at
                    ' 800 units gives 24000, and Val turns a blank cell into 0.
                    For cn As Integer = 1 To Table主.Rows.Count
                        サ単 += IIf(IsDBNull(Table主(cn - 1)("実績計").ToString), 0, Val(Table主(cn - 1)("実績計").ToString)) * IIf(IsDBNull(Table主.Rows(cn - 1)("合成単位数").ToString), 0, Val(Table主.Rows(cn - 1)("合成単位数").ToString))
                    Next
                    ' This value is later replaced in the same column by the discount-adjusted
                    ' total.
                    cm.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & サ単 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()
                    ' The 公費 unit total scales each row's units by the 公費 day ratio on the form; a
                    ' ratio of 1 gives the same total as above, and a blank box gives Val("") = 0,
                    ' so the total is 0.
                    For cn As Integer = 1 To Table主.Rows.Count
                        If IsDBNull(str.txt公費日数の割合1.Text) = False Then
                            公単 += IIf(IsDBNull(Table主(cn - 1)("実績計").ToString), 0, Val(Table主(cn - 1)("実績計").ToString)) * IIf(IsDBNull(Table主(cn - 1)("合成単位数").ToString), 0, Val(Table主(cn - 1)("合成単位数").ToString)) * Val(str.txt公費日数の割合1.Text)
                        End If
                    Next
                    cm.CommandText = "UPDATE 様式第六 SET 公費対象単位数合計 ='" & 公単 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()
                    サ単数 = 0
                    ' Each row's units are multiplied by CInt(1 − 割引率), so a 割引率 of 0 leaves each
                    ' product unchanged.
                    For cn As Integer = 1 To Table主.Rows.Count
                        サ単数 += Val(Table主(cn - 1)("実績計").ToString) * Val(Table主(cn - 1)("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(Table主(cn - 1)("割引率").ToString), 0, Val(Table主(cn - 1)("割引率").ToString)))
                    Next
                    ' The same total is written as both the service unit total and the insured
                    ' unit total, which the claim steps below read back.
                    cm.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & サ単数 & "', 単位数合計保険分 ='" & サ単数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()
                    ' Only the branch whose grade text equals 級地区分 runs; with no match the stored
                    ' unit price stays as it was, and with no provider row for the month
                    ' Tableサ事(0) raises the error that the Catch reports. Format "##.#0" writes
                    ' two decimals, for example 10.27.
                    If Tableサ事(0)("級地区分").ToString = "1級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("1級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "2級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("2級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "3級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("3級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "4級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("4級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "5級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("5級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "6級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("6級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "7級地" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("7級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If Tableサ事(0)("級地区分").ToString = "その他" Then
                        cm.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(Table地(0)("その他"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    ' Clear comes before Fill because Fill adds rows to what the table already
                    ' holds; without Clear, TableA(0) would still be the stale row.
                    TableA.Clear() : AdapterA.Fill(TableA)
                    請求額 = Int(Int(サ単数 * Val(TableA(0)("単位数単価保険分").ToString)) * 利 / 100)
                    ' TableA is read again above, so the reads from here on give the units, price
                    ' and rate just written. The insurance claim is Int(units × unit price × rate / 100).
                    ' For example, 24000 units at 10.27 gives 246480, and at a rate of 90 that
                    ' becomes 221832.
                    If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                        請求額 = 0
                    Else
                        請求額 = Int(IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), 0, Val(TableA(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分").ToString) * IIf(IsDBNull(TableA(0)("保険給付率").ToString * 100), 0, Val(TableA(0)("保険給付率").ToString) / 100))
                    End If
                    ' The insured claim is stored before TableA is read again, because the 公費 and
                    ' user-share steps subtract it.
                    cm.CommandText = "UPDATE 様式第六 SET 請求額保険分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()
                    TableA.Clear() : AdapterA.Fill(TableA)
                    ' Each filled 受給者番号 gets the same co-payment, taken from the first 公費給付 row
                    ' for this name, month and number.
                    If Table各.Rows.Count <> 0 Then
                        If str.txt公費1受給者番号.Text <> "" Then
                            cm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費1分 ='" & Val(Table各(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                        If str.txt公費2受給者番号.Text <> "" Then
                            cm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費2分 ='" & Val(Table各(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                        If str.txt公費3受給者番号.Text <> "" Then
                            cm.CommandText = "UPDATE 様式第六 SET 利用者負担額公費3分 ='" & Val(Table各(0)("痴呆対応型共同生活介護本人負担額").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If

                    End If
                    ' Each 公費 copies the 公費 unit total into its own unit column and then re-reads
                    ' the row, so its claim formula sees that column just written.
                    If Table各.Rows.Count <> 0 Then
                        If str.txt公費1受給者番号.Text <> "" Then
                            If IsDBNull(TableA(0)("公費対象単位数合計").ToString) = False Then
                                cm.CommandText = "UPDATE 様式第六 SET 単位数合計公費1分 ='" & Val(TableA(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                            TableA.Clear() : AdapterA.Fill(TableA)
                            ' The 公費 claim is that 公費's units × the insurance unit price, minus
                            ' the insurance claim and its own co-payment, with Int cutting the
                            ' fraction. For example, 246480 − 221832 − 0 gives 24648.
                            If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                                請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費1分").ToString), 0, Val(TableA(0)("利用者負担額公費1分").ToString)))
                            Else
                                請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計公費1分").ToString), 0, Val(TableA(0)("単位数合計公費1分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分"))) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費1分").ToString), 0, Val(TableA(0)("利用者負担額公費1分").ToString)))
                            End If
                            cm.CommandText = "UPDATE 様式第六 SET 請求額公費1分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                        ' Each 公費 claim subtracts only the insurance claim and its own co-payment,
                        ' not the claims of the other 公費.
                        If str.txt公費2受給者番号.Text <> "" Then
                            If IsDBNull(TableA(0)("公費対象単位数合計").ToString) = False Then
                                cm.CommandText = "UPDATE 様式第六 SET 単位数合計公費2分 ='" & Val(TableA(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                            TableA.Clear() : AdapterA.Fill(TableA)
                            If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                                請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費2分").ToString), 0, Val(TableA(0)("利用者負担額公費2分").ToString)))
                            Else
                                請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計公費2分").ToString), 0, Val(TableA(0)("単位数合計公費2分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分"))) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費2分").ToString), 0, Val(TableA(0)("利用者負担額公費2分").ToString)))
                            End If
                            cm.CommandText = "UPDATE 様式第六 SET 請求額公費2分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                        If str.txt公費3受給者番号.Text <> "" Then
                            If IsDBNull(TableA(0)("公費対象単位数合計").ToString) = False Then
                                cm.CommandText = "UPDATE 様式第六 SET 単位数合計公費3分 ='" & Val(TableA(0)("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If
                            TableA.Clear() : AdapterA.Fill(TableA)
                            If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                                請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費3分").ToString), 0, Val(TableA(0)("利用者負担額公費3分").ToString)))
                            Else
                                請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計公費3分").ToString), 0, Val(TableA(0)("単位数合計公費3分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分"))) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費3分").ToString), 0, Val(TableA(0)("利用者負担額公費3分").ToString)))
                            End If
                            cm.CommandText = "UPDATE 様式第六 SET 請求額公費3分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If
                    End If

                    ' Read again so the 公費 claims just written are seen by the user-share formula.
                    TableA.Clear() : AdapterA.Fill(TableA)
                    ' The user's share is units × unit price less the insurance claim, this 公費's
                    ' claim and its co-payment; for example 246480 − 221832 − 24648 − 0 gives 0.
                    ' Each filled 公費 writes the same column without reading the row again, so the
                    ' last filled one decides the stored value.
                    If str.txt公費1受給者番号.Text <> "" Then
                        If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                            請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費1分").ToString), 0, Val(TableA(0)("利用者負担額公費1分").ToString)))
                        Else
                            請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), 0, Val(TableA(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分")) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("請求額公費1分").ToString), 0, Val(TableA(0)("請求額公費1分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費1分").ToString), 0, Val(TableA(0)("利用者負担額公費1分").ToString))))
                        End If
                        cm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If str.txt公費2受給者番号.Text <> "" Then
                        If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                            請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費2分").ToString), 0, Val(TableA(0)("利用者負担額公費2分").ToString)))
                        Else
                            請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), 0, Val(TableA(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分")) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("請求額公費2分").ToString), 0, Val(TableA(0)("請求額公費2分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費2分").ToString), 0, Val(TableA(0)("利用者負担額公費2分").ToString))))
                        End If
                        cm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    If str.txt公費3受給者番号.Text <> "" Then
                        If IsDBNull(TableA(0)("単位数単価保険分").ToString) Then
                            請求額 = Int(0 - IIf(IsDBNull(TableA(0)("利用者負担額公費3分").ToString), 0, Val(TableA(0)("利用者負担額公費3分").ToString)))
                        Else
                            請求額 = Int((IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), 0, Val(TableA(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(TableA(0)("単位数単価保険分").ToString), 0, TableA(0)("単位数単価保険分")) - IIf(IsDBNull(TableA(0)("請求額保険分").ToString), 0, Val(TableA(0)("請求額保険分").ToString)) - IIf(IsDBNull(TableA(0)("請求額公費3分").ToString), 0, Val(TableA(0)("請求額公費3分").ToString)) - IIf(IsDBNull(TableA(0)("利用者負担額公費3分").ToString), 0, Val(TableA(0)("利用者負担額公費3分").ToString))))
                        End If
                        cm.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & 請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    ' The statement is always marked as sheet 1 of 1.
                    cm.CommandText = "UPDATE 様式第六 SET 枚中 =1, 枚目 = 1 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()

                Catch exp As Exception
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exp.Message)
                Finally
                    If Not conB Is Nothing Then
                        conB.Dispose()
                    End If
                End Try
                str = Nothing
            End If
            ' Only an invoice row that already existed when Table作 was read is updated; this
            ' method never inserts one.
            If Table作.Rows.Count > 0 Then
                ' Read again so the invoice takes the statement amounts just computed above.
                TableA.Clear() : AdapterA.Fill(TableA)
                Dim conC As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim 請求額 As Integer
                Dim 公費請求額 As Integer
                Dim 利用者負担額 As Integer
                Try
                    Dim cm As OleDb.OleDbCommand = conC.CreateCommand
                    conC.Open()
                    ' The WHERE matches on 整理番号 alone, so every 請求書 row with that number is
                    ' updated, whichever month it is for. 法別 and 単位数_点数 are written into the SQL
                    ' as text, while the file name and month are bound in the order of their
                    ' placeholders.
                    cm.CommandText = "UPDATE 請求書 SET ファイル名 =?, 作成日付 ='" & Date.Now.ToShortDateString & "', サービス提供年月 =?, 法別 ='" & _
                                      IIf(IsDBNull(TableA(0)("公費1負担者番号").ToString), 0, Val(Left(TableA(0)("公費1負担者番号").ToString, 2))) & "', 件数 = 1, 単位数_点数 ='" & IIf(IsDBNull(TableA(0)("単位数合計保険分").ToString), "", TableA(0)("単位数合計保険分").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.Parameters.AddWithValue("@ファイル名", "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                    ' This month key uses characters 5–6 of the month text, while the lookup above
                    ' used its last two characters.
                    cm.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                    cm.ExecuteNonQuery()
                    cm.Parameters.Clear()
                    請求額 = Val(TableA(0)("請求額保険分").ToString)
                    If IsDBNull(TableA(0)("請求額公費1分").ToString) = False Then
                        公費請求額 = Val(TableA(0)("請求額公費1分").ToString)
                    Else
                        公費請求額 = 0
                    End If

                    利用者負担額 = Val(TableA(0)("利用者負担額保険分").ToString)

                    ' 費用合計 is the insurance claim plus the 公費1 claim plus the user's share, for
                    ' example 221832 + 24648 + 0 = 246480; claims for 公費2 and 公費3 are not added.
                    cm.CommandText = "UPDATE 請求書 SET 保険請求額='" & 請求額 & "', 費用合計 ='" & Int(請求額 + 公費請求額 + 利用者負担額) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()

                    ' Only 公費1's claim goes into the invoice's 公費 amount.
                    If IsDBNull(TableA(0)("公費1負担者番号").ToString) = False Then
                        cm.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    Else
                        cm.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                    End If
                    cm.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 利用者負担額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    cm.ExecuteNonQuery()

                Catch exp As Exception
                    ' As above, a failure only shows the message, and the invoice columns already
                    ' updated keep their new values.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exp.Message)
                Finally
                    If Not conC Is Nothing Then
                        conC.Dispose()
                    End If
                End Try
            End If
        End If
    End Sub
End Module
