' Writes provider settings onto one 介護給付費請求書別紙情報 row, taking the row key from the month combos on
' 提供サービス_実績フォロー and 利用者登録 and from the provider number text box on 利用者登録. The values come from the
' first row of the 事業者登録 table and, at the end, from option buttons on F_事業者登録. Control runs in
' one fixed line: two Fill calls on the first connection decide whether to go on. A second
' connection then runs one UPDATE that rewrites the key, followed by many single-column UPDATEs
' that share one command object whose two parameters hold that rewritten key. Several target
' columns are written by more than one block, so the order of the blocks decides what is finally
' stored, and an exception in the write phase stops the remaining statements while earlier ones
' stay applied.
Imports System.Data.OleDb
Partial Module 介護給付費請求書別紙情報保存

    ''' <summary>
    ''' Copies the registered provider's settings into the 介護給付費請求書別紙情報 table. Work happens only
    ''' when at least one attachment row matches the chosen service month and provider number. If
    ''' none matches, the method returns without any message. Every UPDATE below matches that
    ''' month and provider number in its WHERE clause, so only that row is written.
    ''' </summary>
    Sub 更新保存()
        ' This connection is never opened here. Each Fill opens it and closes it again, because it
        ' is closed when Fill starts.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Dt1 is used only for its row count, to decide whether an attachment record exists for
        ' this month and provider.
        Dim s = "SELECT 介護給付費請求書別紙情報.* FROM 介護給付費請求書別紙情報 WHERE サービス提供年月=? AND 事業所番号=?"
        ' The adapter receives its SELECT text and the first connection here. Both positional
        ' parameters are added to its SelectCommand before Fill runs, because each "?" takes its
        ' value from the parameter at the same position in the list.
        Dim adp1 As New System.Data.OleDb.OleDbDataAdapter(s, cn)
        ' The month key is a four-digit year followed by a two-digit month. Characters 2 and 3 of
        ' the combo text are read as the era year and 1988 is added, then the last two characters
        ' are appended. For example, "27" in positions 2–3 and "04" at the end give 27 + 1988 =
        ' 2015, so the key is "201504". Val returns 0 for non-numeric text, so a malformed entry
        ' produces "1988" plus the month instead of an error. OleDb parameters are bound by
        ' position, so this must stay the first AddWithValue to match the first "?".
        adp1.SelectCommand.Parameters.AddWithValue("?", CStr(Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' This is the second positional parameter, and it matches 事業所番号.
        adp1.SelectCommand.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)
        Dim Dt1 As New System.Data.DataTable
        ' This Fill sits outside the Try further down. A failure here, such as an unreachable
        ' database file, therefore leaves the method as an exception to the caller instead of
        ' showing the 更新が失敗しました message. When no row matches, Fill just leaves Dt1 empty and
        ' raises no exception.
        adp1.Fill(Dt1)

        ' All registration rows are loaded, but only the first row is read below. The query has no
        ' ORDER BY, so when more than one row exists, the database decides which one comes first.
        Dim adp = New OleDbDataAdapter("SELECT 事業者登録.* FROM 事業者登録", cn)
        ' Dt keeps every column of the registration table. Each block below looks up its column by
        ' name in Dt(0), so a column that does not exist in 事業者登録 fails only when its block is
        ' reached, inside the Try.
        Dim Dt As New System.Data.DataTable
        ' Like the first Fill, this one is not covered by the Try, so a read error on 事業者登録 goes
        ' straight to the caller. It also runs when Dt1 came back empty, because both row-count
        ' checks come after both fills.
        adp.Fill(Dt)

        ' Both checks must pass before anything is written. An empty Dt1 skips everything
        ' silently; only an empty Dt shows a message.
        If Dt1.Rows.Count > 0 Then
            ' Once there is at least one registration row, Dt(0) is the source of every value
            ' below. Dt1 is not read again, so the current contents of the found attachment row
            ' play no part in what is written.
            If Dt.Rows.Count > 0 Then
                With F_事業者登録
                    ' The writes use a separate connection. Using disposes it even when the Catch
                    ' below handles an exception.
                    Using cn1 As OleDbConnection _
                       = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        ' Everything from opening the second connection to the last UPDATE sits in
                        ' this one Try. The first exception ends the whole write phase, and no
                        ' statement is retried or recovered on its own.
                        Try
                            ' One command is created for the whole write phase and reused for
                            ' every statement. Only its CommandText changes between statements,
                            ' and its parameter list is rebuilt just once, after the key-rewriting
                            ' UPDATE.
                            Dim cm As OleDb.OleDbCommand = cn1.CreateCommand()
                            ' Opening sits inside the Try, so a connection failure reaches the
                            ' Catch before any row is changed. The connection then stays open
                            ' across every UPDATE until the Using block ends.
                            cn1.Open()
                            ' The exchange identifier is always written as the fixed string
                            ' '7121'. The "?" are bound by position, in the order of the
                            ' AddWithValue calls that follow: the two new values, then the row's keys.
                            cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 交換情報識別番号 ='7121', サービス提供年月 = ?, 事業所番号 = ? WHERE サービス提供年月=? AND 事業所番号=?"
                            ' The month written here comes from 利用者登録.cbo実施年月, while the existence
                            ' check above used 提供サービス_実績フォロー.cbo実施年月. Both are read with the same
                            ' layout, so "27" and "04" again give "201504". CDbl throws on
                            ' non-numeric text, unlike Val. Any such exception goes to the Catch,
                            ' and no further updates run.
                            cm.Parameters.AddWithValue("?", CStr(CDbl(Mid(利用者登録.cbo実施年月.Text, 2, 2)) + 1988) & Right(利用者登録.cbo実施年月.Text, 2))
                            ' An empty provider number is stored as an empty string.
                            cm.Parameters.AddWithValue("?", IIf(利用者登録.居宅サービス業者番号.Text = "", "", 利用者登録.居宅サービス業者番号.Text))
                            ' The third value must reproduce the key that the existence check
                            ' used, so it repeats the same Val-based expression on 提供サービス_実績フォロー.
                            ' Because both computations use Val, they agree even on odd text. For
                            ' example, if characters 2–3 were "ab", both would give 0 + 1988 =
                            ' "1988" followed by the last two characters, and the WHERE clause
                            ' would still find the row that Dt1 counted.
                            cm.Parameters.AddWithValue("?", CStr(Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                            ' The fourth value is the provider number taken from the same text box
                            ' and by the same expression as the existence check, so the WHERE
                            ' clause targets the same 事業所番号 that was counted.
                            cm.Parameters.AddWithValue("?", 利用者登録.居宅サービス業者番号.Text)
                            ' This statement moves the row's key from the values on 提供サービス_実績フォロー
                            ' to those on 利用者登録. For example, if the first form gives "201504" and
                            ' 利用者登録 gives "201505", the row moves to 201505, and every later
                            ' statement looks for 201505. When both forms give the same key, the
                            ' key stays and only 交換情報識別番号 changes. The CDbl in the first parameter
                            ' has already run by this point, so non-numeric month text on 利用者登録
                            ' fails before this UPDATE and nothing is written.
                            cm.ExecuteNonQuery()
                            ' The same command object is reused below. Its parameters become the
                            ' row's month and provider number just written, which every statement
                            ' below matches in its WHERE clause.
                            cm.Parameters.Clear()
                            ' After Clear the list holds only these two values, which match the
                            ' two "?" in every later WHERE clause. They are computed once here, so
                            ' all following UPDATEs use one fixed key. For combo text that yields
                            ' "27" and "05", that key is 27 + 1988 = "2015" followed by "05",
                            ' giving "201505". A combo text of one character would make Mid return
                            ' an empty string, and CDbl on an empty string throws, which sends
                            ' control to the Catch.
                            cm.Parameters.AddWithValue("?", CStr(CDbl(Mid(利用者登録.cbo実施年月.Text, 2, 2)) + 1988) & Right(利用者登録.cbo実施年月.Text, 2))
                            ' This value must equal the provider number written by the first
                            ' UPDATE, because that is the number the row now carries. The same
                            ' expression is used so that both are computed identically.
                            cm.Parameters.AddWithValue("?", IIf(利用者登録.居宅サービス業者番号.Text = "", "", 利用者登録.居宅サービス業者番号.Text))

                            ' Any other text in cboサービス識別, including an empty one, leaves
                            ' 指定_基準該当等事業所区分コード as it was.
                            Select Case 利用者登録.cboサービス識別.Text

                                ' Each Case label is compared with the whole combo text, so the
                                ' text must equal a label character for character. A trailing
                                ' space or a differently written label falls through to End Select
                                ' without issuing any statement. Only one Case can run, so at most
                                ' one UPDATE is issued for 指定_基準該当等事業所区分コード.
                                Case "指定事業所"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                ' The stored digit follows the order of the Cases. For example,
                                ' choosing 基準該当事業所 writes '2', and the next label, 相当サービス事業所,
                                ' writes '3'.
                                Case "基準該当事業所"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                Case "相当サービス事業所"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                ' This その他 is an item of cboサービス識別 and maps to '4'. It has no
                                ' connection to the その他 grade of 級地区分 tested further down, which
                                ' drives 地域区分 instead.
                                Case "その他"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                Case "地域密着型事業所"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='5' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                Case "混在型事業所Ⅰ"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='6' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                                Case "混在型事業所Ⅱ"
                                    cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 指定_基準該当等事業所区分コード ='7' WHERE サービス提供年月=? AND 事業所番号=?"
                                    cm.ExecuteNonQuery()

                            End Select

                            ' A DBNull column becomes "" through ToString, so it matches none of
                            ' these grades. All five checks compare one column against different
                            ' strings, so at most one of them runs. An unmatched grade leaves 地域区分
                            ' unchanged.
                            If Dt(0)("級地区分").ToString() = "特別区" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 地域区分 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Every grade test reads 級地区分 again from the same row. Because that
                            ' value cannot change between the tests, the order of these five
                            ' blocks does not affect the result.
                            If Dt(0)("級地区分").ToString() = "特甲地" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 地域区分 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("級地区分").ToString() = "甲地" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 地域区分 ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("級地区分").ToString() = "乙地" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 地域区分 ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This その他 is a value of the registration column 級地区分 and maps to '5'.
                            ' A row holding it gets 地域区分 '5' whatever was chosen in cboサービス識別
                            ' above.
                            If Dt(0)("級地区分").ToString() = "その他" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 地域区分 ='5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Each service column is checked on its own, and every match
                            ' overwrites サービス種類コード. If the registration has more than one service
                            ' set, the last matching block in this list decides the stored code,
                            ' so the order of these blocks matters.
                            If Dt(0)("訪問介護").ToString() = "11" Then
                                ' These blocks run in ascending code order, 11 first and 81 last,
                                ' so the stored サービス種類コード is the highest code among the columns
                                ' that match. For example, a registration with 訪問介護 = "11" and
                                ' 居宅介護支援 = "43" gets '11' first and then '43', which is what
                                ' remains. Each column must hold its own two-digit code, so a
                                ' column holding a flag such as "1" matches nothing here. If no
                                ' column matches, サービス種類コード keeps its previous value.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='11' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' A registration with only 訪問入浴介護 = "12" ends with '12' unless a later
                            ' column in this run also holds its own code.
                            If Dt(0)("訪問入浴介護").ToString() = "12" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='12' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("訪問看護").ToString() = "13" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='13' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("訪問リハビリテーション").ToString() = "14" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='14' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("通所介護").ToString() = "15" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='15' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("通所リハビリテーション").ToString() = "16" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='16' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("福祉用具貸与").ToString() = "17" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='17' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The codes move into the 20s from here. A service set in this group
                            ' replaces any code from the 11–17 group, because these blocks run
                            ' later.
                            If Dt(0)("短期入所生活介護").ToString() = "21" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='21' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所療養介護_保健").ToString() = "22" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='22' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所療養介護_医療施設等").ToString() = "23" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='23' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 介護予防 short-stay codes 24–26 follow the ordinary short-stay codes
                            ' 21–23. With 短期入所生活介護 = "21" and 介護予防短期入所生活介護 = "24", the value ends
                            ' as '24' unless a later block matches.
                            If Dt(0)("介護予防短期入所生活介護").ToString() = "24" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='24' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防短期入所療養介護_保健").ToString() = "25" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='25' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防短期入所療養介護_医療施設等").ToString() = "26" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='26' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' A match in the 30s group, such as 居宅療養管理指導 = "31", overrides
                            ' anything from the 20s or below. It is itself overridden by any later
                            ' match.
                            If Dt(0)("居宅療養管理指導").ToString() = "31" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='31' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("認知症対応型共同生活介護").ToString() = "32" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='32' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入居者生活介護").ToString() = "33" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='33' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防居宅療養管理指導").ToString() = "34" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='34' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防特定施設入居者生活介護").ToString() = "35" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='35' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者生活介護").ToString() = "36" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='36' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防認知症対応型共同生活介護").ToString() = "37" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='37' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' This column name differs from 認知症対応型共同生活介護 only by its 短期利用型 suffix.
                            ' Each is looked up separately, and each needs its own column in
                            ' 事業者登録.
                            If Dt(0)("認知症対応型共同生活介護_短期利用型").ToString() = "38" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='38' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防認知症対応型共同生活介護_短期利用型").ToString() = "39" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='39' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Every check in this run reads a different registration column. An
                            ' exception from a missing column here therefore stops the method
                            ' after all earlier writes, including those from the Select Case and
                            ' the 地域区分 blocks, have already executed.
                            If Dt(0)("特定福祉用具販売").ToString() = "41" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='41' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("住宅改修").ToString() = "42" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='42' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("居宅介護支援").ToString() = "43" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='43' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定介護予防福祉用具販売").ToString() = "44" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='44' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防住宅改修").ToString() = "45" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='45' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Code 46 closes the 40s group. Any column set in the 50s or above
                            ' still replaces it.
                            If Dt(0)("介護予防支援").ToString() = "46" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='46' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人福祉施設サービス").ToString() = "51" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='51' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人保健施設サービス").ToString() = "52" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='52' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設サービス").ToString() = "53" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='53' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型介護老人福祉施設").ToString() = "54" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='54' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Code 59 sits between 54 and 61, so a match on 特定入所者介護サービス等 overrides
                            ' codes 51–54. It is itself replaced if any column with a code of 61
                            ' or above matches.
                            If Dt(0)("特定入所者介護サービス等").ToString() = "59" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='59' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防訪問介護").ToString() = "61" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='61' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防訪問入浴介護").ToString() = "62" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='62' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防訪問看護").ToString() = "63" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='63' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防訪問リハビリテーション").ToString() = "64" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='64' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' The 介護予防 day-service codes 65 and 66 follow the visiting codes
                            ' 61–64. When several of these columns are set, the highest code among
                            ' them is the one that remains.
                            If Dt(0)("介護予防通所介護").ToString() = "65" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='65' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防通所リハビリテーション").ToString() = "66" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='66' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護予防福祉用具貸与").ToString() = "67" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='67' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' The 70s group comes after every 介護予防 visiting and day-service code,
                            ' so a "71" in 夜間対応型訪問介護 replaces a match such as "65".
                            If Dt(0)("夜間対応型訪問介護").ToString() = "71" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='71' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("認知症対応型通所介護").ToString() = "72" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='72' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("小規模多機能型居宅介護").ToString() = "73" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='73' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防認知症対応型通所介護").ToString() = "74" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='74' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護予防小規模多機能型居宅介護").ToString() = "75" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='75' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' As the last service check, a "81" in その他_市町村特別給付等 decides サービス種類コード
                            ' regardless of every other service column.
                            If Dt(0)("その他_市町村特別給付等").ToString() = "81" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET サービス種類コード ='81' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' 施設等の区分コード is written from many columns in turn, and each write
                            ' replaces the one before it.
                            If Dt(0)("訪問介護施設等の区分").ToString() = "1" Then
                                ' This division is tested for "1", "2" and "3" only. Since all
                                ' three tests read the same column, at most one of them can issue
                                ' an UPDATE.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("訪問介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("訪問介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This If/Else writes 施設等の区分コード on both branches. The values set from
                            ' 訪問介護施設等の区分 just above are therefore always replaced, and the result
                            ' is '1' or '2' until a later block matches.
                            If Dt(0)("訪問看護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The day-care division accepts "1" through "5". Because it runs after
                            ' the 訪問看護 If/Else, a match here replaces that block's '1' or '2'.
                            ' With no match, the 訪問看護 result stays for now.
                            If Dt(0)("通所介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("通所介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("通所介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("通所介護施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("通所介護施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' 通所リハ runs after 通所介護, so when both divisions are set, the 通所リハ value
                            ' wins. For example, 通所介護 = "4" and 通所リハ = "2" leave '2' at this
                            ' point.
                            If Dt(0)("通所リハ施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("通所リハ施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("通所リハ施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The short-stay divisions run from "1" to "4". Every group that
                            ' follows in this run, from the 老健 short-stay group to the 介護療養型医療施設
                            ' group, can replace the value set here.
                            If Dt(0)("短期入所生活介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所生活介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所生活介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所生活介護施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 老健 short-stay group tests "1" through "6". A match here replaces
                            ' any division written by an earlier group.
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This short-stay group accepts "1" through "7", one more value than
                            ' the 老健 group before it. A "7" here is written as '7'.
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護施設等の区分").ToString() = "7" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 特定施設 group tests "1" through "7". Its column is looked up by
                            ' exactly the name written here.
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入所者生活介護施設等の区分").ToString() = "7" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 介護老人福祉施設 group accepts "1" through "4". A "4" here replaces, for
                            ' example, a '7' written by the 特定施設 group above.
                            If Dt(0)("介護老人福祉施設施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人福祉施設施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人福祉施設施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人福祉施設施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 介護老人保健施設 group tests "1" through "6". Its writes take effect
                            ' only until the 夜間対応型 If/Else further down runs.
                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()
                            End If
                            If Dt(0)("介護老人保健施設施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 介護療養型医療施設 group accepts the widest range in this run, "1"
                            ' through "8". For example, "8" here is written as '8', and a few
                            ' blocks later it becomes '1' or '2'.
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "7" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設施設等の区分").ToString() = "8" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '8' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Like the 訪問看護 check, this block writes on both branches. Every
                            ' 施設等の区分コード set since that check is replaced by '1' or '2', and only
                            ' the blocks below can change it afterwards.
                            If Dt(0)("夜間対応型訪問介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' These checks run after the 夜間対応型 write, which happens on both
                            ' branches. A 認知症対応型通所介護 division of "1" to "3" therefore replaces
                            ' that block's '1' or '2'.
                            If Dt(0)("認知症対応型通所介護施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("認知症対応型通所介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("認知症対応型通所介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 地域密着型介護老人福祉施設 division. Because these checks run after the
                            ' unconditional 夜間対応型 write, a value from this column takes effect here.
                            If Dt(0)("地域密着型介護老人福祉施設施設等の区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型介護老人福祉施設施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型介護老人福祉施設施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型介護老人福祉施設施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This is the last 施設等の区分コード group. Worked through: a blank 夜間対応型
                            ' column writes '2', 認知症対応型通所介護 = "3" writes '3', and a blank
                            ' 地域密着型特定施設 column leaves '3' as the stored value. With "6" here
                            ' instead, '6' would be stored.
                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "1" Then

                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "7" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者介護施設等の区分").ToString() = "8" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '8' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' None of the staffing checks has an Else. 人員配置区分コード keeps its
                            ' previous value unless a column matches, and the last matching block
                            ' decides the stored value.
                            If Dt(0)("短期入所生活介護人員配置区分").ToString() = "1" Then
                                ' For example, 短期入所生活介護人員配置区分 = "3" writes '3' here. If
                                ' 地域密着型介護老人福祉施設人員配置区分 later holds "1", the stored 人員配置区分コード ends
                                ' as '1'. The range tested differs from column to column, from "1"
                                ' alone up to "1" through "5".
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("短期入所生活介護人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("短期入所生活介護人員配置区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 老健 staffing column is tested for "1" and "2" only, so a "3" in
                            ' it leaves the value set by the 短期入所生活介護 blocks.
                            If Dt(0)("短期入所療養介護老健人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護老健人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型人員配置区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護診療所療養型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護診療所療養型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This column accepts "1" through "4", and a match replaces whatever
                            ' the 病院療養型 or 診療所療養型 blocks wrote.
                            If Dt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 有料老人ホーム and 軽費老人ホーム columns are tested for "1" and "2" only. Any
                            ' other value in them leaves the code as the earlier blocks set it.
                            If Dt(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Only "1" is tested for the 養護老人ホーム column, so a "2" in it issues no
                            ' statement and changes nothing.
                            If Dt(0)("特定施設入居者生活介護養護老人ホーム人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設病院療養型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設病院療養型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設病院療養型人員配置区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' The 診療所型 column is tested for "1" and "2". The 認知症疾患型 column that
                            ' follows accepts up to "5", so a match there replaces the value
                            ' written here.
                            If Dt(0)("介護療養型医療施設診療所型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("介護療養型医療施設診療所型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' The ユニット型 column accepts "1" and "2". Only the 地域密着型 staffing column
                            ' below can change what it writes.
                            If Dt(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The 地域密着型介護老人福祉施設 staffing column is the last one tested. A "1" or
                            ' "2" in it decides 人員配置区分コード over every column above.
                            If Dt(0)("地域密着型介護老人福祉施設人員配置区分").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型介護老人福祉施設人員配置区分").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Every block in this group writes 特別地域加算の有無 on both branches. The
                            ' stored value is therefore the one from the last block, 居宅介護支援特別地域加算.
                            ' A blank or DBNull column counts as '2'.
                            If Dt(0)("訪問介護特別地域加算").ToString() = "1" Then
                                ' Worked through the five blocks: with 訪問介護特別地域加算 = "1" and the
                                ' others blank, the first block writes '1' and the next four each
                                ' write '2', so '2' is stored. The stored value is '1' only when
                                ' 居宅介護支援特別地域加算 holds "1".
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Whatever this block writes lasts only until the next block, because
                            ' 訪問看護特別地域加算 also writes 特別地域加算の有無 on both branches.
                            If Dt(0)("訪問入浴介護特別地域加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("訪問看護特別地域加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("福祉用具貸与特別地域加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("居宅介護支援特別地域加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' 緊急時訪問看護加算の有無 has a single source column. It becomes '1' exactly when
                            ' 訪問看護緊急時訪問看護加算 holds "1", and '2' in every other case, including
                            ' blank or DBNull.
                            If Dt(0)("訪問看護緊急時訪問看護加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 緊急時訪問看護加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 緊急時訪問看護加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' 特別管理体制 likewise comes from one column only: "1" gives '1', and
                            ' anything else, including DBNull, gives '2'.
                            If Dt(0)("訪問看護特別管理体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別管理体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別管理体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This If/Else always writes 機能訓練体制の有無. The blocks after it have no
                            ' Else, so they change it only when their column is exactly "1" or
                            ' "2".
                            If Dt(0)("通所介護機能訓練指導体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' For example, a blank 通所介護機能訓練指導体制 writes '2', and 短期入所生活介護 = "1"
                            ' then writes '1'. If 介護老人福祉施設機能訓練指導体制 is "2", the value ends as '2',
                            ' unless a 地域密着型 column later holds "1" or "2".
                            If Dt(0)("短期入所生活介護機能訓練指導体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所生活介護機能訓練指導体制").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("特定施設入居者生活介護機能訓練指導体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("特定施設入居者生活介護機能訓練指導体制").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("介護老人福祉施設機能訓練指導体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護老人福祉施設機能訓練指導体制").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The two 地域密着型 columns are tested last. A "1" or "2" in
                            ' 地域密着型特定施設入居者介護機能訓練指導体制 overrides every earlier training column.
                            If Dt(0)("地域密着型介護老人福祉施設機能訓練体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型介護老人福祉施設機能訓練体制").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so 食事提供体制の有無 ends up with the
                            ' value from 通所リハ食事提供体制.
                            If Dt(0)("通所介護食事提供体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("通所リハ食事提供体制").ToString() = "1" Then
                                ' With 通所介護食事提供体制 = "1" and 通所リハ食事提供体制 blank, the first block
                                ' writes '1' and this block writes '2', so '2' is stored.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' All three blocks write on both branches, so 入浴介助加算の有無 ends up with
                            ' the value from 認知症対応型通所介護入浴介助加算.
                            If Dt(0)("通所介護入浴介助体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This block reads 通所リハ特別入浴介助体制, the same column that decides
                            ' 特別入浴介助加算の有無 below. Its write to 入浴介助加算の有無 is replaced by the 認知症対応型
                            ' block that follows.
                            If Dt(0)("通所リハ特別入浴介助体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' For example, 通所介護入浴介助体制 = "1" with a blank 認知症対応型通所介護入浴介助加算 ends
                            ' with 入浴介助加算の有無 = '2'.
                            If Dt(0)("認知症対応型通所介護入浴介助加算").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so the 通所リハ block, which runs
                            ' last, decides 特別入浴介助加算の有無.
                            If Dt(0)("通所介護入浴介助体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' With 通所リハ特別入浴介助体制 = "1", 特別入浴介助加算の有無 is stored as '1' whatever
                            ' 通所介護入浴介助体制 holds.
                            If Dt(0)("通所リハ特別入浴介助体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so 介護老人保健施設リハビリの加算の状況 decides
                            ' リハビリテーション体制の有無.
                            If Dt(0)("短期入所療養介護老健リハビリ加算状況体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' A "1" in 短期入所療養介護老健リハビリ加算状況体制 is therefore not enough on its own.
                            ' リハビリテーション体制の有無 ends as '1' only when 介護老人保健施設リハビリの加算の状況 is "1".
                            If Dt(0)("介護老人保健施設リハビリの加算の状況").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so the 地域密着型 column decides
                            ' 常勤専従医師配置の有無.
                            If Dt(0)("介護老人福祉施設常勤専従医師配置").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"

                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"

                                cm.ExecuteNonQuery()

                            End If
                            ' For example, 介護老人福祉施設常勤専従医師配置 = "1" with a blank 地域密着型 column ends
                            ' with '2' stored.
                            If Dt(0)("地域密着型介護老人福祉施設常勤専従医師配置").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so 介護療養型医療施設療養型医師の配置基準 decides
                            ' 医師の配置.
                            If Dt(0)("短期入所療養介護病院療養型医師の配置基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' A "1" in the short-stay 病院療養型 column survives only if
                            ' 介護療養型医療施設療養型医師の配置基準 is also "1".
                            If Dt(0)("介護療養型医療施設療養型医師の配置基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Both blocks write on both branches, so the 地域密着型 column decides
                            ' 精神科医師定期診療の有無.
                            If Dt(0)("介護老人福祉施設精神科医師定期的療養指導").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' With 介護老人福祉施設精神科医師定期的療養指導 = "1" and this column blank, the first
                            ' block writes '1' and this block writes '2', so '2' is stored.
                            If Dt(0)("地域密着型福祉施設精神科医師定期的診療指導").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' This block always writes 夜間勤務条件, and the blocks after it write only
                            ' when their column matches.
                            If Dt(0)("短期入所生活介護夜間勤務条件基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' These later blocks have no Else. The 病院療養型 and 介護療養型 columns can set
                            ' values "1" to "6", and the 介護老人福祉施設 column only "1", each replacing
                            ' what came before until the last 地域密着型 block runs.
                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Only "1" is tested for 介護老人福祉施設夜間勤務条件基準, so any other value in it
                            ' issues no statement.
                            If Dt(0)("介護老人福祉施設夜間勤務条件基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "2" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "3" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='3' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "4" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='4' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "5" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='5' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString() = "6" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='6' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' This block writes on both branches and is the last one for 夜間勤務条件.
                            ' The stored value therefore always ends as '1' or '2' from this
                            ' column, whatever the blocks above set.
                            If Dt(0)("地域密着型介護老人福祉施設夜間勤務条件基準").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Both blocks write on both branches, so 介護老人保健施設痴呆専門棟 decides
                            ' 認知症専門棟の有無.
                            If Dt(0)("短期入所療養介護老健痴呆専門棟").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' A "1" in 短期入所療養介護老健痴呆専門棟 therefore survives only if 介護老人保健施設痴呆専門棟 is
                            ' also "1".
                            If Dt(0)("介護老人保健施設痴呆専門棟").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' These registration checks only ever write '1' to 送迎体制, and none of
                            ' them resets it to another value.
                            If Dt(0)("通所介護送迎体制").ToString() = "1" Then
                                ' For example, 通所介護送迎体制 = "1" writes '1' here. A blank or any
                                ' other value issues no statement, so 送迎体制 keeps its earlier
                                ' content until the option-button blocks below run.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("通所リハ送迎体制").ToString() = "1" Then

                            End If

                            If Dt(0)("短期入所生活介護送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' The short-stay transport columns are tested only for "1", and each
                            ' match writes the same '1', so their order makes no difference to the
                            ' result of this stretch.
                            If Dt(0)("短期入所療養介護老健送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If Dt(0)("短期入所療養介護病院療養型送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("短期入所療養介護診療所療養型送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If Dt(0)("短期入所療養介護痴呆疾患型送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If


                            If Dt(0)("短期入所療養介護ユニット型認知症疾患型送迎体制").ToString() = "1" Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' From here the code reads the checked state of option buttons on
                            ' F_事業者登録 instead of the registration row, so the result depends on
                            ' that form's current controls. Each block writes 送迎体制 on both
                            ' branches. Everything set above is replaced, and the last block in
                            ' this run decides the stored value.
                            If F_事業者登録.opt通所介護送迎体制対応不可.Checked Then
                                ' Checked is True for the selected option, so selecting this 対応不可
                                ' option writes '1' and any other state writes '2'. With only this
                                ' option selected and every later one clear, the run writes '1'
                                ' and then seven '2' writes, so '2' is stored.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            ' Each block in this stretch issues exactly one UPDATE whatever the
                            ' button state, so the stretch always runs eight statements on 送迎体制.
                            If F_事業者登録.opt通所リハ送迎体制対応不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If F_事業者登録.opt短期入所生活介護送迎体制対応不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            ' Each control is read at the moment its block runs, so the result
                            ' reflects the state of F_事業者登録 during this call, not at the time the
                            ' registration row was saved.
                            If F_事業者登録.opt短期入所療養老健送迎体制不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If F_事業者登録.opt短期入所病院病院療養型送迎体制対応不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If
                            If F_事業者登録.opt短期入所病院診療所療養型送迎体制対応不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                            If F_事業者登録.opt短期入所病院認知症疾患型送迎体制対応不可.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()
                            Else
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()
                            End If

                            ' This is the last write of 送迎体制 in the method, so the Checked state
                            ' of this option alone decides the stored value: checked gives '1' and
                            ' unchecked gives '2'.
                            If F_事業者登録.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Checked Then
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='1' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            Else
                                ' After this statement the Try ends normally and the Using block
                                ' closes cn1. No further column of the attachment row is written.
                                cm.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 ='2' WHERE サービス提供年月=? AND 事業所番号=?"
                                cm.ExecuteNonQuery()

                            End If

                        Catch ex As Exception
                            ' No transaction wraps these statements. UPDATEs that ran before an
                            ' exception stay in the table, and the remaining ones are skipped. A
                            ' column name missing from the registration row also ends up here.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            Else
                ' This is reached only when an attachment row exists but 事業者登録 has no rows.
                MsgBox("「事業者登録」がなされていません。登録後、再度このボタンを押して下さい。", vbInformation, "入力漏れ")
            End If
        End If
    End Sub
End Module
