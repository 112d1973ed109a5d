' Creates 特定診療費･特別療養費情報 records for one insured person and one service month, after checking that
' none exist yet. The service code on 提供サービス_実績フォロー picks one of four independent blocks, which
' then reads a form table (様式第四, 第五, 第九 or 第十) by 整理番号. Prefixes 22/25 and 52 write header-only
' rows. Prefixes 23/26 and 53 also copy detail columns from each form row. Reads use a local OLE
' DB connection, while the new rows go through the typed dataset and TableAdapter owned by 利用者登録,
' so that form must be loaded before this method is called.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Imports VB = Microsoft.VisualBasic

Partial Module 特定診療_特別療養費情報保存

    ''' <summary>
    ''' No value is returned and no parameters are taken; every input comes from controls on
    ''' 提供サービス_実績フォロー and 利用者登録. The four prefix tests cannot match the same code, so at most one
    ''' block runs per call.
    ''' </summary>
    Public Sub 新規保存()

        ' The variable holds an OleDbConnection object, not a string. Each adapter below opens and
        ' closes it around Fill, so it needs no explicit Open or Close.
        Dim 接続文字列 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")

        '新規の場合
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then
            ' OLE DB parameters are bound by position, not by name, so the two AddWithValue calls
            ' must stay in the same order as the two ? markers in the SQL.
            Dim 接続 As New OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", 接続文字列)
            接続.SelectCommand.Parameters.AddWithValue("@サービス提供年月日", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            接続.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            ' ds holds any records already saved for this month and insured number. It is only
            ' used for its row count, as a guard against inserting a second set.
            Dim ds As New DataTable
            接続.Fill(ds)

            ' Val turns 整理番号 into a number before it is concatenated into the SQL. Empty or
            ' non-numeric text becomes 0, and the query then matches rows with 整理番号 = 0.
            Dim 接続2 As New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), 接続文字列)
            Dim ds2 As New DataTable
            接続2.Fill(ds2)

            ' Nothing is written when records already exist for this month and person, so calling
            ' the method again does not create duplicates. When ds2 is empty, neither branch below
            ' runs and nothing is saved.
            If ds.Rows.Count = 0 Then
                With 利用者登録
                    ' The single-row and multi-row cases are handled separately. Each builds its
                    ' records from the header fields of 利用者登録.
                    If ds2.Rows.Count = 1 Then

                        ' New_…Row only creates a detached row with the table's schema. It is not
                        ' part of the table until Add_…Row is called.
                        Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row
                        Try

                            ' 交換情報識別番号, レコード種別コード and 特定診療費情報レコード順次番号 are fixed literals,
                            ' identical in every block of this method.
                            dr.交換情報識別番号 = 7131
                            dr.レコード種別コード = "04"
                            dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                            ' Each text field is copied from the 利用者登録 control as-is; an empty box
                            ' gives an empty string.
                            dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr.特定診療費情報レコード順次番号 = "99"
                            ' The row is added first and then Update writes every pending change
                            ' in the table to the database. The order matters, because Update only
                            ' sends rows that are already in the table.
                            .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                            .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                        Catch ex As Exception
                            ' On any failure, the message is shown with 利用者登録's caption and the
                            ' whole method returns. Rows already saved by earlier Update calls
                            ' stay in the database.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End If

                    If ds2.Rows.Count > 1 Then

                        ' The loop starts at 1, so for 3 form rows it runs with i = 1 and 2 and
                        ' adds two rows. i is not read inside the loop, so every row gets the same
                        ' header values.
                        For i = 1 To ds2.Rows.Count - 1

                            Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row

                            Try

                                dr.交換情報識別番号 = 7131
                                dr.レコード種別コード = "04"
                                dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                                dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                dr.特定診療費情報レコード順次番号 = "99"
                                .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                                ' Update runs once per iteration, so each row is saved before the
                                ' next one is built. A failure partway leaves the earlier rows
                                ' saved.
                                .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                            Catch ex As Exception
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try

                        Next

                    End If

                End With

            End If

        End If

        ' Prefixes 23 and 26 follow the same check-then-insert flow as above, but read 様式第五 and
        ' also copy its detail columns into each new row.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "26*" Then
            Dim 接続 As New OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", 接続文字列)
            接続.SelectCommand.Parameters.AddWithValue("@サービス提供年月日", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            接続.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            接続.Fill(ds)

            ' ds2 supplies the detail values. 整理番号 goes through Val as in the first block.
            Dim 接続2 As New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), 接続文字列)
            Dim ds2 As New DataTable
            接続2.Fill(ds2)

            If ds.Rows.Count = 0 Then
                With 利用者登録
                    If ds2.Rows.Count = 1 Then

                        Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row
                        Try

                            dr.交換情報識別番号 = 7131
                            dr.レコード種別コード = "04"
                            dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                            dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr.特定診療費情報レコード順次番号 = "99"
                            ' Only the first form row is copied here, because this branch runs
                            ' only when exactly one row came back.
                            dr.傷病名 = IIf(ds2(0).Item("傷病名").ToString = "", "", ds2(0).Item("傷病名").ToString)
                            dr.識別番号 = IIf(ds2(0).Item("識別番号1").ToString = "", "", ds2(0).Item("識別番号1").ToString)
                            ' Val returns 0 for empty or non-numeric text, so such values are
                            ' stored as 0. Otherwise this branch passes the original text, and the
                            ' typed row property converts it.
                            dr.単位数 = IIf(Val(ds2(0).Item("単位数1").ToString) = 0, 0, ds2(0).Item("単位数1").ToString)
                            dr.保険回数 = IIf(Val(ds2(0).Item("回数1").ToString) = 0, 0, ds2(0).Item("回数1").ToString)
                            dr.保険サービス単位数 = IIf(Val(ds2(0).Item("保険分単位数1").ToString) = 0, 0, ds2(0).Item("保険分単位数1").ToString)
                            dr.保険合計単位数 = IIf(Val(ds2(0).Item("保険分単位数合計").ToString) = 0, 0, ds2(0).Item("保険分単位数合計").ToString)
                            dr.公費1回数 = IIf(Val(ds2(0).Item("公費回数11").ToString) = 0, 0, ds2(0).Item("公費回数11").ToString)
                            ' The 公費1 unit count and total are copied as text rather than through
                            ' Val, so an empty source stays an empty string instead of 0.
                            dr.公費1サービス単位数 = IIf(ds2(0).Item("公費分単位数11").ToString = "", "", ds2(0).Item("公費分単位数11").ToString)
                            ' 公費1, 公費2 and 公費3 合計単位数 and 摘要 all take the same source column,
                            ' 公費分単位数合計.
                            dr.公費1合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)
                            dr.公費2回数 = IIf(Val(ds2(0).Item("公費回数21").ToString) = 0, 0, ds2(0).Item("公費回数21").ToString)
                            dr.公費2サービス単位数 = IIf(Val(ds2(0).Item("公費分単位数21").ToString) = 0, 0, ds2(0).Item("公費分単位数21").ToString)
                            dr.公費2合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)
                            dr.公費3回数 = IIf(Val(ds2(0).Item("公費回数31").ToString) = 0, 0, ds2(0).Item("公費回数31").ToString)
                            dr.公費3サービス単位数 = IIf(Val(ds2(0).Item("公費分単位数31").ToString) = 0, 0, ds2(0).Item("公費分単位数31").ToString)
                            dr.公費3合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)

                            dr.摘要 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)

                            .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                            .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End If

                    If ds2.Rows.Count > 1 Then

                        ' Unlike the 22/25 block, this loop starts at 0 and copies from ds2(i).
                        ' One record is created per form row, so 3 form rows give 3 records.
                        For i = 0 To ds2.Rows.Count - 1

                            Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row

                            Try

                                dr.交換情報識別番号 = 7131
                                dr.レコード種別コード = "04"
                                dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                                dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                dr.特定診療費情報レコード順次番号 = "99"
                                dr.傷病名 = IIf(ds2(i).Item("傷病名").ToString = "", "", ds2(i).Item("傷病名").ToString)
                                dr.識別番号 = IIf(ds2(i).Item("識別番号1").ToString = "", "", ds2(i).Item("識別番号1").ToString)
                                ' In this loop the non-zero branch passes the Val result rather
                                ' than the raw text, so "12abc" is stored as 12.
                                dr.単位数 = IIf(Val(ds2(i).Item("単位数1").ToString) = 0, 0, Val(ds2(i).Item("単位数1").ToString))
                                dr.保険回数 = IIf(Val(ds2(i).Item("回数1").ToString) = 0, 0, Val(ds2(i).Item("回数1").ToString))
                                dr.保険サービス単位数 = IIf(Val(ds2(i).Item("保険分単位数1").ToString) = 0, 0, Val(ds2(i).Item("保険分単位数1").ToString))
                                dr.保険合計単位数 = IIf(Val(ds2(i).Item("保険分単位数合計").ToString) = 0, 0, Val(ds2(i).Item("保険分単位数合計").ToString))
                                dr.公費1回数 = IIf(Val(ds2(i).Item("公費回数11").ToString) = 0, 0, Val(ds2(i).Item("公費回数11").ToString))
                                dr.公費1サービス単位数 = IIf(Val(ds2(i).Item("公費分単位数11").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数11").ToString))
                                dr.公費1合計単位数 = IIf(ds2(i).Item("公費分単位数合計").ToString = "", "", ds2(i).Item("公費分単位数合計").ToString)
                                dr.公費2回数 = IIf(Val(ds2(i).Item("公費回数21").ToString) = 0, 0, Val(ds2(i).Item("公費回数21").ToString))
                                dr.公費2サービス単位数 = IIf(Val(ds2(i).Item("公費分単位数21").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数21").ToString))
                                dr.公費2合計単位数 = IIf(ds2(i).Item("公費分単位数合計").ToString = "", "", ds2(i).Item("公費分単位数合計").ToString)
                                dr.公費3回数 = IIf(Val(ds2(i).Item("公費回数31").ToString) = 0, 0, Val(ds2(i).Item("公費回数31").ToString))
                                dr.公費3サービス単位数 = IIf(Val(ds2(i).Item("公費分単位数31").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数31").ToString))
                                dr.公費3合計単位数 = IIf(ds2(i).Item("公費分単位数合計").ToString = "", "", ds2(i).Item("公費分単位数合計").ToString)

                                ' 摘要 goes through Val in this branch. An empty total therefore
                                ' gives 0 here, whereas the single-row branch above stores an
                                ' empty string.
                                dr.摘要 = IIf(Val(ds2(i).Item("公費分単位数合計").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数合計").ToString))

                                .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                                .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                            Catch ex As Exception
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try

                        Next

                    End If

                End With

            End If

        End If

        ' Prefix 52 repeats the header-only flow of the 22/25 block against 様式第九. No detail
        ' columns are copied.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then
            Dim 接続 As New OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", 接続文字列)
            接続.SelectCommand.Parameters.AddWithValue("@サービス提供年月日", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            接続.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            接続.Fill(ds)

            ' Only the row count of 様式第九 is used. None of its column values reach the new records.
            Dim 接続2 As New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), 接続文字列)
            Dim ds2 As New DataTable
            接続2.Fill(ds2)

            If ds.Rows.Count = 0 Then
                With 利用者登録
                    ' When exactly one form row exists, exactly one header-only record is written.
                    If ds2.Rows.Count = 1 Then

                        Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row
                        Try

                            dr.交換情報識別番号 = 7131
                            dr.レコード種別コード = "04"
                            dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                            dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr.特定診療費情報レコード順次番号 = "99"
                            .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                            .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End If

                    If ds2.Rows.Count > 1 Then

                        ' As in the 22/25 block, the loop starts at 1, so n form rows produce n −
                        ' 1 records with identical header values.
                        For i = 1 To ds2.Rows.Count - 1

                            Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row

                            Try

                                dr.交換情報識別番号 = 7131
                                dr.レコード種別コード = "04"
                                dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                                dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                dr.特定診療費情報レコード順次番号 = "99"
                                .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                                ' Each iteration saves immediately; an exception ends the whole
                                ' method, leaving the earlier rows saved.
                                .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                            Catch ex As Exception
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try

                        Next

                    End If

                End With

            End If

        End If

        ' Prefix 53 repeats the detail-copying flow of the 23/26 block against 様式第十.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "53*" Then
            Dim 接続 As New OleDbDataAdapter("SELECT * FROM 特定診療費･特別療養費情報 WHERE サービス提供年月日=? AND 被保険者番号=?", 接続文字列)
            接続.SelectCommand.Parameters.AddWithValue("@サービス提供年月日", CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            接続.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim ds As New DataTable
            接続.Fill(ds)

            ' 様式第十 is filtered by the same Val-converted 整理番号 as the other form tables.
            Dim 接続2 As New OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), 接続文字列)
            Dim ds2 As New DataTable
            接続2.Fill(ds2)

            If ds.Rows.Count = 0 Then
                With 利用者登録
                    If ds2.Rows.Count = 1 Then

                        Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row
                        Try

                            dr.交換情報識別番号 = 7131
                            dr.レコード種別コード = "04"
                            dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                            dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            dr.特定診療費情報レコード順次番号 = "99"

                            dr.傷病名 = IIf(ds2(0).Item("傷病名").ToString = "", "", ds2(0).Item("傷病名").ToString)
                            dr.識別番号 = IIf(ds2(0).Item("識別番号1").ToString = "", "", ds2(0).Item("識別番号1").ToString)
                            dr.単位数 = IIf(Val(ds2(0).Item("単位数1").ToString) = 0, 0, Val(ds2(0).Item("単位数1").ToString))
                            dr.保険回数 = IIf(Val(ds2(0).Item("回数1").ToString) = 0, 0, Val(ds2(0).Item("回数1").ToString))
                            dr.保険サービス単位数 = IIf(Val(ds2(0).Item("保険分単位数1").ToString) = 0, 0, Val(ds2(0).Item("保険分単位数1").ToString))
                            ' In 様式第十 the insurance total is read from 単位数合計保険分, not 保険分単位数合計 as
                            ' in 様式第五. A column rename in either table must be matched in its own
                            ' block.
                            dr.保険合計単位数 = IIf(Val(ds2(0).Item("単位数合計保険分").ToString) = 0, 0, Val(ds2(0).Item("単位数合計保険分").ToString))
                            dr.公費1回数 = IIf(Val(ds2(0).Item("公費回数11").ToString) = 0, 0, Val(ds2(0).Item("公費回数11").ToString))
                            dr.公費1サービス単位数 = IIf(Val(ds2(0).Item("公費分単位数11").ToString) = 0, 0, Val(ds2(0).Item("公費分単位数11").ToString))
                            dr.公費1合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)
                            dr.公費2回数 = IIf(Val(ds2(0).Item("公費回数21").ToString) = 0, 0, Val(ds2(0).Item("公費回数21").ToString))
                            dr.公費2サービス単位数 = IIf(Val(ds2(0).Item("公費分単位数21").ToString) = 0, 0, Val(ds2(0).Item("公費分単位数21").ToString))
                            dr.公費2合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)
                            dr.公費3回数 = IIf(Val(ds2(0).Item("公費回数31").ToString) = 0, 0, Val(ds2(0).Item("公費回数31").ToString))
                            dr.公費3サービス単位数 = IIf(Val(ds2(0).Item("公費分単位数31").ToString) = 0, 0, Val(ds2(0).Item("公費分単位数31").ToString))
                            dr.公費3合計単位数 = IIf(ds2(0).Item("公費分単位数合計").ToString = "", "", ds2(0).Item("公費分単位数合計").ToString)
                            ' 摘要 again takes 公費分単位数合計 through Val, so a missing total is stored as
                            ' 0.
                            dr.摘要 = IIf(Val(ds2(0).Item("公費分単位数合計").ToString) = 0, 0, Val(ds2(0).Item("公費分単位数合計").ToString))

                            .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                            .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                        Catch ex As Exception
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try

                    End If

                    If ds2.Rows.Count > 1 Then

                        ' The loop covers every form row from index 0, writing one record per row
                        ' with that row's values.
                        For i = 0 To ds2.Rows.Count - 1

                            Dim dr As 介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報Row = .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.New_特定診療費_特別療養費情報Row

                            Try

                                dr.交換情報識別番号 = 7131
                                dr.レコード種別コード = "04"
                                dr.サービス提供年月日 = CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988 & VB.Right(.cbo実施年月.Text, 2)
                                dr.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                dr.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                dr.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                dr.特定診療費情報レコード順次番号 = "99"
                                dr.傷病名 = IIf(ds2(i).Item("傷病名").ToString = "", "", ds2(i).Item("傷病名").ToString)
                                dr.識別番号 = IIf(ds2(i).Item("識別番号1").ToString = "", "", ds2(i).Item("識別番号1").ToString)
                                dr.単位数 = IIf(Val(ds2(i).Item("単位数1").ToString) = 0, 0, Val(ds2(i).Item("単位数1").ToString))
                                dr.保険回数 = IIf(Val(ds2(i).Item("回数1").ToString) = 0, 0, Val(ds2(i).Item("回数1").ToString))
                                dr.保険サービス単位数 = IIf(Val(ds2(i).Item("保険分単位数1").ToString) = 0, 0, Val(ds2(i).Item("保険分単位数1").ToString))
                                dr.保険合計単位数 = IIf(Val(ds2(i).Item("単位数合計保険分").ToString) = 0, 0, Val(ds2(i).Item("単位数合計保険分").ToString))
                                dr.公費1回数 = IIf(Val(ds2(i).Item("公費回数11").ToString) = 0, 0, Val(ds2(i).Item("公費回数11").ToString))
                                ' In this loop 公費1サービス単位数 is copied as text, while 公費1合計単位数 goes
                                ' through Val. An empty 公費分単位数11 therefore stays empty, but an
                                ' empty total becomes 0.
                                dr.公費1サービス単位数 = IIf(ds2(i).Item("公費分単位数11").ToString = "", "", ds2(i).Item("公費分単位数11").ToString)
                                dr.公費1合計単位数 = IIf(Val(ds2(i).Item("公費分単位数合計").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数合計").ToString))
                                dr.公費2回数 = IIf(Val(ds2(i).Item("公費回数21").ToString) = 0, 0, Val(ds2(i).Item("公費回数21").ToString))
                                dr.公費2サービス単位数 = IIf(Val(ds2(i).Item("公費分単位数21").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数21").ToString))
                                dr.公費2合計単位数 = IIf(ds2(i).Item("公費分単位数合計").ToString = "", "", ds2(i).Item("公費分単位数合計").ToString)
                                dr.公費3回数 = IIf(Val(ds2(i).Item("公費回数31").ToString) = 0, 0, Val(ds2(i).Item("公費回数31").ToString))
                                dr.公費3サービス単位数 = IIf(Val(ds2(i).Item("公費分単位数31").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数31").ToString))
                                dr.公費3合計単位数 = IIf(ds2(i).Item("公費分単位数合計").ToString = "", "", ds2(i).Item("公費分単位数合計").ToString)
                                ' As in the other blocks, 摘要 is filled from 公費分単位数合計, the same
                                ' source as the three 公費 totals.
                                dr.摘要 = IIf(Val(ds2(i).Item("公費分単位数合計").ToString) = 0, 0, Val(ds2(i).Item("公費分単位数合計").ToString))

                                .介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報.Add_特定診療費_特別療養費情報Row(dr)
                                ' Update is called once per form row; its exceptions are caught,
                                ' shown, and end the method.
                                .特定診療費_特別療養費情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

                            Catch ex As Exception
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try

                        Next

                    End If

                End With

            End If

        End If

    End Sub

End Module
