''' <summary>
''' Builds or refreshes a client's statement record for one month of service, taking every input
''' from the controls of the 提供サービス_実績フォロー and 利用者登録 forms, so those must already hold the client
''' and month when 保存1 is called. 保存1 first runs four lookups against one Jet database. If the
''' client is new, it inserts a 様式第七の二 row through the typed dataset and table adapter on 利用者登録, and
''' adds a 請求書 row when the month has none. Otherwise it rewrites the existing rows column by column
''' with SQL UPDATE statements. SqlText escapes the form text that most of those statements splice
''' in as quoted literals.
''' </summary>
Module 様式第七の二保存

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal by doubling each quote, so a'b
    ''' becomes a''b. Concatenating with "" first turns Nothing into an empty string instead of
    ''' failing.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return CStr("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Does nothing unless the service code starts with 43 or 46. A client with no row in 様式第七 gets a new
    ''' statement row; otherwise the existing rows are updated.
    ''' </summary>
    Public Sub 保存1()
        ' This connection is never opened here. Each adapter's Fill opens it and closes it again.
        Dim DbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The pattern tests the first two characters, so a code like 431111 or 461111 passes and
        ' 451111 does not.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "4[36]*" Then

            ' Only the row count of this lookup is used, to choose between inserting and updating.
            ' Val turns non-numeric client-number text into 0.
            Dim DbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第七 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DbConnection)
            Dim RirekiTable1 As New System.Data.DataTable
            DbDataAdapter1.Fill(RirekiTable1)

            ' Only records with a code of the same kind (43 or 46) for the selected month are
            ' returned. Each returned row drives one pass of the update loop below.
            Dim DbDataAdapter2 As New System.Data.OleDb.OleDbDataAdapter("SELECT 共通項目.整理番号, 共通項目.保険者番号, 共通項目.介護支援事業所番号, 共通項目.介護支援事業所, 共通項目.介護支援事業所郵便番号, 共通項目.介護支援事業所所在地, 共通項目.介護支援事業所連絡先, 共通項目.被保険者番号, 共通項目.公費受給者番号1, 共通項目.介護区分, 共通項目.氏名, 共通項目.よみ, 共通項目.生年月日, 共通項目.性別, 共通項目.認定有効期間開始, 共通項目.認定有効期間終了, 共通項目.居宅サービス計画作成依頼届出月日, 共通項目.給付, 介護記録サブ.サービスコード, 介護記録サブ.合成単位数, 介護給付費単位数サービスコード.サービス内容略称, 介護記録サブ.実績計, 介護記録サブ.実施年月 FROM (共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号) INNER JOIN 介護給付費単位数サービスコード ON 介護記録サブ.サービスコード = 介護給付費単位数サービスコード.サービスコード GROUP BY 共通項目.整理番号, 共通項目.保険者番号, 共通項目.介護支援事業所番号, 共通項目.介護支援事業所, 共通項目.介護支援事業所郵便番号, 共通項目.介護支援事業所所在地, 共通項目.介護支援事業所連絡先, 共通項目.被保険者番号, 共通項目.公費受給者番号1, 共通項目.介護区分, 共通項目.氏名, 共通項目.よみ, 共通項目.生年月日, 共通項目.性別, 共通項目.認定有効期間開始, 共通項目.認定有効期間終了, 共通項目.居宅サービス計画作成依頼届出月日, 共通項目.給付, 介護記録サブ.サービスコード, 介護記録サブ.合成単位数, 介護給付費単位数サービスコード.サービス内容略称, 介護記録サブ.実績計, 介護記録サブ.実施年月 HAVING 介護記録サブ.サービスコード Like ? AND 介護記録サブ.実施年月='" & SqlText(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DbConnection)
            ' The parameter is the code's first two digits plus a wildcard, so a code of 431111
            ' filters on 43%.
            DbDataAdapter2.SelectCommand.Parameters.AddWithValue("?", Left(提供サービス_実績フォロー.txtサービスコード.Text, 2) & "%")
            Dim RirekiTable2 As New System.Data.DataTable
            DbDataAdapter2.Fill(RirekiTable2)


            ' Only whether any rows come back is used: a public-funding record for this client and
            ' month lets the payer numbers be written.
            Dim DbDataAdapter3 As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where 実施年月='" & SqlText(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND 公費給付.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DbConnection)
            Dim RirekiTable3 As New System.Data.DataTable
            DbDataAdapter3.Fill(RirekiTable3)

            Dim DbDataAdapter4 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月='" & SqlText(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & SqlText(Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)) & "'AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DbConnection)
            Dim RirekiTable4 As New System.Data.DataTable
            DbDataAdapter4.Fill(RirekiTable4)

            If RirekiTable1.Rows.Count = 0 Then

                With 利用者登録

                    ' The new row comes from the typed dataset on 利用者登録, and is saved through that
                    ' form's table adapter.
                    Dim DRow1 As 介護給付費請求業務_H27FYTrialDataSet.様式第七の二Row = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第七の二.New様式第七の二Row()

                    Try
                        DRow1.整理番号 = 利用者登録.txt整理番号.Text
                        ' Each payer number is set only when public funding exists for the month
                        ' and that slot's recipient number is filled. An empty payer number is
                        ' stored as 0.
                        If RirekiTable3.Rows.Count <> 0 Then
                            If 利用者登録.txt公費1受給者番号.Text <> "" Then DRow1.公費1負担者番号 = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1負担者番号.Text))
                            If 利用者登録.txt公費2受給者番号.Text <> "" Then DRow1.公費2負担者番号 = IIf(利用者登録.txt公費2負担者番号.Text = "", 0, Val(利用者登録.txt公費2負担者番号.Text))
                            If 利用者登録.txt公費3受給者番号.Text <> "" Then DRow1.公費3負担者番号 = IIf(利用者登録.txt公費3負担者番号.Text = "", 0, Val(利用者登録.txt公費3負担者番号.Text))
                        End If
                        DRow1.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
                        DRow1.保険者番号 = Val(利用者登録.保険者番号.Text)
                        DRow1.居宅介護支援事業者事業所番号 = 利用者登録.cbo介護支援事業所番号.Text
                        DRow1.居宅介護支援事業者事業所名称 = 利用者登録.介護支援事業所.Text
                        DRow1.郵便番号 = 利用者登録.介護支援事業所郵便番号.Text
                        DRow1.所在地 = 利用者登録.介護支援事業所所在地.Text
                        DRow1.連絡先 = 利用者登録.介護支援事業所連絡先.Text

                        利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第七の二.Add様式第七の二Row(DRow1)
                        利用者登録.様式第七の二TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.様式第七の二)

                    Catch ex As System.Exception
                        ' Leaving here skips the 請求書 step, so a failed insert adds no bill row.
                        MsgBox(ex.Message, , 利用者登録.Text)
                        Exit Sub

                    End Try

                End With

                ' A bill row is added only when none exists yet for this client and month, so
                ' saving the same month twice adds no second bill.
                If RirekiTable4.Rows.Count = 0 Then

                    With 利用者登録

                        Dim ex As Exception
                        Dim Connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Dim DRow1 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
                        Try
                            DRow1 = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()

                            Try
                                DRow1.整理番号 = 利用者登録.txt整理番号.Text
                                ' The file name joins the client's name and the month text, for
                                ' example 様式第七(name H2704).
                                DRow1.ファイル名 = "様式第七(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                                DRow1.作成日付 = System.DateTime.Now.ToShortDateString
                                DRow1.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                                ' 法別 is the first two digits of the first public payer number, so
                                ' 12345678 gives 12. An empty payer number gives 0.
                                DRow1.法別 = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(Left(利用者登録.txt公費1負担者番号.Text, 2)))
                                DRow1.件数 = 1
                                ' The unit count comes from cell 3 of the grid's first row, so
                                ' DataGridView2 needs at least one row or this line throws.
                                DRow1._単位数_点数 = 提供サービス_実績フォロー.DataGridView2.Rows(0).Cells(3).Value

                                利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(DRow1)
                                提供サービス_実績フォロー.請求書TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.請求書)

                            Catch ex
                                ' The error is shown and the method then ends. The 様式第七の二 row
                                ' saved above stays in place.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try

                        Finally
                            If Connection IsNot Nothing Then Connection.Dispose()
                        End Try

                    End With

                End If

            Else

                ' Every UPDATE in this branch is keyed by 整理番号 alone, so all of this client's
                ' 様式第七の二 rows are overwritten, whatever their month. The statements run one at a
                ' time with no transaction, so those that ran before a failure stay applied.
                With 利用者登録

                    Dim ex As Exception
                    Dim Connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                    Try
                        Dim cmd1 As OleDb.OleDbCommand = Connection.CreateCommand()
                        ' The Finally block disposes this connection, which also closes it.
                        Connection.Open()
                        If RirekiTable3.Rows.Count <> 0 Then
                            ' Only the first public payer number is refreshed here, and only when
                            ' the month has public-funding rows.
                            cmd1.CommandText = "UPDATE 様式第七の二 SET 公費1負担者番号 ='" & IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1負担者番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd1.ExecuteNonQuery()
                        End If

                        cmd1.CommandText = "UPDATE 様式第七の二 SET 実施年月 ='" & SqlText(提供サービス_実績フォロー.cbo実施年月.Text) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()


                        cmd1.CommandText = "UPDATE 様式第七の二 SET 保険者番号 ='" & SqlText(IIf(利用者登録.保険者番号.Text = "", "", 利用者登録.保険者番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        ' Val drops leading zeros, so office number 0012 is stored as 12.
                        cmd1.CommandText = "UPDATE 様式第七の二 SET 居宅介護支援事業者事業所番号 ='" & IIf(利用者登録.cbo介護支援事業所番号.Text = "", "", Val(利用者登録.cbo介護支援事業所番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        cmd1.CommandText = "UPDATE 様式第七の二 SET 居宅介護支援事業者事業所名称 ='" & SqlText(IIf(利用者登録.介護支援事業所.Text = "", "", 利用者登録.介護支援事業所.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        cmd1.CommandText = "UPDATE 様式第七の二 SET 郵便番号 ='" & SqlText(IIf(利用者登録.介護支援事業所郵便番号.Text = "", "", 利用者登録.介護支援事業所郵便番号.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        cmd1.CommandText = "UPDATE 様式第七の二 SET 所在地 ='" & SqlText(利用者登録.介護支援事業所所在地.Text) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        cmd1.CommandText = "UPDATE 様式第七の二 SET 連絡先 ='" & SqlText(利用者登録.介護支援事業所連絡先.Text) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                        '地域区分テーブル取得
                        Dim DbDataAdapter9 As New System.Data.OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=?));", DbConnection)
                        ' The service-type key is the numeric value of the code's first two
                        ' digits, for example 43.
                        DbDataAdapter9.SelectCommand.Parameters.AddWithValue("?", Val(Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)))
                        Dim RirekiTable9 As New System.Data.DataTable
                        DbDataAdapter9.Fill(RirekiTable9)

                        '介護給付費単位サービスコード
                        For r = 0 To RirekiTable2.Rows.Count - 1

                            ' Each pass overwrites the same rows, so when several codes exist
                            ' the last one's values remain. For example, 1000 units × 1 time =
                            ' 1000 service units. Multiplied by a region factor of 10.84, that
                            ' gives 10840. DataGridView2 needs at least as many rows as
                            ' RirekiTable2.
                            cmd1.CommandText = "UPDATE 様式第七の二 SET 被保険者番号 ='" & IIf(利用者登録.txt被保険者番号.Text = "", "", Val(利用者登録.txt被保険者番号.Text)) & "', " & "公費受給者番号 ='" & IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Val(利用者登録.txt公費1受給者番号.Text)) & "', " & "生年月日 ='" & SqlText(IIf(利用者登録.txt生年月日.Text = "", "", 利用者登録.txt生年月日.Text)) & "', " &
                                        "フリガナ ='" & SqlText(If(利用者登録.よみ.Text = "", "", 利用者登録.よみ.Text)) & "', " & "氏名 ='" & SqlText(IIf(利用者登録.氏名.Text = "", "", 利用者登録.氏名.Text)) & "', " & "性別 ='" & SqlText(IIf(利用者登録.cbo性別.Text = "", "", 利用者登録.cbo性別.Text)) & "', " & "認定有効期間開始 ='" & SqlText(IIf(利用者登録.txt認定有効期間開始.Text = "", "", 利用者登録.txt認定有効期間開始.Text)) & "', " & "認定有効期間終了 ='" & SqlText(IIf(利用者登録.txt認定有効期間終了.Text = "", "", 利用者登録.txt認定有効期間終了.Text)) & "', " & "担当介護支援専門員番号 ='" & SqlText(IIf(IsDBNull(利用者登録.担当介護支援専門員番号.Text), "", 利用者登録.担当介護支援専門員番号.Text)) & "', " & "居宅サービス計画届出年月日 ='" & SqlText(IIf(利用者登録.居宅サービス計画作成依頼届出月日.Text = "", "", 利用者登録.居宅サービス計画作成依頼届出月日.Text)) & "', " & "サービス内容 ='" & SqlText(IIf(RirekiTable2(r)("サービス内容略称").ToString = "", "", RirekiTable2(r)("サービス内容略称").ToString)) & "', " & "サービスコード ='" & SqlText(IIf(IsDBNull(RirekiTable2(r)("サービスコード").ToString), "", RirekiTable2(r)("サービスコード").ToString)) & "', " & "単位数 ='" & IIf(IsDBNull(RirekiTable2(r)("合成単位数").ToString), "", Val(RirekiTable2(r)("合成単位数").ToString)) & "', " & "回数 ='" & IIf(RirekiTable2(r)("実績計").ToString = "", 0, Val(RirekiTable2(r)("実績計").ToString)) & "', " & "サービス単位数 ='" & Val(RirekiTable2(r)("合成単位数").ToString) * Val(RirekiTable2(r)("実績計").ToString) & "', " &
                                            "摘要 ='" & SqlText(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value) & "', " & "請求額合計 ='" & Val(RirekiTable2(r)("合成単位数").ToString) * Val(RirekiTable2(r)("実績計").ToString) * Val(RirekiTable9(0)(利用者登録.txt級地区分.Text).ToString) & "', " & "要介護状態区分 ='" & SqlText(利用者登録.cbo介護区分.Text) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' This UPDATE also stores the note from cell 10 of grid row r. The
                            ' region factor is read from row 0 of the 地域区分 table, in the column
                            ' named by 利用者登録's 級地区分 text, so that table needs at least one row and
                            ' the column must exist.
                            cmd1.ExecuteNonQuery()
                        Next

                        ' Unlike the per-row fields above, the total adds units × count over all
                        ' returned rows. Rows of 1000×1 and 500×2 give 2000.
                        Dim sabtotal As Integer = 0
                        For a = 0 To RirekiTable2.Rows.Count - 1
                            ' An empty count or unit field gives Val("") = 0, so that row adds
                            ' nothing. Each product is converted to Integer, and a total past
                            ' Integer's range throws, which the Catch below reports.
                            sabtotal += Val(IIf(IsDBNull(RirekiTable2(a)("実績計").ToString), 0, RirekiTable2(a)("実績計").ToString)) * Val(IIf(IsDBNull(RirekiTable2(a)("合成単位数").ToString), 0, RirekiTable2(a)("合成単位数").ToString))
                        Next
                        ' The total is written as a quoted literal to every row of the client.
                        cmd1.CommandText = "UPDATE 様式第七の二 SET サービス単位数合計 ='" & sabtotal & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd1.ExecuteNonQuery()

                    Catch ex
                        ' Any failed lookup or UPDATE in this branch ends up here, and the message
                        ' includes the exception text.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        If Connection IsNot Nothing Then Connection.Dispose()
                    End Try

                End With

            End If

        End If

    End Sub


End Module
