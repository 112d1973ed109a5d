' Builds one 基本情報 row in the Access database from two open forms: 提供サービス_実績フォロー supplies the
' service code, month and 整理番号, and 利用者登録 supplies the insured person, certification and 公費
' fields. Both forms must be filled before 新規保存 runs. The row comes from the 基本情報 table held by
' CSV形式データ保存1 and is written through that form's table adapter, alongside any other changes
' pending in that table.
Imports System.Data.OleDb

''' <summary>
''' Writes the 基本情報 record (介護給付) for the insured person and service month shown on 利用者登録.
''' </summary>
Module 基本情報保存

    ''' <summary>
    ''' 基本情報の行を作成します。様式第二のサービスコードのときだけ、その月・被保険者番号の行がなく、実施年月の様式第二の行が
    ''' あるとき、利用者登録の見出しと、様式第二の給付率と合計（保険の単位数・請求額・利用者負担額、公費1の単位数・請求額）
    ''' から追加します。
    ''' </summary>
    Public Sub 新規保存()
        ' The connection is never opened here; each Fill opens it and closes it again by itself.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim 単位数, 保険請求額, 利用者負担額, 公費単位数, 公費請求額 As Integer
        Dim 元年 As Integer

        ' Like with a trailing * tests only the prefix, so 1* matches any code starting with 1. Or
        ' evaluates every pattern, and any other code leaves the sub without touching the
        ' database.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "31*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "71*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "72*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "73*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then
            Dim da1 As New OleDbDataAdapter("SELECT * FROM 基本情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' Mid takes characters 2 and 3, the string plus 1988 is numeric addition, and then the
            ' last two characters are appended: 27 and 04 give 201504. The offset is 1988 whatever
            ' the first character is.
            da1.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            da1.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dt1 As New DataTable
            da1.Fill(dt1)
            ' 様式第二 is matched on the combo text as it stands, not the converted month, and 整理番号
            ' goes through Val, so an empty or non-numeric box searches for 0.
            Dim da2 As New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt2 As New DataTable
            da2.Fill(dt2)

            ' Requiring no existing 基本情報 row means a second save for the same month and insured
            ' person adds nothing.
            If dt1.Rows.Count = 0 And dt2.Rows.Count > 0 Then
                With 利用者登録
                    ' The row is not part of the table until Add基本情報Row, so an exception before
                    ' that leaves the table unchanged.
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.基本情報Row = CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.基本情報.New基本情報Row
                    Try
                        row("交換情報識別番号") = "7131"
                        row("レコード種別コード") = "01"
                        row.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2)
                        row.事業所番号 = .居宅サービス業者番号.Text
                        row.証記載保険者番号 = .保険者番号.Text
                        row.被保険者番号 = .txt被保険者番号.Text
                        row.公費1負担者番号 = .txt公費1負担者番号.Text
                        row.公費1受給者番号 = .txt公費1受給者番号.Text
                        row.公費2負担者番号 = .txt公費2負担者番号.Text
                        row.公費2受給者番号 = .txt公費2受給者番号.Text
                        row.公費3負担者番号 = .txt公費3負担者番号.Text
                        row.公費3受給者番号 = .txt公費3受給者番号.Text

                        ' 生年月日は元号の年を西暦にした年月日（例 S20.01.01 は 19450101）
                        Select Case Left(.txt生年月日.Text, 1)
                            Case "M" : 元年 = 1867
                            Case "T" : 元年 = 1911
                            Case "S" : 元年 = 1925
                            Case "H" : 元年 = 1988
                        End Select
                        ' A first letter other than M, T, S or H leaves 元年 at 0, so the year is
                        ' just the two digits: 02, 01, 01 give 20101.
                        row.生年月日 = Val(Mid(.txt生年月日.Text, 2, 2)) + 元年 & Mid(.txt生年月日.Text, 5, 2) & Right(.txt生年月日.Text, 2)
                        ' Any text other than 男, blank included, becomes 2.
                        row.性別コード = IIf(.cbo性別.Text = "男", "1", "2")
                        ' A text matching no case leaves 要介護状態区分コード unset; 要介護3 gives 23.
                        Select Case .cbo介護区分.Text
                            Case "非該当" : row.要介護状態区分コード = "01"
                            Case "要支援(経過的要介護)" : row.要介護状態区分コード = "11"
                            Case "要支援1" : row.要介護状態区分コード = "12"
                            Case "要支援2" : row.要介護状態区分コード = "13"
                            Case "要介護1", "要介護2", "要介護3", "要介護4", "要介護5" : row.要介護状態区分コード = "2" & Right(.cbo介護区分.Text, 1)
                        End Select
                        ' This uses the same fixed 1988 offset with month and day appended: 27,
                        ' 04, 01 in those positions give 20150401.
                        row.認定有効期間開始年月日 = Mid(.txt認定有効期間開始.Text, 2, 2) + 1988 & Mid(.txt認定有効期間開始.Text, 5, 2) & Right(.txt認定有効期間開始.Text, 2)
                        row.認定有効期間終了年月日 = Mid(.txt認定有効期間終了.Text, 2, 2) + 1988 & Mid(.txt認定有効期間終了.Text, 5, 2) & Right(.txt認定有効期間終了.Text, 2)
                        ' The options are tested in this order, and with none checked the code is
                        ' empty.
                        row.居宅サービス計画作成区分コード = IIf(.opt居宅介護支援事業所作成.Checked, "1", IIf(.opt自己作成.Checked, "2", IIf(.opt介護予防支援事業所作成.Checked, "3", "")))
                        row.居宅介護支援事業所事業所番号 = .cbo介護支援事業所番号.Text

                        row.保険給付率 = dt2(0)("保険給付率").ToString
                        ' A 公費 rate is copied only when that 公費 has a 負担者番号.
                        If .txt公費1負担者番号.Text <> "" Then row.公費1給付率 = dt2(0)("公費1給付率").ToString
                        If .txt公費2負担者番号.Text <> "" Then row.公費2給付率 = dt2(0)("公費2給付率").ToString
                        If .txt公費3負担者番号.Text <> "" Then row.公費3給付率 = dt2(0)("公費3給付率").ToString

                        ' 合計はサービス種類1～4の欄の和
                        For k = 1 To 4
                            単位数 = 単位数 + Val(dt2(0)("給付単位数" & k).ToString)
                            保険請求額 = 保険請求額 + Val(dt2(0)("保険請求額" & k).ToString)
                            利用者負担額 = 利用者負担額 + Val(dt2(0)("利用者負担額" & k).ToString)
                            公費単位数 = 公費単位数 + Val(dt2(0)("公費分単位数1" & k).ToString)
                            公費請求額 = 公費請求額 + Val(dt2(0)("公費請求額1" & k).ToString)
                        Next
                        ' The sums start at 0 on each call, and Val reads an empty or null 様式第二
                        ' cell as 0, so unused service columns add nothing.
                        row.合計情報保険サービス単位数 = CStr(単位数)
                        row.合計情報保険請求額 = CStr(保険請求額)
                        row.合計情報保険利用者負担額 = CStr(利用者負担額)
                        ' Without a 公費1 負担者番号, the 公費1 totals stay unset even when the sums are
                        ' not zero.
                        If .txt公費1負担者番号.Text <> "" Then
                            row.合計情報公費1サービス単位数 = CStr(公費単位数)
                            row.合計情報公費1請求額 = CStr(公費請求額)
                        End If

                        CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.基本情報.Add基本情報Row(row)
                        ' Update writes every pending change in this table, not only the new row.
                        CSV形式データ保存1.基本情報TableAdapter.Update(CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.基本情報)
                    Catch ex As Exception
                        ' If Update throws, the row stays in the table marked as added. The
                        ' message box caption is 利用者登録's title.
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                        Exit Sub
                    End Try
                End With
            End If
        End If
    End Sub

End Module
