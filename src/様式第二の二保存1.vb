' Saves records for one person and month, but only when the service code starts with 6, 34, 74 or
' 75. It first reads any existing 様式第二 and 請求書 rows for that 整理番号. If no 様式第二 row exists, it
' builds one from the 利用者登録 form and saves it. It then reads that table again so the invoice step
' can use the row. If no 請求書 row exists for that month, it writes an invoice summary whose amounts
' come from that 様式第二 row.
Imports System.Data.OleDb
Module 様式第二の二保存1
    Sub 保存1()
        Dim cnn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim intTmp As Integer
        Dim intTmp1 As Integer
        Dim intTmp2 As Integer
        ' Like with a trailing * tests only the start of the code, so "6*" matches any code
        ' beginning with 6. Other codes skip the whole routine and write nothing.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "34*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "74*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "75*" Then

            ' Val turns the number text into a number and stops at the first non-numeric
            ' character. Text that does not start with a digit becomes 0.
            Dim da1 As New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            Dim dt1 As New DataTable()
            da1.Fill(dt1)
            Dim da As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", cnn)
            da.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt As New DataTable()
            da.Fill(dt)
            Dim da2 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            da2.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt2 As New DataTable()
            da2.Fill(dt2)
            ' 選択行を作成する
            If dt1.Rows.Count = 0 Then
                Dim f As 利用者登録 = 利用者登録
                With f
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.様式第二Row = .介護給付費請求業務_H27FYTrialDataSet.様式第二.New様式第二Row
                    Try
                        row.整理番号 = .txt整理番号.Text
                        ' IIf evaluates both branches. A blank 公費 number is stored as 0, and any
                        ' other text is left to the typed row's conversion.
                        row.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        row.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        row.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        row.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        row.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        row.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        row.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        row.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        row.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        row.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        row.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        row.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        row.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        row.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        row.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        row.保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                        row.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        row.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        row.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        row.請求事業者所在地 = .居宅サービス業者事業所所在地.Text
                        row.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        row.受給開始日 = IIf(.txt受給開始日.Text = "", "", .txt受給開始日.Text)
                        row.受給中止日 = IIf(.txt受給中止日.Text = "", "", .txt受給中止日.Text)
                        ' The first checked option, tested in the order written, sets the reason.
                        ' If none is checked, the reason is an empty string.
                        row.中止理由 = IIf(.opt非該当.Checked = True, "非該当", IIf(.opt介護施設1.Checked = True, "介護保険施設", IIf(.opt医療機関入院1.Checked = True, "医療機関入院", IIf(.opt死亡1.Checked = True, "死亡", IIf(.optその他1.Checked = True, "その他", "")))))
                        row.保険給付率 = IIf(.txt保険給付率.Text = "", "", .txt保険給付率.Text)
                        row.軽減率 = Val(.txt軽減率.Text)
                        .介護給付費請求業務_H27FYTrialDataSet.様式第二.Add様式第二Row(row)
                        提供サービス_実績フォロー.様式第二TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第二)
                        ' Fill adds rows to dt1, which was empty here. dt1 then holds the saved
                        ' row, and the invoice code reads it through dt1(0).
                        da1.Fill(dt1)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, .Text)
                        ' Leaving here also skips the invoice step, so no 請求書 row is written when
                        ' the 様式第二 save fails.
                        Exit Sub
                    End Try
                End With
            End If
            If dt2.Rows.Count = 0 Then
                Dim f As 利用者登録 = 利用者登録
                Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' 選択行を作成する
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = f.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    Try
                        With f
                            row.整理番号 = .txt整理番号.Text
                            ' The file name joins the person's name and month text, for example
                            ' 様式第二(name + month).
                            row.ファイル名 = "様式第二(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                            row.作成日付 = Date.Now.ToShortDateString
                            ' For "H27.04", Mid(…,2,2) gives "27" and Mid(…,5,2) gives "04", so
                            ' the result is "27/04".
                            row.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                                ' All amounts below come from the 様式第二 row, read again above when
                                ' this call added it.
                                row.法別 = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString), 0, Microsoft.VisualBasic.Strings.Left(dt1(0)("公費1負担者番号").ToString, 2))
                            End If
                            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                                row.法別 = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString), 0, Microsoft.VisualBasic.Strings.Left(dt1(0)("公費2負担者番号").ToString, 2))
                            End If
                            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                                row.法別 = IIf(IsDBNull(dt1(0)("公費3負担者番号").ToString), 0, Microsoft.VisualBasic.Strings.Left(dt1(0)("公費3負担者番号").ToString, 2))
                            End If
                            row.件数 = 1
                            row._単位数_点数 = Val(dt1(0)("計画単位数1").ToString)
                            intTmp = Val(dt1(0)("保険請求額1").ToString)
                            If Not IsDBNull(dt1(0)("公費請求額11").ToString) Then
                                intTmp1 = Val(dt1(0)("公費請求額11").ToString)
                            Else
                                intTmp1 = 0
                            End If
                            intTmp2 = Val(dt1(0)("利用者負担額1").ToString)
                            ' The total is insurance plus public plus user share. For example,
                            ' 9000 + 0 + 1000 gives 10000.
                            row.費用合計 = Int(intTmp + intTmp1 + intTmp2)
                            row.保険請求額 = intTmp

                            If Not IsDBNull(dt1(0)("公費1負担者番号").ToString) Then
                                row.公費請求額 = intTmp1
                            Else
                                row.公費請求額 = 0
                            End If
                            row.利用者負担額 = intTmp2
                            f.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(row)
                            提供サービス_実績フォロー.請求書TableAdapter.Update(f.介護給付費請求業務_H27FYTrialDataSet.請求書)
                        End With
                    Catch ex As Exception
                        ' On failure only a message is shown. The 様式第二 row saved earlier stays in
                        ' the database.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If


        End If
    End Sub
End Module
