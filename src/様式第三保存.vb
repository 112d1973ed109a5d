' Creates and fills the monthly statement row in table 様式第三 for services whose code begins with
' 21, working against an Access database through OleDb, and then records the matching 請求書 row.
' 様式第三1 inserts a statement row from the 利用者登録 form when none exists for the chosen name and
' month. 様式第三2 only updates an existing row, so it has an effect only after that insert. It gets
' its amounts from 明細の額, which reads the grid on 提供サービス_実績フォロー and the rates on 利用者登録 and returns
' its results through the module fields X, X1, X2, XT, XT1 and X3. It then calls 請求書保存 on the same
' open command. Both forms are read directly, so they must already show the current resident and
' month.
Imports System.Data.OleDb

Partial Module 様式第三保存
    ''' <summary>
    ''' These module-level fields are shared by every routine in the module; in 様式第三2 the Long
    ''' fields X, X1, X2, XT, XT1 and X3 receive the results of 明細の額 and are then written to the
    ''' database.
    ''' </summary>
    Dim i, j, k, l As Integer
    Dim mySQL, mySQL1 As String
    Dim SQLstr, SQLstr1, SQLstr2, SQLstr3 As String
    Dim varX As Byte
    Dim X, X1, X2, X3, X4, X5, X6, X7, XT, XT1 As Long
    Dim FileName As String
    ''' <summary>
    ''' Makes sure one 様式第三 row exists for the selected name and month: it queries the statement and
    ''' related tables for this resident, and when the statement query finds no row it builds one
    ''' from 利用者登録 and saves it through that form's table adapter.
    ''' </summary>
    Sub 様式第三1()
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim RCount As Integer
        Dim da001, da002, da003, da004, da005, da006, da007, da008, da009, da010, da011 As OleDbDataAdapter
        Dim ds001, ds002, ds003, ds004, ds005, ds006, ds007, ds008, ds009, ds010, ds011 As DataTable
        Dim rw001 As 介護給付費請求業務_H27FYTrialDataSet.様式第三Row '追加 2016.01.31
        Dim ex_err As Exception
        Dim MyMessage() As String
        Dim frm As 利用者登録
        Dim k As Integer '追加　2016.02.04
        ' Everything below runs only for service codes beginning with 21; for any other code the
        ' routine does nothing.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Then
            ' OleDb binds "?" placeholders by position, not by name, so the parameters must be
            ' added in the order 氏名, then 実施年月.
            da001 = New OleDbDataAdapter("SELECT 様式第三.* FROM 様式第三 WHERE 氏名 = ? And 実施年月=?", cn)
            da001.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da001.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds001 = New DataTable
            da001.Fill(ds001)

            ' Val turns the registration-number text into a number. Blank or non-numeric text
            ' becomes 0, so it matches registration number 0.
            da002 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " _
           & "Where (共通項目.氏名) = ?" _
           & " And (公費給付.実施年月)=?" _
           & " AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) _
           & " ORDER BY 共通項目.氏名;", cn)
            da002.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da002.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds002 = New DataTable
            da002.Fill(ds002)

            da003 = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cn)
            da003.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ds003 = New DataTable
            da003.Fill(ds003)

            ' Inside the SQL, Like uses "%" as its wildcard; the VB Like test on the form uses "*"
            ' instead.
            da004 = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " _
               & "Where (((共通項目.氏名) = ?" _
               & ") And ((介護記録マスタ.サービスコード) Like '21%'))" _
               & "ORDER BY 介護記録マスタ.サービスコード;", cn)
            da004.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ds004 = New DataTable
            da004.Fill(ds004)

            da005 = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 " _
                 & "INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " _
                 & "WHERE (((共通項目.氏名)= ?" _
                 & ") AND ((介護記録サブ.サービスコード) Like '21%')) " _
                 & "ORDER BY 介護記録サブ.サービスコード;", cn)
            da005.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ds005 = New DataTable
            da005.Fill(ds005)

            ' This gives service units per service code for this resident, the sum of 実績計 × 合成単位数.
            ' For example, 4 × 300 gives 1200.
            da006 = New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM 介護記録サブ " _
                 & "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード Like '21%' " _
                 & "AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ds006 = New DataTable
            da006.Fill(ds006)

            ' This totals 実績計 × 単位数 over codes ending in 9000 for this resident, reported as
            ' 限度額管理対象外単位数.
            da007 = New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM 介護記録サブ " _
             & "GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 " _
             & "HAVING 介護記録サブ.サービスコード Like '%9000' And 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ds007 = New DataTable
            da007.Fill(ds007)

            ' The code column is text, so Val converts it before comparing with 21.
            da008 = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= 21", cn)
            ds008 = New DataTable
            da008.Fill(ds008)

            da009 = New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND サービス提供事業者.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da009.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds009 = New DataTable
            da009.Fill(ds009)

            da011 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The billing month is rebuilt from the chosen month: characters 2–3, a slash, then
            ' the last two characters. For example, "H2712" gives "27/12".
            da011.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ds011 = New DataTable()
            da011.Fill(ds011)

            ' A statement is created only when none exists for this name and month, so rerunning
            ' never adds a duplicate.
            If ds001.Rows.Count = 0 Then
                ' The new row is filled from the registration form's current controls, not from
                ' the rows loaded above.
                frm = 利用者登録
                ' The row comes from the form's typed table, but it is not part of that table
                ' until Add様式第三Row is called.
                rw001 = frm.介護給付費請求業務_H27FYTrialDataSet.様式第三.New様式第三Row
                Try
                    rw001.整理番号 = frm.txt整理番号.Text
                    ' Val returns 0 for blank or non-numeric text, so an empty public-expense
                    ' number is stored as 0.
                    rw001.公費1負担者番号 = IIf(IsDBNull(frm.txt公費1負担者番号.Text), 0, Val(frm.txt公費1負担者番号.Text))
                    rw001.公費1受給者番号 = IIf(IsDBNull(frm.txt公費1受給者番号.Text), 0, Val(frm.txt公費1受給者番号.Text))
                    rw001.公費2負担者番号 = IIf(IsDBNull(frm.txt公費2負担者番号.Text), 0, Val(frm.txt公費2負担者番号.Text))
                    rw001.公費2受給者番号 = IIf(IsDBNull(frm.txt公費2受給者番号.Text), 0, Val(frm.txt公費2受給者番号.Text))
                    rw001.公費3負担者番号 = IIf(IsDBNull(frm.txt公費3負担者番号.Text), 0, Val(frm.txt公費3負担者番号.Text))
                    rw001.公費3受給者番号 = IIf(IsDBNull(frm.txt公費3受給者番号.Text), 0, Val(frm.txt公費3受給者番号.Text))
                    ' Text fields copy the control's text as it is, and empty text stays empty;
                    ' only the numeric fields turn empty text into 0.
                    rw001.被保険者番号 = IIf(frm.txt被保険者番号.Text = "", "", frm.txt被保険者番号.Text)
                    rw001.フリガナ = IIf(frm.よみ.Text = "", "", frm.よみ.Text)
                    rw001.氏名 = IIf(frm.氏名.Text = "", "", frm.氏名.Text)
                    rw001.生年月日 = IIf(frm.txt生年月日.Text = "", "", frm.txt生年月日.Text)
                    rw001.性別 = IIf(frm.cbo性別.Text = "", "", frm.cbo性別.Text)
                    rw001.要介護状態区分 = IIf(frm.cbo介護区分.Text = "", "", frm.cbo介護区分.Text)
                    rw001.認定有効期間開始 = IIf(frm.txt認定有効期間開始.Text = "", "", frm.txt認定有効期間開始.Text)
                    rw001.認定有効期間終了 = IIf(frm.txt認定有効期間終了.Text = "", "", frm.txt認定有効期間終了.Text)
                    rw001.実施年月 = IIf(frm.cbo実施年月.Text = "", "", frm.cbo実施年月.Text)
                    ' An empty insurer number becomes 0; any other text goes through Val, so for
                    ' example "12ab" becomes 12.
                    rw001.保険者番号 = IIf(frm.保険者番号.Text = "", 0, Val(frm.保険者番号.Text))
                    rw001.請求事業者事業所番号 = IIf(frm.居宅サービス業者番号.Text = "", "", frm.居宅サービス業者番号.Text)
                    rw001.請求事業者事業所名称 = IIf(frm.居宅サービス業者事業所名.Text = "", "", frm.居宅サービス業者事業所名.Text)
                    rw001.請求事業者所在地 = IIf(frm.居宅サービス業者事業所所在地.Text = "", "", frm.居宅サービス業者事業所所在地.Text)
                    rw001.請求事業者郵便番号 = IIf(frm.郵便番号.Text = "", "", frm.郵便番号.Text)
                    rw001.請求事業者連絡先 = IIf(frm.居宅サービス業者事業所連絡先.Text = "", "", frm.居宅サービス業者事業所連絡先.Text)
                    rw001.入所年月日 = IIf(frm.txt入所日.Text = "", "", frm.txt入所日.Text)
                    rw001.退所年月日 = IIf(frm.txt退所日.Text = "", "", frm.txt退所日.Text)
                    rw001.保険給付率 = IIf(frm.txt保険給付率.Text = "", 0, Val(frm.txt保険給付率.Text))
                    ' This stores "1" when preventive benefit is selected and "2" otherwise.
                    rw001.給付 = IIf(frm.rdb予防給付.Checked, 1, 2).ToString

                    frm.介護給付費請求業務_H27FYTrialDataSet.様式第三.Add様式第三Row(rw001)
                    ' Update writes the new row to the database at once.
                    frm.様式第三TableAdapter.Update(frm.介護給付費請求業務_H27FYTrialDataSet.様式第三)
                Catch ex_err
                    ' On failure the message box uses the form's title as its caption, and the
                    ' routine returns before frm is cleared.
                    MsgBox(ex_err.Message, , frm.Text)
                    Exit Sub
                End Try
                ' frm is only a local reference, so clearing it leaves the registration form
                ' itself open.
                frm = Nothing
            End If
        End If

    End Sub
    ''' <summary>
    ''' 様式第三1 が作成した様式第三の行に、その月の短期入所生活介護の単位数・単位数単価・請求額と、
    ''' 介護記録マスタの特定入所者介護サービスの明細を書き込みます（様式第四保存.保存2 と同じ手順）。
    ''' 最後に請求書の行を、その月の額で追加または更新します。
    ''' </summary>
    Sub 様式第三2()
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da001, da003, da004, da005, da008, da011 As OleDbDataAdapter
        Dim ds001, ds003, ds004, ds005, ds008, ds011 As DataTable
        Dim 単価 As Double
        Dim 給付率(3) As Double

        ' This is the same service-code guard as in 様式第三1; other codes leave the statement
        ' untouched.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Then
            da001 = New OleDbDataAdapter("SELECT 様式第三.* FROM 様式第三 WHERE 氏名 = ? And 実施年月=?", cn)
            da001.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da001.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds001 = New DataTable
            da001.Fill(ds001)
            ' Unlike 様式第三1, this looks up the resident by registration number instead of by name.
            da003 = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ds003 = New DataTable
            da003.Fill(ds003)
            da004 = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ WHERE 介護記録マスタ.サービスコード Like '21%' AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録マスタ.サービスコード", cn)
            ds004 = New DataTable
            da004.Fill(ds004)
            ' Only sub-records for the chosen month are loaded; their 実績計 values become the count
            ' of short-stay days.
            da005 = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like '21%' AND 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード", cn)
            da005.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds005 = New DataTable
            da005.Fill(ds005)
            da008 = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= 21", cn)
            ds008 = New DataTable
            da008.Fill(ds008)
            da011 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da011.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ds011 = New DataTable()
            da011.Fill(ds011)

            ' Nothing is written unless 様式第三1, or an earlier run, has already created the row for
            ' this name and month.
            If ds001.Rows.Count > 0 Then
                ' A second connection is opened for the updates, and Using closes it even when an
                ' update throws.
                Using cn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cm As OleDbCommand = cn1.CreateCommand()
                        cn1.Open()

                        ' 単位数単価は地域区分の、事業者の級地区分（1級地～7級地・その他）の列。
                        単価 = IIf(ds008.Rows.Count = 0, 10, Val(ds008(0).Item(利用者登録.txt級地区分.Text).ToString))
                        明細の額(単価, 給付率, X, X1, X2, XT, XT1, X3)

                        ' 利用者負担額公費分 is fixed at 0 in the SQL. The remaining placeholders are bound
                        ' by the order of the Add calls below, so any change to the SET list needs
                        ' the same change to those calls.
                        cm.CommandText = "UPDATE 様式第三 SET 居宅サービス計画 =?, 居宅サービス計画事業所番号 =?, 居宅サービス計画事業所名称 =?, 短期入所実日数 =?, " &
                            "サービス単位数合計 =?, 公費対象単位数合計 =?, 計画単位数 =?, 限度額管理対象単位数 =?, 限度額管理対象外単位数 =?, 給付単位数保険分 =?, 給付単位数公費分 =?, " &
                            "保険給付率 =?, 公費1給付率 =?, 公費2給付率 =?, 公費3給付率 =?, 単位数単価 =?, 保険請求額保険分 =?, 保険請求額公費分 =?, " &
                            "利用者負担額保険分 =?, 利用者負担額公費分 =0, 軽減率 =? WHERE 氏名 = ? And 実施年月=?"
                        cm.Parameters.AddWithValue("居宅サービス計画", CStr(IIf(利用者登録.opt居宅介護支援事業所作成.Checked = True, "1", IIf(利用者登録.opt自己作成.Checked = True, "2", IIf(利用者登録.opt介護予防支援事業所作成.Checked = True, "3", "")))))
                        cm.Parameters.AddWithValue("居宅サービス計画事業所番号", 利用者登録.cbo介護支援事業所番号.Text)
                        cm.Parameters.AddWithValue("居宅サービス計画事業所名称", 利用者登録.介護支援事業所.Text)
                        ' This sums 実績計 over this month's rows; for example, rows of 3 and 4 are
                        ' stored as "7".
                        cm.Parameters.AddWithValue("短期入所実日数", CStr(ds005.AsEnumerable().Sum(Function(r) Val(r("実績計").ToString))))
                        cm.Parameters.AddWithValue("サービス単位数合計", X)
                        cm.Parameters.AddWithValue("公費対象単位数合計", X1)
                        cm.Parameters.AddWithValue("計画単位数", X)
                        ' Units under the limit are the total minus the units on codes ending in
                        ' 9000; for example, 1000 − 200 gives 800.
                        cm.Parameters.AddWithValue("限度額管理対象単位数", X - X2)
                        cm.Parameters.AddWithValue("限度額管理対象外単位数", X2)
                        cm.Parameters.AddWithValue("給付単位数保険分", X)
                        cm.Parameters.AddWithValue("給付単位数公費分", X1)
                        ' The insurance rate is entered as a percentage, so 90 is stored as 0.9,
                        ' while the public-expense rates stay as percentages such as 100.
                        cm.Parameters.AddWithValue("保険給付率", 給付率(0) / 100)
                        cm.Parameters.AddWithValue("公費1給付率", 給付率(1))
                        cm.Parameters.AddWithValue("公費2給付率", 給付率(2))
                        cm.Parameters.AddWithValue("公費3給付率", 給付率(3))
                        cm.Parameters.AddWithValue("単位数単価", 単価)
                        cm.Parameters.AddWithValue("保険請求額保険分", XT)
                        cm.Parameters.AddWithValue("保険請求額公費分", XT1)
                        cm.Parameters.AddWithValue("利用者負担額保険分", X3)
                        ' The reduction rate comes from the first 共通項目 row for this registration
                        ' number.
                        cm.Parameters.AddWithValue("軽減率", Val(ds003(0).Item("軽減率").ToString))
                        cm.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
                        cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        ' Clearing the parameters lets the same command be reused with a new SQL
                        ' text and a new parameter list.
                        cm.Parameters.Clear()

                        '特定入所者介護サービス（介護記録マスタのサービス内容・サービスコード）
                        If ds004.Rows.Count > 0 Then
                            cm.CommandText = "UPDATE 様式第三 SET サービス内容1 =?, サービス内容2 =?, サービス内容3 =?, サービス内容4 =?, " &
                                "サービスコード1 =?, サービスコード2 =?, サービスコード3 =?, サービスコード4 =? WHERE 氏名 = ? And 実施年月=?"
                            ' The values come from the first master row only: four service
                            ' contents, then four codes, in the same order as the placeholders.
                            For k = 1 To 4
                                cm.Parameters.AddWithValue("サービス内容" & k, ds004(0).Item("サービス内容" & k).ToString)
                            Next
                            For k = 1 To 4
                                cm.Parameters.AddWithValue("サービスコード" & k, ds004(0).Item("サービスコード" & k).ToString)
                            Next
                            cm.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
                            cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()
                        End If

                        請求書保存(cm, "様式第三", ds011.Rows.Count > 0, X, Int(X * 単価), XT, XT1, X3)
                    Catch ex As Exception
                        ' Any failure in the updates or in 請求書保存 is reported here, and the updates
                        ' that already ran stay in place.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If
        End If

    End Sub

    ''' <summary>
    ''' その月の行（DataGridView2 の単位数計）の単位数と公費対象単位数、限度額管理対象外（コード末尾9000）、
    ''' 保険・公費1～3の給付率（%）と、保険請求額・公費請求額・利用者負担額。公費は保険と先の公費が給付した残りを給付する。
    ''' 様式の保険給付率は割合（0.9）。様式第三2、様式第五保存2.保存2、様式第五の二保存1.保存 が呼びます。
    ''' </summary>
    Friend Sub 明細の額(ByVal 単価 As Double, ByVal 給付率() As Double, ByRef 単位数 As Long, ByRef 公費単位数 As Long, ByRef 対象外単位数 As Long, ByRef 保険請求額 As Long, ByRef 公費請求額 As Long, ByRef 利用者負担額 As Long)
        Dim i As Integer
        Dim 率 As Double
        単位数 = 0 : 公費単位数 = 0 : 対象外単位数 = 0
        For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
            単位数 = 単位数 + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
            公費単位数 = 公費単位数 + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)
            If Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value) Like "*9000" Then 対象外単位数 = 対象外単位数 + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
        Next
        給付率(0) = Val(利用者登録.txt保険給付率.Text)
        給付率(1) = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1給付率.Text) * 100)
        給付率(2) = IIf(利用者登録.txt公費2負担者番号.Text = "", 0, Val(利用者登録.txt公費2給付率.Text) * 100)
        給付率(3) = IIf(利用者登録.txt公費3負担者番号.Text = "", 0, Val(利用者登録.txt公費3給付率.Text) * 100)
        保険請求額 = Int(単位数 * 単価 * 給付率(0) / 100)
        公費請求額 = 0 : 率 = 給付率(0)
        ' Each public payer pays only the rise above the highest rate before it. For example, with
        ' 1000 units, price 10, insurance 90 and public 1 at 100: the insurance claim is 9000, the
        ' public claim is 10000 − 9000 = 1000 and the user pays 0. A public rate that does not
        ' exceed the current rate adds nothing.
        For i = 1 To 3
            If 給付率(i) > 率 Then
                公費請求額 = 公費請求額 + Int(公費単位数 * 単価 * 給付率(i) / 100) - Int(公費単位数 * 単価 * 率 / 100)
                率 = 給付率(i)
            End If
        Next
        利用者負担額 = Int(単位数 * 単価) - 保険請求額 - 公費請求額
        ' The user's share is never negative, even when rounding or overlapping rates push the
        ' claims above the total.
        If 利用者負担額 < 0 Then 利用者負担額 = 0
    End Sub

    ''' <summary>
    ''' 請求書の月の行を、明細書の額で追加（行がない）または更新します。法別は入力のある最後の公費の負担者番号の上2桁。
    ''' 様式第三2 と 様式第五保存2.保存2 が呼びます。
    ''' </summary>
    Friend Sub 請求書保存(ByVal cm As OleDbCommand, ByVal 様式 As String, ByVal 行がある As Boolean, ByVal 単位数 As Long, ByVal 費用合計 As Double, ByVal 保険請求額 As Long, ByVal 公費請求額 As Long, ByVal 利用者負担額 As Long)
        ' For an insert, the registration number is written straight into the SQL and 件数 is fixed
        ' at 1. The nine placeholders are filled by the parameters below, in order.
        If Not 行がある Then
            cm.CommandText = "INSERT INTO 請求書 (整理番号, ファイル名, 作成日付, サービス提供年月, 法別, 件数, [単位数・点数], 費用合計, 保険請求額, 公費請求額, 利用者負担額) VALUES (" & Val(提供サービス_実績フォロー.txt整理番号.Text) & ", ?, ?, ?, ?, 1, ?, ?, ?, ?, ?)"
        Else
            cm.CommandText = "UPDATE 請求書 SET ファイル名 =?, 作成日付 =?, サービス提供年月 =?, 法別 =?, 件数 =1, [単位数・点数] =?, 費用合計 =?, 保険請求額 =?, 公費請求額 =?, 利用者負担額 =? " &
                "WHERE サービス提供年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        End If
        cm.Parameters.AddWithValue("ファイル名", 様式 & "(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
        ' The creation date is today's date without a time.
        cm.Parameters.AddWithValue("作成日付", Date.Today)
        cm.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' This takes the first two digits of the last public payer number that is filled in,
        ' checking 3, then 2, then 1; for example, "12345678" gives 12, and no number at all gives
        ' 0.
        cm.Parameters.AddWithValue("法別", Val(Left(IIf(利用者登録.txt公費3負担者番号.Text <> "", 利用者登録.txt公費3負担者番号.Text, IIf(利用者登録.txt公費2負担者番号.Text <> "", 利用者登録.txt公費2負担者番号.Text, 利用者登録.txt公費1負担者番号.Text)), 2)))
        cm.Parameters.AddWithValue("単位数・点数", 単位数)
        cm.Parameters.AddWithValue("費用合計", 費用合計)
        cm.Parameters.AddWithValue("保険請求額", 保険請求額)
        cm.Parameters.AddWithValue("公費請求額", 公費請求額)
        cm.Parameters.AddWithValue("利用者負担額", 利用者負担額)
        ' Only the update has a WHERE placeholder, so this month key is added last, where it binds
        ' to that placeholder.
        If 行がある Then cm.Parameters.AddWithValue("キー", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        cm.ExecuteNonQuery()
        cm.Parameters.Clear()
    End Sub

End Module
