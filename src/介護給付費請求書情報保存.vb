' Copies the totals of one invoice row into the claim summary table of a local Access database,
' keyed by service month and office number. 新規保存 inserts a summary row when none exists yet, and
' 更新保存 rewrites one that does. Both methods build the month key from the 実施年月 combo text and the
' office number from the 居宅サービス業者番号 box. Both then read the matching invoice row by month and
' reference number, and fill the classification codes from its 法別 and ファイル名 columns. Failures
' inside each write block are reported in a message box, and the method then returns.
Imports System.Data.OleDb
Module 介護給付費請求書情報保存

    ''' <summary>
    ''' Only inserts. When a summary row already exists for the month and office, it does nothing
    ''' and 更新保存 must be used.
    ''' </summary>
    Public Sub 新規保存()
        'データベースに接続
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' 介護給付費請求書情報
        Dim da1 As New OleDbDataAdapter("SELECT * FROM 介護給付費請求書情報 " & "WHERE サービス提供年月=? AND 事業所番号=?", cn)
        ' Adds 1988 to the two characters starting at position 2 and appends the last two
        ' characters, so a text whose characters 2–3 are "27" and last two are "04" gives
        ' "201504". Val turns non-numeric text into 0, which gives "1988" plus the last two
        ' characters.
        da1.SelectCommand.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        da1.SelectCommand.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
        Dim dset1 As New DataTable
        ' Fill opens the closed connection and closes it again, so cn is never opened explicitly.
        da1.Fill(dset1)
        ' 請求書
        Dim da2 As New OleDbDataAdapter("SELECT * FROM 請求書 " & "WHERE サービス提供年月=? AND Val(整理番号)=?", cn)
        ' The invoice table keeps the month as the raw two digits, a slash and the last two
        ' characters, e.g. "27/04", with no year offset.
        da2.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' The reference number is passed as the raw text, and the SQL applies Val to the column
        ' side.
        da2.SelectCommand.Parameters.AddWithValue("整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
        Dim dset2 As New DataTable
        da2.Fill(dset2)

        ' The summary row is only created when none exists and an invoice row was found. In any
        ' other case the method ends without writing.
        If dset1.Rows.Count = 0 Then

            ' データが無ければ
            If dset2.Rows.Count > 0 Then
                ' データの作成
                Dim Record As 介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書情報Row = CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書情報.New介護給付費請求書情報Row
                ' Covers building the row, adding it to the shared typed table and calling Update,
                ' which sends every pending change in that table, not only this row. The two Fill
                ' calls above are outside this block, so their errors reach the caller.
                Try

                    ' Stored as a fixed value. 更新保存 writes the same value as a string literal.
                    Record.交換情報識別番号 = 7111
                    ' Same month key as the query above. CDbl throws on non-numeric text, which is
                    ' then reported through the Catch below.
                    Record.サービス提供年月 = (CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)                ' サービス提供年月
                    Record.事業所番号 = 利用者登録.居宅サービス業者番号.Text

                    ' All invoice values come from the first returned row only. Any further
                    ' matching invoice rows are ignored.
                    If dset2.Rows.Count > 0 Then
                        ' 保険_公費等区分コード
                        Record.保険_公費等区分コード = IIf(dset2(0)("法別").ToString Like "1*", "2", "1")
                        ' 法番
                        Record.法別番号 = IIf(Not IsDBNull(dset2(0)("法別").ToString), dset2(0)("法別").ToString, "")
                        ' 法別 starting with "0", or exactly "12", takes "02" when ファイル名 begins with
                        ' 様式第七 and "01" otherwise. For example, 法別 "12" gets 保険_公費等区分コード "2"
                        ' because it starts with "1", and 請求情報区分コード "01" for a file named
                        ' differently.
                        If dset2(0)("法別").ToString Like "0*" Then
                            Dim stFile As String = dset2(0)("ファイル名").ToString
                            ' 明細別請求情報区分
                            If stFile Like "様式第七*" Then
                                Record.請求情報区分コード = "02"
                            Else
                                Record.請求情報区分コード = "01"
                            End If
                        ' 明細別請求情報区分
                        ElseIf dset2(0)("法別").ToString = "12" Then
                            Dim stFile As String = dset2(0)("ファイル名").ToString
                            ' 明細別請求情報区分
                            If stFile Like "様式第七*" Then
                                Record.請求情報区分コード = "02"
                            Else
                                Record.請求情報区分コード = "01"
                            End If
                        Else
                            ' Every other 法別 value, including "10" or an empty value, gets "0".
                            Record.請求情報区分コード = "0"
                        End If
                        ' サービス費用件数
                        Record.サービス費用件数 = IIf(IsDBNull(dset2(0)("件数").ToString), "", dset2(0)("件数").ToString)
                        ' サービス費用単位数
                        Record.サービス費用単位数 = IIf(IsDBNull(dset2(0)("単位数・点数").ToString), "", dset2(0)("単位数・点数").ToString)
                        ' サービス費用費用合計
                        Record.サービス費用費用合計 = IIf(IsDBNull(dset2(0)("費用合計").ToString), "", dset2(0)("費用合計").ToString)
                        ' サービス費用保険請求額
                        Record.サービス費用保険請求額 = IIf(IsDBNull(dset2(0)("保険請求額").ToString), "", dset2(0)("保険請求額").ToString)
                        ' サービス費用公費請求額
                        Record.サービス費用公費請求額 = IIf(Not IsDBNull(dset2(0)("公費請求額").ToString), dset2(0)("公費請求額").ToString, "")
                        ' サービス費用利用者負担
                        Record.サービス費用利用者負担 = IIf(IsDBNull(dset2(0)("利用者負担額").ToString), "", dset2(0)("利用者負担額").ToString)
                        ' 特定入所者介護サービス費等件数
                        Record.特定入所者介護サービス費等件数 = IIf(Not IsDBNull(dset2(0)("件数1").ToString), dset2(0)("件数1").ToString, 0)
                        ' 特定入所者介護サービス費等延べ日数
                        Record.特定入所者介護サービス費等延べ日数 = IIf(Not IsDBNull(dset2(0)("延べ日数").ToString), dset2(0)("延べ日数").ToString, 0)
                        ' 特定入所者介護サービス費等費用合計
                        Record.特定入所者介護サービス費等費用合計 = IIf(Not IsDBNull(dset2(0)("金額").ToString), dset2(0)("金額").ToString, 0)
                        ' 特定入所者介護サービス費等利用者負担
                        Record.特定入所者介護サービス費等利用者負担 = IIf(Not IsDBNull(dset2(0)("標準負担額").ToString), dset2(0)("標準負担額").ToString, 0)
                        ' 特定入所者介護サービス費等公費請求額
                        Record.特定入所者介護サービス費等公費請求額 = IIf(Not IsDBNull(dset2(0)("食事公費請求額").ToString), dset2(0)("食事公費請求額").ToString, 0)
                        ' 特定入所者介護サービス費等保険請求額
                        Record.特定入所者介護サービス費等保険請求額 = IIf(Not IsDBNull(dset2(0)("食事保険請求額").ToString), dset2(0)("食事保険請求額").ToString, 0)
                    End If

                    ' データの追加
                    CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書情報.Add介護給付費請求書情報Row(Record)
                    'データベースの更新
                    CSV形式データ保存1.介護給付費請求書情報TableAdapter.Update(CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書情報)
                Catch ex As Exception
                    ' The detached row is not added when the failure happens before Add. An Update
                    ' failure leaves the added row pending in the shared table.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the claim summary through direct SQL on its own connection. Unlike 新規保存, it only acts
    ''' when a summary row exists for the month and office and an invoice row is found.
    ''' </summary>
    Public Sub 更新保存()
        'データベースに接続
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' 介護給付費請求書情報
        Dim da1 As New OleDbDataAdapter("SELECT * FROM 介護給付費請求書情報 " & "WHERE サービス提供年月=? AND 事業所番号=?", cn)
        ' Same key construction as in 新規保存, so both methods address the same summary row.
        da1.SelectCommand.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        da1.SelectCommand.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
        Dim dset1 As New DataTable
        da1.Fill(dset1)
        ' 請求書
        Dim da2 As New OleDbDataAdapter("SELECT * FROM 請求書 " & "WHERE サービス提供年月=? AND 整理番号 =?", cn)
        da2.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' Here Val is applied to the text, and the column is compared unchanged. 新規保存 does it the
        ' other way round.
        da2.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim dset2 As New DataTable
        da2.Fill(dset2)
        ' Requires an existing summary row and an invoice row. With either missing, nothing is
        ' written.
        If dset1.Rows.Count > 0 Then

            ' データが有れば
            If dset2.Rows.Count > 0 Then
                ' データの作成
                Using cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' The Using block disposes cn2 when it is left, including through the Exit Sub
                    ' in the Catch.
                    Try
                        Dim cmd = cn2.CreateCommand()
                        cn2.Open()

                        ' OleDb binds parameters by position, not by name, so the 18 AddWithValue
                        ' calls below must stay in the order of the ? marks. That is 16 SET values
                        ' followed by the two WHERE values.
                        cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 交換情報識別番号 ='7111', サービス提供年月 =?, " &
                        "事業所番号 =?, " &
                        "保険_公費等区分コード =?, " &
                        "法別番号 =?, " &
                        "サービス費用件数 =?, " &
                        "サービス費用単位数 =?, " &
                        "サービス費用費用合計 =?, " &
                        "サービス費用保険請求額 =?, " &
                        "サービス費用公費請求額 =?, " &
                        "サービス費用利用者負担 =?, " &
                        "特定入所者介護サービス費等件数 =?, " &
                        "特定入所者介護サービス費等延べ日数 =?, " &
                        "特定入所者介護サービス費等費用合計 =?, " &
                        "特定入所者介護サービス費等利用者負担 =?, " &
                        "特定入所者介護サービス費等公費請求額 =?, " &
                        "特定入所者介護サービス費等保険請求額 =? WHERE サービス提供年月=? AND 事業所番号=?"
                        ' The month and office are written back with the values they are matched
                        ' on, so the key columns keep their values. CDbl here throws on
                        ' non-numeric text, where the WHERE value below uses Val and gives 0.
                        cmd.Parameters.AddWithValue("サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
                        ' Same derivation as in 新規保存: "2" when 法別 starts with "1", otherwise "1".
                        cmd.Parameters.AddWithValue("保険_公費等区分コード", IIf(dset2(0)("法別").ToString Like "1*", "2", "1"))
                        cmd.Parameters.AddWithValue("法別番号", IIf(Not IsDBNull(dset2(0)("法別").ToString), dset2(0)("法別").ToString, ""))
                        cmd.Parameters.AddWithValue("サービス費用件数", IIf(IsDBNull(dset2(0)("件数").ToString), "", dset2(0)("件数").ToString))
                        cmd.Parameters.AddWithValue("サービス費用単位数", IIf(IsDBNull(dset2(0)("単位数・点数").ToString), "", dset2(0)("単位数・点数").ToString))
                        cmd.Parameters.AddWithValue("サービス費用費用合計", IIf(IsDBNull(dset2(0)("費用合計").ToString), "", dset2(0)("費用合計").ToString))
                        cmd.Parameters.AddWithValue("サービス費用保険請求額", IIf(IsDBNull(dset2(0)("保険請求額").ToString), "", dset2(0)("保険請求額").ToString))
                        cmd.Parameters.AddWithValue("サービス費用公費請求額", IIf(Not IsDBNull(dset2(0)("公費請求額").ToString), dset2(0)("公費請求額").ToString, ""))
                        cmd.Parameters.AddWithValue("サービス費用利用者負担", IIf(IsDBNull(dset2(0)("利用者負担額").ToString), "", dset2(0)("利用者負担額").ToString))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等件数", IIf(Not IsDBNull(dset2(0)("件数1").ToString), dset2(0)("件数1").ToString, ""))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等延べ日数", IIf(Not IsDBNull(dset2(0)("延べ日数").ToString), dset2(0)("延べ日数").ToString, ""))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等費用合計", IIf(Not IsDBNull(dset2(0)("金額").ToString), dset2(0)("金額").ToString, ""))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等利用者負担", IIf(Not IsDBNull(dset2(0)("標準負担額").ToString), dset2(0)("標準負担額").ToString, ""))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等公費請求額", IIf(Not IsDBNull(dset2(0)("食事公費請求額").ToString), dset2(0)("食事公費請求額").ToString, ""))
                        cmd.Parameters.AddWithValue("特定入所者介護サービス費等保険請求額", IIf(Not IsDBNull(dset2(0)("食事保険請求額").ToString), dset2(0)("食事保険請求額").ToString, ""))
                        ' These two fill the WHERE clause and must stay last.
                        cmd.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
                        ' This UPDATE is committed on its own. If a later classification statement
                        ' fails, this change stays and only the message is shown.
                        cmd.ExecuteNonQuery()
                        ' Cleared and refilled with the month and office, so the following
                        ' classification updates match only this row.
                        cmd.Parameters.Clear()
                        ' The same two parameters serve whichever classification statement runs
                        ' below, since each uses only the month and office marks.
                        cmd.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        cmd.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
                        ' 明細別請求情報区分
                        If dset2(0)("法別").ToString Like "0*" Then
                            ' Same classification rule as in 新規保存, written as a separate UPDATE.
                            ' 法別 starting with "0", or exactly "12", gives "02" for files
                            ' beginning with 様式第七 and "01" otherwise.
                            Dim stFile As String = dset2(0)("ファイル名").ToString
                            If stFile Like "様式第七*" Then
                                cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 請求情報区分コード ='02' WHERE サービス提供年月=? AND 事業所番号=?"
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 請求情報区分コード ='01' WHERE サービス提供年月=? AND 事業所番号=?"
                                cmd.ExecuteNonQuery()
                            End If
                        ' 明細別請求情報区分
                        ElseIf dset2(0)("法別").ToString = "12" Then
                            Dim stFile As String = dset2(0)("ファイル名").ToString
                            If stFile Like "様式第七*" Then
                                cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 請求情報区分コード ='02' WHERE サービス提供年月=? AND 事業所番号=?"
                                cmd.ExecuteNonQuery()
                            Else
                                cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 請求情報区分コード ='01' WHERE サービス提供年月=? AND 事業所番号=?"
                                cmd.ExecuteNonQuery()
                            End If
                        Else
                            ' Any other 法別 value sets the code to "0".
                            cmd.CommandText = "UPDATE 介護給付費請求書情報 SET 請求情報区分コード ='0' WHERE サービス提供年月=? AND 事業所番号=?"
                            cmd.ExecuteNonQuery()
                        End If
                    Catch ex As Exception
                        ' Reports failures from opening cn2 or from any of the UPDATE statements.
                        ' Fill errors above this block are not caught here.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        Exit Sub
                    End Try
                End Using
            End If
        End If
    End Sub
End Module
