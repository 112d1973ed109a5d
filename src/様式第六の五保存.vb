''' <summary>
''' Builds or refreshes one person's 様式第六 claim row and the matching 請求書 row in a Jet database,
''' reading its inputs from the 提供サービス_実績フォロー and 利用者登録 forms. Both procedures do nothing unless the
''' service code text starts with "38", and both first load the same lookup tables, keyed by 整理番号,
''' 氏名 and 実施年月. 保存1 inserts a 様式第六 row from the 利用者登録 fields when none has this 整理番号, then adds a
''' 請求書 row copied from it when none exists for the month. 保存2 updates an existing 様式第六 row in a
''' fixed sequence: unit totals, unit price, insurance claim, public-expense claims, then user
''' charge. Each step rereads the row so it sees what the previous step wrote, and the 請求書 row's
''' amounts are rewritten from the result. The 請求書 amounts that 保存1 copies are whatever the 様式第六 row
''' holds at that moment, and only 保存2 computes those amounts.
''' </summary>
Module 様式第六の五保存
    ''' <summary>
    ''' Creates the 様式第六 row and the 請求書 row when they are missing, and leaves existing rows
    ''' untouched. Each insert is decided by its own lookup, so either one can run without the
    ''' other.
    ''' </summary>
    Public Sub 保存1()
        ' Every adapter below shares this connection, which is never opened here. DataAdapter.Fill
        ' opens a closed connection for the call and closes it again afterwards.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' VB Like with "38*" accepts any code that begins with 38, such as "381234" or "3800". Any
        ' other code skips the whole procedure.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "38*" Then '居宅介護支援事業者
            ' 整理番号 is concatenated into the SQL through Val, so "12abc" becomes 12 and an empty
            ' box becomes 0. Whether Y2Dt is empty decides if a new 様式第六 row is inserted.
            Dim Y2Adp As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim Y2Dt As New DataTable
            Y2Adp.Fill(Y2Dt)
            Dim AdpA As New System.Data.OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cn)
            AdpA.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtA As New DataTable
            AdpA.Fill(DtA)
            Dim AdpC As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND Val(共通項目.整理番号)=? ORDER BY 共通項目.氏名;", cn)
            AdpC.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            AdpC.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            AdpC.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim DtC As New DataTable
            AdpC.Fill(DtC)
            Dim AdpD As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号" & _
" Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '38%'))" & _
"ORDER BY 介護記録マスタ.サービスコード;", cn)
            AdpD.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtD As New DataTable
            AdpD.Fill(DtD)
            Dim AdpE As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号" & _
" Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '38%'))" & _
"ORDER BY 介護記録サブ.サービスコード;", cn)
            AdpE.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtE As New DataTable
            AdpE.Fill(DtE)
            Dim AdpF As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ)" & _
" GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
" HAVING (((介護記録サブ.サービスコード) Like '38*') AND ((Val(介護記録サブ.整理番号))=?));", cn)
            AdpF.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim DtF As New DataTable
            AdpF.Fill(DtF)
            Dim AdpG As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM(介護記録サブ)" & _
" GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
" HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", cn)
            AdpG.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim DtG As New DataTable
            AdpG.Fill(DtG)
            Dim AdpH As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=38));", cn)
            Dim DtH As New DataTable
            AdpH.Fill(DtH)
            Dim AdpI As New System.Data.OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            AdpI.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DtI As New DataTable
            AdpI.Fill(DtI)
            ' AdpK finds the 請求書 row for this 整理番号 and month. When DtK is empty, a new 請求書 row is
            ' added further down.
            Dim AdpK As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The month key is characters 2–3 of the 実施年月 text, a slash, and the last two
            ' characters. A text such as "H27/04" gives "27/04".
            AdpK.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim DtK As New DataTable
            AdpK.Fill(DtK)
            ' DateTimePicker1 goes into both "?" marks, because they bind by position. The SQL
            ' builds the first of the next month and steps back a day. A date in
            ' February of a non-leap year gives February 28.
            Dim Adp1 As New System.Data.OleDb.OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), Month(?) + 1, 1))", cn)
            Adp1.SelectCommand.Parameters.AddWithValue("@日付1", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Adp1.SelectCommand.Parameters.AddWithValue("@日付2", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Dim Dt1 As New DataTable
            Adp1.Fill(Dt1)

            '「様式第六の五」がない場合の プログラム
            If Y2Dt.Rows.Count = 0 Then

                ' The inserted row's values come from the 利用者登録 form, while the key lookups above
                ' use the 提供サービス_実績フォロー form. Both forms must hold the same person for the row to
                ' match.
                With 利用者登録
                    '被保険者データ挿入
                    Dim addrecord As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row = .介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row()
                    Try
                        addrecord.整理番号 = .txt整理番号.Text
                        ' An empty 公費 number box is stored as 0, as is an empty 保険者番号 box. An
                        ' empty text field below is stored as an empty string. The typed row's
                        ' setters convert the Object that IIf returns.
                        addrecord.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        addrecord.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        addrecord.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        addrecord.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        addrecord.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        addrecord.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        addrecord.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        addrecord.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        addrecord.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        addrecord.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        addrecord.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        addrecord.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        addrecord.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        addrecord.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        addrecord.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        addrecord.保険者番号 = IIf(.保険者番号.Text = "", 0, .保険者番号.Text)
                        addrecord.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        addrecord.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        addrecord.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        addrecord.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        addrecord.居宅サービス計画 = IIf(.opt居宅介護支援事業所作成.Checked = True, "", "居宅介護支援事業者作成").ToString
                        addrecord.居宅サービス計画 = IIf(.opt自己作成.Checked = True, "", "被保険者自己作成").ToString
                        addrecord.居宅サービス計画事業所番号 = IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)
                        addrecord.居宅サービス計画事業所名称 = IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)
                        addrecord.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        addrecord.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        ' 給付 is "1" when the 予防給付 radio button is checked and "2" otherwise.
                        addrecord.給付 = IIf(.rdb予防給付.Checked, 1, 2).ToString
                        .介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(addrecord)
                        提供サービス_実績フォロー.様式第六TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                        ' Y2Dt was empty before this call, so Fill now gives it the row just
                        ' saved. The 請求書 block below reads that row as row 0.
                        Y2Adp.Fill(Y2Dt)
                    Catch exp As Exception
                        ' The message box is titled with the 利用者登録 form's caption. Exit Sub then
                        ' skips the 請求書 step, so a failed insert never produces a 請求書 row.
                        MsgBox(exp.Message, MsgBoxStyle.OkOnly, .Text)
                        ' Leaving here also means the 請求書 check below never runs for this call.
                        Exit Sub
                    End Try
                End With
            End If

            '「請求書」がない場合の プログラム
            If DtK.Rows.Count = 0 Then

                ' This block runs only when AdpK found no 請求書 row for this 整理番号 and month. Every
                ' value is copied from row 0 of Y2Dt.
                With 提供サービス_実績フォロー
                    Dim cn2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        ' The new 請求書 row is built from the 実績フォロー form's own dataset and saved
                        ' with that form's table adapter.
                        Dim addrecord As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()
                        Try
                            addrecord.整理番号 = .txt整理番号.Text
                            ' The file name is "様式第六(" followed by the 氏名 text and the 実施年月 text,
                            ' then ")". A month text of "H27/04" ends the name with "H27/04)".
                            addrecord.ファイル名 = "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                            addrecord.作成日付 = Date.Now.ToShortDateString
                            ' The month is written as characters 2–3, a slash, and characters 5–6.
                            ' For "H27/04" this gives "27/04", the same key AdpK searched for.
                            addrecord.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                            ' 法別 is the first two characters of the stored 公費1負担者番号. A number
                            ' saved as 0 from an empty box gives "0".
                            addrecord.法別 = IIf(IsDBNull(Y2Dt.AsEnumerable(0)("公費1負担者番号").ToString), 0, Left(Y2Dt.AsEnumerable(0)("公費1負担者番号").ToString, 2))
                            ' 件数 is fixed at 1, because each 請求書 row stands for a single 様式第六 row.
                            addrecord.件数 = 1
                            ' Val turns the stored 単位数合計保険分 text into a number, and empty or
                            ' non-numeric text gives 0.
                            addrecord._単位数_点数 = Val(IIf(IsDBNull(Y2Dt.AsEnumerable(0)("単位数合計保険分").ToString), "", Y2Dt.AsEnumerable(0)("単位数合計保険分").ToString))
                            ' Val returns a Double, and assigning it to an Integer rounds it. A
                            ' value of 9810 stays 9810.
                            Dim i As Integer = Val(Y2Dt.AsEnumerable(0)("請求額保険分").ToString)
                            Dim j As Integer
                            If Not IsDBNull(Y2Dt.AsEnumerable(0)("請求額公費1分").ToString) Then
                                j = Val(Y2Dt.AsEnumerable(0)("請求額公費1分").ToString)
                            Else
                                j = 0
                            End If
                            Dim k As Integer = Val(Y2Dt.AsEnumerable(0)("利用者負担額保険分").ToString)
                            ' 費用合計 is the insurance claim plus the 公費1 claim plus the user charge.
                            ' For example, 9810 + 0 + 1090 gives 10900.
                            addrecord.費用合計 = Int(i + j + k)
                            addrecord.保険請求額 = i
                            If Not IsDBNull(Y2Dt.AsEnumerable(0)("公費1負担者番号").ToString) Then
                                addrecord.公費請求額 = j
                            Else
                                addrecord.公費請求額 = 0
                            End If
                            ' All three amounts are copied as read, so they stay 0 until 保存2 has
                            ' filled them in the 様式第六 row.
                            addrecord.利用者負担額 = k
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(addrecord)
                            ' Only rows added to the dataset table since its last save are sent
                            ' here, and the new 請求書 row is among them.
                            .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                        Catch exw As Exception
                            ' The error is only shown. Execution then continues to the Finally
                            ' block and the procedure ends normally.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exw.Message)
                        End Try
                    Finally
                        ' Dispose runs whether or not the insert succeeded.
                        If Not (cn2 Is Nothing) Then
                            CType(cn2, IDisposable).Dispose()
                        End If
                    End Try
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recomputes an existing 様式第六 row and its 請求書 row. Each calculation writes to the database and
    ''' then rereads dt2, so the order of the steps below matters.
    ''' </summary>
    Public Sub 保存2()
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "38*" Then '居宅介護支援事業者
            ' adp2 is kept so that dt2 can be cleared and refilled after each group of updates.
            ' Later formulas read row 0 of dt2 for values written earlier in this same procedure.
            Dim adp2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt2 As New DataTable
            adp2.Fill(dt2)
            ' Row 0 of DtA supplies 保険給付率. If several 共通項目 rows share the name, the first one
            ' returned is the one used.
            Dim AdpA As New System.Data.OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cn)
            AdpA.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtA As New DataTable
            AdpA.Fill(DtA)
            ' The 公費給付 rows are matched by name, month and 整理番号 through the join on 整理番号. Whether
            ' DtC has a row decides if the public-expense amounts below are written.
            Dim AdpC As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", cn)
            AdpC.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            AdpC.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DtC As New DataTable
            AdpC.Fill(DtC)
            ' With the Jet OLE DB provider, % is the Like wildcard, so only service codes
            ' beginning with 38 are kept. Row 0's 予定計 becomes 入所実日数 further down.
            Dim AdpD As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号" & _
" Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '38%'))" & _
"ORDER BY 介護記録マスタ.サービスコード;", cn)
            AdpD.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtD As New DataTable
            AdpD.Fill(DtD)
            ' DtE holds every 38 service row of 介護記録サブ that is joined to this name. Its 実績計, 合成単位数
            ' and 割引率 values feed the unit totals below.
            Dim AdpE As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号" & _
" Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '38%'))" & _
"ORDER BY 介護記録サブ.サービスコード;", cn)
            AdpE.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim DtE As New DataTable
            AdpE.Fill(DtE)
            Dim AdpF As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ)" & _
" GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
" HAVING (((介護記録サブ.サービスコード) Like '38*') AND ((Val(介護記録サブ.整理番号))=?));", cn)
            AdpF.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim DtF As New DataTable
            AdpF.Fill(DtF)
            Dim AdpG As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT Sum(IIf(IsNull([実績計])=False,[実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM(介護記録サブ)" & _
" GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
" HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", cn)
            AdpG.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim DtG As New DataTable
            AdpG.Fill(DtG)
            ' Row 0 of DtH holds one price column per grade, named 1級地 through 7級地 and その他. The
            ' grade picked from DtI selects the column.
            Dim AdpH As New System.Data.OleDb.OleDbDataAdapter( _
"SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=38));", cn)
            Dim DtH As New DataTable
            AdpH.Fill(DtH)
            ' Row 0's 級地区分 chooses which DtH column becomes 単位数単価保険分.
            Dim AdpI As New System.Data.OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            AdpI.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DtI As New DataTable
            AdpI.Fill(DtI)
            ' The month key is built the same way as in 保存1. When DtK has rows, the 請求書 update at
            ' the end runs.
            Dim AdpK As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            AdpK.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim DtK As New DataTable
            AdpK.Fill(DtK)
            ' Row 0 of Dt1 holds the last day of DateTimePicker1's month, and it is used in the 日数
            ' calculation below.
            Dim Adp1 As New System.Data.OleDb.OleDbDataAdapter("SELECT DateAdd('d', -1, DateSerial(Year(?), Month(?) + 1, 1))", cn)
            Adp1.SelectCommand.Parameters.AddWithValue("@日付1", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Adp1.SelectCommand.Parameters.AddWithValue("@日付2", 提供サービス_実績フォロー.DateTimePicker1.Text)
            Dim Dt1 As New DataTable
            Adp1.Fill(Dt1)

            '「様式第六の五」がある場合の プログラム
            If dt2.Rows.Count <> 0 Then
                ' This block runs only when a 様式第六 row exists for this 整理番号. The field values come
                ' from the 利用者登録 form, and the keys come from the 実績フォロー form.
                With 利用者登録
                    ' All updates in this block run through cm on this connection, which is opened
                    ' once and disposed in Finally.
                    Dim cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cm As OleDb.OleDbCommand = cn2.CreateCommand
                        cn2.Open()
                        ' OleDb binds "?" markers by position and ignores parameter names. The
                        ' AddWithValue calls below must therefore keep the same order as this SET
                        ' list, which has 27 markers. 整理番号 is concatenated into the SQL through
                        ' Val instead of being passed as a parameter.
                        cm.CommandText = ("UPDATE 様式第六" & " SET 公費1負担者番号 =?, " & "公費1受給者番号 =?, " & "公費2負担者番号 =?, " & "公費2受給者番号 =?, " _
                                          & "公費3負担者番号 =?, " & "公費3受給者番号 =?, " & "被保険者番号 =?, " & "フリガナ =?, " & "氏名 =?, " & "生年月日 =?, " _
                                          & "性別 =?, " & "要介護状態区分 =?, " & "認定有効期間開始 =?, " & "認定有効期間終了 =?, " & "実施年月 =?, " & "保険者番号 =?, " _
                                          & "請求事業者事業所番号 =?, " & "請求事業者事業所名称 =?, " & "請求事業者郵便番号 =?, " & "請求事業者連絡先 =?, " & "居宅サービス計画 =?, " & "居宅サービス計画 =?, " _
                                          & "居宅サービス計画事業所番号 =?, " & "居宅サービス計画事業所名称 =?, " & "入所年月日 =?, " & "退所年月日 =?, " & "給付 =? " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        ' Each value is passed as a string through ToString, so an empty 公費 box is
                        ' sent as "0".
                        cm.Parameters.AddWithValue("@公費1負担者番号", IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@公費1受給者番号", IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@公費2負担者番号", IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@公費2受給者番号", IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@公費3負担者番号", IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@公費3受給者番号", IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@フリガナ", IIf(.よみ.Text = "", "", .よみ.Text).ToString)
                        cm.Parameters.AddWithValue("@氏名", IIf(.氏名.Text = "", "", .氏名.Text).ToString)
                        cm.Parameters.AddWithValue("@生年月日", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text).ToString)
                        cm.Parameters.AddWithValue("@性別", IIf(.cbo性別.Text = "", "", .cbo性別.Text).ToString)
                        cm.Parameters.AddWithValue("@要介護状態区分", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text).ToString)
                        cm.Parameters.AddWithValue("@認定有効期間開始", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text).ToString)
                        cm.Parameters.AddWithValue("@認定有効期間終了", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text).ToString)
                        cm.Parameters.AddWithValue("@実施年月", IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text).ToString)
                        cm.Parameters.AddWithValue("@保険者番号", IIf(.保険者番号.Text = "", 0, .保険者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@請求事業者事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text).ToString)
                        cm.Parameters.AddWithValue("@請求事業者事業所名称", IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text).ToString)
                        cm.Parameters.AddWithValue("@請求事業者郵便番号", IIf(.郵便番号.Text = "", "", .郵便番号.Text).ToString)
                        cm.Parameters.AddWithValue("@請求事業者連絡先", IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text).ToString)
                        cm.Parameters.AddWithValue("@居宅サービス計画1", IIf(.opt居宅介護支援事業所作成.Checked = True, "", "居宅介護支援事業者作成").ToString)
                        cm.Parameters.AddWithValue("@居宅サービス計画2", IIf(.opt自己作成.Checked = True, "", "被保険者自己作成").ToString)
                        cm.Parameters.AddWithValue("@居宅サービス計画事業所番号", IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text).ToString)
                        cm.Parameters.AddWithValue("@居宅サービス計画事業所名称", IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text).ToString)
                        cm.Parameters.AddWithValue("@入所年月日", IIf(.txt入所日.Text = "", "", .txt入所日.Text).ToString)
                        cm.Parameters.AddWithValue("@退所年月日", IIf(.txt退所日.Text = "", "", .txt退所日.Text).ToString)
                        cm.Parameters.AddWithValue("@給付", IIf(.rdb予防給付.Checked, 1, 2).ToString)
                        cm.ExecuteNonQuery()
                        ' The later commands contain no markers and are built by concatenation.
                        ' Clearing the parameters keeps the 27 values above from being sent with
                        ' them.
                        cm.Parameters.Clear()
                        ' dt2 has not been refilled since it was loaded, so this reads the 退所年月日
                        ' stored before the UPDATE above.
                        If dt2.AsEnumerable(0)("退所年月日").ToString = "" Then
                            'サービス提供日数
                            Dim 日数 As Integer = DateDiff("d", Dt1.Rows(0)(0), DateSerial(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text), 1)) - Val(.txt外泊日数.Text)
                            cm.CommandText = ("UPDATE 様式第六" & " SET 入所実日数 ='" & 日数 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        ElseIf DateDiff("d", dt2.AsEnumerable(0)("退所年月日").ToString, dt2.AsEnumerable(0)("退所年月日").ToString) + 1 - Val(.txt外泊日数.Text) > 9 Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 入所実日数 ='" & DateDiff("d", dt2.AsEnumerable(0)("退所年月日").ToString, dt2.AsEnumerable(0)("退所年月日").ToString) + 1 - Val(.txt外泊日数.Text) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        '外泊日数
                        cm.CommandText = ("UPDATE 様式第六" & " SET 外泊日数 ='" & Val(.txt外泊日数.Text) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm.ExecuteNonQuery()
                        ' 保険給付率 is stored as a percent and written as it is: 90 stays 90, and
                        ' exactly 1 is written as "100". Only the first 共通項目 row with this
                        ' name is read.
                        If DtA.AsEnumerable(0)("保険給付率").ToString = 1 Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 保険給付率 ='" & "100" & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        Else
                            ' Any rate other than exactly 1 is written through Val. A stored value
                            ' of 90 is written as "90".
                            cm.CommandText = ("UPDATE 様式第六" & " SET 保険給付率 ='" & Val(DtA.AsEnumerable(0)("保険給付率").ToString) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtA.Rows.Count <> 0 Then
                            ' The 公費2 and 公費3 rates are written only when the 公費1 rate text is
                            ' filled in. Each rate is a fraction on the form, written as a percent
                            ' (1 becomes 100, 0.5 becomes 50).
                            If .txt公費1給付率.Text <> "" Then
                                If .txt公費1給付率.Text = 1 Then
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費1給付率 ='" & "100" & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                Else
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費1給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                End If
                                ' 公費2 and 公費3 go through Val, so an empty box is written as "0"
                                ' instead of raising an error.
                                If Val(.txt公費2給付率.Text) = 1 Then
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費2給付率 ='" & "100" & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                Else
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費2給付率 ='" & Val(.txt公費2給付率.Text) * 100 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                End If
                                If Val(.txt公費3給付率.Text) = 1 Then
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費3給付率 ='" & "100" & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                Else
                                    cm.CommandText = ("UPDATE 様式第六" & " SET 公費3給付率 ='" & Val(.txt公費3給付率.Text) * 100 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                    cm.ExecuteNonQuery()
                                End If
                            End If
                        End If
                        'サービス単位数合計
                        Dim i As Integer = 0
                        ' Each DtE row adds 実績計 × 合成単位数. For rows of (1, 1000) and (2, 300), the
                        ' total is 1000 + 600 = 1600. An empty value gives 0 through Val.
                        For ij As Integer = 1 To DtE.Rows.Count
                            i += IIf(IsDBNull(DtE.Rows(ij - 1)("実績計").ToString), 0, Val(DtE.Rows(ij - 1)("実績計").ToString)) * IIf(IsDBNull(DtE.Rows(ij - 1)("合成単位数").ToString), 0, Val(DtE.Rows(ij - 1)("合成単位数").ToString))
                        Next
                        ' This value is replaced by the write of i1 below, which also sets
                        ' 単位数合計保険分.
                        cm.CommandText = ("UPDATE 様式第六" & " SET サービス単位数合計 ='" & i & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm.ExecuteNonQuery()
                        'サービス対象単位数合計
                        Dim j As Integer = 0
                        ' The same product is multiplied by the 公費日数の割合1 ratio. With a ratio of
                        ' 0.5, 1600 becomes 800. An empty box gives 0 through Val, so j becomes 0.
                        For kj As Integer = 1 To DtE.Rows.Count
                            If Not IsDBNull(.txt公費日数の割合1.Text) Then
                                j += (IIf(IsDBNull(DtE.Rows(kj - 1)("実績計").ToString), 0, Val(DtE.Rows(kj - 1)("実績計").ToString)) * IIf(IsDBNull(DtE.Rows(kj - 1)("合成単位数").ToString), 0, Val(DtE.Rows(kj - 1)("合成単位数").ToString))) * Val(.txt公費日数の割合1.Text)
                            End If
                        Next
                        ' 公費対象単位数合計 is the source that the 単位数合計公費N分 steps below copy from.
                        cm.CommandText = ("UPDATE 様式第六" & " SET 公費対象単位数合計 ='" & j & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm.ExecuteNonQuery()
                        ' 入所実日数 is finally set to 予定計 from the first 介護記録マスタ row, replacing any
                        ' value written above. If DtD is empty, reading row 0 throws, and the
                        ' Catch block reports it and exits.
                        cm.CommandText = ("UPDATE 様式第六" & " SET 入所実日数 ='" & IIf(IsDBNull(DtD.AsEnumerable(0)("予定計").ToString), "", DtD.AsEnumerable(0)("予定計").ToString) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm.ExecuteNonQuery()
                        Dim i1 As Integer = 0
                        For m1 As Integer = 1 To DtE.Rows.Count
                            ' CInt rounds the factor 1 − 割引率 to a whole number. With 割引率 empty or
                            ' 0 the factor is 1, so i1 equals the plain total, for example 1600.
                            i1 += Val(DtE.Rows(m1 - 1)("実績計").ToString) * Val(DtE.Rows(m1 - 1)("合成単位数").ToString) * CInt(1 - IIf(IsDBNull(DtE.Rows(m1 - 1)("割引率").ToString), 0, Val(DtE.Rows(m1 - 1)("割引率").ToString)))
                        Next
                        ' This write replaces サービス単位数合計 and also sets 単位数合計保険分. The insurance
                        ' claim below is computed from 単位数合計保険分.
                        cm.CommandText = "UPDATE 様式第六" & " SET サービス単位数合計 ='" & i1 & "', " & "単位数合計保険分 ='" & i1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()
                        ' At most one of these eight tests matches 級地区分. If none matches, 単位数単価保険分
                        ' keeps its earlier value. The format "##.#0" gives two decimals, so 10.9
                        ' is written as "10.90".
                        If DtI.Rows(0)("級地区分").ToString = "1級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("1級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "2級地" Then

                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("2級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "3級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("3級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "4級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("4級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "5級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("5級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "6級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("6級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "7級地" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("7級地"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If DtI.Rows(0)("級地区分").ToString = "その他" Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 単位数単価保険分 ='" & Format(DtH.Rows(0)("その他"), "##.#0").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        ' k1 is reused for every claim amount computed below. Each value is
                        ' written before k1 is set again.
                        Dim k1 As Integer
                        ' dt2 is read again here, so the values used from here on are the totals, price
                        ' and rate just written above.
                        dt2.Clear() : adp2.Fill(dt2)
                        If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                            k1 = 0
                        Else '法別が定額の介護予防の場合の「請求額保険分」
                            ' 請求額保険分 is 単位数合計保険分 × 単位数単価保険分 × 保険給付率 / 100, cut to a whole
                            ' number by Int. For example, 9810.9 becomes 9810.
                            k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計保険分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) * IIf(IsDBNull(dt2.AsEnumerable(0)("保険給付率").ToString * 100), 0, Val(dt2.AsEnumerable(0)("保険給付率").ToString) / 100))
                        End If
                        ' The claim is written as a whole number because Int drops the fraction.
                        cm.CommandText = ("UPDATE 様式第六" & " SET 請求額保険分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm.ExecuteNonQuery()
                        ' 利用者負担額公費分 is set only when a 公費給付 row matched name, month and 整理番号. It
                        ' takes that row's 痴呆対応型共同生活介護本人負担額 as text.
                        If DtC.Rows.Count <> 0 Then
                            cm.CommandText = ("UPDATE 様式第六" & " SET 利用者負担額公費分 ='" & DtC.Rows(0)("痴呆対応型共同生活介護本人負担額").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        ' A public-expense claim is written only when DtC found a 公費給付 row and the
                        ' matching 受給者番号 box on 利用者登録 is filled in.
                        If DtC.Rows.Count <> 0 Then
                            If .txt公費1受給者番号.Text <> "" Then
                                ' 単位数合計公費1分, 2分 and 3分 all copy the same 公費対象単位数合計 value. That
                                ' value was computed with the 公費日数の割合1 ratio.
                                If Not IsDBNull(dt2.AsEnumerable(0)("公費対象単位数合計").ToString) Then cm.CommandText = ("UPDATE 様式第六" & " SET 単位数合計公費1分 ='" & dt2.AsEnumerable(0)("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)) : cm.ExecuteNonQuery()
                                ' dt2 is refilled so that the formula below reads the unit total
                                ' just written.
                                dt2.Clear() : adp2.Fill(dt2)
                                If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                    k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString)))
                                Else '法別が定額の介護予防の場合の「請求額保険分」
                                    ' 請求額公費1分 = 単位数合計公費1分 × unit price − 請求額保険分 − 利用者負担額公費1分,
                                    ' truncated by Int. For example, 1000 × 10.9 − 9810 − 0 gives
                                    ' 1090.
                                    k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計公費1分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString)))
                                End If
                                cm.CommandText = ("UPDATE 様式第六" & " SET 請求額公費1分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                cm.ExecuteNonQuery()
                            End If
                            If .txt公費2受給者番号.Text <> "" Then
                                ' This step uses the same pattern for 公費2, with its own 受給者番号
                                ' check and its own 利用者負担額公費2分.
                                If Not IsDBNull(dt2.AsEnumerable(0)("公費対象単位数合計").ToString) Then cm.CommandText = ("UPDATE 様式第六" & " SET 単位数合計公費2分 ='" & dt2.AsEnumerable(0)("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)) : cm.ExecuteNonQuery()
                                dt2.Clear() : adp2.Fill(dt2)
                                If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                    k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString)))
                                Else '法別が定額の介護予防の場合の「請求額保険分」
                                    ' The formula matches the 公費1 case but subtracts 利用者負担額公費2分.
                                    k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計公費2分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString)))
                                End If
                                cm.CommandText = ("UPDATE 様式第六" & " SET 請求額公費2分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                cm.ExecuteNonQuery()
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                ' This step uses the same pattern for 公費3. dt2 is refilled before
                                ' the claim is computed.
                                If Not IsDBNull(dt2.AsEnumerable(0)("公費対象単位数合計").ToString) Then cm.CommandText = ("UPDATE 様式第六" & " SET 単位数合計公費3分 ='" & dt2.AsEnumerable(0)("公費対象単位数合計").ToString & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)) : cm.ExecuteNonQuery()
                                dt2.Clear() : adp2.Fill(dt2)
                                If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                    k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString)))
                                Else '法別が定額の介護予防の場合の「請求額保険分」
                                    k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計公費3分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString)))
                                End If
                                cm.CommandText = ("UPDATE 様式第六" & " SET 請求額公費3分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                                cm.ExecuteNonQuery()
                            End If
                        End If
                        ' dt2 is refilled so that the user charge below sees the public-expense
                        ' claims just written.
                        dt2.Clear() : adp2.Fill(dt2)
                        ' 利用者負担額保険分 = 単位数合計保険分 × price − 請求額保険分 − 請求額公費N分 − 利用者負担額公費N分, truncated
                        ' by Int. For example, 1000 × 10.9 − 9810 − 1090 − 0 gives 0.
                        If .txt公費1受給者番号.Text <> "" Then
                            If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString)))
                            Else '法別が定額の介護予防の場合の「利用者負担額保険分」
                                k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計保険分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額公費1分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費1分").ToString)))
                            End If
                            cm.CommandText = ("UPDATE 様式第六" & " SET 利用者負担額保険分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        ' Each filled 受給者番号 box writes the same 利用者負担額保険分 column, so 公費3 wins over
                        ' 公費2 and 公費2 wins over 公費1. If no box is filled, the column is left
                        ' unchanged.
                        If .txt公費2受給者番号.Text <> "" Then
                            If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString)))
                            Else '法別が定額の介護予防の場合の「利用者負担額保険分」
                                k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計保険分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額公費2分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費2分").ToString)))
                            End If
                            cm.CommandText = ("UPDATE 様式第六" & " SET 利用者負担額保険分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                        If .txt公費3受給者番号.Text <> "" Then
                            If IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString) Then
                                k1 = Int(0 - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString)))
                            Else '法別が定額の介護予防の場合の「利用者負担額保険分」
                                k1 = Int(IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計保険分").ToString), 0, Val(dt2.AsEnumerable(0)("単位数合計保険分").ToString)) * IIf(IsDBNull(dt2.AsEnumerable(0)("単位数単価保険分").ToString), 0, dt2.AsEnumerable(0)("単位数単価保険分")) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額保険分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額保険分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("請求額公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("請求額公費3分").ToString)) - IIf(IsDBNull(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString), 0, Val(dt2.AsEnumerable(0)("利用者負担額公費3分").ToString)))
                            End If
                            cm.CommandText = ("UPDATE 様式第六" & " SET 利用者負担額保険分 ='" & k1 & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                            cm.ExecuteNonQuery()
                        End If
                    Catch exp As Exception
                        ' Any failure in the sequence shows its message and leaves the procedure,
                        ' which skips the 請求書 update. Updates that already ran stay in the
                        ' database.
                        MsgBox(exp.Message, MsgBoxStyle.OkOnly, .Text)
                        Exit Sub
                    Finally
                        ' Disposing the connection closes it. This runs on success, on failure,
                        ' and on Exit Sub.
                        If Not (cn2 Is Nothing) Then
                            CType(cn2, IDisposable).Dispose()
                        End If
                    End Try
                End With
            End If
            ' The 請求書 row is updated only when AdpK found one for the month. The UPDATE statements
            ' filter on 整理番号 alone, so every 請求書 row with that 整理番号 is changed.
            If DtK.Rows.Count > 0 Then
                ' dt2 is refilled so that the amounts copied below are the ones written by the
                ' 様式第六 block, if that block ran.
                dt2.Clear() : adp2.Fill(dt2)
                Dim cn3 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cm2 As OleDb.OleDbCommand
                Try
                    cm2 = cn3.CreateCommand
                    cn3.Open()
                    ' The statement mixes two markers, bound in order to ファイル名 and then サービス提供年月,
                    ' with values concatenated into the SQL. 法別 and 単位数_点数 are taken from the
                    ' refreshed dt2 row in the same way 保存1 takes them.
                    cm2.CommandText = ("UPDATE 請求書" & " SET ファイル名 =?, " & "作成日付 ='" & Date.Now.ToShortDateString & "', " & "サービス提供年月 =?, " & "法別 ='" & IIf(IsDBNull(dt2.AsEnumerable(0)("公費1負担者番号").ToString), 0, Left(dt2.AsEnumerable(0)("公費1負担者番号").ToString, 2)) & "', " & "件数 = '1', " & "単位数_点数 ='" & IIf(IsDBNull(dt2.AsEnumerable(0)("単位数合計保険分").ToString), "", dt2.AsEnumerable(0)("単位数合計保険分").ToString) _
                                            & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cm2.Parameters.AddWithValue("@ファイル名", "様式第六(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                    ' The month is built with characters 5–6, matching the 請求書 insert in 保存1. For
                    ' "H27/04" this gives "27/04".
                    cm2.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                    cm2.ExecuteNonQuery()
                    ' The later 請求書 commands have no markers. Clearing the parameters keeps them
                    ' from carrying the two bound values.
                    cm2.Parameters.Clear()
                    ' The amounts come from dt2 as read again above, and are added up with
                    ' the same formula as in 保存1.
                    Dim i As Integer = Val(dt2.AsEnumerable(0)("請求額保険分").ToString)
                    Dim j As Integer
                    If Not IsDBNull(dt2.AsEnumerable(0)("請求額公費1分").ToString) Then
                        j = Val(dt2.AsEnumerable(0)("請求額公費1分").ToString)
                    Else
                        j = 0
                    End If
                    Dim k As Integer = Val(dt2.AsEnumerable(0)("利用者負担額保険分").ToString)
                    ' 費用合計 is 保険請求額 + 公費1 claim + user charge, and the three amounts are read as
                    ' in 保存1.
                    cm2.CommandText = ("UPDATE 請求書" & " SET 保険請求額='" & i & "', " & "費用合計 ='" & Int(i + j + k) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cm2.ExecuteNonQuery()
                    ' 公費請求額 receives the 請求額公費1分 value. The "0" branch is the alternative when
                    ' that test fails.
                    If Not IsDBNull(dt2.AsEnumerable(0)("公費1負担者番号").ToString) Then
                        cm2.CommandText = ("UPDATE 請求書" & " SET 公費請求額 ='" & j & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm2.ExecuteNonQuery()
                    Else
                        cm2.CommandText = ("UPDATE 請求書" & " SET 公費請求額 ='" & "0" & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                        cm2.ExecuteNonQuery()
                    End If
                    ' 利用者負担額 copies 利用者負担額保険分 from the refreshed row.
                    cm2.CommandText = ("UPDATE 請求書" & " SET 利用者負担額 ='" & k & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cm2.ExecuteNonQuery()
                Catch exq As Exception
                    ' A failed 請求書 update is only reported, and the 様式第六 changes made above stay
                    ' in place.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exq.Message)
                Finally
                    ' cn3 is disposed after the 請求書 updates, whether they succeeded or failed.
                    If Not (cn3 Is Nothing) Then
                        CType(cn3, IDisposable).Dispose()
                    End If
                End Try
            End If
        End If
    End Sub

End Module
