''' <summary>
''' Writes one meal-cost record to the 食事費用情報 table of a Jet database, reading every value from
''' controls on the 利用者登録 and 提供サービス_実績フォロー forms. The first two characters of the service code pick
''' which form table the 整理番号 is checked against and which exchange ID is written: 51 and 54 use
''' 様式第八 with '7183', 52 uses 様式第九 with '7195', and 53 uses 様式第十 with '71A3'. 新規保存 inserts through
''' the typed DataSet and TableAdapter held by 利用者登録, and only when no record exists yet for the
''' month and insured number. 更新保存 rewrites the matching record with a positional UPDATE, and only
''' when such a record already exists. Both methods need the form-table row to be present and build
''' the month key the same way, so the two must be changed together.
''' </summary>
Module 食事費用情報保存
    Public Sub 新規保存()
        ' Jet connection to a fixed .mdb path. It is never opened here; each OleDbDataAdapter.Fill
        ' below opens it if it is closed and closes it again afterwards.
        Dim connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' A code can begin with only one two-character prefix, so at most one of the three prefix
        ' blocks in this method runs for a given code. If the code matches none of 51, 52, 53 or
        ' 54, the method writes nothing.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then



            ' Existence check on the meal table. Any row for the same month and insured number
            ' stops the insert, so this method never adds a second row for a pair that already has
            ' one.
            Dim cmd As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            ' Plus binds tighter than ampersand, so the two characters after the first are added
            ' to 1988 and the last two characters are appended as text. For 'H2704', Mid gives
            ' '27', 27 + 1988 = 2015, and the key is '201504'. If the text is too short, Mid
            ' returns an empty string and CDbl throws. This line is outside any Try, so that
            ' exception reaches the caller.
            cmd.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number is passed as raw text from 利用者登録. OLE DB binds '?' by position,
            ' so these two AddWithValue calls must stay in the order of the SELECT: month first,
            ' then number.
            cmd.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtBase As New DataTable
            cmd.Fill(dtBase)

            ' Val reads leading digits and stops at the first character that is not numeric. '12A'
            ' becomes 12, and an empty box becomes 0, so a blank 整理番号 looks up row 0. The number
            ' is concatenated into the SQL rather than bound as a parameter.
            Dim cmdHantei2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt008Hantei2 As New DataTable
            cmdHantei2.Fill(dt008Hantei2)


            ' The insert runs only when the meal record is missing and the form row exists. Every
            ' other combination falls through with no write and no message.
            If dtBase.Rows.Count = 0 Then
                If dt008Hantei2.Rows.Count > 0 Then



                    With 利用者登録
                        ' The new row comes from the DataSet owned by the 利用者登録 form instance. It
                        ' stays detached until the Add call further down, so an exception in the
                        ' assignments leaves the table untouched.
                        Dim dr食事費用情報 As 介護給付費請求業務_H27FYTrialDataSet.食事費用情報Row = .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.New食事費用情報Row
                        Try
                            ' Fixed exchange ID for the 51/54 branch. The 51/54 UPDATE in 更新保存
                            ' writes the same literal, so changing one means changing the other.
                            dr食事費用情報.交換情報識別番号 = "7183"
                            dr食事費用情報.レコード種別コード = "05"
                            ' Built like the lookup key, but from 利用者登録's own cbo実施年月 instead of
                            ' 提供サービス_実績フォロー's. The two combo boxes must show the same month, or
                            ' the existence check tests a different key from the one saved.
                            dr食事費用情報.サービス提供年月 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            ' IIf yields the box text in both branches, so an empty box is stored
                            ' as an empty string and never as DBNull.
                            dr食事費用情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr食事費用情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr食事費用情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The day total, meal-cost total, standard burden amounts and claim
                            ' amount come from 提供サービス_実績フォロー. The 公費1 to 3 day counts and claim
                            ' amounts come from 利用者登録, so one row mixes values from both forms.
                            dr食事費用情報.食事提供延べ日数 = IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text)
                            dr食事費用情報.公費1対象食事提供延べ日数 = IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text)
                            dr食事費用情報.公費2対象食事提供延べ日数 = IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text)
                            dr食事費用情報.公費3対象食事提供延べ日数 = IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text)
                            dr食事費用情報.食事提供費合計 = IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text)
                            dr食事費用情報.標準負担額_月額 = IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text)
                            dr食事費用情報.食事提供費請求額 = IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text)
                            dr食事費用情報.公費1食事提供費請求額 = IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text)
                            dr食事費用情報.公費2食事提供費請求額 = IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text)
                            dr食事費用情報.公費3食事提供費請求額 = IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text)
                            dr食事費用情報.標準負担額_日額 = IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text)
                            ' Add places the row in the in-memory table. Update then sends every
                            ' pending change in that DataTable to the database, not only this row.
                            .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.Add食事費用情報Row(dr食事費用情報)
                            .食事費用情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.食事費用情報)
                        Catch ex As Exception
                            ' Shows the error with 利用者登録's caption as the title and leaves the
                            ' method. If Update was the call that failed, the row added above
                            ' remains in the in-memory table as a pending insert.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try
                    End With

                End If
            End If


        End If
        ' Prefix 52 checks 様式第九 and writes '7195'. Apart from those two values, this block repeats
        ' the 51/54 insert step for step.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then


            Dim cmd As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            cmd.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            cmd.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtBase As New DataTable
            cmd.Fill(dtBase)

            ' Same Val rule as the 様式第八 check: non-numeric or empty text turns into 0 before it is
            ' put into the SQL.
            Dim cmdHantei2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt009Hantei2 As New DataTable
            cmdHantei2.Fill(dt009Hantei2)

            ' Same guard as the 51/54 branch: no existing meal record, and at least one 様式第九 row
            ' for the 整理番号.
            If dtBase.Rows.Count = 0 Then
                If dt009Hantei2.Rows.Count > 0 Then

                    With 利用者登録
                        Dim dr食事費用情報 As 介護給付費請求業務_H27FYTrialDataSet.食事費用情報Row = .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.New食事費用情報Row
                        Try
                            ' Must match the '7195' literal in the 52 UPDATE of 更新保存.
                            dr食事費用情報.交換情報識別番号 = "7195"
                            dr食事費用情報.レコード種別コード = "05"
                            dr食事費用情報.サービス提供年月 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            dr食事費用情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr食事費用情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr食事費用情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr食事費用情報.食事提供延べ日数 = IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text)
                            dr食事費用情報.公費1対象食事提供延べ日数 = IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text)
                            dr食事費用情報.公費2対象食事提供延べ日数 = IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text)
                            dr食事費用情報.公費3対象食事提供延べ日数 = IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text)
                            dr食事費用情報.食事提供費合計 = IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text)
                            dr食事費用情報.標準負担額_月額 = IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text)
                            dr食事費用情報.食事提供費請求額 = IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text)
                            dr食事費用情報.公費1食事提供費請求額 = IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text)
                            dr食事費用情報.公費2食事提供費請求額 = IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text)
                            dr食事費用情報.公費3食事提供費請求額 = IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text)
                            dr食事費用情報.標準負担額_日額 = IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text)
                            .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.Add食事費用情報Row(dr食事費用情報)
                            .食事費用情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.食事費用情報)
                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            ' Leaving here skips the 53 check, which could not match a code that
                            ' starts with 52 in any case.
                            Exit Sub
                        End Try
                    End With

                End If
            End If
        End If
        ' Prefix 53 checks 様式第十 and writes '71A3'. Otherwise it follows the same steps as the two
        ' blocks above.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then

            Dim cmd As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            cmd.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            cmd.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtBase As New DataTable
            cmd.Fill(dtBase)

            ' Val turns an empty 整理番号 into 0, as in the other branches.
            Dim cmdHantei2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt0010Hantei2 As New DataTable
            cmdHantei2.Fill(dt0010Hantei2)


            If dtBase.Rows.Count = 0 Then
                If dt0010Hantei2.Rows.Count > 0 Then


                    With 利用者登録
                        Dim dr食事費用情報 As 介護給付費請求業務_H27FYTrialDataSet.食事費用情報Row = .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.New食事費用情報Row
                        Try
                            ' Must match the '71A3' literal in the 53 UPDATE of 更新保存.
                            dr食事費用情報.交換情報識別番号 = "71A3"
                            dr食事費用情報.レコード種別コード = "05"
                            dr食事費用情報.サービス提供年月 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            dr食事費用情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr食事費用情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr食事費用情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr食事費用情報.食事提供延べ日数 = IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text)
                            dr食事費用情報.公費1対象食事提供延べ日数 = IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text)
                            dr食事費用情報.公費2対象食事提供延べ日数 = IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text)
                            dr食事費用情報.公費3対象食事提供延べ日数 = IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text)
                            dr食事費用情報.食事提供費合計 = IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text)
                            dr食事費用情報.標準負担額_月額 = IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text)
                            dr食事費用情報.食事提供費請求額 = IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text)
                            dr食事費用情報.公費1食事提供費請求額 = IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text)
                            dr食事費用情報.公費2食事提供費請求額 = IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text)
                            dr食事費用情報.公費3食事提供費請求額 = IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text)
                            dr食事費用情報.標準負担額_日額 = IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text)
                            .介護給付費請求業務_H27FYTrialDataSet.食事費用情報.Add食事費用情報Row(dr食事費用情報)
                            ' As in the other branches, this flushes every pending change in the
                            ' DataSet's meal table.
                            .食事費用情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.食事費用情報)
                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try
                    End With

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counterpart to 新規保存. It runs the same two lookups with the reverse guard and writes straight
    ''' to the database with an UPDATE instead of going through the DataSet.
    ''' </summary>
    Public Sub 更新保存()


        ' Used only by the lookup adapters, which open and close it during Fill. Each UPDATE opens
        ' its own connection.
        Dim connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then



            Dim cmd As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            ' Same derivation as in 新規保存. 'H2704' becomes '201504', and text too short for Mid
            ' makes CDbl throw outside the Try.
            cmd.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            cmd.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtBase As New DataTable
            cmd.Fill(dtBase)

            ' Val sends 0 for an empty or non-numeric 整理番号.
            Dim cmdHantei2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt008Hantei2 As New DataTable
            cmdHantei2.Fill(dt008Hantei2)


            ' The update runs only when both the meal record and the form row exist. A missing
            ' record is left for 新規保存 to create, and this method does not insert one.
            If dtBase.Rows.Count > 0 Then
                If dt008Hantei2.Rows.Count > 0 Then




                    With 利用者登録
                        ''------------------------------------------------------------------

                        Using cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' The Using block closes and disposes this connection even when Open
                            ' or ExecuteNonQuery throws.
                            Dim cmdA As System.Data.OleDb.OleDbCommand = cn.CreateCommand()

                            '-------------------------------( 8 )-------------------------------------
                            Try
                                ' Open sits inside the Try, so a failure to open the database also
                                ' ends in the message box below.
                                cn.Open()
                                ' OLE DB matches "?" placeholders by position only; parameter
                                ' names are ignored. The AddWithValue calls below must follow the
                                ' column order of this SET list exactly, with the WHERE values
                                ' last: 17 placeholders, 17 parameters.
                                cmdA.CommandText =
                                    "UPDATE 食事費用情報 SET 交換情報識別番号 ='7183', レコード種別コード ='05', サービス提供年月 = ?, " _
                                & "事業所番号 =?, " _
                                & "証記載保険者番号 =?, " _
                                & "被保険者番号 =?, " _
                                & "食事提供延べ日数 =?, " _
                                & "公費1対象食事提供延べ日数 =?, " _
                                & "公費2対象食事提供延べ日数 =?, " _
                                & "公費3対象食事提供延べ日数 =?, " _
                                & "食事提供費合計 =?, " _
                                & "標準負担額_月額=?, " _
                                & "食事提供費請求額 =?, " _
                                & "公費1食事提供費請求額 =?, " _
                                & "公費2食事提供費請求額 =?, " _
                                & "公費3食事提供費請求額 =?, " _
                                & "標準負担額_日額 =? " _
                                & "WHERE 被保険者番号 = ? AND サービス提供年月 = ?"
                                ' The SET list also rewrites the key columns with the same month
                                ' and insured number used in the WHERE, so the matched row keeps
                                ' its key. With an empty box, the SET value and the WHERE value
                                ' are both empty strings.
                                cmdA.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmdA.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                cmdA.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@食事提供延べ日数", IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費1対象食事提供延べ日数", IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費2対象食事提供延べ日数", IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費3対象食事提供延べ日数", IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費合計", IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_月額", IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費請求額", IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費1食事提供請求額", IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費2食事提供請求額", IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費3食事提供請求額", IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_日額", IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text))
                                ' This value fills the first WHERE placeholder. It is the raw text with
                                ' no empty-string handling.
                                cmdA.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                                ' Must be derived exactly like the lookup key. If the two
                                ' derivations differ, the UPDATE matches no row.
                                cmdA.Parameters.AddWithValue("@条件サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                ' The affected-row count is discarded. A call that matches no
                                ' rows, or several, ends with no message.
                                cmdA.ExecuteNonQuery()

                                '-------------------------------------------------------------------

                            Catch ex As Exception
                                ' Unlike 新規保存, this message has no title and the method carries on
                                ' to the remaining prefix checks, none of which can match the same
                                ' code.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)


                            End Try


                            '----------------------------------------------------------------------------

                        End Using


                    End With
                End If
            End If
        End If

        ' dt008Hantei2A holds the 食事費用情報 lookup result despite its name, and dt009Hantei2A holds
        ' the 様式第九 rows.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then

            Dim cmd2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            ' Parameter order must follow the SELECT: month first, then insured number.
            cmd2.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            cmd2.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dt008Hantei2A As New DataTable
            cmd2.Fill(dt008Hantei2A)

            Dim cmdHantei2A As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt009Hantei2A As New DataTable
            cmdHantei2A.Fill(dt009Hantei2A)

            ' The same guard as the 51/54 update: the meal record exists and the 様式第九 row exists.
            If dt008Hantei2A.Rows.Count > 0 Then
                If dt009Hantei2A.Rows.Count > 0 Then


                    '更新処理
                    With 利用者登録
                        ' Same parameter-order rule as the 51/54 update: positional "?" in SET
                        ' order, with the WHERE values last.
                        Using cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            ' This block has its own connection scope, separate from the one in
                            ' the 51/54 branch.
                            Dim cmdA As System.Data.OleDb.OleDbCommand = cn.CreateCommand()

                            '-------------------------------( 9 )-------------------------------------
                            Try
                                cn.Open()
                                ' The same SET list as the 51/54 update except for the '7195'
                                ' literal, which must match the 52 branch of 新規保存.
                                cmdA.CommandText =
                                    "UPDATE 食事費用情報 SET 交換情報識別番号 ='7195', レコード種別コード ='05', サービス提供年月 = ?, " _
                                & "事業所番号 =?, " _
                                & "証記載保険者番号 =?, " _
                                & "被保険者番号 =?, " _
                                & "食事提供延べ日数 =?, " _
                                & "公費1対象食事提供延べ日数 =?, " _
                                & "公費2対象食事提供延べ日数 =?, " _
                                & "公費3対象食事提供延べ日数 =?, " _
                                & "食事提供費合計 =?, " _
                                & "標準負担額_月額=?, " _
                                & "食事提供費請求額 =?, " _
                                & "公費1食事提供費請求額 =?, " _
                                & "公費2食事提供費請求額 =?, " _
                                & "公費3食事提供費請求額 =?, " _
                                & "標準負担額_日額 =? " _
                                & "WHERE 被保険者番号 = ? AND サービス提供年月 = ?"
                                cmdA.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmdA.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                cmdA.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@食事提供延べ日数", IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費1対象食事提供延べ日数", IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費2対象食事提供延べ日数", IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費3対象食事提供延べ日数", IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費合計", IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_月額", IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費請求額", IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費1食事提供請求額", IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費2食事提供請求額", IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費3食事提供請求額", IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_日額", IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text))
                                cmdA.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                                ' Closes out the positional list. The WHERE order here is insured
                                ' number then month, the reverse of the SELECT above.
                                cmdA.Parameters.AddWithValue("@条件サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                ' As before, zero matched rows is not reported.
                                cmdA.ExecuteNonQuery()

                                '-------------------------------------------------------------------

                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)


                            End Try


                            '----------------------------------------------------------------------------

                        End Using

                    End With
                End If
            End If

        End If
        ' Prefix 53 checks 様式第十. dt008Hantei2B holds the meal-record lookup, and dt010Hantei2A
        ' holds the 様式第十 rows.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then
            Dim cmd3 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 食事費用情報 WHERE サービス提供年月=? AND 被保険者番号=?", connection)
            cmd3.SelectCommand.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            cmd3.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dt008Hantei2B As New DataTable
            cmd3.Fill(dt008Hantei2B)


            ' Val sends 0 for an empty or non-numeric 整理番号.
            Dim cmd3B As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), connection)
            Dim dt010Hantei2A As New DataTable
            cmd3B.Fill(dt010Hantei2A)

            ' The UPDATE runs only when both lookups return rows.
            If dt008Hantei2B.Rows.Count > 0 Then
                If dt010Hantei2A.Rows.Count > 0 Then


                    '更新処理
                    With 利用者登録
                        ' A separate connection, disposed when the Using block ends.
                        Using cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Dim cmdA As System.Data.OleDb.OleDbCommand = cn.CreateCommand()

                            '-------------------------------( 10 )-------------------------------------
                            Try
                                cn.Open()
                                ' The same SET list and parameter order as the other two updates.
                                ' Only the '71A3' literal differs, and it must match the 53 branch
                                ' of 新規保存.
                                cmdA.CommandText =
                                    "UPDATE 食事費用情報 SET 交換情報識別番号 ='71A3', レコード種別コード ='05', サービス提供年月 = ?, " _
                                & "事業所番号 =?, " _
                                & "証記載保険者番号 =?, " _
                                & "被保険者番号 =?, " _
                                & "食事提供延べ日数 =?, " _
                                & "公費1対象食事提供延べ日数 =?, " _
                                & "公費2対象食事提供延べ日数 =?, " _
                                & "公費3対象食事提供延べ日数 =?, " _
                                & "食事提供費合計 =?, " _
                                & "標準負担額_月額=?, " _
                                & "食事提供費請求額 =?, " _
                                & "公費1食事提供費請求額 =?, " _
                                & "公費2食事提供費請求額 =?, " _
                                & "公費3食事提供費請求額 =?, " _
                                & "標準負担額_日額 =? " _
                                & "WHERE 被保険者番号 = ? AND サービス提供年月 = ?"
                                cmdA.Parameters.AddWithValue("@サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                cmdA.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                cmdA.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                cmdA.Parameters.AddWithValue("@食事提供延べ日数", IIf(提供サービス_実績フォロー.txt食事提供延べ日数.Text = "", "", 提供サービス_実績フォロー.txt食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費1対象食事提供延べ日数", IIf(.txt公費1対象食事提供延べ日数.Text = "", "", .txt公費1対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費2対象食事提供延べ日数", IIf(.txt公費2対象食事提供延べ日数.Text = "", "", .txt公費2対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@公費3対象食事提供延べ日数", IIf(.txt公費3対象食事提供延べ日数.Text = "", "", .txt公費3対象食事提供延べ日数.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費合計", IIf(提供サービス_実績フォロー.txt食事提供費合計.Text = "", "", 提供サービス_実績フォロー.txt食事提供費合計.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_月額", IIf(提供サービス_実績フォロー.txt標準負担額_月額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_月額.Text))
                                cmdA.Parameters.AddWithValue("@食事提供費請求額", IIf(提供サービス_実績フォロー.txt食事提供費請求額.Text = "", "", 提供サービス_実績フォロー.txt食事提供費請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費1食事提供請求額", IIf(.txt公費1食事提供請求額.Text = "", "", .txt公費1食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費2食事提供請求額", IIf(.txt公費2食事提供請求額.Text = "", "", .txt公費2食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@公費3食事提供請求額", IIf(.txt公費3食事提供請求額.Text = "", "", .txt公費3食事提供請求額.Text))
                                cmdA.Parameters.AddWithValue("@標準負担額_日額", IIf(提供サービス_実績フォロー.txt標準負担額_日額.Text = "", "", 提供サービス_実績フォロー.txt標準負担額_日額.Text))
                                cmdA.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                                ' The second WHERE value, built exactly like the lookup key at the
                                ' top of this block.
                                cmdA.Parameters.AddWithValue("@条件サービス提供年月", CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                ' The affected-row count is ignored here too.
                                cmdA.ExecuteNonQuery()

                                '-------------------------------------------------------------------

                            Catch ex As Exception
                                ' The failure is shown without a title, and control reaches the
                                ' end of the method.
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)


                            End Try


                            '----------------------------------------------------------------------------

                        End Using

                    End With
                End If
            End If
        End If
    End Sub
End Module
