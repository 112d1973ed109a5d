' Collects the detail rows of the performance grid on 提供サービス_実績フォロー into up to four service-type
' columns, then prices each column with a regional unit price and splits its cost into the
' insurance share, up to three public-funding shares and the user's share. Each column is written
' to the form table's row for the month and reference number on screen, and the form totals and
' the invoice row follow, in that order. Rates and the region grade are read from 利用者登録 at call
' time. Only UPDATE statements run, so these rows must already exist or nothing is written.
Partial Module 様式第二の三保存2

    '使用する印字位置データのXはこれらの変数を加減算して設定。
    Private X As Integer      'ベース位置（用紙先頭）mm
    ''' <summary>
    ''' Offsets are added to or subtracted from X, so they share its millimetre unit; changing X
    ''' moves every field.
    ''' </summary>
    Private X01 As Integer    'レイアウト調整_介護保険被保険者番号枠
    Private X02 As Integer    'レイアウト調整_計上年月枠
    Private X03 As Integer    'レイアウト調整_氏名枠
    Private X04 As Integer    'レイアウト調整_保険者番号枠
    Private X1 As Integer     'レイアウト調整_実日数～国保連受理年月日（単独請求時（各サービス））
    Private X2 As Integer     'レイアウト調整_実日数～単位数（複数請求時）
    Private X3 As Integer     'レイアウト調整_摘要～過誤数量（複数請求時）
    Private X4 As Integer     '備考枠調整
    Private X6 As Integer     '連続シートNo
    Private X7 As Integer     '兼務人数
    Private XT As Integer     '兼務時用総件数印字（総数）
    Private XT1 As Integer    '兼務事務所別請求額印字

    ''' <summary>
    ''' 様式第二の三（総合事業）または様式第二（介護予防）の、保存1 が作成したその月の行に、DataGridView2 の明細を
    ''' サービス種類（コードの上2桁）ごとに最大4種類まとめて、単位数・単位数単価・請求額・利用者負担額を書き込み、
    ''' 請求書の行をその月の合計額に更新します。
    ''' </summary>
    ''' <param name="様式">書き込む様式のテーブル</param>
    ''' <param name="請求額">サービス種類ごとの保険（事業費）請求額の列（番号の前まで）</param>
    Public Sub 保存2(Optional ByVal 様式 As String = "様式第二の三", Optional ByVal 請求額 As String = "事業費請求額")
        ' Index k means form column k+1, so each of these arrays holds four entries. 公費請求額 holds
        ' one entry per public-funding tier, and 合計 holds five totals.
        Dim 種類(3) As String
        Dim 単位数(3), 公費単位数(3), 実日数(3), 公費請求額(2) As Integer
        Dim 給付率(3), 単価, 先の給付率 As Double
        Dim 費用, 保険, 利用者, 合計(4) As Integer
        Dim i, k As Integer

        For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
            With 提供サービス_実績フォロー.DataGridView2.Rows(i)
                If Not .IsNewRow Then
                    ' Reuses the slot whose type matches the first two characters of the code, or
                    ' else takes the first empty slot. Rows with codes starting 11, 13, 11 fill
                    ' slots 0, 1, 0. Once four types are taken, rows of a fifth type get k = -1
                    ' and are skipped.
                    k = Array.IndexOf(種類, Left(.Cells(2).Value.ToString, 2))
                    If k < 0 Then k = Array.IndexOf(種類, Nothing)
                    If k >= 0 Then
                        種類(k) = Left(.Cells(2).Value.ToString, 2)
                        単位数(k) = 単位数(k) + Val(.Cells(5).Value)
                        公費単位数(k) = 公費単位数(k) + Val(.Cells(7).Value.ToString)
                        ' Units are summed, but the day count keeps the largest value found on any
                        ' row.
                        If Val(.Cells(4).Value) > 実日数(k) Then 実日数(k) = Val(.Cells(4).Value)
                    End If
                End If
            End With
        Next

        ' 保険・公費1～3の給付率（%）。公費は保険と先の公費が給付した残りを給付する。
        給付率(0) = Val(利用者登録.txt保険給付率.Text)
        給付率(1) = IIf(利用者登録.txt公費1負担者番号.Text = "", 0, Val(利用者登録.txt公費1給付率.Text) * 100)
        給付率(2) = IIf(利用者登録.txt公費2負担者番号.Text = "", 0, Val(利用者登録.txt公費2給付率.Text) * 100)
        給付率(3) = IIf(利用者登録.txt公費3負担者番号.Text = "", 0, Val(利用者登録.txt公費3給付率.Text) * 100)

        ' Using closes the connection even when an update throws.
        Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim dt As New DataTable
                ' Fill opens and closes the connection itself, so the region table is loaded
                ' before the explicit Open.
                Dim da As New OleDb.OleDbDataAdapter("SELECT 地域区分.* FROM 地域区分", cn)
                da.Fill(dt)
                Dim cm As OleDb.OleDbCommand = cn.CreateCommand()
                cn.Open()

                ' All four slots are visited, so an unused column gets the zero-filling branch.
                For k = 0 To 3
                    ' OleDb binds "?" by position, so parameters must be added in the same order
                    ' as the placeholders.
                    cm.Parameters.Clear()
                    If 種類(k) <> "" Then
                        ' 単位数単価は、サービス種類コードの地域区分の行の、事業者の級地区分の列（行のない種類は10円）。
                        Dim 地域区分() As DataRow = dt.Select("サービス種類コード = " & Val(種類(k)))
                        単価 = If(地域区分.Length = 0, 10, Val(地域区分(0).Item(利用者登録.txt級地区分.Text).ToString))
                        費用 = Int(単位数(k) * 単価)
                        保険 = Int(費用 * 給付率(0) / 100)
                        先の給付率 = 給付率(0)
                        ' Each tier pays only the gap between its rate and the highest earlier
                        ' rate. For 1000 units at price 10 with insurance at 90% and public 1 at
                        ' 100%, the cost is 10000 and insurance is 9000. Public 1 is 10000 - 9000
                        ' = 1000, and the user pays 0.
                        For i = 1 To 3
                            公費請求額(i - 1) = 0
                            ' A tier whose rate does not exceed the earlier ones stays at 0.
                            If 給付率(i) > 先の給付率 Then
                                公費請求額(i - 1) = Int(公費単位数(k) * 単価 * 給付率(i) / 100) - Int(公費単位数(k) * 単価 * 先の給付率 / 100)
                                先の給付率 = 給付率(i)
                            End If
                        Next
                        利用者 = Math.Max(費用 - 保険 - 公費請求額(0) - 公費請求額(1) - 公費請求額(2), 0)

                        ' Column names get the suffix k+1, so slot 1 writes 公費分単位数12 and 公費請求額32.
                        cm.CommandText = "UPDATE " & 様式 & " SET サービス種類" & k + 1 & " =?, 名称" & k + 1 & " =?, サービス実日数" & k + 1 & " =?, 計画単位数" & k + 1 & " =?, " &
                            "限度額管理対象単位数" & k + 1 & " =?, 給付単位数" & k + 1 & " =?, 公費分単位数1" & k + 1 & " =?, 公費分単位数2" & k + 1 & " =?, 公費分単位数3" & k + 1 & " =?, " &
                            "単位数単価" & k + 1 & " =?, " & 請求額 & k + 1 & " =?, 公費請求額1" & k + 1 & " =?, 公費請求額2" & k + 1 & " =?, 公費請求額3" & k + 1 & " =?, 利用者負担額" & k + 1 & " =?, " &
                            "公費分本人負担1" & k + 1 & " =0, 公費分本人負担2" & k + 1 & " =0, 公費分本人負担3" & k + 1 & " =0 WHERE 実施年月=? AND 整理番号=?"
                        ' A non-numeric type code is stored as DBNull.
                        cm.Parameters.AddWithValue("サービス種類", If(IsNumeric(種類(k)), CObj(Val(種類(k))), DBNull.Value))
                        cm.Parameters.AddWithValue("名称", If(地域区分.Length = 0, "", 地域区分(0).Item("サービス種類").ToString))
                        cm.Parameters.AddWithValue("サービス実日数", 実日数(k))
                        cm.Parameters.AddWithValue("計画単位数", 単位数(k))
                        cm.Parameters.AddWithValue("限度額管理対象単位数", 単位数(k))
                        cm.Parameters.AddWithValue("給付単位数", 単位数(k))
                        For i = 1 To 3
                            ' Public units are written for every tier with a nonzero rate, even
                            ' one that paid nothing in the loop above.
                            cm.Parameters.AddWithValue("公費分単位数" & i, IIf(給付率(i) = 0, 0, 公費単位数(k)))
                        Next
                        cm.Parameters.AddWithValue("単位数単価", 単価)
                        cm.Parameters.AddWithValue(請求額, 保険)
                        For i = 1 To 3
                            cm.Parameters.AddWithValue("公費請求額" & i, 公費請求額(i - 1))
                        Next
                        cm.Parameters.AddWithValue("利用者負担額", 利用者)

                        ' 請求書の合計：単位数、費用合計、保険請求額、公費請求額、利用者負担額
                        合計(0) = 合計(0) + 単位数(k)
                        合計(1) = 合計(1) + 費用
                        合計(2) = 合計(2) + 保険
                        合計(3) = 合計(3) + 公費請求額(0) + 公費請求額(1) + 公費請求額(2)
                        合計(4) = 合計(4) + 利用者
                    Else
                        ' 使わない欄のサービス種類は空欄のまま。単位数単価・公費の単位数と請求額は0（帳票は0を空欄にする）
                        cm.CommandText = "UPDATE " & 様式 & " SET 単位数単価" & k + 1 & " =0, 公費分単位数1" & k + 1 & " =0, 公費分単位数2" & k + 1 & " =0, 公費分単位数3" & k + 1 & " =0, " &
                            "公費請求額1" & k + 1 & " =0, 公費請求額2" & k + 1 & " =0, 公費請求額3" & k + 1 & " =0, " &
                            "公費分本人負担1" & k + 1 & " =0, 公費分本人負担2" & k + 1 & " =0, 公費分本人負担3" & k + 1 & " =0 WHERE 実施年月=? AND 整理番号=?"
                    End If
                    ' Both branches end with the same two WHERE placeholders, so these two
                    ' parameters are appended last.
                    cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cm.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                    cm.ExecuteNonQuery()
                Next

                cm.Parameters.Clear()
                ' The column name is the caller's 請求額 prefix followed by 合計, matching the
                ' per-column names built above.
                cm.CommandText = "UPDATE " & 様式 & " SET " & 請求額 & "合計 =?, 公費請求額合計 =?, 利用者負担額合計 =?, 公費分本人負担合計 =0 WHERE 実施年月=? AND 整理番号=?"
                cm.Parameters.AddWithValue(請求額 & "合計", 合計(2))
                cm.Parameters.AddWithValue("公費請求額合計", 合計(3))
                cm.Parameters.AddWithValue("利用者負担額合計", 合計(4))
                cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                cm.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                cm.ExecuteNonQuery()
                cm.Parameters.Clear()
                cm.CommandText = "UPDATE 請求書 SET [単位数・点数] =?, 費用合計 =?, 保険請求額 =?, 公費請求額 =?, 利用者負担額 =? WHERE サービス提供年月=? AND 整理番号=?"
                cm.Parameters.AddWithValue("単位数・点数", 合計(0))
                cm.Parameters.AddWithValue("費用合計", 合計(1))
                cm.Parameters.AddWithValue("保険請求額", 合計(2))
                cm.Parameters.AddWithValue("公費請求額", 合計(3))
                cm.Parameters.AddWithValue("利用者負担額", 合計(4))
                ' The invoice month key joins characters 2-3 and the last two characters of the
                ' month text with "/". A text of 12345 gives 23/45.
                cm.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                cm.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                cm.ExecuteNonQuery()
            Catch ex As Exception
                ' Statements that ran before the failure stay applied, because each one executes
                ' on its own.
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            End Try
        End Using
    End Sub

End Module
