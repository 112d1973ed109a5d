' Saves reduction-amount records for one insured person and one service month into the 社会福祉法人軽減額情報
' table of a local Jet database. Both procedures read the service code, service month, 整理番号 and
' insured number from the 提供サービス_実績フォロー and 利用者登録 forms. They choose a source form table by
' service-code prefix (様式第二, 様式第三 or 様式第八) and copy the rate and amounts from its first matching
' row. 新規保存 adds a row through the typed dataset and table adapter on 利用者登録 when no row exists yet
' for that month and number. 更新保存 rewrites existing rows with positional UPDATE statements. The
' three prefix groups never overlap, so one call acts on at most one group.
Imports System.Data.OleDb
Module 社会福祉法人軽減額情報保存

    ''' <summary>
    ''' Inserts one reduction row only when the target table has no row for the month and insured
    ''' number and the source form table has a row for the 整理番号. Otherwise it writes nothing. On a
    ''' database error it shows the message under 利用者登録's caption and returns at once.
    ''' </summary>
    Public Sub 新規保存()
        ' This connection is never opened explicitly here. Each Fill below opens it and closes it
        ' again, because it is closed when Fill is called.
        Dim db As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        Dim oledb As New OleDbConnection(db)
        Dim str軽減額情報 As String

        Dim oleDad社会福祉法人軽減額情報 As OleDbDataAdapter
        Dim DT社会福祉法人軽減額情報 As DataTable
        ' Typed row from 利用者登録's dataset. It is created, filled and added inside whichever prefix
        ' section matches.
        Dim DR社会福祉法人軽減額情報 As 介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報Row

        Dim oleDad様式第二 As OleDbDataAdapter
        Dim DT様式第二 As DataTable

        'サービスコード1がのサービスの場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" _
            Or 提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" _
            Or 提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then
            ' Like with a trailing * is a prefix test, so "1*" accepts every code starting with 1
            ' and "6*" every code starting with 6, e.g. "1511" or "6101". None of these prefixes
            ' starts with 2 or 5, so this section and the two below are mutually exclusive.
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            ' The month key is built from the combo text. Characters 2–3 are a two-digit year that
            ' VB adds to 1988 as a number, and the last two characters are then appended as text.
            ' For a text whose 2nd–3rd characters are "27" and whose last two are "04", this gives
            ' 2015 & "04" = "201504".
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The ? markers are bound by position: month first, then insured number, matching
            ' their order in the WHERE clause.
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            ' Val keeps only the leading number of the 整理番号 text. So "12" and "12abc" both select
            ' 整理番号 12, an empty box selects 0, and only the resulting number is placed into the
            ' SQL text.
            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count = 0 Then
                ' An existing row for this month and insured number means no insert happens;
                ' rewriting such rows is done by 更新保存. A missing source row also means no insert.
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        ' New…Row only creates a detached row with the table's schema. It joins
                        ' the table at the Add call below.
                        DR社会福祉法人軽減額情報 = .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.New社会福祉法人軽減額情報Row
                        Try
                            ' Both constants are stored in their string forms, "7131" and "12".
                            DR社会福祉法人軽減額情報.交換情報識別番号 = CStr(7131)
                            DR社会福祉法人軽減額情報.レコード種別コード = CStr(12)
                            ' The stored month is read from 利用者登録's combo, while the duplicate
                            ' check above used the combo on 提供サービス_実績フォロー. Both must show the same
                            ' month for the check and the new row to refer to the same period.
                            DR社会福祉法人軽減額情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            DR社会福祉法人軽減額情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            DR社会福祉法人軽減額情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            DR社会福祉法人軽減額情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' Only the first source row is read, even if several rows share the
                            ' 整理番号. ToString turns a DBNull rate into an empty string.
                            DR社会福祉法人軽減額情報.軽減率 = DT様式第二(0)("軽減率").ToString

                            ' Each service block fills the same type code and four amount fields.
                            ' When several amount columns are non-null, a later block overwrites
                            ' an earlier one, so the row keeps the values of the last one in the
                            ' order 11, 15, 71, 72, 73. When all are null, these fields stay
                            ' unset.
                            If Not IsDBNull(DT様式第二(0)("軽減額11")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(11)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額11").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額11").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額11").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考11").ToString
                            End If
                            If Not IsDBNull(DT様式第二(0)("軽減額15")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(15)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額15").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額15").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額15").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考15").ToString
                            End If
                            If Not IsDBNull(DT様式第二(0)("軽減額71")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(71)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額71").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額71").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額71").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考71").ToString
                            End If
                            If Not IsDBNull(DT様式第二(0)("軽減額72")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(72)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額72").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額72").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額72").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考72").ToString
                            End If
                            If Not IsDBNull(DT様式第二(0)("軽減額73")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(73)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額73").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額73").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額73").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考73").ToString
                            End If
                            ' Add attaches the row to the DataTable. Update then sends every
                            ' pending change in that table to the database, not only this row, so
                            ' any earlier uncommitted edits in it are written as well.
                            .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.Add社会福祉法人軽減額情報Row(DR社会福祉法人軽減額情報)
                            .社会福祉法人軽減額情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報)
                        Catch ex As Exception
                            ' Exit Sub ends the whole procedure. No other section could have
                            ' applied anyway, because the prefix groups are disjoint.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                    ' With no source row, control goes straight to Skip1, which ends this section.
                    GoTo Skip1
                End If
            End If
Skip1:
        End If

        'サービスコード1が21または24の場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then
            ' Same month and insured-number lookup as the first section, bound in the same
            ' positional order.
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            ' Codes starting with 21 or 24 read their amounts from 様式第三. The result still goes
            ' into DT様式第二, so the code below reads it under that name.
            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '公費給付の軽減率参照
            Dim str公費給付 As String = "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;"
            Dim oleDad公費給付 As New OleDb.OleDbDataAdapter(str公費給付, oledb)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DT公費給付 As New DataTable
            oleDad公費給付.Fill(DT公費給付)

            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count = 0 Then
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        DR社会福祉法人軽減額情報 = .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.New社会福祉法人軽減額情報Row
                        Try
                            DR社会福祉法人軽減額情報.交換情報識別番号 = CStr(7131)
                            DR社会福祉法人軽減額情報.レコード種別コード = CStr(12)
                            DR社会福祉法人軽減額情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            DR社会福祉法人軽減額情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            DR社会福祉法人軽減額情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            DR社会福祉法人軽減額情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The type code written below is the constant 21 for both 21 and 24
                            ' codes.
                            DR社会福祉法人軽減額情報.軽減率 = DT様式第二(0)("軽減率").ToString

                            If Not IsDBNull(DT様式第二(0)("軽減額21").ToString) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = CStr(21)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額21").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額21").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額21").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考21").ToString
                            End If
                            ' As above, Update writes every pending change in the dataset's table.
                            .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.Add社会福祉法人軽減額情報Row(DR社会福祉法人軽減額情報)
                            .社会福祉法人軽減額情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                    ' Jumps past this section's End If to Skip2, where the 51/54 test follows.
                    ' That test cannot match a code starting with 21 or 24.
                    GoTo Skip2
                End If
            End If
        End If
Skip2:

        'サービスコード1が51または54の場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            ' Codes starting with 51 or 54 take their rate and amounts from 様式第八.
            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '公費給付の軽減率参照
            Dim str公費給付 As String = "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;"
            Dim oleDad公費給付 As New OleDb.OleDbDataAdapter(str公費給付, oledb)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DT公費給付 As New DataTable
            oleDad公費給付.Fill(DT公費給付)


            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count = 0 Then
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        DR社会福祉法人軽減額情報 = .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.New社会福祉法人軽減額情報Row
                        Try
                            DR社会福祉法人軽減額情報.交換情報識別番号 = CStr(7131)
                            DR社会福祉法人軽減額情報.レコード種別コード = CStr(12)
                            DR社会福祉法人軽減額情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            DR社会福祉法人軽減額情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            DR社会福祉法人軽減額情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            DR社会福祉法人軽減額情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            DR社会福祉法人軽減額情報.軽減率 = DT様式第二(0)("軽減率").ToString

                            If Not IsDBNull(DT様式第二(0)("軽減額51").ToString) Then
                                ' Here the type code is not a constant but the first two
                                ' characters of the source row's サービスコード1. For example, "511111"
                                ' gives "51".
                                DR社会福祉法人軽減額情報.サービス種類コード = Microsoft.VisualBasic.Left(DT様式第二(0)("サービスコード1").ToString, 2)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額51").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額51").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額51").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考51").ToString
                            End If
                            ' When 54 amounts are present they replace the 51 values set just
                            ' above. The type code is computed the same way, so it does not
                            ' change.
                            If Not IsDBNull(DT様式第二(0)("軽減額54")) Then
                                DR社会福祉法人軽減額情報.サービス種類コード = Microsoft.VisualBasic.Left(DT様式第二(0)("サービスコード1").ToString, 2)
                                DR社会福祉法人軽減額情報.受領すべき利用者負担の総額 = DT様式第二(0)("受領すべき利用者負担の総額54").ToString
                                DR社会福祉法人軽減額情報.軽減額 = DT様式第二(0)("軽減額54").ToString
                                DR社会福祉法人軽減額情報.軽減後利用者負担額 = DT様式第二(0)("軽減後利用者負担額54").ToString
                                DR社会福祉法人軽減額情報.備考 = DT様式第二(0)("備考54").ToString
                            End If
                            ' The row is added and written only after all the optional blocks have
                            ' run. An exception in any assignment therefore leaves the table
                            ' without the row.
                            .介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報.Add社会福祉法人軽減額情報Row(DR社会福祉法人軽減額情報)
                            .社会福祉法人軽減額情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                            Exit Sub
                        End Try
                    End With
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Counterpart to 新規保存: it rewrites stored rows when at least one already exists for the month
    ''' and insured number and the source form table has a row. It runs direct UPDATE statements on
    ''' its own connection rather than the table adapter, so the dataset on 利用者登録 is left unchanged.
    ''' A failure shows "更新が失敗しました" with the error text and ends only the current section.
    ''' </summary>
    Public Sub 更新保存()

        ' Used only by the SELECT adapters below, which open and close it during Fill.
        Dim db As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        Dim oledb As New OleDbConnection(db)
        Dim str軽減額情報 As String

        Dim oleDad社会福祉法人軽減額情報 As OleDbDataAdapter
        Dim DT社会福祉法人軽減額情報 As DataTable

        Dim oleDad様式第二 As OleDbDataAdapter
        Dim DT様式第二 As DataTable

        'サービスコード1がのサービスの場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" _
            Or 提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" _
            Or 提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then
            ' Same prefix groups and the same lookup as in 新規保存.
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count Then
                ' Above, Rows.Count itself is the condition: any nonzero count converts to True.
                ' So this section runs only when at least one row already exists, the reverse of
                ' 新規保存's test.
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        ' A second connection is opened because ExecuteNonQuery needs an open
                        ' connection, unlike Fill. Using closes and disposes it on every exit,
                        ' including after the Catch.
                        Using oleCon2 As New OleDbConnection(db)
                            Try
                                ' One command object is reused for every statement in this
                                ' section. Its text and parameters are replaced before each
                                ' execute.
                                Dim oleCom2 As OleDbCommand = oleCon2.CreateCommand
                                oleCon2.Open()
                                ' The WHERE clause matches the service month and 被保険者番号, so these
                                ' statements change only this month's row of that insured number.
                                oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & CStr(7131) & "', " & _
                                "レコード種別コード ='" & CStr(12) & "', " & _
                                "サービス提供年月 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "軽減率 = ? " & _
                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                ' OleDb binds "?" markers by position, not by name. The values
                                ' must be added in the same order as the markers in the SQL: five
                                ' SET values, then the two WHERE values.
                                oleCom2.Parameters.Clear()
                                oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                ' Same month conversion as in the lookup, e.g. "27" and "04" give
                                ' "201504". This SET value equals the WHERE month below, so the
                                ' key columns keep their values.
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                oleCom2.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", IIf(IsDBNull(DT様式第二(0)("軽減率").ToString), "", DT様式第二(0)("軽減率").ToString))
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                ' The WHERE value is the raw text box value, so rows match on
                                ' exactly the insured number typed on 利用者登録.
                                oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)

                                ' The header statement runs first. The per-service statements
                                ' below set only the type and amount columns and use the same
                                ' WHERE.
                                oleCom2.ExecuteNonQuery()

                                ' Each non-null amount column triggers its own UPDATE with a
                                ' constant type code. The amounts are bound as strings produced by
                                ' ToString.
                                If Not IsDBNull(DT様式第二(0)("軽減額11")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(11) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    ' Clear is needed because the command still holds the seven
                                    ' parameters of the previous statement. Leftover values would
                                    ' shift the positional binding.
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額11").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額11").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額11").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考11").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If
                                If Not IsDBNull(DT様式第二(0)("軽減額15")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(15) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額15").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額15").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額15").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考15").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If
                                ' Same pattern for type 71. If the 11 or 15 block ran before it,
                                ' this one replaces their values in the same rows.
                                If Not IsDBNull(DT様式第二(0)("軽減額71")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(71) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額71").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額71").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額71").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考71").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If
                                If Not IsDBNull(DT様式第二(0)("軽減額72")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(72) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額72").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額72").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額72").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考72").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If
                                ' This is the last block in the sequence, so when the 73 amounts
                                ' exist their values are the ones left in the rows.
                                If Not IsDBNull(DT様式第二(0)("軽減額73")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(73) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額73").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額73").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額73").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考73").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If

                            Catch ex As System.Exception
                                ' The message is shown and the procedure goes on. Statements that
                                ' already executed are not undone, since no transaction wraps
                                ' them.
                                MsgBox("更新が失敗しました" + ControlChars.NewLine + ControlChars.NewLine + ex.Message)
                            End Try
                        End Using
                    End With
                Else
                    ' Control continues at Skip1, where the 21/24 test follows. It cannot match a
                    ' code that passed this section's prefix test.
                    GoTo Skip1
                End If
            End If
        End If
Skip1:

        'サービスコード1が21または24の場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            ' 様式第三 is the source for 21/24 codes, as in 新規保存.
            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '公費給付の軽減率参照
            Dim str公費給付 As String = "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;"
            Dim oleDad公費給付 As New OleDb.OleDbDataAdapter(str公費給付, oledb)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DT公費給付 As New DataTable
            oleDad公費給付.Fill(DT公費給付)


            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count Then
                ' Again a nonzero row count means at least one existing row for the month and
                ' insured number.
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        Using oleCon2 As New OleDbConnection(db)
                            Try
                                Dim oleCom2 As OleDbCommand = oleCon2.CreateCommand
                                oleCon2.Open()
                                ' Same header UPDATE as in the first section. Here the rate is
                                ' bound straight from ToString, which yields an empty string for
                                ' DBNull.
                                oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & CStr(7131) & "', " & _
                                "レコード種別コード ='" & CStr(12) & "', " & _
                                "サービス提供年月 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "軽減率 = ? " & _
                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                oleCom2.Parameters.Clear()
                                oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                oleCom2.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減率").ToString)
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                oleCom2.ExecuteNonQuery()

                                ' The type code written is the constant 21 for both 21 and 24
                                ' codes.
                                If Not IsDBNull(DT様式第二(0)("軽減額21").ToString) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード ='" & CStr(21) & "', " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額21").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額21").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額21").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考21").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If

                            Catch ex As System.Exception
                                ' Same handling as above: the error is reported, and statements
                                ' already run stay applied.
                                MsgBox("更新が失敗しました" + ControlChars.NewLine + ControlChars.NewLine + ex.Message)
                            End Try
                        End Using
                    End With
                Else
                    ' Skip2 comes right after this section, so this only leaves the section early.
                    GoTo Skip2
                End If
            End If
        End If
Skip2:


        'サービスコード1が51または54の場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then
            str軽減額情報 = "SELECT * FROM 社会福祉法人軽減額情報 WHERE サービス提供年月=? AND 被保険者番号=?"
            oleDad社会福祉法人軽減額情報 = New OleDb.OleDbDataAdapter(str軽減額情報, oledb)
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            oleDad社会福祉法人軽減額情報.SelectCommand.Parameters.AddWithValue("?", 利用者登録.txt被保険者番号.Text)
            DT社会福祉法人軽減額情報 = New DataTable
            oleDad社会福祉法人軽減額情報.Fill(DT社会福祉法人軽減額情報)

            ' 様式第八 supplies the rate and amounts for 51/54 codes, as in 新規保存.
            oleDad様式第二 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), oledb)
            DT様式第二 = New DataTable
            oleDad様式第二.Fill(DT様式第二)

            '公費給付の軽減率参照
            Dim str公費給付 As String = "SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;"
            Dim oleDad公費給付 As New OleDb.OleDbDataAdapter(str公費給付, oledb)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            oleDad公費給付.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim DT公費給付 As New DataTable
            oleDad公費給付.Fill(DT公費給付)

            '軽減額情報有無の確認
            If DT社会福祉法人軽減額情報.Rows.Count Then
                If DT様式第二.Rows.Count > 0 Then
                    With 利用者登録
                        Using oleCon2 As New OleDbConnection(db)
                            Try
                                Dim oleCom2 As OleDbCommand = oleCon2.CreateCommand
                                oleCon2.Open()
                                ' Header UPDATE with the same seven positional values as the other
                                ' sections.
                                oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                "交換情報識別番号 ='" & CStr(7131) & "', " & _
                                "レコード種別コード ='" & CStr(12) & "', " & _
                                "サービス提供年月 = ?, " & _
                                "事業所番号 = ?, " & _
                                "証記載保険者番号 = ?, " & _
                                "軽減率 = ? " & _
                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                oleCom2.Parameters.Clear()
                                oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                oleCom2.Parameters.AddWithValue("?", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                                oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減率").ToString)
                                oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                oleCom2.ExecuteNonQuery()


                                If Not IsDBNull(DT様式第二(0)("軽減額51").ToString) Then
                                    ' Unlike the other sections, the type code is a ? marker,
                                    ' filled from the source row rather than written into the SQL
                                    ' text.
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード = ?, " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    ' Eight parameters in marker order: insured number, service
                                    ' type, three amounts, remark, and the WHERE month and number.
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    ' Left takes the first two characters of サービスコード1, e.g.
                                    ' "511111" gives "51". A shorter code is stored unchanged, and
                                    ' a DBNull code becomes an empty string.
                                    oleCom2.Parameters.AddWithValue("?", CStr(Microsoft.VisualBasic.Left(DT様式第二(0)("サービスコード1").ToString, 2)))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額51").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額51").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額51").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考51").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If
                                ' Runs only when the form holds 54 amounts, after the 51 statement
                                ' on the same rows.
                                If Not IsDBNull(DT様式第二(0)("軽減額54")) Then
                                    oleCom2.CommandText = "UPDATE 社会福祉法人軽減額情報 SET 被保険者番号 = ?, " & _
                                    "サービス種類コード = ?, " & _
                                    "受領すべき利用者負担の総額 = ?, " & _
                                    "軽減額 = ?, " & _
                                    "軽減後利用者負担額 = ?, " & _
                                    "備考 = ? " & _
                                    "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                                    oleCom2.Parameters.Clear()
                                    oleCom2.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                                    ' The type code is derived the same way as in the 51
                                    ' statement, so running both leaves it unchanged.
                                    oleCom2.Parameters.AddWithValue("?", CStr(Microsoft.VisualBasic.Left(DT様式第二(0)("サービスコード1").ToString, 2)))
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("受領すべき利用者負担の総額54").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減額54").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("軽減後利用者負担額54").ToString)
                                    oleCom2.Parameters.AddWithValue("?", DT様式第二(0)("備考54").ToString)
                                    oleCom2.Parameters.AddWithValue("?", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2))
                                    oleCom2.Parameters.AddWithValue("?", .txt被保険者番号.Text)
                                    oleCom2.ExecuteNonQuery()
                                End If

                            Catch ex As System.Exception
                                ' The Catch of the final section. After the message the procedure
                                ' ends, and Using closes the connection.
                                MsgBox("更新が失敗しました" + ControlChars.NewLine + ControlChars.NewLine + ex.Message)
                            End Try
                        End Using
                    End With
                End If
            End If
        End If
    End Sub

End Module
