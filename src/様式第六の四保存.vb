' Saves the 様式第六 billing form for the record selected on 提供サービス_実績フォロー, then writes the matching
' 請求書 row. Both public routines act only when the service code starts with "35". Each loads the
' same set of DataTables keyed by 整理番号, 氏名 and 実施年月, and reads its input values from the 利用者登録
' form. 保存1 inserts a 様式第六 row when none exists, and adds a 請求書 row through the form's typed
' dataset when none exists for the month. 保存2 rewrites an existing 様式第六 row column by column and
' recomputes unit totals, unit price and amounts. It re-reads the row between steps because later
' amounts are built from values it has just written, and then updates 請求書. 引用符処理 doubles single
' quotes in every text value that is placed inside a quoted SQL literal.
Imports System.Data.OleDb

Module 様式第六の四保存
    ''' <summary>
    ''' Creates the 様式第六 row and the 請求書 row for a record that has neither yet. The 様式第六 columns
    ''' come from 利用者登録. The amounts copied into 請求書 are read back from the 様式第六 row itself.
    ''' </summary>
    Public Sub 保存1()
        ' This connection is never opened here. OleDbDataAdapter.Fill opens a closed connection
        ' itself and closes it again afterwards, so each Fill below runs on its own short-lived
        ' connection.
        Dim ADOcon As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' ADOds0 through ADOds11 are the targets of the matching adapters: ADOds0 holds the 様式第六
        ' row, ADOds9 holds the 請求書 rows for the month, and ADOds11 holds the computed month-end
        ' date. There is no ADOds10; ADOda10 fills ADOds9 and ADOda11 fills ADOds11.
        Dim ADOda As OleDbDataAdapter
        Dim ADOda2 As OleDbDataAdapter
        Dim ADOda3 As OleDbDataAdapter
        Dim ADOda4 As OleDbDataAdapter
        Dim ADOda5 As OleDbDataAdapter
        Dim ADOda6 As OleDbDataAdapter
        Dim ADOda7 As OleDbDataAdapter
        Dim ADOda8 As OleDbDataAdapter
        Dim ADOda9 As OleDbDataAdapter
        Dim ADOda10 As OleDbDataAdapter
        Dim ADOda11 As OleDbDataAdapter
        Dim ADOds0 As DataTable = New DataTable
        Dim ADOds1 As DataTable = New DataTable
        Dim ADOds2 As DataTable = New DataTable
        Dim ADOds3 As DataTable = New DataTable
        Dim ADOds4 As DataTable = New DataTable
        Dim ADOds5 As DataTable = New DataTable
        Dim ADOds6 As DataTable = New DataTable
        Dim ADOds7 As DataTable = New DataTable
        Dim ADOds8 As DataTable = New DataTable
        Dim ADOds9 As DataTable = New DataTable
        Dim ADOds11 As DataTable = New DataTable

        ' The VB Like pattern "35*" matches any code text that begins with 35. For any other code
        ' the routine returns without reading or writing anything.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "35*" Then

            ' Val turns the 整理番号 text into a number before it is placed in the SQL without quotes.
            ' Leading digits are kept and the rest is dropped, so "12a" becomes 12 and text with
            ' no leading digits becomes 0.
            ADOda = New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda.Fill(ADOds0)

            ' The person is matched by 氏名 rather than 整理番号, so every 共通項目 row with that exact name
            ' is loaded.
            ADOda2 = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名='" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "')", ADOcon)
            ADOda2.Fill(ADOds1)

            ' Joins 公費給付 to 共通項目 and keeps rows for the same name, the selected 実施年月 and the
            ' record's 整理番号.
            ADOda3 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN " & _
            "共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = '" & _
            引用符処理(提供サービス_実績フォロー.氏名.Text) & "' And (公費給付.実施年月)='" & 引用符処理(提供サービス_実績フォロー.cbo実施年月.Text) & _
            "' AND Val(共通項目.整理番号)='" & 引用符処理(提供サービス_実績フォロー.txt整理番号.Text) & "' ORDER BY 共通項目.氏名;", ADOcon)
            ADOda3.Fill(ADOds2)

            ' These 介護記録マスタ rows and the 介護記録サブ rows below are restricted to the 35 service-code
            ' pattern and ordered by service code. 保存2 reads the first master row and loops over
            ' all sub rows.
            ADOda4 = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = '" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録マスタ.サービスコード) Like '35%'))" & "ORDER BY 介護記録マスタ.サービスコード;", ADOcon)
            ADOda4.Fill(ADOds3)

            ADOda5 = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = '" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録サブ.サービスコード) Like '35%'))" & "ORDER BY 介護記録サブ.サービスコード;", ADOcon)
            ADOda5.Fill(ADOds4)

            ' Jet computes one total per service code and record as the sum of 実績計 times 合成単位数.
            ' For example, rows with 実績計 30 and 合成単位数 800 add 24000 to their group.
            ADOda6 = New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM" & _
            "(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((介護記録サブ.サービスコード) Like '35*') AND (" & _
            "(Val(介護記録サブ.整理番号))='" & 引用符処理(提供サービス_実績フォロー.txt整理番号.Text) & "'));", ADOcon)
            ADOda6.Fill(ADOds5)

            ' When 実績計 is Null the row contributes 単位数 alone; otherwise it contributes 実績計 times
            ' 単位数. Only codes matching the pattern ending in 9000 are summed.
            ADOda7 = New OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, " & _
            "介護記録サブ.サービスコード FROM(介護記録サブ) GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING (((Val(介護記録サブ.整理番号))='" & _
            引用符処理(提供サービス_実績フォロー.txt整理番号.Text) & "') AND ((介護記録サブ.サービスコード) Like '*9000'));", ADOcon)
            ADOda7.Fill(ADOds6)

            ' Loads the 地域区分 row for service type 35. Its per-grade columns (1級地 through 7級地 and
            ' その他) supply the unit price that 保存2 selects.
            ADOda8 = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=35))" & ";", ADOcon)
            ADOda8.Fill(ADOds7)

            ' The provider row for the month and record carries the 級地区分 label. 保存2 uses that
            ' label to choose a 地域区分 column.
            ADOda9 = New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月='" & 引用符処理(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda9.Fill(ADOds8)

            ' The month key is built as characters 2–3 of 実施年月, a slash, then the last two
            ' characters. For six-character text, Right(…, 2) and Mid(…, 5, 2) pick the same
            ' characters, so this key agrees with the one written into new 請求書 rows below.
            ADOda10 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月='" & 引用符処理(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & 引用符処理(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)) & "'" & _
                "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda10.Fill(ADOds9)

            ' Jet returns the last day of the DateTimePicker1 month. It adds one month, rebuilds
            ' day 1 of that month, then subtracts one day. For example, 2015-04-10 becomes
            ' 2015-05-10, then 2015-05-01, then 2015-04-30. The result is a single row with a
            ' single column.
            ADOda11 = New OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(DateAdd('m', 1, CDate('" & _
            引用符処理(提供サービス_実績フォロー.DateTimePicker1.Text) & "'))), Month(DateAdd('m', 1, CDate('" & _
            引用符処理(提供サービス_実績フォロー.DateTimePicker1.Text) & "'))), 1))", ADOcon)
            ADOda11.Fill(ADOds11)

            ' The INSERT runs only when no 様式第六 row exists for the 整理番号; 保存2 handles existing
            ' rows.
            If ADOds0.Rows.Count = 0 Then
                With 利用者登録
                    ' This separate connection is opened explicitly for the command and released
                    ' by Using when the block ends, including on failure.
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            Dim cmd As OleDb.OleDbCommand = con.CreateCommand()
                            con.Open()

                            ' Every value is written as a quoted text literal. Empty 公費 numbers
                            ' and an empty 保険者番号 become '0', and other empty fields become ''.
                            ' 居宅サービス計画 takes the label of whichever of the two option buttons is
                            ' checked, or '' when neither is. 給付 is '1' when 予防給付 is selected and
                            ' '2' otherwise.
                            cmd.CommandText = "INSERT INTO 様式第六(整理番号,公費1負担者番号,公費1受給者番号,公費2負担者番号,公費2受給者番号,公費3負担者番号,公費3受給者番号,被保険者番号," & _
                                                "フリガナ,氏名,生年月日,性別,要介護状態区分,認定有効期間開始,認定有効期間終了,実施年月,保険者番号,請求事業者事業所番号," & _
                                                "請求事業者事業所名称,請求事業者郵便番号,請求事業者連絡先,居宅サービス計画,居宅サービス計画事業所番号,居宅サービス計画事業所名称," & _
                                                "入所年月日,退所年月日,給付) " & _
                                                "VALUES('" & 引用符処理(.txt整理番号.Text) & "', '" & _
                                                IIf(.txt公費1負担者番号.Text = "", 0, 引用符処理(.txt公費1負担者番号.Text)) & "', '" & _
                                                IIf(.txt公費1受給者番号.Text = "", 0, 引用符処理(.txt公費1受給者番号.Text)) & "', '" & _
                                                IIf(.txt公費2負担者番号.Text = "", 0, 引用符処理(.txt公費2負担者番号.Text)) & "', '" & _
                                                IIf(.txt公費2受給者番号.Text = "", 0, 引用符処理(.txt公費2受給者番号.Text)) & "', '" & _
                                                IIf(.txt公費3負担者番号.Text = "", 0, 引用符処理(.txt公費3負担者番号.Text)) & "', '" & _
                                                IIf(.txt公費3受給者番号.Text = "", 0, 引用符処理(.txt公費3受給者番号.Text)) & "', '" & _
                                                IIf(.txt被保険者番号.Text = "", "", 引用符処理(.txt被保険者番号.Text)) & "', '" & _
                                                IIf(.よみ.Text = "", "", 引用符処理(.よみ.Text)) & "', '" & _
                                                IIf(.氏名.Text = "", "", 引用符処理(.氏名.Text)) & "', '" & _
                                                IIf(.txt生年月日.Text = "", "", 引用符処理(.txt生年月日.Text)) & "', '" & _
                                                IIf(.cbo性別.Text = "", "", 引用符処理(.cbo性別.Text)) & "', '" & _
                                                IIf(.cbo介護区分.Text = "", "", 引用符処理(.cbo介護区分.Text)) & "', '" & _
                                                IIf(.txt認定有効期間開始.Text = "", "", 引用符処理(.txt認定有効期間開始.Text)) & "', '" & _
                                                IIf(.txt認定有効期間終了.Text = "", "", 引用符処理(.txt認定有効期間終了.Text)) & "', '" & _
                                                IIf(.cbo実施年月.Text = "", "", 引用符処理(.cbo実施年月.Text)) & "', '" & _
                                                IIf(.保険者番号.Text = "", 0, 引用符処理(.保険者番号.Text)) & "', '" & _
                                                IIf(.居宅サービス業者番号.Text = "", "", 引用符処理(.居宅サービス業者番号.Text)) & "', '" & _
                                                IIf(.居宅サービス業者事業所名.Text = "", "", 引用符処理(.居宅サービス業者事業所名.Text)) & "', '" & _
                                                IIf(.郵便番号.Text = "", "", 引用符処理(.郵便番号.Text)) & "', '" & _
                                                IIf(.居宅サービス業者事業所連絡先.Text = "", "", 引用符処理(.居宅サービス業者事業所連絡先.Text)) & "', '" & _
                                                IIf(.opt居宅介護支援事業所作成.Checked, "居宅介護支援事業者作成", IIf(.opt自己作成.Checked, "被保険者自己作成", "")) & "', '" & _
                                                IIf(.cbo介護支援事業所番号.Text = "", "", 引用符処理(.cbo介護支援事業所番号.Text)) & "', '" & _
                                                IIf(.介護支援事業所.Text = "", "", 引用符処理(.介護支援事業所.Text)) & "', '" & _
                                                IIf(.txt入所日.Text = "", "", 引用符処理(.txt入所日.Text)) & "', '" & _
                                                IIf(.txt退所日.Text = "", "", 引用符処理(.txt退所日.Text)) & "', '" & _
                                                IIf(.rdb予防給付.Checked, 1, 2).ToString & "')"
                            cmd.ExecuteNonQuery()
                            ' Fill loads the new row into the still-empty ADOds0. The 請求書 step
                            ' below reads row 0 of ADOds0, and would fail on an empty table
                            ' without this reload.
                            ADOda.Fill(ADOds0)

                        Catch ex As Exception
                            ' Exit Sub after a failed insert also skips the 請求書 step, so no
                            ' invoice row is added for a record that was not stored.
                            MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            Exit Sub
                        End Try
                    End Using
                End With
            End If
            ' A 請求書 row is added only when none exists yet for this month key and 整理番号; 保存2
            ' updates an existing one instead.
            If ADOds9.Rows.Count = 0 Then
                With 提供サービス_実績フォロー
                    Using con2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        ' The row is created from the typed dataset on 提供サービス_実績フォロー, and its
                        ' values are saved through that form's table adapter below.
                        Dim drow As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                        Try

                            drow.整理番号 = .txt整理番号.Text
                            ' The file name joins the person's name and the 実施年月 text inside 様式第六(
                            ' … ).
                            drow.ファイル名 = "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                            drow.作成日付 = System.DateTime.Now.ToShortDateString
                            ' This builds the same month key that ADOda10 searches with, so later
                            ' runs find this row.
                            drow.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                            ' 法別 is the first two characters of 公費1負担者番号. A number stored as '0'
                            ' by the INSERT gives "0".
                            drow.法別 = IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString), 0, Left(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString, 2))
                            drow.件数 = 1
                            ' Val of an empty string is 0, so a 様式第六 row with no 単位数合計保険分 yet
                            ' stores 0 units. The INSERT above does not set this column or the
                            ' amount columns read next.
                            drow._単位数_点数 = Val(IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString), "", ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString))
                            '請求額保険分＋請求額公費分＝請求額単位数合計の請求
                            Dim 金額1 As Integer
                            Dim 金額2 As Integer
                            Dim 金額3 As Integer

                            金額1 = Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)
                            If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString) = True Then 金額2 = Val(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString) Else 金額2 = 0
                            金額3 = Val(ADOds0.AsEnumerable()(0).Item("利用者負担額保険分").ToString)
                            drow.費用合計 = Int(金額1 + 金額2 + 金額3)
                            drow.保険請求額 = 金額1
                            If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString) Then drow.公費請求額 = 金額2 Else drow.公費請求額 = 0
                            drow.利用者負担額 = 金額3
                            ' Adding the row only changes the in-memory table. The Update call
                            ' that follows is what sends the INSERT to the database.
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(drow)

                            .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)

                        Catch ex As Exception
                            ' No Exit Sub is needed here because saving the 請求書 row is the last
                            ' step.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites an existing 様式第六 row from 利用者登録 and recomputes its day counts, rates, unit totals,
    ''' unit price and amounts. If a 請求書 row already exists for the month, that row is then updated
    ''' from the re-read 様式第六 values. Nothing is inserted by this routine.
    ''' </summary>
    Public Sub 保存2()
        Dim ADOcon As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim ADOda As OleDbDataAdapter
        Dim ADOda2 As OleDbDataAdapter
        Dim ADOda3 As OleDbDataAdapter
        Dim ADOda4 As OleDbDataAdapter
        Dim ADOda5 As OleDbDataAdapter
        Dim ADOda6 As OleDbDataAdapter
        Dim ADOda7 As OleDbDataAdapter
        Dim ADOda8 As OleDbDataAdapter
        Dim ADOda9 As OleDbDataAdapter
        Dim ADOda10 As OleDbDataAdapter
        Dim ADOda11 As OleDbDataAdapter
        Dim ADOds0 As DataTable = New DataTable
        Dim ADOds1 As DataTable = New DataTable
        Dim ADOds2 As DataTable = New DataTable
        Dim ADOds3 As DataTable = New DataTable
        Dim ADOds4 As DataTable = New DataTable
        Dim ADOds5 As DataTable = New DataTable
        Dim ADOds6 As DataTable = New DataTable
        Dim ADOds7 As DataTable = New DataTable
        Dim ADOds8 As DataTable = New DataTable
        Dim ADOds9 As DataTable = New DataTable
        Dim ADOds11 As DataTable = New DataTable

        ' As in 保存1, the routine does nothing unless the service code text starts with 35.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "35*" Then

            ADOda = New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda.Fill(ADOds0)

            ADOda2 = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名='" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "')", ADOcon)
            ADOda2.Fill(ADOds1)

            ' Unlike the 保存1 query, this one compares 共通項目.整理番号 with an unquoted numeric literal
            ' produced by Val.
            ADOda3 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN " & _
            "共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = '" & _
            引用符処理(提供サービス_実績フォロー.氏名.Text) & "' And (公費給付.実施年月)='" & 引用符処理(提供サービス_実績フォロー.cbo実施年月.Text) & _
           "' AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", ADOcon)
            ADOda3.Fill(ADOds2)

            ADOda4 = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = '" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録マスタ.サービスコード) Like '35%'))" & "ORDER BY 介護記録マスタ.サービスコード;", ADOcon)
            ADOda4.Fill(ADOds3)

            ADOda5 = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = '" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録サブ.サービスコード) Like '35%'))" & "ORDER BY 介護記録サブ.サービスコード;", ADOcon)
            ADOda5.Fill(ADOds4)

            ADOda6 = New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM" & _
            "(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((介護記録サブ.サービスコード) Like '35*') AND (" & _
            "(Val(介護記録サブ.整理番号))='" & 引用符処理(提供サービス_実績フォロー.txt整理番号.Text) & "'));", ADOcon)
            ADOda6.Fill(ADOds5)

            ADOda7 = New OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, " & _
            "介護記録サブ.サービスコード FROM(介護記録サブ) GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING (((Val(介護記録サブ.整理番号))='" & _
            引用符処理(提供サービス_実績フォロー.txt整理番号.Text) & "') AND ((介護記録サブ.サービスコード) Like '*9000'));", ADOcon)
            ADOda7.Fill(ADOds6)

            ADOda8 = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=35))" & ";", ADOcon)
            ADOda8.Fill(ADOds7)

            ADOda9 = New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月='" & 引用符処理(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda9.Fill(ADOds8)

            ADOda10 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月='" & 引用符処理(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & 引用符処理(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)) & "'" & _
                "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ADOcon)
            ADOda10.Fill(ADOds9)

            ADOda11 = New OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(DateAdd('m', 1, CDate('" & _
            引用符処理(提供サービス_実績フォロー.DateTimePicker1.Text) & "'))), Month(DateAdd('m', 1, CDate('" & _
            引用符処理(提供サービス_実績フォロー.DateTimePicker1.Text) & "'))), 1))", ADOcon)
            ADOda11.Fill(ADOds11)

            ' Updates run only when the 様式第六 row exists. If it does not, execution goes straight
            ' to the 請求書 step.
            If ADOds0.Rows.Count <> 0 Then

                With 利用者登録

                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        Try
                            Dim cmd As OleDb.OleDbCommand = con.CreateCommand()

                            con.Open()

                            ' Overwrites the person, certification, provider and 公費 columns in one
                            ' statement, using the same empty-to-'0' and empty-to-'' rules as the
                            ' INSERT in 保存1. 居宅サービス計画 is not set here; the three option buttons
                            ' below write it.
                            cmd.CommandText = "UPDATE 様式第六 SET " & _
                                            "公費1負担者番号 ='" & IIf(.txt公費1負担者番号.Text = "", 0, 引用符処理(.txt公費1負担者番号.Text)) & "', " & _
                                            "公費1受給者番号 ='" & IIf(.txt公費1受給者番号.Text = "", 0, 引用符処理(.txt公費1受給者番号.Text)) & "', " & _
                                            "公費2負担者番号 ='" & IIf(.txt公費2負担者番号.Text = "", 0, 引用符処理(.txt公費2負担者番号.Text)) & "', " & _
                                            "公費2受給者番号 ='" & IIf(.txt公費2受給者番号.Text = "", 0, 引用符処理(.txt公費2受給者番号.Text)) & "', " & _
                                            "公費3負担者番号 ='" & IIf(.txt公費3負担者番号.Text = "", 0, 引用符処理(.txt公費3負担者番号.Text)) & "', " & _
                                            "公費3受給者番号 ='" & IIf(.txt公費3受給者番号.Text = "", 0, 引用符処理(.txt公費3受給者番号.Text)) & "', " & _
                                            "被保険者番号 ='" & IIf(.txt被保険者番号.Text = "", "", 引用符処理(.txt被保険者番号.Text)) & "', " & _
                                            "フリガナ ='" & IIf(.よみ.Text = "", "", 引用符処理(.よみ.Text)) & "', " & _
                                            "氏名 ='" & IIf(.氏名.Text = "", "", 引用符処理(.氏名.Text)) & "', " & _
                                            "生年月日 ='" & IIf(.txt生年月日.Text = "", "", 引用符処理(.txt生年月日.Text)) & "', " & _
                                            "性別 ='" & IIf(.cbo性別.Text = "", "", 引用符処理(.cbo性別.Text)) & "', " & _
                                            "要介護状態区分 ='" & IIf(.cbo介護区分.Text = "", "", 引用符処理(.cbo介護区分.Text)) & "', " & _
                                            "認定有効期間開始 ='" & IIf(.txt認定有効期間開始.Text = "", "", 引用符処理(.txt認定有効期間開始.Text)) & "', " & _
                                            "認定有効期間終了 ='" & IIf(.txt認定有効期間終了.Text = "", "", 引用符処理(.txt認定有効期間終了.Text)) & "', " & _
                                            "実施年月 ='" & IIf(.cbo実施年月.Text = "", "", 引用符処理(.cbo実施年月.Text)) & "', " & _
                                            "保険者番号 ='" & IIf(.保険者番号.Text = "", 0, 引用符処理(.保険者番号.Text)) & "', " & _
                                            "請求事業者事業所番号 ='" & IIf(.居宅サービス業者番号.Text = "", "", 引用符処理(.居宅サービス業者番号.Text)) & "', " & _
                                            "請求事業者事業所名称 ='" & IIf(.居宅サービス業者事業所名.Text = "", "", 引用符処理(.居宅サービス業者事業所名.Text)) & "', " & _
                                            "請求事業者郵便番号 ='" & IIf(.郵便番号.Text = "", "", 引用符処理(.郵便番号.Text)) & "', " & _
                                            "請求事業者連絡先 ='" & IIf(.居宅サービス業者事業所連絡先.Text = "", "", 引用符処理(.居宅サービス業者事業所連絡先.Text)) & "', " & _
                                            "居宅サービス計画事業所番号 ='" & IIf(.cbo介護支援事業所番号.Text = "", "", 引用符処理(.cbo介護支援事業所番号.Text)) & "', " & _
                                            "居宅サービス計画事業所名称 ='" & IIf(.介護支援事業所.Text = "", "", 引用符処理(.介護支援事業所.Text)) & "', " & _
                                            "入所年月日 ='" & IIf(.txt入所日.Text = "", "", 引用符処理(.txt入所日.Text)) & "', " & _
                                            "退所年月日 ='" & IIf(.txt退所日.Text = "", "", 引用符処理(.txt退所日.Text)) & "', " & _
                                            "給付 ='" & IIf(.rdb予防給付.Checked, 1, 2).ToString & "' " & _
                                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' Each checked option writes its own label. If none of the three is
                            ' checked, 居宅サービス計画 keeps its stored value. The third option,
                            ' 介護予防支援事業所作成, exists only on this update path.
                            If .opt居宅介護支援事業所作成.Checked Then
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='居宅介護支援事業者作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If .opt自己作成.Checked Then
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='被保険者自己作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If .opt介護予防支援事業所作成.Checked Then
                                cmd.CommandText = "UPDATE 様式第六 SET 居宅サービス計画 ='介護予防支援事業所作成' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                            ' With no 退所年月日, the day count is the DateDiff in days between the
                            ' month-end date from ADOds11 and the first day of the DateTimePicker1
                            ' month, minus 外泊日数. 入所実日数 is written again from 予定計 further down, and
                            ' that later write is the value left in the row.
                            If ADOds0.AsEnumerable()(0).Item("退所年月日").ToString = "" Then
                                Dim ニュウソ As Integer = DateDiff("d", ADOds11.Rows(0)(0), DateSerial(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text), 1)) - Val(.txt外泊日数.Text)
                                cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & ニュウソ & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            Else
                                If (DateDiff("d", ADOds0.AsEnumerable()(0).Item("退所年月日").ToString, ADOds0.AsEnumerable()(0).Item("退所年月日").ToString) + 1) - Val(.txt外泊日数.Text) > 9 Then
                                    cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & (DateDiff("d", ADOds0.AsEnumerable()(0).Item("退所年月日").ToString, ADOds0.AsEnumerable()(0).Item("退所年月日").ToString) + 1) - Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                            ' 外泊日数 is stored as the numeric value of the text; empty text is
                            ' stored as 0.
                            cmd.CommandText = "UPDATE 様式第六 SET 外泊日数 ='" & Val(.txt外泊日数.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' Only the first 共通項目 row for the name is used. A 保険給付率 of 1 is stored
                            ' as 100; any other value is stored as its number unchanged, so 90
                            ' stays 90.
                            If ADOds1.AsEnumerable()(0).Item("保険給付率").ToString = 1 Then
                                cmd.CommandText = "UPDATE 様式第六 SET 保険給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()

                            Else
                                cmd.CommandText = "UPDATE 様式第六 SET 保険給付率 ='" & Val(ADOds1.AsEnumerable()(0).Item("保険給付率").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' For each 公費 slot that has a 受給者番号, a rate of 1 is written as 100.
                            ' Otherwise the rate text times 100 is written, so 0.9 becomes 90.
                            If ADOds1.Rows.Count <> 0 Then
                                If .txt公費1受給者番号.Text <> "" Then
                                    If .txt公費1給付率.Text = 1 Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費1給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    Else
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                End If

                                If .txt公費2受給者番号.Text <> "" Then
                                    If .txt公費2給付率.Text = 1 Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    Else
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費2給付率 ='" & Val(.txt公費2給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                End If

                                If .txt公費3受給者番号.Text <> "" Then
                                    If .txt公費3給付率.Text = 1 Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='100' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    Else
                                        cmd.CommandText = "UPDATE 様式第六 SET 公費3給付率 ='" & Val(.txt公費3給付率.Text) * 100 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                End If
                            End If

                            ' S単位 sums 実績計 times 合成単位数 over all loaded 介護記録サブ rows, and Val turns
                            ' empty values into 0. For example, rows (30, 800) and (2, 50) give
                            ' 24000 + 100 = 24100.
                            Dim S単位 As Integer = 0

                            For i As Integer = 1 To ADOds4.Rows.Count
                                S単位 = S単位 + IIf(IsDBNull(ADOds4.AsEnumerable()(i - 1).Item("実績計").ToString), 0, Val(ADOds4.AsEnumerable()(i - 1).Item("実績計").ToString)) * IIf(IsDBNull(ADOds4.Rows(i - 1).Item("合成単位数").ToString), 0, Val(ADOds4.Rows(i - 1).Item("合成単位数").ToString))
                            Next

                            cmd.CommandText = "UPDATE 様式第六 SET サービス単位数合計 ='" & S単位 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' Each row's product is multiplied by the 公費日数の割合1 value before being
                            ' added. The running total is an Integer, so each step is rounded back
                            ' to a whole number. For example, 24100 × 0.5 gives 12050.
                            Dim S単位割 As Integer = 0

                            For i As Integer = 1 To ADOds4.Rows.Count
                                If IsDBNull(.txt公費日数の割合1.Text) = False Then
                                    S単位割 = S単位割 + (IIf(IsDBNull(ADOds4.AsEnumerable()(i - 1).Item("実績計").ToString), 0, Val(ADOds4.AsEnumerable()(i - 1).Item("実績計").ToString)) * IIf(IsDBNull(ADOds4.AsEnumerable()(i - 1).Item("合成単位数").ToString), 0, Val(ADOds4.AsEnumerable()(i - 1).Item("合成単位数").ToString))) * Val(.txt公費日数の割合1.Text)
                                End If
                            Next

                            cmd.CommandText = "UPDATE 様式第六 SET 公費対象単位数合計 ='" & S単位割 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' Uses 予定計 from the first 介護記録マスタ row. When no such row was loaded,
                            ' indexing row 0 throws, and the Catch below shows the message and
                            ' ends the routine.
                            cmd.CommandText = "UPDATE 様式第六 SET 入所実日数 ='" & IIf(IsDBNull(ADOds3.AsEnumerable()(0).Item("予定計").ToString), "", ADOds3.AsEnumerable()(0).Item("予定計").ToString) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' The discount factor is 1 − 割引率, converted by CInt to a whole number.
                            ' An empty 割引率 (Val gives 0) or a rate of 0.1 both give a factor of 1.
                            Dim S単位計 As Integer = 0

                            For i As Integer = 1 To ADOds4.Rows.Count
                                S単位計 = S単位計 + Val(ADOds4.AsEnumerable()(i - 1).Item("実績計").ToString) * Val(ADOds4.AsEnumerable()(i - 1).Item("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(ADOds4.AsEnumerable()(i - 1).Item("割引率").ToString), 0, Val(ADOds4.AsEnumerable()(i - 1).Item("割引率").ToString)))
                            Next

                            ' サービス単位数合計 written earlier is overwritten here. The same total also
                            ' becomes 単位数合計保険分, which the amount calculations below read back.
                            cmd.CommandText = "UPDATE 様式第六 SET " & _
                                               "サービス単位数合計 ='" & S単位計 & "', " & _
                                               "単位数合計保険分 ='" & S単位計 & "' " & _
                                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' The 級地区分 of the first provider row picks the matching 地域区分 column
                            ' for the unit price. Format "##.#0" writes it with two decimals, for
                            ' example 10.9 as "10.90". A label that matches none of the eight
                            ' cases leaves 単位数単価保険分 unchanged.
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "1級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("1級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "2級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("2級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "3級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("3級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "4級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("4級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "5級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("5級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "6級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("6級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "7級地" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("7級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If ADOds8.AsEnumerable()(0).Item("級地区分").ToString = "その他" Then
                                cmd.CommandText = "UPDATE 様式第六 SET 単位数単価保険分 ='" & Format(ADOds7.AsEnumerable()(0).Item("その他"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                            ' The row is re-read so the unit total and unit price just written are
                            ' the ones used in the calculation below.
                            ADOds0.Clear() : ADOda.Fill(ADOds0)
                            Dim 金額7 As Integer

                            ' 金額7 is Int(単位数合計保険分 × 単位数単価保険分 × 保険給付率 / 100). For example, 24100
                            ' units at 10.90 with rate 90 gives Int(262690 × 0.9) = 236421.
                            If IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString) Then
                                金額7 = 0
                            Else
                                金額7 = Int(IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString)) * IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString), 0, ADOds0.AsEnumerable()(0).Item("単位数単価保険分")) * IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("保険給付率").ToString * 100), 0, Val(ADOds0.AsEnumerable()(0).Item("保険給付率").ToString) / 100))
                            End If

                            cmd.CommandText = "UPDATE 様式第六 SET 請求額保険分 ='" & 金額7 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                            ' 利用者負担額公費分 is copied from the first matching 公費給付 row.
                            If ADOds2.Rows.Count <> 0 Then
                                cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額公費分 ='" & ADOds2.AsEnumerable()(0).Item("痴呆対応型共同生活介護本人負担額").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If

                            ' For each 公費 slot with a 受給者番号, 公費対象単位数合計 is first copied into that
                            ' slot's unit total. The row is then re-read, and the slot's claim is
                            ' computed as Int(slot units × unit price − 請求額保険分 − that slot's
                            ' 利用者負担額). For example, 24100 units at 10.90 with 236421 already
                            ' claimed and no user charge gives 262690 − 236421 = 26269.
                            If ADOds2.Rows.Count <> 0 Then
                                If .txt公費1受給者番号.Text <> "" Then
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString) = False Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費1分 ='" & ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    ' Re-reading here is what makes the calculation below see the
                                    ' 単位数合計公費1分 value written just above.
                                    ADOds0.Clear() : ADOda.Fill(ADOds0)
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString) Then
                                        金額7 = Int(0 - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費1分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費1分").ToString)))
                                    Else
                                        金額7 = Int((IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計公費1分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("単位数合計公費1分").ToString)) * IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString), 0, (ADOds0.AsEnumerable()(0).Item("単位数単価保険分")))) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費1分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費1分").ToString)))
                                    End If

                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費1分 ='" & 金額7 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If

                                If .txt公費2受給者番号.Text <> "" Then
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString) = False Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費2分 ='" & ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    ADOds0.Clear() : ADOda.Fill(ADOds0)
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString) Then
                                        金額7 = Int(0 - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費2分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費2分").ToString)))
                                    Else
                                        金額7 = Int((IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計公費2分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("単位数合計公費2分").ToString)) * IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString), 0, (ADOds0.AsEnumerable()(0).Item("単位数単価保険分")))) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費2分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費2分").ToString)))
                                    End If
                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費2分 ='" & 金額7 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                                If .txt公費3受給者番号.Text <> "" Then
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString) = False Then
                                        cmd.CommandText = "UPDATE 様式第六 SET 単位数合計公費3分 ='" & ADOds0.AsEnumerable()(0).Item("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cmd.ExecuteNonQuery()
                                    End If
                                    ADOds0.Clear() : ADOda.Fill(ADOds0)
                                    If IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString) Then
                                        金額7 = Int(0 - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費3分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費3分").ToString)))
                                    Else
                                        金額7 = Int((IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計公費3分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("単位数合計公費3分").ToString)) * IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString), 0, (ADOds0.AsEnumerable()(0).Item("単位数単価保険分")))) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)) - IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費3分").ToString), 0, Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費3分").ToString)))
                                    End If
                                    cmd.CommandText = "UPDATE 様式第六 SET 請求額公費3分 ='" & 金額7 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If

                            ' Final re-read so that all claims written above feed the user charge.
                            ADOds0.Clear() : ADOda.Fill(ADOds0)
                            Dim S単位保険分 As Integer = Val(ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString)
                            Dim S単位数単価保険分 As Integer = Val(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString)
                            Dim S請求額保険分 As Integer = Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)
                            Dim S請求額公費分 As Integer

                            If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString) Then
                                S請求額公費分 = Val(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString)
                            Else
                                S請求額公費分 = 0
                            End If

                            Dim S利用者負担公費分 As Integer
                            If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("利用者負担額公費分").ToString) Then
                                S利用者負担公費分 = Val(ADOds0.AsEnumerable()(0).Item("利用者負担額公費分").ToString)
                            Else
                                S利用者負担公費分 = 0
                            End If
                            ' The user charge is Int(単位数合計保険分 × unit price) minus the insurance
                            ' claim, the 公費1 claim and 利用者負担額公費分. For example, 262690 − 236421 − 0
                            ' − 0 gives 26269.
                            Dim 金額5 As Integer = Int(Int(S単位保険分 * Val(ADOds0.AsEnumerable()(0).Item("単位数単価保険分").ToString)) - S請求額保険分 - S請求額公費分 - S利用者負担公費分)

                            ' The same statement also sets 枚中 and 枚目 to 1.
                            cmd.CommandText = "UPDATE 様式第六 SET 利用者負担額保険分 ='" & 金額5 & "', 枚中 ='1', 枚目 ='1' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()

                        Catch ex As Exception
                            ' The message uses 利用者登録's caption as its title. Exit Sub also skips
                            ' the 請求書 update, so a failed recalculation leaves 請求書 as it was.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub

                        End Try
                    End Using
                End With
            End If

            ' Only an existing 請求書 row for the month is updated. ADOds0 is re-read first so the
            ' amounts copied come from the recalculated 様式第六 row.
            If ADOds9.Rows.Count > 0 Then
                ADOds0.Clear() : ADOda.Fill(ADOds0)
                Using con3 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                    Try
                        Dim cmd As OleDb.OleDbCommand = con3.CreateCommand()
                        con3.Open()
                        ' File name, date, month key, 法別, 件数 and units are set with the same rules
                        ' that 保存1 uses when it creates the row.
                        cmd.CommandText = "UPDATE 請求書 SET ファイル名 ='様式第六(" & 引用符処理(提供サービス_実績フォロー.氏名.Text) & 引用符処理(提供サービス_実績フォロー.cbo実施年月.Text) & ")" & "', " & _
                                          "作成日付 ='" & System.DateTime.Now.ToShortDateString & "', " & _
                                          "サービス提供年月 ='" & 引用符処理(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & 引用符処理(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2)) & "', " & _
                                          "法別 ='" & IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString), 0, Left(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString, 2)) & "', " & _
                                          "件数 = '1', " & _
                                          "単位数_点数 ='" & IIf(IsDBNull(ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString), "", ADOds0.AsEnumerable()(0).Item("単位数合計保険分").ToString) & "' " & _
                                              "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        Dim S請求額保険分display As Integer = Val(ADOds0.AsEnumerable()(0).Item("請求額保険分").ToString)
                        Dim S請求額公費分display As Integer
                        If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString) Then S請求額公費分display = Val(ADOds0.AsEnumerable()(0).Item("請求額公費1分").ToString) Else S請求額公費分display = 0

                        Dim S利用者負担額display As Integer = Val(ADOds0.AsEnumerable()(0).Item("利用者負担額保険分").ToString)

                        ' 費用合計 uses the same three-part sum as 保存1: insurance claim, 公費1 claim and
                        ' user charge.
                        cmd.CommandText = "UPDATE 請求書 SET 保険請求額='" & S請求額保険分display & "', 費用合計 ='" & Int(S請求額保険分display + S請求額公費分display + S利用者負担額display) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' 公費請求額 takes the 公費1 claim read above. The else branch writes '0'
                        ' instead.
                        If Not IsDBNull(ADOds0.AsEnumerable()(0).Item("公費1負担者番号").ToString) Then
                            cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & S請求額公費分display & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        Else
                            cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & S利用者負担額display & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so that text placed between '…' in SQL stays one literal. For
    ''' example, a'b becomes a''b. Values placed without quotes go through Val instead.
    ''' </summary>
    Private Function 引用符処理(ByVal 値 As String) As String
        Return Replace(値, "'", "''")
    End Function
End Module
