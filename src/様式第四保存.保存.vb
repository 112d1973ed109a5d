' Builds the monthly 様式第四 record and its 請求書 (invoice) row for one user, reading the user and
' service month from the 提供サービス_実績フォロー and 利用者登録 forms. 保存 acts only for service codes beginning
' with 22, and first fills a set of DataTables through OleDb adapters on one shared connection. If
' no 様式第四 row exists for the 整理番号, one is built from the 利用者登録 controls, saved through its
' TableAdapter and read back. The invoice step depends on that order, because it takes its 法別,
' units and amounts from that 様式第四 row.
Imports System.Data.OleDb
Partial Module 様式第四保存
    Private varX As Byte
    ''' <summary>
    ''' X1, X2 and X3 hold the 保険分, 公費分 and 利用者負担 amounts from the 様式第四 row while the invoice totals
    ''' are built; as module fields they keep their last values between calls.
    ''' </summary>
    Private X, X1, X2, X3, X4, X5, X6, X7 As Long
    Dim XT, XT1 As Long
    Dim FileName As String
    Public Sub 保存()
        ' No explicit Open is needed: DataAdapter.Fill opens a closed connection for the query and
        ' closes it again.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Like "22*" matches any code text starting with 22, e.g. "221111"; for any other code
        ' nothing is loaded or saved.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Then
            ' 整理番号 goes through Val, so text such as "15abc" becomes 15 and empty text becomes 0,
            ' which then selects the 整理番号 0 row if there is one.
            Dim da1 As New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt1 As New DataTable
            da1.Fill(dt1)
            Dim da2 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cn)
            da2.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim dt2 As New DataTable
            da2.Fill(dt2)
            '--------------------------------------------------------------
            Dim da3 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da3.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt3 As New DataTable
            da3.Fill(dt3)
            '--------------------------------------------------------------
            Dim da6 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '22%' ORDER BY 介護記録マスタ.サービスコード;", cn)
            da6.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim dt6 As New DataTable
            da6.Fill(dt6)
            '--------------------------------------------------------------
            Dim da66 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '22%' ORDER BY 介護記録サブ.サービスコード;", cn)
            da66.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim dt66 As New DataTable
            da66.Fill(dt66)
            '--------------------------------------------------------------
            '-------------------------単位数表示-------------------------
            Dim da7 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード  Like '22%' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt7 As New DataTable
            da7.Fill(dt7)

            ' Same grouping, but only for codes ending in 9000, and it multiplies by 単位数 rather
            ' than 合成単位数.
            Dim da77 As New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM 介護記録サブ GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING 介護記録サブ.サービスコード Like '%9000' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim dt77 As New DataTable
            da77.Fill(dt77)

            Dim da8 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE 地域区分.サービス種類コード= 22", cn)
            Dim dt8 As New DataTable
            da8.Fill(dt8)

            Dim da9 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da9.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt9 As New DataTable
            da9.Fill(dt9)
            '--------------------------------------------------------------
            Dim da10 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' The month key is built with the same Mid/Right expression used for サービス提供年月 below,
            ' so an existing invoice for the month is found and not duplicated.
            da10.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt10 As New DataTable
            da10.Fill(dt10)
            '--------------------------------------------------------------

            '様式第四
            If dt1.Rows.Count = 0 Then
                With 利用者登録
                    ' With no 様式第四 row for this 整理番号, a new row is filled from the 利用者登録 controls.
                    Dim newRow As 介護給付費請求業務_H27FYTrialDataSet.様式第四Row = .介護給付費請求業務_H27FYTrialDataSet.様式第四.New様式第四Row
                    Try
                        newRow.整理番号 = CInt(.txt整理番号.Text)
                        ' Val gives the leading number of the text, so an empty box is stored as 0
                        ' and not left null.
                        newRow.公費1負担者番号 = IIf(IsDBNull(.txt公費1負担者番号.Text), 0, Val(.txt公費1負担者番号.Text))
                        newRow.公費1受給者番号 = IIf(IsDBNull(.txt公費1受給者番号.Text), 0, Val(.txt公費1受給者番号.Text))
                        newRow.公費2負担者番号 = IIf(IsDBNull(.txt公費2負担者番号.Text), 0, Val(.txt公費2負担者番号.Text))
                        newRow.公費2受給者番号 = IIf(IsDBNull(.txt公費2受給者番号.Text), 0, Val(.txt公費2受給者番号.Text))
                        newRow.公費3負担者番号 = IIf(IsDBNull(.txt公費3負担者番号.Text), 0, Val(.txt公費3負担者番号.Text))
                        newRow.公費3受給者番号 = IIf(IsDBNull(.txt公費3受給者番号.Text), 0, Val(.txt公費3受給者番号.Text))
                        newRow.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        newRow.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        newRow.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        newRow.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        newRow.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        newRow.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        newRow.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        newRow.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        newRow.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        newRow.保険者番号 = IIf(.保険者番号.Text = "", 0, Val(.保険者番号.Text))
                        ' Empty text keeps "" and otherwise the number from Val is stored, so the
                        ' field receives either a string or a number.
                        newRow.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", Val(.居宅サービス業者番号.Text))
                        newRow.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        newRow.請求事業者所在地 = IIf(.居宅サービス業者事業所所在地.Text = "", "", .居宅サービス業者事業所所在地.Text)
                        newRow.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        newRow.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        newRow.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        newRow.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                        newRow.保険給付率 = IIf(.txt保険給付率.Text = "", 0, Val(.txt保険給付率.Text))
                        ' Stored as "1" when 予防給付 is selected and "2" otherwise.
                        newRow.給付 = IIf(.rdb予防給付.Checked = True, 1, 2).ToString
                        .介護給付費請求業務_H27FYTrialDataSet.様式第四.Add様式第四Row(newRow)
                        ' Writes the added row to the database through the form's TableAdapter.
                        .様式第四TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第四)
                        ' Refilling dt1 from the database gives the invoice step below a dt1(0)
                        ' row to read.
                        da1.Fill(dt1)

                    Catch exc As Exception
                        MsgBox(exc.Message, , .Text)
                        ' If building or saving the row fails, the message is shown with the
                        ' form's caption and the method stops, so no invoice is written.
                        Return
                    End Try
                End With
            End If



            ' The 請求書 row is created only once for a given month and 整理番号.
            If dt10.Rows.Count = 0 Then
                With 利用者登録

                    Using cn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        Dim newRow1 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                        Try

                            newRow1.整理番号 = CInt(.txt整理番号.Text)

                            ' For example, a user name with month H27/04 gives
                            ' "様式第四(<name>H27/04)".
                            newRow1.ファイル名 = "様式第四(" & 利用者登録.氏名.Text & 利用者登録.cbo実施年月.Text & ")"
                            newRow1.作成日付 = DateTime.Now.ToShortDateString
                            ' For a value shaped like H27/04, this builds "27/04", the key the row is looked up by.
                            newRow1.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)

                            ' 法別 is the first two digits of the first 公費 payer number that gives a
                            ' nonzero value. Text "12345678" gives 12, while "" or a stored 0
                            ' gives 0, and the next payer is then tried.
                            If dt1(0).Item("公費1負担者番号").ToString = "" Then
                                newRow1.法別 = 0
                            Else
                                newRow1.法別 = IIf(IsDBNull(dt1(0).Item("公費1負担者番号").ToString), "", Val(Left(dt1(0).Item("公費1負担者番号").ToString, 2)))
                            End If
                            ' Runs only if 公費1 gave 0, so a valid 公費1 code wins over 公費2 and 公費3.
                            If newRow1.法別 = 0 Then
                            If dt1(0).Item("公費2負担者番号").ToString = "" Then
                                newRow1.法別 = 0
                            Else
                                newRow1.法別 = IIf(IsDBNull(dt1(0).Item("公費2負担者番号").ToString), "", Val(Left(dt1(0).Item("公費2負担者番号").ToString, 2)))
                            End If
                            End If
                            If newRow1.法別 = 0 Then
                            If dt1(0).Item("公費3負担者番号").ToString = "" Then
                                newRow1.法別 = 0
                            Else
                                newRow1.法別 = IIf(IsDBNull(dt1(0).Item("公費3負担者番号").ToString), "", Val(Left(dt1(0).Item("公費3負担者番号").ToString, 2)))
                            End If
                            End If

                            ' Each invoice row counts as a single case.
                            newRow1.件数 = 1
                            newRow1._単位数_点数 = Val(dt1(0).Item("計画単位数").ToString)
                            X1 = Val(dt1(0).Item("保険請求額保険分").ToString)
                            If Not IsDBNull(dt1(0).Item("保険請求額公費分").ToString) Then

                                X2 = Val(dt1(0).Item("保険請求額公費分").ToString)
                            Else
                                X2 = 0
                            End If

                            X3 = Val(dt1(0).Item("利用者負担額保険分").ToString)

                            ' The total is the sum of the three amounts, e.g. 8000 + 1000 + 1000 =
                            ' 10000. CInt throws an OverflowException above the Integer range, and
                            ' the Catch below reports it.
                            newRow1.費用合計 = CInt(Int(X1 + X2 + X3)) '合計（公費含む）
                            newRow1.保険請求額 = X1
                            ' Each of the three checks overwrites 公費請求額, so the value assigned at
                            ' the 公費3 check is the one saved.
                            If Not IsDBNull(dt1(0).Item("公費1負担者番号").ToString) Then
                                newRow1.公費請求額 = X2
                            Else
                                newRow1.公費請求額 = 0
                            End If
                            If Not IsDBNull(dt1(0).Item("公費2負担者番号").ToString) Then

                                newRow1.公費請求額 = X2
                            Else
                                newRow1.公費請求額 = 0
                            End If
                            If Not IsDBNull(dt1(0).Item("公費3負担者番号").ToString) Then

                                newRow1.公費請求額 = X2
                            Else
                                newRow1.公費請求額 = 0
                            End If
                            newRow1.利用者負担額 = X3
                            ' The row goes into 利用者登録's dataset table, and the 提供サービス_実績フォロー
                            ' TableAdapter then writes that table to the database.
                            .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(newRow1)
                            提供サービス_実績フォロー.請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                        Catch exc As Exception

                            ' A failed build or save only shows this message; any 様式第四 row saved
                            ' above remains in the database.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & exc.Message, MsgBoxStyle.OkOnly)
                        End Try
                    End Using
                End With
            End If
        End If
    End Sub
End Module
