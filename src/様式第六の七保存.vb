' Saves a code-39 service statement (様式第六) and its 請求書 claim row from what the 提供サービス_実績フォロー and
' 利用者登録 forms show, and does nothing unless the service code text begins with 39. Both procedures
' first load the same set of tables, keyed by 整理番号, 氏名 and the month text. 保存1 only inserts
' missing rows, copying amounts from the stored statement. 保存2 only updates: it recomputes units,
' unit price, insurance and public claims and the copayment one UPDATE at a time, refilling the
' statement between steps because each amount depends on earlier ones, then copies the results
' into 請求書.
Imports System.Data.OleDb
''' <summary>
''' Keeps no state between calls, since every connection, adapter and table is local to one
''' procedure. Each call therefore reads the database afresh and sees the forms as they are at that
''' moment.
''' </summary>
Module 様式第六の七保存
    ''' <summary>
    ''' Saves the code-39 statement for the person and month shown on 提供サービス_実績フォロー. It creates the
    ''' 様式第六 row if none exists for the 整理番号, then the 請求書 row if none exists for that number and
    ''' month key. Summary amounts come from the stored 様式第六 row.
    ''' </summary>
    Sub 保存1()
        ' Each Fill opens con1 and closes it again, so it is never opened here.
        Dim con1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Adapters and tables are paired by number: each daN built below fills the tableN with the
        ' same number, and the later steps read those tables by row index.
        Dim da1 As OleDb.OleDbDataAdapter
        Dim da2 As OleDb.OleDbDataAdapter
        Dim da3 As OleDb.OleDbDataAdapter
        Dim da4 As OleDb.OleDbDataAdapter
        Dim da5 As OleDb.OleDbDataAdapter
        Dim da6 As OleDb.OleDbDataAdapter
        Dim da7 As OleDb.OleDbDataAdapter
        Dim da8 As OleDb.OleDbDataAdapter
        Dim da9 As OleDb.OleDbDataAdapter
        Dim da10 As OleDb.OleDbDataAdapter
        Dim da11 As OleDb.OleDbDataAdapter
        Dim da12 As OleDb.OleDbDataAdapter
        ' Each table is made again just before its Fill, so every Fill loads into an empty table
        ' and Rows(0) is the first matching row.
        Dim table1 As New DataTable
        Dim table2 As New DataTable
        Dim table3 As New DataTable
        Dim table4 As New DataTable
        Dim table5 As New DataTable
        Dim table6 As New DataTable
        Dim table7 As New DataTable
        Dim table8 As New DataTable
        Dim table9 As New DataTable
        Dim table10 As New DataTable
        Dim table11 As New DataTable
        Dim table12 As New DataTable
        ' p carries the 請求額保険分 amount read back from table1 for the 請求書 row. Val yields a Double,
        ' and storing it in an Integer rounds any fraction to a whole number.
        Dim p As Integer
        Dim 計画単位数 As Integer
        Dim 限度額管理対象外単位数 As Integer
        Dim 請求額保険分 As Integer
        Dim 公費1分 As Integer
        Dim 公費5分 As Integer
        Dim r As DataRow 'データテーブル内各行の値を取得する

        ' ① OleDbDataAdapter オブジェクトを生成
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "39*" Then
            'サービスコード　39の帳票を呼び出す
            da1 = New OleDb.OleDbDataAdapter("SELECT * FROM " & "様式第六" & " WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)

            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table1 = New DataTable

            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da1.Fill(table1)
            '公費給付用
            da2 = New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", con1)
            ' The name goes in through the ? placeholder, which keeps it out of the SQL text, and
            ' is compared exactly. Every 共通項目 row sharing that 氏名 comes back, whichever 整理番号 it
            ' has.
            da2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)

            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table2 = New DataTable

            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da2.Fill(table2)
            '公費給付用
            da3 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号" & _
                                             " " & _
                                             " Where (共通項目.氏名) = ?" & _
                                             " And (公費給付.実施年月)=?" & _
                                             " AND Val(共通項目.整理番号)=?" & _
                                             " ORDER BY 共通項目.氏名;", con1)
            ' OLE DB placeholders are positional, so these values must stay in the order of the ?
            ' marks in the SQL.
            da3.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            ' The month is compared as the combo's text, so it matches only when 公費給付.実施年月 is
            ' stored in the same written form.
            da3.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' Here 整理番号 goes in as the box text and the SQL compares it with Val of the stored
            ' column. da1 and da9 instead build Val of the box straight into the SQL text.
            da3.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table3 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da3.Fill(table3)
            '日数
            da4 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '39%'))ORDER BY 介護記録マスタ.サービスコード;", con1)
            ' 介護記録マスタ rows are picked by 氏名 and the service-code pattern and ordered by code.
            ' There is no month or 整理番号 filter, so rows from every month under that name are
            ' returned.
            da4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table4 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da4.Fill(table4)
            '明細
            da5 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '39%'))ORDER BY 介護記録サブ.サービスコード;", con1)
            ' Same selection as da4, but on the detail table 介護記録サブ. Its rows carry the 実績計, 合成単位数
            ' and 割引率 figures that 保存2 multiplies into unit totals.
            da5.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table5 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da5.Fill(table5)
            'サービスごとの単位数の合計値　また、39のサービス単位数合計はこのテーブルの和である
            da6 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                             " FROM(介護記録サブ)" & _
                                             " GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                             " HAVING (((介護記録サブ.サービスコード) Like '39*') AND ((Val(介護記録サブ.整理番号))=?));", con1)
            ' Each result row is one service code for one 整理番号, and サービス単位数 is the sum of 実績計 ×
            ' 合成単位数 over that group. Lines of 30 × 800 and 4 × 50 give 24200.
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            table6 = New DataTable
            da6.Fill(table6)

            ' Within each 整理番号 and service code group, a line with a 実績計 adds 実績計 × 単位数. A line
            ' whose 実績計 is null adds its 単位数 alone, so lines (3, 100) and (null, 50) sum to 350.
            da7 = New OleDb.OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                             " FROM(介護記録サブ)" & _
                                             " GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                             " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", con1)
            da7.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            table7 = New DataTable
            da7.Fill(table7)
            ' 地域区分 is filtered only by service kind 39, not by provider or month. 保存2 reads the
            ' first returned row and picks the column named after the provider's 級地区分.
            da8 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* " & _
                                            "From 地域区分 " & _
                                            "WHERE (((地域区分.サービス種類コード)=39));", con1)
            table8 = New DataTable
            da8.Fill(table8)
            ' Val turns the box text into a number, so only a number reaches the SQL. Text that is
            ' not numeric becomes 0.
            da9 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)
            ' One placeholder remains, for 実施年月, because 整理番号 is already written into the SQL. The
            ' month text must match the stored form exactly.
            da9.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            table9 = New DataTable
            da9.Fill(table9)

            ' The 整理番号 part is Val of the box pasted into the SQL. A blank or non-numeric box
            ' therefore searches for number 0 instead of raising an error.
            da10 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)
            ' The key is characters 2–3 of the month text, a slash, then the last two characters.
            ' For a six-character month text, the last two characters are characters 5–6, so this
            ' matches the form written at 186. When nothing matches, 176 inserts a new row.
            da10.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            table10 = New DataTable
            da10.Fill(table10)

            ' Returns the last day of DateTimePicker1's month, found as day 1 of the next month
            ' minus one day. For 2016/02/10 this is DateSerial(2016, 3, 1) − 1 = 2016/02/29, and
            ' in December month 13 rolls over to January of the next year. The date is passed
            ' twice because OLE DB placeholders are positional and each ? needs its own value.
            da11 = New OleDb.OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), Month(?) + 1, 1))", con1)
            ' CDate runs outside any Try, so text it cannot read as a date raises an exception out
            ' of this method.
            da11.SelectCommand.Parameters.AddWithValue("?", CDate(提供サービス_実績フォロー.DateTimePicker1.Text))
            da11.SelectCommand.Parameters.AddWithValue("?", CDate(提供サービス_実績フォロー.DateTimePicker1.Text))

            table11 = New DataTable
            da11.Fill(table11)

            ' table1 is selected by 整理番号 alone, so an existing 様式第六 row for that number, whatever
            ' its month, stops a new one being made here.
            If table1.Rows.Count = 0 Then
                ' Every field of the new row is read from the 利用者登録 form. The lookups above used
                ' the 整理番号, name and month shown on 提供サービス_実績フォロー.
                With 利用者登録
                    Dim dr1 As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row = _
                                .介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row()
                    Try
                        ' CInt throws on a blank or non-numeric number. The catch then shows the
                        ' message and leaves before the row is added to the dataset.
                        dr1.整理番号 = CInt(.txt整理番号.Text)
                        ' Empty 公費 and 保険者 numbers are stored as 0 and the other empty fields as
                        ' "".
                        dr1.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        dr1.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        dr1.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        dr1.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        dr1.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        dr1.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        dr1.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        dr1.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        dr1.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        dr1.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        dr1.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        dr1.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        dr1.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        dr1.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        dr1.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        dr1.保険者番号 = IIf(.保険者番号.Text = "", 0, .保険者番号.Text)
                        dr1.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        dr1.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        dr1.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        dr1.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        dr1.居宅サービス計画 = IIf(.opt居宅介護支援事業所作成.Checked, "", "居宅介護支援事業者作成").ToString()
                        ' Assigns the same column as 158, so only this line's result is stored.
                        dr1.居宅サービス計画 = IIf(.opt自己作成.Checked, "", "被保険者自己作成").ToString()
                        dr1.居宅サービス計画事業所番号 = IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)
                        dr1.居宅サービス計画事業所名称 = IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)
                        dr1.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        dr1.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        ' Stores "1" when 予防給付 is chosen and "2" otherwise; the update at 438 uses
                        ' the same rule.
                        dr1.給付 = IIf(.rdb予防給付.Checked, 1, 2).ToString

                        '利用者情報データテーブルに行を追加
                        .介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(dr1)
                        '利用者情報データアダプタを更新
                        提供サービス_実績フォロー.様式第六TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                        ' Without this refill table1 would stay empty, and every table1.Rows(0)
                        ' read in the 請求書 step below would throw.
                        da1.Fill(table1)
                    Catch ex As Exception
                        ' Leaving here skips the 請求書 step, so a failed 様式第六 insert never creates a
                        ' summary row.
                        MsgBox(ex.Message, , .Text)
                        Exit Sub
                    End Try
                End With
            End If
            ' This step runs whether or not the 様式第六 row was just created. A person with a stored
            ' statement therefore still gets a 請求書 row for each month key that is not yet saved.
            If table10.Rows.Count = 0 Then
                With 利用者登録
                    Using con2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        ' The row is added to the 請求書 table of the dataset held by 利用者登録. That
                        ' same table is then passed to the adapter on 提供サービス_実績フォロー, which writes
                        ' its added rows to the database.
                        Dim dr1 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = _
                                .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()
                        Try
                            ' A blank or non-numeric 整理番号 throws here before anything is added.
                            ' The catch then reports 更新が失敗しました with the error text.
                            dr1.整理番号 = CInt(.txt整理番号.Text)
                            ' The file name is 様式第六 followed by the name and the month text in
                            ' brackets. Name テスト with month text H27.04 gives 様式第六(テストH27.04).
                            dr1.ファイル名 = "様式第六" & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                            ' Today's date as short-date text in the current culture.
                            dr1.作成日付 = Date.Now.ToShortDateString()
                            ' Month text H27.04 gives the key 27/04, the same form the da10 lookup
                            ' searches. The next 保存1 run for this month therefore finds the row
                            ' and adds no second one.
                            dr1.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                            ' The three 公費 blocks fill the same dr1 fields, so when more than one
                            ' 受給者番号 is entered the 公費3 block over 2 over 1 decides the row. With
                            ' none entered, the row is added with only 整理番号, ファイル名, 作成日付 and
                            ' サービス提供年月 set.
                            If .txt公費1受給者番号.Text <> "" Then
                                ' table1 is read again after the insert above, so it holds the row
                                ' just added. 法別 is the first two characters of the 負担者番号 text,
                                ' so "12345678" gives "12". IIf evaluates both branches, so Left
                                ' always runs.
                                dr1.法別 = IIf(IsDBNull(table1.Rows(0).Item("公費1負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費1負担者番号").ToString, 2))
                                ' Each of the three program blocks sets 件数 to 1 in the same way.
                                dr1.件数 = 1
                                ' 単位数_点数 copies the stored 単位数合計保険分. Val turns a blank cell into
                                ' 0, so a statement whose totals were never computed gives 0
                                ' units.
                                dr1._単位数_点数 = Val(IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString))
                                p = Val(table1.Rows(0).Item("請求額保険分").ToString)
                                ' The claim amounts read here are the ones 保存2 writes into 様式第六.
                                ' 保存1 computes none of them itself, so a newly inserted statement
                                ' contributes whatever those columns hold.
                                If Not IsDBNull(table1.Rows(0).Item("請求額公費1分").ToString) Then
                                    限度額管理対象外単位数 = Val(table1.Rows(0).Item("請求額公費1分").ToString)
                                Else
                                    限度額管理対象外単位数 = 0
                                End If
                                請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)
                                ' 費用合計 is the insurance claim plus the public claim plus the
                                ' copayment, for example 235440 + 26160 + 0 = 261600. Here
                                ' 限度額管理対象外単位数 holds 請求額公費1分 and 請求額保険分 holds 利用者負担額保険分. p is an
                                ' Integer, so at 191 an empty 請求額保険分 cannot convert and the catch
                                ' at 251 takes over.
                                dr1.費用合計 = Int(p + 限度額管理対象外単位数 + 請求額保険分)
                                ' 保険請求額 is the insurance claim alone, the first of the three parts
                                ' summed into 費用合計 just above.
                                dr1.保険請求額 = p
                                If Not IsDBNull(table1.Rows(0).Item("公費1負担者番号").ToString) Then
                                    ' 公費請求額 is this program's claim, the same amount counted as
                                    ' the second part of 費用合計.
                                    dr1.公費請求額 = 限度額管理対象外単位数
                                Else
                                    dr1.公費請求額 = 0
                                End If
                                dr1.利用者負担額 = 請求額保険分
                            End If
                            ' The 公費2 block reads 公費2負担者番号 and 請求額公費2分 instead. 単位数_点数, 保険請求額 and
                            ' 利用者負担額 come from the same table1 columns as in the 公費1 block, so
                            ' only 法別 and the public amount can differ.
                            If .txt公費2受給者番号.Text <> "" Then
                                dr1.法別 = IIf(IsDBNull(table1.Rows(0).Item("公費2負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費2負担者番号").ToString, 2))
                                dr1.件数 = 1
                                dr1._単位数_点数 = Val(IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString))
                                p = Val(table1.Rows(0).Item("請求額保険分").ToString)
                                If Not IsDBNull(table1.Rows(0).Item("請求額公費2分").ToString) Then
                                    限度額管理対象外単位数 = Val(table1.Rows(0).Item("請求額公費2分").ToString)
                                Else
                                    限度額管理対象外単位数 = 0
                                End If
                                請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)
                                dr1.費用合計 = Int(p + 限度額管理対象外単位数 + 請求額保険分)
                                dr1.保険請求額 = p
                                If Not IsDBNull(table1.Rows(0).Item("公費2負担者番号").ToString) Then
                                    dr1.公費請求額 = 限度額管理対象外単位数
                                Else
                                    dr1.公費請求額 = 0
                                End If
                                dr1.利用者負担額 = 請求額保険分
                            End If
                            ' The 公費3 block follows the same pattern. It reads 公費3負担者番号 for 法別 and
                            ' 請求額公費3分 for both 費用合計 and 公費請求額.
                            If .txt公費3受給者番号.Text <> "" Then
                                dr1.法別 = IIf(IsDBNull(table1.Rows(0).Item("公費3負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費3負担者番号").ToString, 2))
                                dr1.件数 = 1
                                dr1._単位数_点数 = Val(IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString))
                                p = Val(table1.Rows(0).Item("請求額保険分").ToString)
                                If Not IsDBNull(table1.Rows(0).Item("請求額公費3分").ToString) Then
                                    限度額管理対象外単位数 = Val(table1.Rows(0).Item("請求額公費3分").ToString)
                                Else
                                    限度額管理対象外単位数 = 0
                                End If
                                請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)
                                dr1.費用合計 = Int(p + 限度額管理対象外単位数 + 請求額保険分)
                                dr1.保険請求額 = p
                                If Not IsDBNull(table1.Rows(0).Item("公費3負担者番号").ToString) Then
                                    dr1.公費請求額 = 限度額管理対象外単位数
                                Else
                                    dr1.公費請求額 = 0
                                End If
                                dr1.利用者負担額 = 請求額保険分
                            End If
                            '利用者情報データテーブルに行を追加
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(dr1)
                            '利用者情報データアダプタを更新
                            提供サービス_実績フォロー.請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                        Catch ex As Exception
                            ' A failure here leaves the 様式第六 row already stored. The next 保存1 run
                            ' for this month skips the statement insert, finds no 請求書 row and
                            ' builds one again.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculates and updates an existing code-39 様式第六 row, then its 請求書 rows. It creates
    ''' nothing: with no 様式第六 row the first part is skipped, and with no 請求書 row the second part is
    ''' skipped.
    ''' </summary>
    Sub 保存2()
        ' con1 serves only the reads. Every write goes through cmd on con2, and table1 is refilled
        ' through con1 whenever a later step needs a value just written.
        Dim con1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da1 As OleDb.OleDbDataAdapter
        Dim da2 As OleDb.OleDbDataAdapter
        Dim da3 As OleDb.OleDbDataAdapter
        Dim da4 As OleDb.OleDbDataAdapter
        Dim da5 As OleDb.OleDbDataAdapter
        Dim da6 As OleDb.OleDbDataAdapter
        Dim da7 As OleDb.OleDbDataAdapter
        Dim da8 As OleDb.OleDbDataAdapter
        Dim da9 As OleDb.OleDbDataAdapter
        Dim da10 As OleDb.OleDbDataAdapter
        Dim da11 As OleDb.OleDbDataAdapter
        Dim da12 As OleDb.OleDbDataAdapter
        Dim table1 As New DataTable
        Dim table2 As New DataTable
        Dim table3 As New DataTable
        Dim table4 As New DataTable
        Dim table5 As New DataTable
        Dim table6 As New DataTable
        Dim table7 As New DataTable
        Dim table8 As New DataTable
        Dim table9 As New DataTable
        Dim table10 As New DataTable
        Dim table11 As New DataTable
        Dim table12 As New DataTable
        ' p, 公費1分 and 請求額保険分 receive values only in the final 請求書 step. Before that, nyukin日数
        ' carries each 様式第六 amount in turn.
        Dim p As Integer
        Dim 計画単位数 As Integer
        Dim 限度額管理対象外単位数 As Integer
        Dim 請求額保険分 As Integer
        Dim 公費1分 As Integer
        Dim 公費5分 As Integer

        ' ①DataAdapter オブジェクトを生成
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "39*" Then
            'サービスコード　39の帳票を呼び出す
            da1 = New OleDb.OleDbDataAdapter("SELECT * FROM " & "様式第六" & " WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table1 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da1.Fill(table1)
            '公費給付用
            da2 = New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", con1)
            ' table2 supplies 保険給付率, read from its first row. When several 共通項目 rows share the
            ' name, the first one returned decides the rate.
            da2.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)

            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table2 = New DataTable

            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da2.Fill(table2)

            '公費給付用
            da3 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号" & _
                                             " " & _
                                             " Where (共通項目.氏名) = ?" & _
                                             " And (公費給付.実施年月)=?" & _
                                             " AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & _
                                             " ORDER BY 共通項目.氏名;", con1)
            ' This copy writes Val of 整理番号 into the SQL, so only the name and the month go in as
            ' parameters. They must stay in the order of the two ? marks.
            da3.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            da3.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table3 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da3.Fill(table3)
            ' Only 予定計 is read from table4, taken from the first row in service-code order. An
            ' empty result makes that read throw, and the catch ends the method before the 請求書
            ' step.
            da4 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '39%'))ORDER BY 介護記録マスタ.サービスコード;", con1)
            da4.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table4 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da4.Fill(table4)

            ' Selected by 氏名 and service code only, not by month or 整理番号, so the sums below cover
            ' every code-39 record under this name.
            da5 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '39%'))ORDER BY 介護記録サブ.サービスコード;", con1)
            da5.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            ' ②データーセットに格納するデータテーブルの作成
            'DataTableオブジェクトを生成
            table5 = New DataTable
            ' ③データベース内を検索し該当レコードをデータテーブルにロード 
            da5.Fill(table5)
            'サービスごとの単位数の合計値　また、39のサービス単位数合計はこのテーブルの和である
            da6 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                             " FROM(介護記録サブ)" & _
                                             " GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                                             " HAVING (((介護記録サブ.サービスコード) Like '39*') AND ((Val(介護記録サブ.整理番号))=?));", con1)
            da6.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            table6 = New DataTable
            da6.Fill(table6)

            da7 = New OleDb.OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                             " FROM(介護記録サブ)" & _
                                             " GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                                             " HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", con1)
            da7.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)
            table7 = New DataTable
            da7.Fill(table7)
            da8 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* " & _
                                             "From 地域区分 " & _
                                             "WHERE (((地域区分.サービス種類コード)=39));", con1)
            table8 = New DataTable
            da8.Fill(table8)
            da9 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)
            da9.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            table9 = New DataTable
            da9.Fill(table9)
            ' table10 is used only for its row count. That count decides whether the 請求書 update at
            ' the end runs.
            da10 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con1)
            da10.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            table10 = New DataTable
            da10.Fill(table10)
            da11 = New OleDb.OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), Month(?) + 1, 1))", con1)
            da11.SelectCommand.Parameters.AddWithValue("?", CDate(提供サービス_実績フォロー.DateTimePicker1.Text))
            da11.SelectCommand.Parameters.AddWithValue("?", CDate(提供サービス_実績フォロー.DateTimePicker1.Text))

            ' table11's single cell, Rows(0).Item(0), is the month's last date. It serves as the
            ' end of the stay when no discharge date is stored.
            table11 = New DataTable
            da11.Fill(table11)

            '帳票を更新
            If table1.Rows.Count <> 0 Then
                ' Every figure is written by its own UPDATE, with no transaction around them. An
                ' error part way therefore leaves the earlier writes stored and the later ones
                ' unchanged.
                With 利用者登録
                    ' Opened explicitly because ExecuteNonQuery needs an open connection; End
                    ' Using closes it even after a failure.
                    Using con2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            'コマンド作成　--- (2)
                            Dim cmd As OleDbCommand = con2.CreateCommand()
                            ' DB接続  --- (3)
                            con2.Open()

                            ' Matches on 整理番号 alone, like the select into table1.
                            cmd.CommandText = "UPDATE 様式第六 SET 公費1負担者番号 =?, " & _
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
                            ' There are 25 values for the 25 ? marks, in SET order, so moving a
                            ' column in the SQL means moving its line here.
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.よみ.Text = "", "", .よみ.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.氏名.Text = "", "", .氏名.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.cbo性別.Text = "", "", .cbo性別.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.保険者番号.Text = "", 0, .保険者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.郵便番号.Text = "", "", .郵便番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt入所日.Text = "", "", .txt入所日.Text)))
                            cmd.Parameters.AddWithValue("?", CStr(IIf(.txt退所日.Text = "", "", .txt退所日.Text)))
                            cmd.Parameters.AddWithValue("?", IIf(.rdb予防給付.Checked, 1, 2).ToString)
                            ' This single statement writes the 25 form fields. Every computed
                            ' figure below gets its own UPDATE, with its value pasted into the SQL
                            ' text inside quotes.
                            cmd.ExecuteNonQuery()
                            ' Cleared so the literal-SQL statements that reuse cmd carry no
                            ' leftover values.
                            cmd.Parameters.Clear()

                            ' Each checked option writes its own text, so if none is checked
                            ' 居宅サービス計画 keeps its stored value.
                            If .opt居宅介護支援事業所作成.Checked Then
                                ' The three tests are independent, so if more than one option is
                                ' checked, the last statement run wins. 介護予防支援事業所作成 beats
                                ' 被保険者自己作成, which beats 居宅介護支援事業者作成.
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='" & "居宅介護支援事業者作成" & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()

                            End If
                            If .opt自己作成.Checked Then
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='" & "被保険者自己作成" & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()

                            End If
                            If .opt介護予防支援事業所作成.Checked Then
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='" & "介護予防支援事業所作成" & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' Reads 退所年月日 as loaded, not the value written at 439.
                            If table1.Rows(0).Item("退所年月日").ToString = "" Then
                                ' tanni is an Integer, so subtracting a fractional 外泊日数 rounds the
                                ' result: 30 − 2.5 = 27.5 is stored as 28.
                                Dim tanni As Integer
                                ' Days in the facility when there is no discharge date run from
                                ' the first of the month to the month's last day from table11,
                                ' inclusive, less 外泊日数. For a date in April 2015: DateDiff gives
                                ' 29, +1 = 30, less 3 gives 27. The week arguments do not change a
                                ' day count.
                                tanni = DateDiff("d", DateSerial(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text), 1), table11.Rows(0).Item(0), vbSunday, vbFirstJan1) + 1 - Val(.txt外泊日数.Text)
                                ' With no discharge date the count is always written, while the
                                ' discharge case writes only results above 9. Either way, the 予定計
                                ' step further down replaces the value.
                                cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & tanni & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                ' The two characters at positions 2–3 plus 1988 give the year, so
                                ' "27" becomes 2015. The month is taken from positions 5–6 and the
                                ' day from the last two characters.
                                Dim 入所年月日 As Date = Mid(table1.Rows(0).Item("入所年月日").ToString, 2, 2) + 1988 & "/" & Mid(table1.Rows(0).Item("入所年月日"), 5, 2) & "/" & Microsoft.VisualBasic.Right(table1.Rows(0).Item("入所年月日").ToString, 2)
                                ' 退所年月日 is rebuilt the same way, so H27.04.20 becomes 2015/04/20.
                                ' Text that does not convert to a Date raises, and the catch ends
                                ' the method.
                                Dim 退所年月日 As Date = Mid(table1.Rows(0).Item("退所年月日").ToString, 2, 2) + 1988 & "/" & Mid(table1.Rows(0).Item("退所年月日"), 5, 2) & "/" & Microsoft.VisualBasic.Right(table1.Rows(0).Item("退所年月日").ToString, 2)

                                ' Days from admission to discharge, inclusive, less 外泊日数. From
                                ' 2015/04/03 to 2015/04/20 is 17 + 1 = 18, less 2 gives 16, and
                                ' that is written. A result of 9 or less leaves 入所実日数 as it was.
                                If DateDiff("d", 入所年月日, 退所年月日, vbSunday, vbFirstJan1) + 1 - Val(.txt外泊日数.Text) > 9 Then
                                    cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & DateDiff("d", 入所年月日, 退所年月日, vbSunday, vbFirstJan1) + 1 - Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                            ' 外泊日数 is stored as Val of the box, so a blank box stores 0. This is
                            ' the same value that was subtracted in the day counts above.
                            cmd.CommandText = "UPDATE 様式第六 SET 外泊日数 ='" & Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' table2 is selected by 氏名 alone, and this line reads its first row
                            ' before the count check at 481, so with no match Rows(0) throws and
                            ' the catch ends the method. 共通項目 holds the rate as a percent, as
                            ' 様式第六 does: a stored rate of 1 becomes 100 and 90 stays 90. An empty
                            ' rate text cannot be compared with 1 and also throws.
                            If table2.Rows(0).Item("保険給付率").ToString = 1 Then
                                cmd.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & Val(table2.Rows(0).Item("保険給付率").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()

                            End If
                            If table2.Rows.Count <> 0 Then
                                ' The rates the registration form holds (共通項目 has none) are fractions,
                                ' written as percents: 1 becomes 100 and 0.5 becomes 50.
                                If Val(.txt公費1給付率.Text) = 1 Then
                                    ' Only an exact 1 is written as 100. Any other value is
                                    ' multiplied, so 0.5 becomes 50, while a box holding 100
                                    ' stores 10000.
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='" & 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    ' A blank or non-numeric rate box gives Val 0, so 0 is stored;
                                    ' 0.9 is stored as 90.
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If Val(.txt公費2給付率.Text) = 1 Then
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & Val(.txt公費2給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If Val(.txt公費3給付率.Text) = 1 Then
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    cmd.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & Val(.txt公費3給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If


                            Dim rev1 As Integer '実績計*合成単位数
                            rev1 = 0
                            'サービスのデータテーブルに登録されている数でfor文を行う
                            For i As Integer = 1 To table5.Rows.Count
                                ' A null cell reaches Val as an empty string and adds 0.
                                rev1 += IIf(IsDBNull(table5.Rows(i - 1).Item("実績計").ToString), 0, Val(table5.Rows(i - 1).Item("実績計").ToString)) * IIf(IsDBNull(table5.Rows(i - 1).Item("合成単位数").ToString), 0, Val(table5.Rows(i - 1).Item("合成単位数").ToString))
                            Next
                            ' rev1 is an Integer, so each += rounds the running total to a whole
                            ' number before the next row is added.
                            cmd.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & rev1 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            Dim rev2 As Integer '公費対象単位数
                            ' rev2 is also an Integer, so each product is rounded as it is added:
                            ' 30 × 800 × 0.3333 = 7999.2 adds 7999.
                            rev2 = 0
                            'サービスのデータテーブルに登録されている数でfor文を行う
                            For j As Integer = 1 To table5.Rows.Count
                                ' The ratio text is converted when multiplied, so text that is not
                                ' a number throws and the catch ends the method. Example: 30 × 800
                                ' × 0.5 = 12000 public units.
                                If Not IsDBNull(.txt公費日数の割合1.Text) Then
                                    rev2 += IIf(IsDBNull(table5.Rows(j - 1).Item("実績計").ToString), 0, Val(table5.Rows(j - 1).Item("実績計").ToString)) * _
                                    IIf(IsDBNull(table5.Rows(j - 1).Item("合成単位数").ToString), 0, Val(table5.Rows(j - 1).Item("合成単位数").ToString)) * Val(.txt公費日数の割合1.Text)
                                End If
                            Next
                            ' rev2 is built from the first ratio box only. This single total is
                            ' later copied into the 単位数合計公費N分 of every program whose 受給者番号 is
                            ' filled.
                            cmd.CommandText = "UPDATE 様式第六 SET 公費対象単位数合計 ='" & rev2 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            '予定計を入所実日数へ
                            cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & IIf(IsDBNull(table4.Rows(0).Item("予定計").ToString), "", table4.Rows(0).Item("予定計").ToString) & "' " & _
                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' Writing 予定計 here replaces the 入所実日数 worked out from the stay dates
                            ' above. The stored day count is therefore the 予定計 of table4's first
                            ' row.
                            cmd.ExecuteNonQuery()

                            Dim rev4 As Integer '実績計*合成単位数
                            rev4 = 0
                            'サービスのデータテーブルに登録されている数でfor文を行う
                            For k As Integer = 1 To table5.Rows.Count
                                ' CInt rounds the discount factor to a whole number. 割引率 0.1 gives
                                ' 0.9, rounded to 1, so the row counts in full; 割引率 0.6 gives 0.4,
                                ' rounded to 0. Example: 実績計 30 × 合成単位数 800 × 1 = 24000.
                                rev4 += Val(table5.Rows(k - 1).Item("実績計").ToString) * Val(table5.Rows(k - 1).Item("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(table5.Rows(k - 1).Item("割引率").ToString), 0, Val(table5.Rows(k - 1).Item("割引率").ToString)))
                            Next
                            ' Overwrites the サービス単位数合計 written at 512, so the stored total is the
                            ' discounted sum rev4, and the same figure goes into 単位数合計保険分.
                            cmd.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & rev4 & "', " & _
                                "単位数合計保険分 ='" & rev4 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' Only the branch whose text equals 級地区分 runs, and the price comes
                            ' from the 地域区分 column of the same name. Any other 級地区分 leaves
                            ' 単位数単価保険分 unchanged. An empty table9 or table8 throws and ends the
                            ' method.
                            If table9.Rows(0).Item("級地区分").ToString = "1級地" Then
                                ' Format with ##.#0 rounds to two decimals, so a price of 10.9 is
                                ' stored as 10.90, 10.876 as 10.88, and 0.5 as .50.
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("1級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "2級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("2級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "3級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("3級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "4級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("4級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "5級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("5級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "6級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("6級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If table9.Rows(0).Item("級地区分").ToString = "7級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("7級地"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' その他 is matched as exact text, like the numbered grades. A 級地区分 with
                            ' extra spaces or another spelling matches none of the eight tests.
                            If table9.Rows(0).Item("級地区分").ToString = "その他" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(table8.Rows(0).Item("その他"), "##.#0").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' Fill appends rows, so Clear empties table1 first. Rows(0) is then
                            ' the freshly read row holding the unit price and totals just written,
                            ' not the row loaded at the start.
                            table1.Clear() : da1.Fill(table1)
                            ' 公費1分 is not assigned in this method before this line, so it is 0
                            ' here, and the result is replaced at 574–578.
                            Dim nyukin日数 As Integer = Int(Int(rev4 * Val(table1.Rows(0).Item("単位数単価保険分").ToString)) * 公費1分 / 100)

                            If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                nyukin日数 = 0
                            Else
                                ' table1 is read again above, so 単位数合計保険分, 単位数単価保険分 and
                                ' 保険給付率 here are the ones just written. The claim is units × unit
                                ' price × the percent rate / 100, cut to a whole number by Int, for
                                ' example Int(24000 × 10.9 × 90 / 100) = 235440.
                                nyukin日数 = Int(IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), 0, Val(table1.Rows(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分").ToString) * IIf(IsDBNull(table1.Rows(0).Item("保険給付率").ToString * 100), 0, Val(table1.Rows(0).Item("保険給付率").ToString) / 100))
                            End If

                            ' 請求額保険分 is subtracted in both the public-claim and the copayment
                            ' steps below, which is why table1 is refilled right after this write.
                            cmd.CommandText = "UPDATE 様式第六 SET 請求額保険分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            table1.Clear() : da1.Fill(table1)
                            ' Set only when a 公費給付 row matches the name, month and 整理番号.
                            If table3.Rows.Count <> 0 Then
                                ' 利用者負担額公費分 takes the 公費給付 row's 痴呆対応型共同生活介護本人負担額 text as it was
                                ' loaded, without passing it through Val.
                                If Not IsDBNull(table3.Rows(0).Item("痴呆対応型共同生活介護本人負担額").ToString) Then
                                    cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額公費分 ='" & table3.Rows(0).Item("痴呆対応型共同生活介護本人負担額").ToString & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                            If table3.Rows.Count <> 0 Then
                                ' Public units and claims are written only when a 公費給付 row matches
                                ' this name, month and 整理番号. They are also written only for
                                ' programs whose 受給者番号 box on 利用者登録 is filled.
                                If .txt公費1受給者番号.Text <> "" Then
                                    ' Each filled program copies the same 公費対象単位数合計 into its own
                                    ' 単位数合計公費N分 column, so the unit totals of the filled programs
                                    ' are equal.
                                    If Not IsDBNull(table1.Rows(0).Item("公費対象単位数合計").ToString) Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費1分 ='" & Val(table1.Rows(0).Item("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    ' Refilled so that the unit total just written for this
                                    ' program is the one used in its claim below.
                                    table1.Clear() : da1.Fill(table1)
                                    If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                        nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費1分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費1分").ToString)))
                                    Else
                                        ' The public claim is the program's unit total times the
                                        ' unit price, less the insurance claim and the recipient's
                                        ' public copayment: Int(24000 × 10.9 − 235440 − 0) = 26160.
                                        nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計公費1分").ToString), 0, Val(table1.Rows(0).Item("単位数合計公費1分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費1分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費1分").ToString)))
                                    End If
                                    ' Int rounds down, so a claim of 26160.7 is stored as 26160
                                    ' and a difference of −0.4 as −1.
                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費1分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If

                                ' The 公費2 and 公費3 blocks repeat these steps on their own columns.
                                ' Each refills table1 after writing its unit total, so its claim
                                ' uses the figure just stored.
                                If .txt公費2受給者番号.Text <> "" Then
                                    If Not IsDBNull(table1.Rows(0).Item("公費対象単位数合計").ToString) Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費2分 ='" & Val(table1.Rows(0).Item("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    table1.Clear() : da1.Fill(table1)
                                    If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                        nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費2分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費2分").ToString)))
                                    Else
                                        nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計公費2分").ToString), 0, Val(table1.Rows(0).Item("単位数合計公費2分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費2分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費2分").ToString)))
                                    End If
                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費2分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費3受給者番号.Text <> "" Then
                                    If Not IsDBNull(table1.Rows(0).Item("公費対象単位数合計").ToString) Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費3分 ='" & Val(table1.Rows(0).Item("公費対象単位数合計").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    table1.Clear() : da1.Fill(table1)
                                    If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                        nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費3分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費3分").ToString)))
                                    Else
                                        nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計公費3分").ToString), 0, Val(table1.Rows(0).Item("単位数合計公費3分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費3分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費3分").ToString)))
                                    End If
                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費3分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If

                            ' With no 受給者番号 filled, none of the three blocks below runs, and
                            ' 利用者負担額保険分 keeps its stored value.
                            table1.Clear() : da1.Fill(table1)
                            If .txt公費1受給者番号.Text <> "" Then
                                If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                    nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費1分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費1分").ToString)))
                                Else
                                    ' The copayment is the whole cost less the insurance claim,
                                    ' this program's public claim and its public copayment:
                                    ' Int(24000 × 10.9 − 235440 − 0 − 0) = 26160. All three blocks
                                    ' write the same column, so when several programs are entered
                                    ' the 公費3 result is kept. table1 is read again after the
                                    ' public claims written above.
                                    nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), 0, Val(table1.Rows(0).Item("単位数合計保険分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("請求額公費1分").ToString), 0, Val(table1.Rows(0).Item("請求額公費1分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費1分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費1分").ToString)))
                                End If
                                cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' Only 請求額公費2分 and 利用者負担額公費2分 are subtracted here, not the 公費1
                            ' amounts. Each block therefore removes a single program's share from
                            ' the whole cost.
                            If .txt公費2受給者番号.Text <> "" Then
                                If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                    nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費2分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費2分").ToString)))
                                Else
                                    nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), 0, Val(table1.Rows(0).Item("単位数合計保険分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("請求額公費2分").ToString), 0, Val(table1.Rows(0).Item("請求額公費2分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費2分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費2分").ToString)))
                                End If
                                cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                If IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString) Then
                                    nyukin日数 = Int(0 - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費3分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費3分").ToString)))
                                Else
                                    nyukin日数 = Int((IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), 0, Val(table1.Rows(0).Item("単位数合計保険分").ToString))) * (IIf(IsDBNull(table1.Rows(0).Item("単位数単価保険分").ToString), 0, table1.Rows(0).Item("単位数単価保険分"))) - IIf(IsDBNull(table1.Rows(0).Item("請求額保険分").ToString), 0, Val(table1.Rows(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("請求額公費3分").ToString), 0, Val(table1.Rows(0).Item("請求額公費3分").ToString)) - IIf(IsDBNull(table1.Rows(0).Item("利用者負担額公費3分").ToString), 0, Val(table1.Rows(0).Item("利用者負担額公費3分").ToString)))
                                End If
                                cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & nyukin日数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            ' Leaving here skips the 請求書 update below.
                            Exit Sub
                        End Try
                    End Using
                End With
            End If
            ' The statements below match on 整理番号 alone, so every 請求書 row with that number is
            ' changed, whatever its month.
            If table10.Rows.Count > 0 Then
                ' When 様式第六 has no row for this 整理番号, table1 stays empty after this refill. The
                ' first Rows(0) read below then throws into the catch, so no 請求書 change is made.
                table1.Clear() : da1.Fill(table1)
                '指定された帳票がすでに保存されていた
                Using con2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        'コマンド作成　--- (2)
                        Dim cmd As OleDbCommand = con2.CreateCommand()
                        ' DB接続  --- (3)
                        con2.Open()
                        '請求書テーブルデータを更新
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            ' 単位数_点数 is the 単位数合計保険分 written above.
                            cmd.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & "作成日付 ='" & Date.Now.ToShortDateString() & "', " & _
                "サービス提供年月 =?, " & _
                "法別 ='" & IIf(IsDBNull(table1.Rows(0).Item("公費1負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費1負担者番号").ToString, 2)) & "', " & _
                "件数 = '1', " & _
                "単位数_点数 ='" & IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString) & "' " & _
                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' Two placeholders, the file name and then the month key, fill the ?
                            ' marks in order. 作成日付, 法別 and 単位数_点数 are pasted into the SQL as text.
                            cmd.Parameters.AddWithValue("?", "様式第六" & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                            ' This key uses characters 5–6 where 保存1 used the last two. For a
                            ' six-character month text such as H27.04, both give 27/04.
                            cmd.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            p = Val(table1.Rows(0).Item("請求額保険分").ToString)
                            ' 公費1分 takes the cell text straight into an Integer. A fraction is
                            ' rounded, and a blank cell cannot convert, which sends control to the
                            ' catch.
                            If Not IsDBNull(table1.Rows(0).Item("請求額公費1分").ToString) Then
                                公費1分 = table1.Rows(0).Item("請求額公費1分").ToString
                            Else
                                公費1分 = 0
                            End If
                            請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)
                            ' 費用合計 is the insurance claim plus the public amount plus the
                            ' copayment, all taken from table1 as loaded. The three 公費 blocks
                            ' write the same columns, so the last block with a 受給者番号 decides them.
                            cmd.CommandText = "UPDATE 請求書 SET 保険請求額='" & p & "', " & _
                                "費用合計 ='" & Int(p + 公費1分 + 請求額保険分) & "' " & _
                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            If Not IsDBNull(table1.Rows(0).Item("公費1負担者番号").ToString) Then
                                ' 公費請求額 gets the same public amount that was counted in 費用合計 just
                                ' above.
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費1分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' 利用者負担額 is the 利用者負担額保険分 that the copayment step of the recalculation
                            ' wrote into 様式第六.
                            cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            ' The 公費2 block uses 公費2負担者番号 for 法別 and 請求額公費2分 for the public
                            ' amount. Every other figure comes from the same table1 columns as in
                            ' the 公費1 block.
                            cmd.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & "作成日付 ='" & Date.Now.ToShortDateString() & "', " & _
                "サービス提供年月 =?, " & _
                "法別 ='" & IIf(IsDBNull(table1.Rows(0).Item("公費2負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費2負担者番号").ToString, 2)) & "', " & _
                "件数 = '1', " & _
                "単位数_点数 ='" & IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString) & "' " & _
                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("?", "様式第六" & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                            cmd.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            p = Val(table1.Rows(0).Item("請求額保険分").ToString)
                            ' Unlike the 公費1 block, this one passes the text through Val, so a
                            ' blank cell gives 0 rather than an error.
                            If Not IsDBNull(table1.Rows(0).Item("請求額公費2分").ToString) Then
                                公費1分 = Val(table1.Rows(0).Item("請求額公費2分").ToString)
                            Else
                                公費1分 = 0
                            End If
                            請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)

                            cmd.CommandText = "UPDATE 請求書 SET 保険請求額='" & p & "', " & _
                                "費用合計 ='" & Int(p + 公費1分 + 請求額保険分) & "' " & _
                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            If Not IsDBNull(table1.Rows(0).Item("公費2負担者番号").ToString) Then
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費1分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                        End If
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            cmd.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & "作成日付 ='" & Date.Now.ToShortDateString() & "', " & _
                "サービス提供年月 =?, " & _
                "法別 ='" & IIf(IsDBNull(table1.Rows(0).Item("公費3負担者番号").ToString), 0, Left(table1.Rows(0).Item("公費3負担者番号").ToString, 2)) & "', " & _
                "件数 = '1', " & _
                "単位数_点数 ='" & IIf(IsDBNull(table1.Rows(0).Item("単位数合計保険分").ToString), "", table1.Rows(0).Item("単位数合計保険分").ToString) & "' " & _
                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("?", "様式第六" & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                            cmd.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            ' In this block p takes the text without Val, so a blank 請求額保険分 cannot
                            ' convert, and the catch reports the error.
                            p = table1.Rows(0).Item("請求額保険分").ToString
                            If Not IsDBNull(table1.Rows(0).Item("請求額公費3分").ToString) Then
                                公費1分 = Val(table1.Rows(0).Item("請求額公費3分").ToString)
                            Else
                                公費1分 = 0
                            End If
                            請求額保険分 = Val(table1.Rows(0).Item("利用者負担額保険分").ToString)

                            cmd.CommandText = "UPDATE 請求書 SET 保険請求額='" & p & "', " & _
                                "費用合計 ='" & Int(p + 公費1分 + 請求額保険分) & "' " & _
                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            If Not IsDBNull(table1.Rows(0).Item("公費3負担者番号").ToString) Then
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費1分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 請求額保険分 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                    Catch ex As Exception
                        ' The 請求書 writes are separate statements, so an error part way leaves the
                        ' earlier ones stored. The message box is the only report, and nothing is
                        ' rolled back.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If

        End If

    End Sub

End Module
