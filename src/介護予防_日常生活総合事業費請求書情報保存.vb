''' <summary>
''' Copies the first matching row of the 請求書 table into the 介護予防日常生活支援総合事業請求書情報 table, for the month
''' chosen in 提供サービス_実績フォロー and the office number in 利用者登録. 新規保存 inserts a row through the typed
''' dataset and table adapter held by CSV形式データ保存1, and acts only when no row yet exists for that
''' month and office. 更新保存 overwrites that row with direct UPDATE statements, and acts only when
''' such a row exists. Both find the 請求書 row by month and 整理番号, and both derive 保険_公費等区分コード and
''' 請求情報区分コード from 法別 and ファイル名 by the same rules. Errors in the insert or update steps are shown in
''' a message box and not passed to the caller.
''' </summary>
Module 介護予防_日常生活総合事業費請求書情報保存
    Sub 新規保存()
        ' The connection is never opened here; each Fill below opens it and closes it again by
        ' itself.
        Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb") '接続(Connection)の作成

        '「介護予防日常生活支援総合事業情報」と「 請求書」テーブルをＤアクセスオブジェクト「OleDbDataAdapter」を使ってデータセットに定義

        Dim da As New OleDb.OleDbDataAdapter( _
        "SELECT * FROM 介護予防日常生活支援総合事業請求書情報 WHERE サービス提供年月=?" & " AND 事業所番号=?", conn) '「介護予防日常生活支援総合事業情報」テーブルの列名が指定の文字参照
        ' The key is built from characters two and three of the month text plus its last two
        ' characters. For example, "27" becomes 27 + 1988 = 2015, and with "04" the key is
        ' "201504".
        da.SelectCommand.Parameters.AddWithValue("?", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        da.SelectCommand.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)

        Dim dt As New DataTable()
        da.Fill(dt)

        Dim da1 As New OleDb.OleDbDataAdapter( _
        "SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND Val(整理番号)=?", conn) '「請求書」テーブルの列名が指定の文字参照
        ' 請求書 stores the month in another form. The same "27" and "04" give "27/04". The 整理番号
        ' column is compared after Val turns it into a number.
        da1.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        da1.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.txt整理番号.Text)

        Dim dt1 As New DataTable()
        da1.Fill(dt1)

        ' A row is added only when none exists for this month and office and a source row was
        ' found. In every other case the method returns silently, without a message.
        If dt.Rows.Count = 0 Then
            If dt1.Rows.Count > 0 Then
                Dim dr As 介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報Row 'データ行を定義
                ' The new row comes from the shared dataset table but stays detached until
                ' Rows.Add below.
                dr = CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報.New介護予防日常生活支援総合事業請求書情報Row
                Try

                    dr.交換情報識別番号 = "7112"                                '通常利用分データを入力"
                    dr.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2) 'サービス提供年月の文字列
                    dr.事業所番号 = 利用者登録.居宅サービス業者番号.Text              '業者番号
                    If dt1.Rows.Count > 0 Then

                        'クエリの法別から対応する保険.公費区分コードに変換

                        If dt1(0).Item("法別").ToString Like "1*" Then
                            dr.保険_公費等区分コード = "2"  '利用者負担額発生
                        Else
                            dr.保険_公費等区分コード = "1"  '利用者負担額がかかっていないもの
                        End If

                        'クエリの法別から対応する法別番号を入力
                        dr.法別番号 = IIf(Not IsDBNull(dt1(0).Item("法別").ToString), dt1(0).Item("法別").ToString, "")
                        ' サービス費用件数は請求書クエリの件数のレコード

                        'クエリの法別の頭が　0 の場合、ファイル名から介護予防か日常生活総合事業のいずれかを判断して、
                        '途中で振分が発生するのを回避するために　02　を予め入力しておく
                        If dt1(0).Item("法別").ToString Like "0*" Then
                            Select Case True
                                Case dt1(0).Item("ファイル名").ToString Like "様式第七*"
                                    dr.請求情報区分コード = "02" '訪問看護療養費レコードを入力
                                Case Else
                                    dr.請求情報区分コード = "01"   '通常  請求のレコードを入力
                            End Select

                        'クエリの法別の内容が 12 の場合、ファイル名から介護予防か日常生活総合事業のいずれかを判断して、
                        '02　または 01 とする
                        ElseIf dt1(0).Item("法別").ToString = "12" Then
                            Select Case True
                                Case dt1(0).Item("ファイル名").ToString Like "様式第七*"
                                    dr.請求情報区分コード = "02" '訪問看護療養費レコードを入力
                                Case Else
                                    dr.請求情報区分コード = "01"   '通常  請求のレコードを入力
                            End Select
                        Else
                            dr.請求情報区分コード = "0"   '通常  請求のレコードを入力
                        End If

                        dr.サービス費用件数 = IIf(IsDBNull(dt1(0).Item("件数").ToString), "", dt1(0).Item("件数").ToString)
                        dr.サービス費用単位数 = IIf(IsDBNull(dt1(0).Item("単位数・点数").ToString), "", dt1(0).Item("単位数・点数").ToString)
                        dr.サービス費用費用合計 = IIf(IsDBNull(dt1(0).Item("費用合計").ToString), "", dt1(0).Item("費用合計").ToString)
                        dr.サービス費用事業費請求額 = IIf(IsDBNull(dt1(0).Item("保険請求額").ToString), "", dt1(0).Item("保険請求額").ToString)
                        dr.サービス費用公費請求額 = IIf(Not IsDBNull(dt1(0).Item("公費請求額").ToString), dt1(0).Item("公費請求額").ToString, "")
                        dr.サービス費用利用者負担 = IIf(IsDBNull(dt1(0).Item("利用者負担額").ToString), "", dt1(0).Item("利用者負担額").ToString)

                    End If
                    CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報.Rows.Add(dr)
                    ' Update(table) writes every pending change in that shared table, not only
                    ' this row.
                    CSV形式データ保存1.介護予防日常生活支援総合事業請求書情報TableAdapter.Update(CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報)

                Catch ex As Exception
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    ' If Update fails after Rows.Add, the added row is taken out of the dataset so
                    ' that a later Update does not write it.
                    If dr.RowState = DataRowState.Added Then
                        ' Removing the still-Added row keeps a later Update on the shared table
                        ' from trying to insert it again.
                        CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報.Rows.Remove(dr)
                    End If
                    Exit Sub
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same lookups as 新規保存, except that 整理番号 is placed directly into the SQL text.
    ''' </summary>
    Sub 更新保存()
        Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb") '接続(Connection)の作成

        '「介護予防日常生活支援総合事業情報」と「 請求書」テーブルをＤアクセスオブジェクト「OleDbDataAdapter」を使ってデータセットに定義

        Dim da As New OleDb.OleDbDataAdapter( _
        "SELECT * FROM 介護予防日常生活支援総合事業請求書情報 WHERE サービス提供年月=?" & " AND 事業所番号=?", conn) '「介護予防日常生活支援総合事業設定情報」テーブルの列名が指定の文字参照
        da.SelectCommand.Parameters.AddWithValue("?", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        da.SelectCommand.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)
        Dim dt As New DataTable()
        da.Fill(dt)

        ' Val makes the box text a number before it is joined in. For example, "0012" gives "整理番号
        ' =12", and text with no leading digits gives 0. Here the column is compared unconverted.
        Dim da1 As New OleDb.OleDbDataAdapter( _
        "SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), conn) '「 請求書」テーブルの列名が指定の文字参照
        da1.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        Dim dt1 As New DataTable()
        da1.Fill(dt1)
        ' This is the reverse of 新規保存's condition, so for a given month and office only one of the
        ' two methods changes anything.
        If dt.Rows.Count > 0 Then
            If dt1.Rows.Count > 0 Then
                ' This second connection is opened explicitly because ExecuteNonQuery needs an
                ' open connection. Finally disposes it.
                Dim myOleConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")   'コネクション作成
                Dim myCmd As OleDb.OleDbCommand
                Try

                    '更新用コマンドの作成
                    myCmd = myOleConn.CreateCommand
                    myOleConn.Open()
                    myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 交換情報識別番号 ='7112', サービス提供年月 =?" & ", " & "事業所番号 =?" & ", " & "保険_公費等区分コード =?" & ", " & "法別番号 =?" & ", " & "サービス費用件数 =?" & ", " & "サービス費用単位数 =?" & ", " & "サービス費用費用合計 =?" & ", " & "サービス費用事業費請求額 =?" & ", " & "サービス費用公費請求額 =?" & ", " & "サービス費用利用者負担 =?" & " WHERE サービス提供年月=? AND 事業所番号=?"
                    ' OleDb binds "?" by position, not name, so these values must stay in the
                    ' same order as the placeholders in the UPDATE text.
                    myCmd.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    myCmd.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)
                    myCmd.Parameters.AddWithValue("?", IIf(dt1(0).Item("法別").ToString Like "1*", "2", "1"))
                    myCmd.Parameters.AddWithValue("?", IIf(Not IsDBNull(dt1(0).Item("法別").ToString), dt1(0).Item("法別").ToString, ""))
                    myCmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt1(0).Item("件数").ToString), "", dt1(0).Item("件数").ToString))
                    myCmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt1(0).Item("単位数・点数").ToString), "", dt1(0).Item("単位数・点数").ToString))
                    myCmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt1(0).Item("費用合計").ToString), "", dt1(0).Item("費用合計").ToString))
                    myCmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt1(0).Item("保険請求額").ToString), "", dt1(0).Item("保険請求額").ToString))
                    myCmd.Parameters.AddWithValue("?", IIf(Not IsDBNull(dt1(0).Item("公費請求額").ToString), dt1(0).Item("公費請求額").ToString, ""))
                    myCmd.Parameters.AddWithValue("?", IIf(IsDBNull(dt1(0).Item("利用者負担額").ToString), "", dt1(0).Item("利用者負担額").ToString))
                    ' The last two values fill the WHERE placeholders. They use the Val form of
                    ' the month key, matching the lookup.
                    myCmd.Parameters.AddWithValue("?", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    myCmd.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)
                    myCmd.ExecuteNonQuery()
                    ' Cleared and refilled with the month and office so the following UPDATE
                    ' statements match only this record.
                    myCmd.Parameters.Clear()
                    myCmd.Parameters.AddWithValue("?", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    myCmd.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)

                    ' 請求情報区分コード is set in a second statement using the same rules as 新規保存.
                    ' Example: 法別 "05" with ファイル名 "様式第七…" sets "02".
                    If dt1(0).Item("法別").ToString Like "0*" Then
                        Select Case True
                            Case dt1(0).Item("ファイル名").ToString Like "様式第七*"
                                myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 請求情報区分コード ='02' WHERE サービス提供年月=? AND 事業所番号=?"
                                myCmd.ExecuteNonQuery()
                            Case Else
                                myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 請求情報区分コード ='01' WHERE サービス提供年月=? AND 事業所番号=?"
                                myCmd.ExecuteNonQuery()
                        End Select
                    ElseIf dt1(0).Item("法別").ToString = "12" Then
                        Select Case True
                            Case dt1(0).Item("ファイル名").ToString Like "様式第七*"
                                myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 請求情報区分コード ='02' WHERE サービス提供年月=? AND 事業所番号=?"
                                myCmd.ExecuteNonQuery()
                            Case Else
                                myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 請求情報区分コード ='01' WHERE サービス提供年月=? AND 事業所番号=?"
                                myCmd.ExecuteNonQuery()
                        End Select
                    Else
                        myCmd.CommandText = "UPDATE 介護予防日常生活支援総合事業請求書情報 SET 請求情報区分コード ='0' WHERE サービス提供年月=? AND 事業所番号=?"
                        myCmd.ExecuteNonQuery()
                    End If

                Catch ex As Exception

                    ' No transaction joins the two statements. If the second one fails, the
                    ' amounts stay updated while 請求情報区分コード keeps its old value.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                Finally

                    'コネクション破棄
                    If myOleConn IsNot Nothing Then
                        ' Disposing closes the connection whether or not an UPDATE failed.
                        myOleConn.Dispose()
                    End If

                End Try
            End If
        End If
    End Sub
End Module
