Imports System.Data.OleDb

Partial Module 様式第三保存
    Dim i, j, k, l As Integer
    Dim mySQL, mySQL1 As String
    Dim SQLstr, SQLstr1, SQLstr2, SQLstr3 As String
    Dim varX As Byte
    Dim X, X1, X2, X3, X4, X5, X6, X7, XT, XT1 As Long
    Dim FileName As String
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

            da004 = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " _
               & "Where (((共通項目.氏名) = ?" _
               & ") And ((介護記録マスタ.サービスコード) Like '21*'))" _
               & "ORDER BY 介護記録マスタ.サービスコード;", cn)
            da004.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            ds004 = New DataTable
            da004.Fill(ds004)

            da005 = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 " _
                 & "INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " _
                 & "WHERE (((共通項目.氏名)= ?" _
                 & ") AND ((介護記録サブ.サービスコード) Like '21*')) " _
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
                    rw001.被保険者番号 = IIf(frm.txt被保険者番号.Text = "", "", frm.txt被保険者番号.Text)
                    rw001.フリガナ = IIf(frm.よみ.Text = "", "", frm.よみ.Text)
                    rw001.氏名 = IIf(frm.氏名.Text = "", "", frm.氏名.Text)
                    rw001.生年月日 = IIf(frm.txt生年月日.Text = "", "", frm.txt生年月日.Text)
                    rw001.性別 = IIf(frm.cbo性別.Text = "", "", frm.cbo性別.Text)
                    rw001.要介護状態区分 = IIf(frm.cbo介護区分.Text = "", "", frm.cbo介護区分.Text)
                    rw001.認定有効期間開始 = IIf(frm.txt認定有効期間開始.Text = "", "", frm.txt認定有効期間開始.Text)
                    rw001.認定有効期間終了 = IIf(frm.txt認定有効期間終了.Text = "", "", frm.txt認定有効期間終了.Text)
                    rw001.実施年月 = IIf(frm.cbo実施年月.Text = "", "", frm.cbo実施年月.Text)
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
                    MsgBox(ex_err.Message, , frm.Text)
                    Exit Sub
                End Try
                frm = Nothing
            End If
        End If

    End Sub

End Module
