' Builds 集計情報 records from one monthly service-record form and saves them to the Jet database. The
' service code on 提供サービス_実績フォロー picks one or more `If` blocks, each tied to one form table such as
' 様式第二, 様式第三 or 様式第六. Each block saves only when 集計情報 has no row yet for that service month and
' insured person, and the form table has a row for the 整理番号. Header fields come from the 利用者登録
' form and amounts come from the form row. Rows are added to that form's typed DataSet and written
' back through its 集計情報TableAdapter. 次の集計行 lets one form row with up to four service-type slots
' produce one 集計情報 row per filled slot.
Partial Module 集計情報保存
    ''' <summary>
    ''' Runs every block whose service-code pattern matches, in order, with no ElseIf. A code
    ''' starting with "A" therefore passes through two blocks, and every other code passes through
    ''' at most one. A failure inside any block's Try shows a message box and leaves the Sub, so
    ''' later blocks are skipped. A failure in the query steps before a Try reaches the caller
    ''' instead.
    ''' </summary>
    Sub 新規保存()
        ' The connection is never opened here. Each OleDbDataAdapter.Fill opens a closed
        ' connection and closes it again afterwards. Only the lookup queries use this connection;
        ' the inserts go through the 利用者登録 form's TableAdapter.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' `Like "1*"` is a prefix match, so any code whose first character is 1 enters this block,
        ' as does any code starting with one of the listed two-character prefixes. These codes
        ' read their amounts from 様式第二, which has up to four service-type slots per row.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "71*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then
            ' Existence check. A 集計情報 row already stored for this month and insured person
            ' suppresses the whole insert below, so calling this Sub again for the same pair adds
            ' nothing. OleDb binds `?` markers by position, so the order of the AddWithValue calls
            ' must match the order of the markers.
            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' Converts the combo text into a six-character year-month key. If characters 2–3 are
            ' "27", late-bound `+` turns "27" + 1988 into 2015, and `&` appends the last two
            ' characters, for example "04", giving "201504". Text whose characters 2–3 are not
            ' numeric throws here, outside any Try.
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number comes from the 利用者登録 form, not from the service-record form. Both
            ' forms must show the same person for the check to match the row that gets inserted.
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' Val reads the leading numeric part of the text, so "12abc" becomes 12 and an empty
            ' box becomes 0. Only a number is concatenated into the SQL. A 整理番号 of 0 that matches
            ' nothing leaves ds2 empty and skips the insert.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            ' Both conditions must hold to save anything: no existing 集計情報 row, and at least one
            ' form row. Otherwise the block ends silently with no message. Only the first form
            ' row, Rows(0), is ever read.
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then


                    ' Inside this With, the leading-dot members (.cbo実施年月, .保険者番号, the DataSet and
                    ' the TableAdapter) all belong to 利用者登録. The dataset side of the save
                    ' therefore depends on that form's state.
                    With 利用者登録
                        ' New集計情報Row creates a detached row that is not yet in the table. It is
                        ' added either by 次の集計行 when a later slot needs a fresh row, or by the
                        ' Add集計情報Row call at the end of the Try.
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            ' These header values are set before any slot handling. 次の集計行 copies
                            ' exactly these six header columns into every extra row it creates, so
                            ' a new header column would also have to be added to its list.
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            ' The stored month is taken from 利用者登録's combo, while the existence
                            ' check above uses 提供サービス_実績フォロー's combo. The same arithmetic applies:
                            ' for example "27" + 1988 & "04" gives "201504".
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            ' Each IIf returns the text unchanged in both branches, so an empty
                            ' box is stored as an empty string, not as DBNull.
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' Slot 1 fills the starting row directly. When slot 1 is empty, the
                            ' starting row keeps an unset サービス種類コード, and the next filled slot
                            ' reuses it instead of creating a new row.
                            If ds2.Rows(0).Item("サービス種類1").ToString <> "" Then
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類1").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数1").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数1").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数1").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数1").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数1").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価1").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額1").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額1").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数11").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額11").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担11").ToString
                            End If
                            ' Slot chaining: when the current row already holds a service type, it
                            ' is pushed into the table and a fresh header-only row replaces it.
                            ' For example, with slots 1 and 3 filled and 2 and 4 empty, slot 3
                            ' pushes slot 1's row and fills a new one. The final Add then stores
                            ' the slot-3 row, giving two 集計情報 rows.
                            If ds2.Rows(0).Item("サービス種類2").ToString <> "" Then
                                ' The string indexer is used instead of the typed property because
                                ' a typed DataSet property throws when the column holds DBNull.
                                ' DBNull.ToString gives "", which marks a row whose service type
                                ' has not been filled yet.
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類2").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数2").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数2").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数2").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数2").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数2").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価2").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額2").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額2").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数12").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額12").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担12").ToString
                            End If
                            ' Same push-then-fill step as slot 2. The amount columns take the slot
                            ' number as a suffix, and the 公費 columns take "1" followed by the slot
                            ' number.
                            If ds2.Rows(0).Item("サービス種類3").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類3").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数3").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数3").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数3").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数3").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数3").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価3").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額3").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額3").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数13").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額13").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担13").ToString
                            End If
                            ' Last slot. After it, rowNew集計情報 holds whichever row was filled most
                            ' recently, or the untouched starting row if all four slots were
                            ' empty.
                            If ds2.Rows(0).Item("サービス種類4").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類4").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数4").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数4").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数4").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数4").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数4").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価4").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額4").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額4").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数14").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額14").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担14").ToString
                            End If

                            ' Adds the last row. Earlier slot rows were already added by 次の集計行. If
                            ' all slots were empty, a row with only the header fields is still
                            ' added and saved.
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            ' Update sends every pending change in the 集計情報 table to the database,
                            ' not just the rows built in this call. Other unsaved rows in that
                            ' DataSet are written too.
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            ' The message box is titled with 利用者登録's caption. Exit Sub stops all
                            ' later blocks. Rows that 次の集計行 already placed in the table stay there
                            ' in the Added state.
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With
                Else
                End If
            End If
        End If
        ' Codes starting with 21 or 24 read 様式第三, which has one flat set of amount columns, so
        ' exactly one 集計情報 row is built per call.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "21*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' Same Val-based concatenation as the 様式第二 lookup. A text 整理番号 that reads as 0 or
            ' matches nothing leaves ds2 empty, and nothing is saved.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            ' Joins 公費給付 to 共通項目 on 整理番号 and filters by the person's name and the raw combo month
            ' text, not by the converted year-month key. The two `?` markers are bound by
            ' position: name first, then month.
            Dim dac As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM " _
                & "公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ?" _
                & " And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            dac.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            dac.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dsc As New DataTable
            dac.Fill(dsc)
            ' Same guard as the first block: save only when 集計情報 has no row for the month and
            ' person, and the form has a row.
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then

                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service type here is the first two characters of the typed code,
                            ' for example "21" from a code beginning "21". The 様式第二 blocks take it
                            ' from the form's slot columns instead.
                            rowNew集計情報.サービス種類コード = Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)
                            ' IIf evaluates both of its arguments before choosing, so the column
                            ' is read twice. A missing column name throws inside the Try and ends
                            ' the Sub with a message. This block sets no サービス実日数.
                            rowNew集計情報.計画単位数 = IIf(IsDBNull(ds2.Rows(0).Item("計画単位数").ToString) = True, "", ds2.Rows(0).Item("計画単位数").ToString)
                            rowNew集計情報.限度額管理対象単位数 = IIf(IsDBNull(ds2.Rows(0).Item("限度額管理対象単位数").ToString) = True, "", ds2.Rows(0).Item("限度額管理対象単位数").ToString)
                            rowNew集計情報.限度額管理対象外単位数 = IIf(IsDBNull(ds2.Rows(0).Item("限度額管理対象外単位数").ToString) = True, "", ds2.Rows(0).Item("限度額管理対象外単位数").ToString)
                            rowNew集計情報.保険単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("給付単位数保険分").ToString) = True, "", ds2.Rows(0).Item("給付単位数保険分").ToString)
                            rowNew集計情報.保険単位数単価 = IIf(IsDBNull(ds2.Rows(0).Item("単位数単価").ToString) = True, "", ds2.Rows(0).Item("単位数単価").ToString)
                            rowNew集計情報.保険請求額 = IIf(IsDBNull(ds2.Rows(0).Item("保険請求額保険分").ToString) = True, "", ds2.Rows(0).Item("保険請求額保険分").ToString)
                            rowNew集計情報.保険利用者負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額保険分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額保険分").ToString)
                            ' The 公費 amounts come from the 公費分 columns of the same form row. The
                            ' separate 公費給付 query above does not feed these fields.
                            rowNew集計情報.公費1単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("給付単位数公費分").ToString) = True, "", ds2.Rows(0).Item("給付単位数公費分").ToString)
                            rowNew集計情報.公費1請求額 = IIf(IsDBNull(ds2.Rows(0).Item("保険請求額公費分").ToString) = True, "", ds2.Rows(0).Item("保険請求額公費分").ToString)
                            rowNew集計情報.公費1本人負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額公費分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額公費分").ToString)
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Codes starting with 22 or 25 read 様式第四. Besides the standard amounts, this block also
        ' fills the 出来高医療費 fields, using the form's 特定治療 columns.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' 様式第四 is looked up by 整理番号 only. The month and person are checked solely through the
            ' 集計情報 existence query.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            Dim dac As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM " _
                & "公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ?" _
                & " And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            dac.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            dac.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dsc As New DataTable
            dac.Fill(dsc)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then

                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service type is again the first two characters of the typed
                            ' code, so "22…" and "25…" codes store "22" and "25".
                            rowNew集計情報.サービス種類コード = Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)
                            ' サービス実日数 here comes from the form's 短期入所実日数 column, not from a
                            ' numbered slot column.
                            rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("短期入所実日数").ToString
                            rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数").ToString
                            rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数").ToString
                            rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数").ToString
                            rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数保険分").ToString
                            rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価").ToString
                            rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額保険分").ToString
                            rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額保険分").ToString
                            rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("給付単位数公費分").ToString
                            rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("保険請求額公費分").ToString
                            rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("利用者負担額公費分").ToString
                            ' The insurance-side 特定治療 totals map one-to-one onto the 保険分出来高医療費
                            ' fields, and are always set when the form row exists.
                            rowNew集計情報.保険分出来高医療費単位数合計 = ds2.Rows(0).Item("保険分特定治療給付単位数").ToString
                            rowNew集計情報.保険分出来高医療費請求額 = ds2.Rows(0).Item("保険分特定治療請求額").ToString
                            rowNew集計情報.保険分出来高医療費利用者負担額 = ds2.Rows(0).Item("保険分特定治療利用者負担額").ToString

                            ' The 公費1 出来高 fields are filled only when 利用者登録 shows a 公費1 recipient
                            ' number. When the box is empty, those columns stay unset, which
                            ' normally means DBNull.
                            If .txt公費1受給者番号.Text <> "" Then
                                rowNew集計情報.公費1分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費1分出来高医療費請求額 = ds2.Rows(0).Item("公費分特定治療請求額").ToString
                                rowNew集計情報.公費1分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            ' The 公費2 fields are gated on the 公費2 recipient box. The unit-total
                            ' and burden columns read the same 公費分 source columns as 公費1, and only
                            ' the claim amount reads a 公費2-specific column.
                            If .txt公費2受給者番号.Text <> "" Then
                                rowNew集計情報.公費2分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費2分出来高医療費請求額 = ds2.Rows(0).Item("公費2分特定治療請求額").ToString
                                rowNew集計情報.公費2分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            ' The 公費3 fields follow the 公費2 pattern: shared 公費分 unit and burden
                            ' columns, and a 公費3-specific claim column.
                            If .txt公費3受給者番号.Text <> "" Then
                                rowNew集計情報.公費3分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費3分出来高医療費請求額 = ds2.Rows(0).Item("公費3分特定治療請求額").ToString
                                rowNew集計情報.公費3分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Codes starting with 23 or 26 read 様式第五. Field mapping matches the 様式第四 block, including
        ' 短期入所実日数 and the 出来高 fields.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "26*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' There is no 公費給付 query in this block. All amounts come from the single 様式第五 row.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then
                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service type is taken from the typed code's first two
                            ' characters, "23" or "26".
                            rowNew集計情報.サービス種類コード = Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)
                            rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("短期入所実日数").ToString
                            rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数").ToString
                            rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数").ToString
                            rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数").ToString
                            rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数保険分").ToString
                            rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価").ToString
                            rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額保険分").ToString
                            rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額保険分").ToString
                            rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("給付単位数公費分").ToString
                            rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("保険請求額公費分").ToString
                            rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("利用者負担額公費分").ToString
                            rowNew集計情報.保険分出来高医療費単位数合計 = ds2.Rows(0).Item("保険分特定治療給付単位数").ToString
                            rowNew集計情報.保険分出来高医療費請求額 = ds2.Rows(0).Item("保険分特定治療請求額").ToString
                            rowNew集計情報.保険分出来高医療費利用者負担額 = ds2.Rows(0).Item("保険分特定治療利用者負担額").ToString

                            If .txt公費1受給者番号.Text <> "" Then
                                rowNew集計情報.公費1分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費1分出来高医療費請求額 = ds2.Rows(0).Item("公費分特定治療請求額").ToString
                                rowNew集計情報.公費1分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            ' For 公費2 and 公費3, this block reads the same 公費分特定治療 columns as 公費1. A
                            ' person with several recipient numbers therefore gets identical
                            ' amounts in each 公費 slot.
                            If .txt公費2受給者番号.Text <> "" Then
                                rowNew集計情報.公費2分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費2分出来高医療費請求額 = ds2.Rows(0).Item("公費分特定治療請求額").ToString
                                rowNew集計情報.公費2分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            If .txt公費3受給者番号.Text <> "" Then
                                rowNew集計情報.公費3分出来高医療費単位数合計 = ds2.Rows(0).Item("公費分特定治療給付単位数").ToString
                                rowNew集計情報.公費3分出来高医療費請求額 = ds2.Rows(0).Item("公費分特定治療請求額").ToString
                                rowNew集計情報.公費3分出来高医療費本人負担額 = ds2.Rows(0).Item("公費分特定治療利用者負担額").ToString
                            End If
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Codes starting with 32, 38, 33, 37, 39 or 35 read 様式第六. A single row is built with
        ' insurance and 公費1 amounts only; no 計画単位数, 限度額 or 実日数 fields are set.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "32*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "38*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "33*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "37*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "39*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "35*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' Looked up by the numeric 整理番号 only, with the same Val behaviour as the other form
            ' lookups.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            ' The parameters are bound but Fill is never called on this adapter, so no query runs
            ' for it in this block.
            Dim dac As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM " _
                & "公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ?" _
                & " And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            dac.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            dac.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then


                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The stored service type is the first two characters of the code, for
                            ' example "32" or "38".
                            rowNew集計情報.サービス種類コード = Left(提供サービス_実績フォロー.txtサービスコード.Text, 2)
                            rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数保険分").ToString
                            ' This form's column names differ from 様式第三 and 様式第四 (単位数単価保険分,
                            ' 請求額保険分, and the 公費1分 suffixes). Copying a mapping from another block
                            ' would read columns that do not exist here and throw.
                            rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価保険分").ToString
                            rowNew集計情報.保険請求額 = ds2.Rows(0).Item("請求額保険分").ToString
                            rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額保険分").ToString
                            rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("給付単位数公費1分").ToString
                            rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("請求額公費1分").ToString
                            rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("利用者負担額公費1分").ToString

                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Codes starting with 51 or 54 read 様式第八. The insert is still guarded by the same month
        ' and person existence check.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "51*" Or
             提供サービス_実績フォロー.txtサービスコード.Text Like "54*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            Dim dac As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM " _
                & "公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ?" _
                & " And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cn)
            dac.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            dac.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then

                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' Unlike most blocks, the service type comes from the form row's
                            ' サービスコード1 column, taking its first two characters, not from the typed
                            ' code. An empty サービスコード1 stores an empty string.
                            rowNew集計情報.サービス種類コード = Left(ds2.Rows(0).Item("サービスコード1").ToString, 2)
                            ' The 様式第八 columns use the 単位数合計 prefix. IIf reads each column twice,
                            ' and a missing column throws inside the Try.
                            rowNew集計情報.保険単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計保険分").ToString) = True, "", ds2.Rows(0).Item("単位数合計保険分").ToString)
                            rowNew集計情報.保険単位数単価 = IIf(IsDBNull(ds2.Rows(0).Item("単位数単価保険分").ToString) = True, "", ds2.Rows(0).Item("単位数単価保険分").ToString)
                            rowNew集計情報.保険請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額保険分").ToString) = True, "", ds2.Rows(0).Item("請求額保険分").ToString)
                            rowNew集計情報.保険利用者負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額保険分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額保険分").ToString)
                            rowNew集計情報.公費1単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計公費1分").ToString) = True, "", ds2.Rows(0).Item("単位数合計公費1分").ToString)
                            rowNew集計情報.公費1請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額公費1分").ToString) = True, "", ds2.Rows(0).Item("請求額公費1分").ToString)
                            rowNew集計情報.公費1本人負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額公費1分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額公費1分").ToString)

                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Only codes starting with 52 reach this block, which reads 様式第九.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then
                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service type is fixed at 52, matching the only prefix that
                            ' enters this block. The integer is converted to the column's type on
                            ' assignment.
                            rowNew集計情報.サービス種類コード = 52
                            ' Same column names as 様式第八 (単位数合計保険分 and the 公費1分 columns), read from
                            ' 様式第九's first row.
                            rowNew集計情報.保険単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計保険分").ToString) = True, "", ds2.Rows(0).Item("単位数合計保険分").ToString)
                            rowNew集計情報.保険単位数単価 = IIf(IsDBNull(ds2.Rows(0).Item("単位数単価保険分").ToString) = True, "", ds2.Rows(0).Item("単位数単価保険分").ToString)
                            rowNew集計情報.保険請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額保険分").ToString) = True, "", ds2.Rows(0).Item("請求額保険分").ToString)
                            rowNew集計情報.保険利用者負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額保険分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額保険分").ToString)
                            rowNew集計情報.公費1単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計公費1分").ToString) = True, "", ds2.Rows(0).Item("単位数合計公費1分").ToString)
                            rowNew集計情報.公費1請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額公費1分").ToString) = True, "", ds2.Rows(0).Item("請求額公費1分").ToString)
                            rowNew集計情報.公費1本人負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額公費1分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額公費1分").ToString)

                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Only codes starting with 53 reach this block, which reads 様式第十. It is otherwise shaped
        ' like the 52 block.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then
                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            rowNew集計情報.交換情報識別番号 = 7131
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' The service type is fixed at 53, the only prefix that enters this
                            ' block.
                            rowNew集計情報.サービス種類コード = 53
                            rowNew集計情報.保険単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計保険分").ToString) = True, "", ds2.Rows(0).Item("単位数合計保険分").ToString)
                            rowNew集計情報.保険単位数単価 = IIf(IsDBNull(ds2.Rows(0).Item("単位数単価保険分").ToString) = True, "", ds2.Rows(0).Item("単位数単価保険分").ToString)
                            rowNew集計情報.保険請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額保険分").ToString) = True, "", ds2.Rows(0).Item("請求額保険分").ToString)
                            rowNew集計情報.保険利用者負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額保険分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額保険分").ToString)
                            rowNew集計情報.公費1単位数合計 = IIf(IsDBNull(ds2.Rows(0).Item("単位数合計公費1分").ToString) = True, "", ds2.Rows(0).Item("単位数合計公費1分").ToString)
                            rowNew集計情報.公費1請求額 = IIf(IsDBNull(ds2.Rows(0).Item("請求額公費1分").ToString) = True, "", ds2.Rows(0).Item("請求額公費1分").ToString)
                            rowNew集計情報.公費1本人負担額 = IIf(IsDBNull(ds2.Rows(0).Item("利用者負担額公費1分").ToString) = True, "", ds2.Rows(0).Item("利用者負担額公費1分").ToString)

                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Codes starting with A followed by 1–9 or A–E read 様式第二の三 here. The same codes then enter
        ' the 様式第六の七 block below, because the blocks are separate Ifs.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "A1*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A2*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A3*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A4*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A5*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A6*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A7*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A8*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A9*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AA*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AB*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AC*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AD*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AE*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' 様式第二の三 has the same four-slot column layout as 様式第二, so the slot chaining through
            ' 次の集計行 works the same way here.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二の三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then


                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            ' This block stores a different 交換情報識別番号 from the 様式第二 block. 次の集計行
                            ' copies it to every extra slot row.
                            rowNew集計情報.交換情報識別番号 = "71R1"
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' Slot 1 fills the starting row. A blank slot 1 leaves the row free
                            ' for the next filled slot.
                            If ds2.Rows(0).Item("サービス種類1").ToString <> "" Then
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類1").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数1").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数1").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数1").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数1").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数1").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価1").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額1").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額1").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数11").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額11").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担11").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類2").ToString <> "" Then
                                ' The row is pushed only when it already holds a service type.
                                ' With slots 2 and 4 filled and slot 1 empty, slot 2 uses the
                                ' starting row and slot 4 pushes it, giving two rows.
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類2").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数2").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数2").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数2").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数2").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数2").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価2").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額2").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額2").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数12").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額12").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担12").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類3").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類3").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数3").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数3").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数3").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数3").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数3").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価3").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額3").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額3").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数13").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額13").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担13").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類4").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類4").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数4").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数4").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数4").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数4").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数4").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価4").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額4").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額4").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数14").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額14").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担14").ToString
                            End If
                            ' Add and Update save this block's final row along with any slot rows
                            ' pushed earlier. The Update must finish before the next block's
                            ' existence query for that row to be visible there.
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            ' Exit Sub here also skips the 様式第六の七 block that follows for the same
                            ' A code.
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If
        ' Second block for the same A-prefixed codes, reading 様式第六の七 instead. It repeats the full
        ' existence check, so whether it inserts depends on what 集計情報 holds after the previous
        ' block's Update.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "A1*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A2*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A3*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A4*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A5*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A6*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A7*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A8*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A9*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AA*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AB*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AC*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AD*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AE*" Then

            Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 集計情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            da.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            da.Fill(ds)
            ' 様式第六の七 is expected to share the four-slot column names used by 様式第二. A missing slot
            ' column throws inside the Try and ends the Sub with a message.
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第六の七 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            ' The check queries the database again through cn, not the in-memory DataSet. Rows
            ' just saved by the block above count as existing if they are in the same database.
            If ds.Rows.Count = 0 Then
                If ds2.Rows.Count > 0 Then

                    With 利用者登録
                        Dim rowNew集計情報 = .介護給付費請求業務_H27FYTrialDataSet.集計情報.New集計情報Row()

                        Try
                            ' This block stores its own 交換情報識別番号 value, which 次の集計行 copies to each
                            ' extra slot row.
                            rowNew集計情報.交換情報識別番号 = 7173
                            rowNew集計情報.レコード種別コード = "10"
                            rowNew集計情報.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                            rowNew集計情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            rowNew集計情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            rowNew集計情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            If ds2.Rows(0).Item("サービス種類1").ToString <> "" Then
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類1").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数1").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数1").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数1").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数1").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数1").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価1").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額1").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額1").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数11").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額11").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担11").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類2").ToString <> "" Then
                                ' Same push-then-fill chaining as the other four-slot blocks. Each
                                ' filled slot after the first filled one adds one more 集計情報 row.
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類2").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数2").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数2").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数2").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数2").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数2").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価2").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額2").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額2").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数12").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額12").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担12").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類3").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類3").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数3").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数3").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数3").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数3").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数3").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価3").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額3").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額3").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数13").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額13").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担13").ToString
                            End If
                            If ds2.Rows(0).Item("サービス種類4").ToString <> "" Then
                                If rowNew集計情報("サービス種類コード").ToString <> "" Then rowNew集計情報 = 次の集計行(rowNew集計情報)
                                rowNew集計情報.サービス種類コード = ds2.Rows(0).Item("サービス種類4").ToString
                                rowNew集計情報.サービス実日数 = ds2.Rows(0).Item("サービス実日数4").ToString
                                rowNew集計情報.計画単位数 = ds2.Rows(0).Item("計画単位数4").ToString
                                rowNew集計情報.限度額管理対象単位数 = ds2.Rows(0).Item("限度額管理対象単位数4").ToString
                                rowNew集計情報.限度額管理対象外単位数 = ds2.Rows(0).Item("限度額管理対象外単位数4").ToString
                                rowNew集計情報.保険単位数合計 = ds2.Rows(0).Item("給付単位数4").ToString
                                rowNew集計情報.保険単位数単価 = ds2.Rows(0).Item("単位数単価4").ToString
                                rowNew集計情報.保険請求額 = ds2.Rows(0).Item("保険請求額4").ToString
                                rowNew集計情報.保険利用者負担額 = ds2.Rows(0).Item("利用者負担額4").ToString
                                rowNew集計情報.公費1単位数合計 = ds2.Rows(0).Item("公費分単位数14").ToString
                                rowNew集計情報.公費1請求額 = ds2.Rows(0).Item("公費請求額14").ToString
                                rowNew集計情報.公費1本人負担額 = ds2.Rows(0).Item("公費分本人負担14").ToString
                            End If
                            ' The final row is added here, and Update writes it and every earlier
                            ' pending row in the table.
                            .介護給付費請求業務_H27FYTrialDataSet.集計情報.Add集計情報Row(rowNew集計情報)
                            .集計情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.集計情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal, .Text)
                            Exit Sub
                        End Try
                    End With

                Else
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Generic over the row type, so it returns the caller's typed 集計情報 row without a cast. It
    ''' pushes the finished row into its own table and returns a fresh row that shares the header
    ''' fields. Callers must use the returned row, because the one passed in is now attached to the
    ''' table.
    ''' </summary>
    Private Function 次の集計行(Of T As DataRow)(ByVal row As T) As T
        ' A row built with NewRow already knows its table while still detached, so the same table
        ' is used for both the add and the new row.
        Dim tbl As DataTable = row.Table
        ' Adding the row here is what keeps earlier slots. Once added, the row is saved by the
        ' caller's later Update. Adding the same row twice throws, so the caller must replace its
        ' reference with the return value.
        tbl.Rows.Add(row)
        ' NewRow on a typed table returns that table's typed row class, so the CType to T succeeds
        ' when T is the table's row type.
        Dim r As T = CType(tbl.NewRow(), T)
        ' Only these six header columns are copied. Every other column in the fresh row, including
        ' サービス種類コード, stays unset, which lets the caller's "" check recognise an unfilled row.
        For Each c As String In {"交換情報識別番号", "レコード種別コード", "サービス提供年月", "事業所番号", "証記載保険者番号", "被保険者番号"}
            r(c) = row(c)
        Next
        ' The returned row is detached. It reaches the table only when the caller passes it to
        ' Add集計情報Row or to another 次の集計行 call.
        Return r
    End Function
End Module
