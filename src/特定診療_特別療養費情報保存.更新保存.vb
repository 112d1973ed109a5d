' Rewrites one insured person's monthly record in 特定診療費･特別療養費情報, choosing a branch by the first
' two characters of the service code on 提供サービス_実績フォロー. Each branch first counts the table's rows
' for the month and insured number. It then reads the matching sheet table (様式第四, 第五, 第九 or 第十) by
' the 整理番号 box. When the record exists, one UPDATE rewrites its header fields; the 23/26 and 53
' branches also copy unit and count columns from the first sheet row. When the sheet holds more
' than one row, a loop sends one more UPDATE per extra row. A failed UPDATE is reported in a
' message box and the method carries on.
Partial Module 特定診療_特別療養費情報保存
    ''' <summary>
    ''' Takes no arguments and returns nothing; every input is read from the forms 提供サービス_実績フォロー and
    ''' 利用者登録. The four prefix groups (22/25, 23/26, 52, 53) do not overlap, so at most one branch
    ''' runs per call, and any other code leaves the database untouched. Rows are only updated and
    ''' never inserted, so for a month with no existing record every UPDATE below matches no row.
    ''' </summary>
    Public Sub 更新保存()
        ' This connection is never opened explicitly; each DataAdapter.Fill opens it when it is
        ' closed and closes it again afterwards, so it serves only the SELECTs. Each UPDATE block
        ' opens its own connection with the same file path, so moving the database means changing
        ' every connection string in this method.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")                                         'Connectionオブジェクトの作成

#Region "歯科診療_単位数"

        ' Like with a trailing * is a prefix test, so a code such as 221111 or 251111 enters this
        ' branch; an empty box enters no branch.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Or _
            提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then
            'SELECT文の実行と、データセットへの格納
            Dim myAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", cn)
            ' The month key is built in three steps: Mid takes characters 2 and 3 of the month
            ' box, + converts them to a number and adds 1988, and & appends the last two
            ' characters. For a text such as H2704, Mid gives 27, 27 + 1988 = 2015, Right gives
            ' 04, and the key is 201504. If characters 2 and 3 are not numeric, the conversion
            ' throws here, outside any Try, and the whole method stops.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' This SELECT takes its month from 提供サービス_実績フォロー but its insured number from 利用者登録,
            ' while the UPDATEs below take both from 利用者登録. The two month boxes must hold the same
            ' month for the UPDATE to reach the row counted here.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            ' Only the row count of this table is read later; its column values are never used.
            Dim myDataset As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter.Fill(myDataset)

            '様式所得一ある場合
            Dim myAdapter2 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The sheet query is built by concatenation. Val reads the leading number of the 整理番号
            ' box, so 12 gives 整理番号=12 and an empty or non-numeric box gives 整理番号=0. There is no
            ' ORDER BY, so which row counts as row 0 depends on the order in which the provider
            ' returns the rows.
            Dim myDataset2 As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter2.Fill(myDataset2)

            ' The record must already exist. With zero rows this block is skipped and no row is
            ' created for the month.
            If myDataset.Rows.Count <> 0 Then
                ' Inside this With, every name starting with a dot is a control on 利用者登録,
                ' including the month box and insured number used in the WHERE clause.
                With 利用者登録

                    ' The command runs on its own connection, and End Using closes it even when
                    ' the UPDATE throws.
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        Dim com As OleDb.OleDbCommand
                        Try
                            com = con.CreateCommand()
                            ' Open sits inside the Try, so a missing or locked database file is
                            ' reported by the message box below instead of stopping the method.
                            con.Open()
                            ' Jet matches ? markers by position only, so the AddWithValue calls
                            ' below must stay in the same order as the markers in this text; the
                            ' "?" names are ignored. The quoted codes are written as fixed values
                            ' into the row of this month and insured number that the lookup above
                            ' found.
                            com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                "被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & "7131" & "', " & _
                                "レコード種別コード ='" & "04" & "', " & _
                                "サービス提供年月日 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "特定診療費情報レコード順次番号 ='" & "99" & "' " & _
                                "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                            ' IIf evaluates both of its arguments and yields the box text in
                            ' either case, so an empty box writes an empty string into 被保険者番号.
                            com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            ' This is the same month key as the WHERE value, so サービス提供年月日 is
                            ' rewritten with the value it already has and the row keeps its key.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' The office number written to 事業所番号 comes from the 居宅サービス業者番号 control
                            ' of 利用者登録.
                            com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            ' The insurer number goes to 証記載保険者番号, and an empty box is written as
                            ' an empty string.
                            com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' This fifth value is the WHERE month, rebuilt from the same box with
                            ' the same rule; any change to the key rule must be made in both
                            ' places.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' The WHERE number is sent as typed, so an empty box matches only rows
                            ' whose insured number is an empty string.
                            com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                            ' The returned count of changed rows is not checked. If several rows
                            ' share this month and number, they all receive the same values.
                            com.ExecuteNonQuery()
                        Catch ex As Exception
                            ' After the message the method goes on, so the loop below still runs
                            ' even when this UPDATE failed.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using

                End With
            End If
            ' The loop depends only on the 様式第四 row count, not on the record check above. When no
            ' record exists, each pass here matches nothing.
            If myDataset2.Rows.Count > 1 Then
                ' The With again reads 利用者登録, so each pass uses the same insured number, month and
                ' office number.
                With 利用者登録
                    ' One connection serves every pass of the loop and is closed once at End
                    ' Using.
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        ' X starts at 1 because row 0 belongs to the single UPDATE above; with
                        ' three sheet rows the passes are X = 1 and X = 2.
                        For X = 1 To myDataset2.Rows.Count - 1   '給付実績より取得したデータだけレコード追加

                            ' A fresh command is created each pass, so parameters never carry over
                            ' from one pass to the next.
                            Dim com As OleDb.OleDbCommand
                            Try
                                com = con.CreateCommand()
                                ' The state check opens the connection on the first pass only, and
                                ' later passes reuse it. If Open throws, the Catch reports it and
                                ' the next pass tries again.
                                If con.State <> ConnectionState.Open Then con.Open()
                                ' This text and its six markers match the single UPDATE above.
                                ' Nothing in this branch reads row X, so each pass sends the same
                                ' six values to the same rows.
                                com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                    "被保険者番号 = ?, " & _
                                    "交換情報識別番号 ='" & "7131" & "', " & _
                                    "レコード種別コード ='" & "04" & "', " & _
                                    "サービス提供年月日 = ?, " & _
                                    "事業所番号 = ?, " & _
                                    "証記載保険者番号 = ?, " & _
                                    "特定診療費情報レコード順次番号 ='" & "99" & "' " & _
                                    "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                                ' The values follow the marker order: insured number, month,
                                ' office number and insurer number for SET, then the WHERE month
                                ' and number.
                                com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                ' The WHERE number is the raw box text, matched exactly against
                                ' 被保険者番号.
                                com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                ' The outcome of each pass is not checked; a pass that matches no
                                ' row raises no error.
                                com.ExecuteNonQuery()
                            Catch ex As Exception
                                ' Each failing pass shows its own message box, so a sheet with
                                ' many rows can produce many messages in a row.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        Next X
                    End Using
                End With
            End If

        End If
#End Region

#Region "訪問型歯科衛生指導_月單位"
        ' Codes starting 23 or 26 read 様式第五. Unlike the 22/25 branch, they copy the name,
        ' identifier, unit and count columns from the sheet into the record.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Or _
            提供サービス_実績フォロー.txtサービスコード.Text Like "26*" Then
            'SELECT文の実行と、データセットへの格納
            Dim myAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", cn)
            ' The month key uses the same Mid, + 1988 and Right rule as the other branches, taken
            ' from 提供サービス_実績フォロー.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' As in the first branch, the insured number comes from 利用者登録.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            ' Only this table's count decides whether the single UPDATE runs.
            Dim myDataset As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter.Fill(myDataset)

            '様式所得あり場合
            Dim myAdapter2 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The 様式第五 rows for this 整理番号: row 0 feeds the single UPDATE and rows 1 onward feed
            ' the loop below.
            Dim myDataset2 As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter2.Fill(myDataset2)

            ' If the record exists but 様式第五 has no row for the 整理番号, ElementAtOrDefault(0) returns
            ' Nothing and the first .Item call throws inside the Try. The message box then appears
            ' and the record keeps its previous values.
            If myDataset.Rows.Count <> 0 Then
                ' The header values come from 利用者登録 and the sheet values from myDataset2, which
                ' was filled before any UPDATE.
                With 利用者登録
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        Dim com As OleDb.OleDbCommand
                        Try
                            com = con.CreateCommand()
                            ' The connection is opened after the command is created but before
                            ' ExecuteNonQuery, which needs an open connection.
                            con.Open()
                            ' The sheet's first row fills the columns after the header fields.
                            ' There are 22 markers here, 20 in SET and 2 in WHERE. The 22
                            ' AddWithValue calls below must keep this column order.
                            com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                "被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & "7131" & "', " & _
                                "レコード種別コード ='" & "04" & "', " & _
                                "サービス提供年月日 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "特定診療費情報レコード順次番号 ='" & "99" & "', " & _
                                "傷病名 = ?, " & _
                                "識別番号 = ?, " & _
                                "単位数 = ?, " & _
                                "保険回数 = ?, " & _
                                "保険サービス単位数 = ?, " & _
                                "保険合計単位数 = ?, " & _
                                "公費1回数 = ?, " & _
                                "公費1サービス単位数 = ?, " & _
                                "公費1合計単位数 = ?, " & _
                                "公費2回数 = ?, " & _
                                "公費2サービス単位数 = ?, " & _
                                "公費2合計単位数 = ?, " & _
                                "公費3回数 = ?, " & _
                                "公費3サービス単位数 = ?, " & _
                                "公費3合計単位数 = ?, " & _
                                "摘要 = ? " & _
                                "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                            ' The first four values match the header fields of the shorter UPDATE
                            ' in the 22/25 branch.
                            com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' ToString on a DBNull cell gives an empty string, so a null 傷病名 is
                            ' written as "". ElementAtOrDefault is called twice per value, and
                            ' each call walks the rows again up to the index.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("傷病名").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("傷病名").ToString))
                            ' Only the first numbered set of sheet columns is read (識別番号1, 単位数1,
                            ' 回数1, 摘要1); the sheet column 識別番号1 fills 識別番号.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("識別番号1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("識別番号1").ToString))
                            ' Val turns the cell text into a Double: 120 gives 120, and an empty,
                            ' null or non-numeric cell gives 0. Either branch of the IIf yields
                            ' that same number, so 単位数 receives 0 rather than a null.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("単位数1").ToString)))
                            ' Sheet 回数1 goes to 保険回数 as a number, 0 when the cell is empty.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("回数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("回数1").ToString)))
                            ' Sheet 保険分単位数1 goes to 保険サービス単位数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数1").ToString)))
                            ' The sheet's 保険分単位数合計 goes to 保険合計単位数 as a Val number.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数合計").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数合計").ToString)))
                            ' Sheet 公費回数11 fills 公費1回数, the count for the first public funding
                            ' slot.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数11").ToString)))
                            ' Sheet 公費分単位数11 fills 公費1サービス単位数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数11").ToString)))
                            ' 公費1合計単位数 gets the text of 公費分単位数合計, not a Val number. An empty cell
                            ' is therefore sent as an empty string instead of 0.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            ' Sheet 公費回数21 fills 公費2回数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数21").ToString)))
                            ' Sheet 公費分単位数21 fills 公費2サービス単位数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数21").ToString)))
                            ' 公費2合計単位数 reads the same sheet column, 公費分単位数合計, as 公費1合計単位数, so both
                            ' receive the same text.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            ' Sheet 公費回数31 fills 公費3回数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数31").ToString)))
                            ' Sheet 公費分単位数31 fills 公費3サービス単位数.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数31").ToString)))
                            ' 公費3合計単位数 is also filled from 公費分単位数合計, so all three 合計 columns
                            ' receive one value.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            ' Sheet 摘要1 is written to 摘要 as text, with "" for an empty or null
                            ' cell.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("摘要1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("摘要1").ToString))
                            ' Last markers, the WHERE month and number. They must stay after all
                            ' the SET values.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' As in the 22/25 branch, the number is sent without IIf, so an empty
                            ' box matches only rows whose number is an empty string.
                            com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                            ' All 22 values go in one statement. If any value does not fit its
                            ' column type, the whole UPDATE fails and no column of the row
                            ' changes.
                            com.ExecuteNonQuery()
                        Catch ex As Exception
                            ' A failure here leaves the record as it was before the call and does
                            ' not prevent the loop from running.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
            ' The loop condition reads only the 様式第五 count, so it runs even when the record check
            ' above found no row.
            If myDataset2.Rows.Count > 1 Then
                With 利用者登録
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        ' X indexes sheet rows 1 to Count - 1; a sheet of 4 rows gives passes for
                        ' rows 1, 2 and 3.
                        For X = 1 To myDataset2.Rows.Count - 1   '給付実績より取得したデータだけレコード追加

                            Dim com As OleDb.OleDbCommand
                            Try
                                com = con.CreateCommand()
                                ' The connection is opened only on the first pass and reused
                                ' afterwards.
                                If con.State <> ConnectionState.Open Then con.Open()
                                ' Same column list and marker order as the single-row UPDATE. The
                                ' WHERE clause again matches this month's rows of the insured number,
                                ' so each pass writes over the same rows.
                                com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                    "被保険者番号 = ?, " & _
                                    "交換情報識別番号 ='" & "7131" & "', " & _
                                    "レコード種別コード ='" & "04" & "', " & _
                                    "サービス提供年月日 = ?, " & _
                                    "事業所番号 = ?, " & _
                                    "証記載保険者番号 = ?, " & _
                                    "特定診療費情報レコード順次番号 ='" & "99" & "', " & _
                                    "傷病名 = ?, " & _
                                    "識別番号 = ?, " & _
                                    "単位数 = ?, " & _
                                    "保険回数 = ?, " & _
                                    "保険サービス単位数 = ?, " & _
                                    "保険合計単位数 = ?, " & _
                                    "公費1回数 = ?, " & _
                                    "公費1サービス単位数 = ?, " & _
                                    "公費1合計単位数 = ?, " & _
                                    "公費2回数 = ?, " & _
                                    "公費2サービス単位数 = ?, " & _
                                    "公費2合計単位数 = ?, " & _
                                    "公費3回数 = ?, " & _
                                    "公費3サービス単位数 = ?, " & _
                                    "公費3合計単位数 = ?, " & _
                                    "摘要 = ? " & _
                                    "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                                ' The four header values are rebuilt from 利用者登録 on every pass and
                                ' are the same each time.
                                com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                ' From here on the values come from row X instead of row 0, so
                                ' each pass writes that row's name, identifier and counts.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("傷病名").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("傷病名").ToString))
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("識別番号1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("識別番号1").ToString))
                                ' The Val rule gives 0 for an empty cell, as in the single UPDATE.
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("単位数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("回数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("回数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数合計").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数合計").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数11").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数11").ToString)))
                                ' As in the single UPDATE, 公費1合計単位数 takes the 公費分単位数合計 text of row
                                ' X.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数21").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数21").ToString)))
                                ' 公費2合計単位数 again reads 公費分単位数合計 of row X.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数31").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数31").ToString)))
                                ' 公費3合計単位数 again reads 公費分単位数合計 of row X.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                ' 摘要 comes from 摘要1 of row X.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("摘要1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("摘要1").ToString))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                ' Because the WHERE is the same on every pass, the last successful
                                ' pass decides the result. With four sheet rows, the record ends
                                ' up holding row 3's values, and the values written from row 0
                                ' above are replaced.
                                com.ExecuteNonQuery()
                            Catch ex As Exception
                                ' A failed pass leaves the values of the previous successful pass
                                ' in place, and the loop moves on to the next row.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        Next X
                    End Using
                End With
            End If
        End If
#End Region

#Region "訪問型歯科衛生指導_日割"
        ' Codes starting 52 read 様式第九. Like the 22/25 branch, this one writes only the header
        ' fields and never reads a sheet column.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then
            'SELECT文の実行と、データセットへの格納
            Dim myAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", cn)
            ' Same month-key rule, from 提供サービス_実績フォロー; a non-numeric month throws here, outside
            ' any Try.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number comes from 利用者登録, the same box that the WHERE clause reads.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            ' Only the row count of this table is used.
            Dim myDataset As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter.Fill(myDataset)

            '様式所得あり場合
            Dim myAdapter2 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' Only the row count of 様式第九 is used, to decide whether the loop runs.
            Dim myDataset2 As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter2.Fill(myDataset2)

            ' With no existing record the single UPDATE is skipped; nothing is inserted.
            If myDataset.Rows.Count <> 0 Then
                With 利用者登録

                    ' The connection is separate from cn and is closed at End Using, even after an
                    ' exception.
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        Dim com As OleDb.OleDbCommand
                        Try
                            com = con.CreateCommand()
                            ' Open is inside the Try, so a failure to open is reported in the
                            ' message box.
                            con.Open()
                            ' Same positional-marker rule: six markers, six AddWithValue calls
                            ' in the same order.
                            com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                "被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & "7131" & "', " & _
                                "レコード種別コード ='" & "04" & "', " & _
                                "サービス提供年月日 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "特定診療費情報レコード順次番号 ='" & "99" & "' " & _
                                "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                            ' An empty box is written as an empty string, because IIf yields the
                            ' box text either way.
                            com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            ' The same key is written back to サービス提供年月日, so the row's month does
                            ' not change.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' Office number from 利用者登録.居宅サービス業者番号, written to 事業所番号.
                            com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            ' Insurer number, written to 証記載保険者番号.
                            com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' The WHERE month, built by the same rule as the SET month.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' The raw insured number for the WHERE clause.
                            com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                            ' The count of changed rows is not checked; zero matched rows raise no
                            ' error.
                            com.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The method continues after the message.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
            ' The loop runs when 様式第九 has two or more rows for the 整理番号.
            If myDataset2.Rows.Count > 1 Then
                With 利用者登録
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        ' X runs from 1, leaving row 0 to the single UPDATE, but this branch never
                        ' reads row X.
                        For X = 1 To myDataset2.Rows.Count - 1   '給付実績より取得したデータだけレコード追加

                            Dim com As OleDb.OleDbCommand
                            Try
                                com = con.CreateCommand()
                                ' The connection opens on the first pass only.
                                If con.State <> ConnectionState.Open Then con.Open()
                                ' The text and its six values are the same on every pass, so each
                                ' pass rewrites the same rows with the same header values.
                                com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                    "被保険者番号 = ?, " & _
                                    "交換情報識別番号 ='" & "7131" & "', " & _
                                    "レコード種別コード ='" & "04" & "', " & _
                                    "サービス提供年月日 = ?, " & _
                                    "事業所番号 = ?, " & _
                                    "証記載保険者番号 = ?, " & _
                                    "特定診療費情報レコード順次番号 ='" & "99" & "' " & _
                                    "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                                com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                ' Each pass's result is ignored; only exceptions are reported.
                                com.ExecuteNonQuery()
                            Catch ex As Exception
                                ' One message box per failing pass.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        Next X
                    End Using
                End With
            End If

        End If
#End Region

#Region "歯科診療_日割"
        ' Codes starting 53 read 様式第十 and, like the 23/26 branch, copy the sheet's name,
        ' identifier, unit and count columns.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then
            'SELECT文の実行と、データセットへの格納
            Dim myAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", cn)
            ' Same month-key rule as every other branch.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' Insured number from 利用者登録.
            myAdapter.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            ' Only the row count is used.
            Dim myDataset As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter.Fill(myDataset)

            '様式所得あり場合
            Dim myAdapter2 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The 様式第十 rows for this 整理番号: row 0 feeds the single UPDATE and rows 1 onward feed
            ' the loop.
            Dim myDataset2 As New DataTable
            'データベースへの接続とデータセットへの出力
            myAdapter2.Fill(myDataset2)

            ' If 様式第十 has no row while the record exists, ElementAtOrDefault(0) returns Nothing,
            ' the Item call throws inside the Try, and the message box is shown.
            If myDataset.Rows.Count <> 0 Then
                With 利用者登録
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        Dim com As OleDb.OleDbCommand
                        Try
                            com = con.CreateCommand()
                            ' Open comes after CreateCommand and inside the Try.
                            con.Open()
                            ' 22 markers, 20 in SET and 2 in WHERE, matched by position to the
                            ' calls below.
                            com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                "被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & "7131" & "', " & _
                                "レコード種別コード ='" & "04" & "', " & _
                                "サービス提供年月日 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "特定診療費情報レコード順次番号 ='" & "99" & "', " & _
                                "傷病名 = ?, " & _
                                "識別番号 = ?, " & _
                                "単位数 = ?, " & _
                                "保険回数 = ?, " & _
                                "保険サービス単位数 = ?, " & _
                                "保険合計単位数 = ?, " & _
                                "公費1回数 = ?, " & _
                                "公費1サービス単位数 = ?, " & _
                                "公費1合計単位数 = ?, " & _
                                "公費2回数 = ?, " & _
                                "公費2サービス単位数 = ?, " & _
                                "公費2合計単位数 = ?, " & _
                                "公費3回数 = ?, " & _
                                "公費3サービス単位数 = ?, " & _
                                "公費3合計単位数 = ?, " & _
                                "摘要 = ? " & _
                                "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                            ' Header values from 利用者登録, in the same order as the other branches.
                            com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' Row 0's 傷病名 is written as text, with "" for a null cell.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("傷病名").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("傷病名").ToString))
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("識別番号1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("識別番号1").ToString))
                            ' Val gives 0 for an empty or non-numeric 単位数1, so the column gets a
                            ' number in every case.
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("単位数1").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("回数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("回数1").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数1").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数合計").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("保険分単位数合計").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数11").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数11").ToString)))
                            ' 公費1合計単位数 takes the text of 公費分単位数合計.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数21").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数21").ToString)))
                            ' 公費2合計単位数 takes the same 公費分単位数合計 text.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費回数31").ToString)))
                            com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数31").ToString)))
                            ' 公費3合計単位数 takes the same text once more, so the three 合計 columns
                            ' match.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("公費分単位数合計").ToString))
                            ' 摘要1 of row 0 is written to 摘要.
                            com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("摘要1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(0).Item("摘要1").ToString))
                            ' The WHERE month comes after all 20 SET values.
                            com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' The raw insured number for WHERE, the 22nd and last marker.
                            com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                            ' One statement writes all 22 values; any failing value cancels the
                            ' whole row update.
                            com.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The method returns normally after this message.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
            ' The loop depends only on the 様式第十 count, not on whether the record exists.
            If myDataset2.Rows.Count > 1 Then
                With 利用者登録
                    Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
                        ' X covers sheet rows 1 to Count - 1, so a two-row sheet gives one pass,
                        ' for row 1.
                        For X = 1 To myDataset2.Rows.Count - 1   '給付実績より取得したデータだけレコード追加
                            Dim com As OleDb.OleDbCommand
                            Try
                                com = con.CreateCommand()
                                ' The first pass opens the connection, and later passes reuse it
                                ' until End Using.
                                If con.State <> ConnectionState.Open Then con.Open()
                                ' Same column list and marker order as the single UPDATE; the
                                ' WHERE still selects this month's rows for the insured number.
                                com.CommandText = "UPDATE 特定診療費･特別療養費情報 SET " & _
                                    "被保険者番号 = ?, " & _
                                    "交換情報識別番号 ='" & "7131" & "', " & _
                                    "レコード種別コード ='" & "04" & "', " & _
                                    "サービス提供年月日 = ?, " & _
                                    "事業所番号 = ?, " & _
                                    "証記載保険者番号 = ?, " & _
                                    "特定診療費情報レコード順次番号 ='" & "99" & "', " & _
                                    "傷病名 = ?, " & _
                                    "識別番号 = ?, " & _
                                    "単位数 = ?, " & _
                                    "保険回数 = ?, " & _
                                    "保険サービス単位数 = ?, " & _
                                    "保険合計単位数 = ?, " & _
                                    "公費1回数 = ?, " & _
                                    "公費1サービス単位数 = ?, " & _
                                    "公費1合計単位数 = ?, " & _
                                    "公費2回数 = ?, " & _
                                    "公費2サービス単位数 = ?, " & _
                                    "公費2合計単位数 = ?, " & _
                                    "公費3回数 = ?, " & _
                                    "公費3サービス単位数 = ?, " & _
                                    "公費3合計単位数 = ?, " & _
                                    "摘要 = ? " & _
                                    "WHERE サービス提供年月日 = ? AND 被保険者番号 = ?"
                                com.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                com.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                ' Values from here on are read from row X.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("傷病名").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("傷病名").ToString))
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("識別番号1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("識別番号1").ToString))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("単位数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("回数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("回数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数1").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数1").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数合計").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("保険分単位数合計").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数11").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数11").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数11").ToString)))
                                ' The 公費分単位数合計 text of row X fills 公費1合計単位数, and the next two 合計
                                ' columns below take the same text.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数21").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数21").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数21").ToString)))
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費回数31").ToString)))
                                com.Parameters.AddWithValue("?", IIf(Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数31").ToString) = 0, 0, Val(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数31").ToString)))
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("公費分単位数合計").ToString))
                                ' 摘要1 of row X is written to 摘要.
                                com.Parameters.AddWithValue("?", IIf(myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("摘要1").ToString = "", "", myDataset2.AsEnumerable.ElementAtOrDefault(X).Item("摘要1").ToString))
                                com.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                                com.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                ' Each pass replaces the values of the previous pass, so the
                                ' record ends holding the last row's values when every pass
                                ' succeeds.
                                com.ExecuteNonQuery()
                            Catch ex As Exception
                                ' The message is shown for the failing pass, and the loop
                                ' continues with the next row.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        Next X
                    End Using
                End With
            End If
        End If
#End Region

    End Sub
End Module
