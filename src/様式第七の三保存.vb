' Saves the 様式第七の三 statement and its 請求書 entry, but only for service codes starting with AF. It
' sums the 単位数 and 公費単位数 columns of DataGridView2, then reads the existing statement row, the 地域区分
' price row and the 請求書 row over one connection. From these it computes cost, 事業費, 公費 and user
' amounts. It inserts a key row when none exists, updates its header and amounts, and then hands
' the same command, the amounts and whether a 請求書 row exists to 様式第三保存.請求書保存.
Imports System.Data.OleDb

''' <summary>
''' Saves the 介護予防ケアマネジメント statement (様式第七の三) and its invoice entry for the client and
''' month shown on 提供サービス_実績フォロー.
''' </summary>
Module 様式第七の三保存

    ''' <summary>
    ''' 様式第七の三のデータを作成します。AF のサービスコードのときだけ、利用者の実施年月の行がなければ作成し、利用者登録の
    ''' 見出しと、DataGridView2 の明細の単位数の合計・地域区分の単位数単価（事業者の級地）・事業費と公費1の請求額を
    ''' 書き込みます。最後に請求書の行を同じ額で追加または更新します。
    ''' </summary>
    Public Sub 保存1()
        Dim 単位数, 公費単位数 As Integer
        Dim 単価, 給付率, 公費給付率 As Double
        Dim 費用合計, 事業費請求額, 公費請求額, 利用者負担額 As Integer

        ' Any other service code leaves both tables untouched.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "AF*" Then
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                ' The grid's empty new-row placeholder is excluded from the sums. Cells 5 and 7
                ' are read by position, so column order matters.
                If Not 提供サービス_実績フォロー.DataGridView2.Rows(i).IsNewRow Then
                    単位数 = 単位数 + Val(Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value))
                    公費単位数 = 公費単位数 + Val(Convert.ToString(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value))
                End If
            Next

            ' Using disposes the connection even when the Catch handles a failure.
            Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim da1 As New OleDbDataAdapter("SELECT * FROM 様式第七の三 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
                    da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    Dim dt1 As New DataTable()
                    da1.Fill(dt1)
                    ' When no 地域区分 row matches the service type, the unit price falls back to 10.
                    ' Otherwise the column named by 級地区分 is read.
                    Dim da2 As New OleDbDataAdapter("SELECT 地域区分.* FROM 地域区分 WHERE サービス種類=?", cn)
                    da2.SelectCommand.Parameters.AddWithValue("@サービス種類", 利用者登録.cbo介護の種類.Text)
                    Dim dt2 As New DataTable()
                    da2.Fill(dt2)
                    Dim da3 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
                    ' The key joins characters 2–3 and the last two characters of the month, e.g.
                    ' "H27/04" gives "27/04".
                    da3.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    Dim dt3 As New DataTable()
                    da3.Fill(dt3)

                    ' 事業費は保険給付率、公費1は公費1給付率まで（事業費の残り）を給付し、残りが利用者負担。
                    単価 = IIf(dt2.Rows.Count = 0, 10, Val(dt2(0).Item(利用者登録.txt級地区分.Text).ToString))
                    給付率 = Val(利用者登録.txt保険給付率.Text)
                    公費給付率 = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1給付率.Text) * 100)
                    費用合計 = Int(単位数 * 単価)
                    事業費請求額 = Int(単位数 * 単価 * 給付率 / 100)
                    ' For example, 1000 units at price 10 with 給付率 90 and 公費1 shown as 1 (100 %):
                    ' 事業費 9000, 公費 Int(10000) − Int(9000) = 1000, user 0.
                    If 公費給付率 > 給付率 Then 公費請求額 = Int(公費単位数 * 単価 * 公費給付率 / 100) - Int(公費単位数 * 単価 * 給付率 / 100)
                    利用者負担額 = 費用合計 - 事業費請求額 - 公費請求額
                    ' The user share is held at 0 when the claims exceed the cost.
                    If 利用者負担額 < 0 Then 利用者負担額 = 0

                    Dim cm As OleDbCommand = cn.CreateCommand()
                    cn.Open()
                    ' The key row is inserted first so that the UPDATE below always finds a row to
                    ' fill.
                    If dt1.Rows.Count = 0 Then
                        cm.CommandText = "INSERT INTO 様式第七の三 (整理番号, 実施年月) VALUES (" & Val(提供サービス_実績フォロー.txt整理番号.Text) & ", ?)"
                        cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        ' Clearing keeps the insert's parameter from shifting the positional "?"
                        ' marks of the UPDATE.
                        cm.Parameters.Clear()
                    End If

                    With 利用者登録
                        ' Parameters bind by position, so the AddWithValue order below must match
                        ' this SET list, with 実施年月 last for the WHERE.
                        cm.CommandText = "UPDATE 様式第七の三 SET 公費1負担者番号 =?, 公費1受給者番号 =?, 公費2負担者番号 =?, 公費2受給者番号 =?, 公費3負担者番号 =?, 公費3受給者番号 =?, " &
                            "被保険者番号 =?, フリガナ =?, 氏名 =?, 生年月日 =?, 性別 =?, 要介護状態区分 =?, 認定有効期間開始 =?, 認定有効期間終了 =?, 保険者番号 =?, " &
                            "請求事業者事業所番号 =?, 請求事業者事業所名称 =?, 請求事業者郵便番号 =?, 請求事業者所在地 =?, 請求事業者連絡先 =?, " &
                            "サービス単位数合計事業分 =?, サービス単位数号家公費分 =?, 単位数単価事業分 =?, 給付率公費分 =?, 事業費請求額事業分 =?, 事業費請求額公費分 =? " &
                            "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' Val turns the 公費 numbers into numbers, so an empty box is stored as 0.
                        cm.Parameters.AddWithValue("公費1負担者番号", Val(.txt公費1負担者番号.Text))
                        cm.Parameters.AddWithValue("公費1受給者番号", Val(.txt公費1受給者番号.Text))
                        cm.Parameters.AddWithValue("公費2負担者番号", Val(.txt公費2負担者番号.Text))
                        cm.Parameters.AddWithValue("公費2受給者番号", Val(.txt公費2受給者番号.Text))
                        cm.Parameters.AddWithValue("公費3負担者番号", Val(.txt公費3負担者番号.Text))
                        cm.Parameters.AddWithValue("公費3受給者番号", Val(.txt公費3受給者番号.Text))
                        cm.Parameters.AddWithValue("被保険者番号", .txt被保険者番号.Text)
                        cm.Parameters.AddWithValue("フリガナ", .よみ.Text)
                        cm.Parameters.AddWithValue("氏名", .氏名.Text)
                        cm.Parameters.AddWithValue("生年月日", .txt生年月日.Text)
                        cm.Parameters.AddWithValue("性別", .cbo性別.Text)
                        cm.Parameters.AddWithValue("要介護状態区分", .cbo介護区分.Text)
                        cm.Parameters.AddWithValue("認定有効期間開始", .txt認定有効期間開始.Text)
                        cm.Parameters.AddWithValue("認定有効期間終了", .txt認定有効期間終了.Text)
                        cm.Parameters.AddWithValue("保険者番号", Val(.保険者番号.Text))
                        cm.Parameters.AddWithValue("請求事業者事業所番号", .居宅サービス業者番号.Text)
                        cm.Parameters.AddWithValue("請求事業者事業所名称", .居宅サービス業者事業所名.Text)
                        ' 帳票は郵便番号を7桁の数字として枠に書く
                        cm.Parameters.AddWithValue("請求事業者郵便番号", Replace(.郵便番号.Text, "-", ""))
                        cm.Parameters.AddWithValue("請求事業者所在地", .居宅サービス業者事業所所在地.Text)
                        cm.Parameters.AddWithValue("請求事業者連絡先", .居宅サービス業者事業所連絡先.Text)
                        cm.Parameters.AddWithValue("サービス単位数合計事業分", 単位数)
                        ' Public-expense units are written only when 公費1 has a 負担者番号.
                        cm.Parameters.AddWithValue("サービス単位数号家公費分", IIf(公費給付率 = 0, 0, 公費単位数))
                        cm.Parameters.AddWithValue("単位数単価事業分", 単価)
                        cm.Parameters.AddWithValue("給付率公費分", CStr(公費給付率))
                        cm.Parameters.AddWithValue("事業費請求額事業分", CStr(事業費請求額))
                        cm.Parameters.AddWithValue("事業費請求額公費分", CStr(公費請求額))
                        ' This is the WHERE's month; 整理番号 is inlined in the text.
                        cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()
                    End With

                    様式第三保存.請求書保存(cm, "様式第七の三", dt3.Rows.Count > 0, 単位数, 費用合計, 事業費請求額, 公費請求額, 利用者負担額)
                Catch ex As Exception
                    ' On failure the message is shown and the routine ends.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                End Try
            End Using
        End If
    End Sub

End Module
