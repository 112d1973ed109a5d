' Prepares the follow-up form when it opens, taking the recipient and care type from the 利用者登録
' form and reading two Jet databases: cn1 reaches the billing records and cn2 reaches the service
' code tables. The typed dataset is filled first, and then the service month is fixed in cbo実施年月.
' That month drives both the duplicate clean-up on 介護記録マスタ and the closing restamp of the
' recipient's records. The care-type text picks which code table is bound to DataGridView1, and
' then the 提供サービス表示 routines are called and the last entered row of DataGridView2 is copied back
' into the entry boxes. Option Strict Off lets IIf results and grid cell Objects be assigned to
' Text, or passed to Left and Right, without explicit casts.
Option Strict Off

Imports System.Data.OleDb

Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fills the bound billing tables and sets the service month. It removes duplicate service
    ''' codes stored for the recipient in that month and binds the service code list for the care
    ''' type chosen on 利用者登録. It then restores the last entered service, count and time slot, and
    ''' stamps the month on the recipient's master records. The month must be set first, because the
    ''' duplicate query and the final update both read it.
    ''' </summary>
    Private Sub 提供サービス_実績フォロー_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '食事費用情報 テーブルに名称情報を追加
        Me.食事費用情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.食事費用情報)
        'サービス提供票 テーブルに名称情報を追加
        Me.サービス提供票TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供票)
        '介護記録サブデータベースTableAdapter テーブルに名称情報を追加
        Me.介護記録サブTableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ)
        '介護記録マスタデータベースTableAdapter テーブルに名称情報を追加
        Me.介護記録マスタTableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)

        '様式第八 テーブルに名称情報を追加
        Me.様式第八TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第八)
        '様式第九 テーブルに名称情報を追加
        Me.様式第九TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第九)
        '様式第十 テーブルに名称情報を追加
        Me.様式第十TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第十)
        '明細情報 テーブルに名称情報を追加
        Me.明細情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.明細情報)
        '様式第五 テーブルに名称情報を追加
        Me.様式第五TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第五)
        '様式第三 テーブルに名称情報を追加
        Me.様式第三TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第三)
        '様式第四 テーブルに名称情報を追加
        Me.様式第四TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第四)
        '様式第七 テーブルに名称情報を追加
        Me.様式第七TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第七)
        '様式第二 テーブルに名称情報を追加
        Me.様式第二TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第二)
        '様式第六 テーブルに名称情報を追加
        Me.様式第六TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第六)
        ' 請求書データベース テーブルに名称情報を追加
        Me.請求書TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.請求書)
        ' 単位数データベース テーブルに名称情報を追加
        Me.介護給付費単位数サービスコードTableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護給付費単位数サービスコード)
        ' サービス提供事業者データベース テーブルに名称情報を追加
        Me.サービス提供事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)
        ' 共通項目 テーブルに名称情報を追加
        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)

        'Timerコントロールの有効化 timer設定
        Timer1.Start()

        ' cn1 is opened once and stays open for the rest of Load. da1, da2, da13, da14 and each
        ' delete command share it, while the closing month update opens its own connections
        ' instead.
        Dim cn1 As OleDbConnection

        Dim start = DateTime.Now

        ' The database path is fixed. If the file is not at this location, Open throws and nothing
        ' below runs.
        cn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so this Open succeeds
        ' only when the process runs as 32-bit.
        cn1.Open()
        ' The query reads every column of every row of 介護記録サブ into memory. Only the row count is
        ' used afterwards, to choose how the month is set.
        Dim adp = New OleDbDataAdapter("SELECT * FROM 介護記録サブ", cn1)
        Dim dt = New DataTable()
        ' Fill leaves a connection it finds open still open, so cn1 stays usable for the queries
        ' and deletes below. This table is read only to test whether it has any rows.
        adp.Fill(dt)

        ' An empty 介護記録サブ means nothing has been recorded yet, so the month defaults to the one
        ' before today's date. Otherwise the latest stored month is restored.
        If dt.Rows.Count = 0 Then
            ' Month(Now) reads the local clock and returns 1 to 12. January is tested first
            ' because subtracting one would otherwise give month 0. The two branches after it
            ' handle February through December.
            If Month(Now) = 1 Then
                ' In January the previous month is December of the year before, so one more year
                ' is subtracted. Year(Now) - 1988 gives the Heisei year number. In January 2016
                ' that is 2016 - 1988 - 1 = 27, and the box reads "H27.12".
                cbo実施年月.Text = "H" & Year(Now) - 1988 - 1 & "." & "12"
            ElseIf Month(Now) - 1 > 9 Then
                ' Month(Now) - 1 > 9 holds only in November and December, when the previous month
                ' already has two digits. December 2015, for example, gives "H27.11" with no
                ' padding.
                cbo実施年月.Text = "H" & Year(Now) - 1988 & "." & Month(Now) - 1
            Else
                ' Single-digit months get a leading zero so every value keeps the fixed "Hyy.mm"
                ' width. The text comparisons against "H27.04", "H27.07" and "H27.08" further
                ' down, and the Max over 実施年月, only order correctly at that width. In June 2015
                ' this gives "H27" & "." & "0" & 5 = "H27.05". Arithmetic binds tighter than &, so
                ' Month(Now) - 1 is worked out before the text is joined.
                cbo実施年月.Text = "H" & Year(Now) - 1988 & "." & "0" & Month(Now) - 1
            End If
        Else
            ' Max works on the stored text, so the latest month comes out right only while every
            ' value has the same zero-padded "Hyy.mm" form. "H27.10" sorts after "H27.09", but an
            ' unpadded "H27.9" would sort after both.
            Dim da1 = New OleDbDataAdapter("SELECT Max(実施年月) As 実施年月 FROM 介護記録サブ", cn1)

            ' data1 receives a single column, named 実施年月 by the alias in the query, and that is
            ' the name read back a few lines below.
            Dim data1 = New DataTable()

            ' An aggregate query without GROUP BY returns one row even over an empty table, so
            ' ElementAtOrDefault(0) below finds a real row here rather than falling back to
            ' Nothing.
            da1.Fill(data1)

            ' The aggregate always returns exactly one row. If every 実施年月 is null, the cell is
            ' DBNull and ToString leaves the box empty.
            cbo実施年月.Text = data1.AsEnumerable().ElementAtOrDefault(0)("実施年月").ToString
        End If

        '共通項目表　作成 整理番号を昇順で表示
        Dim da2 = New OleDbDataAdapter("SELECT * FROM 共通項目 ORDER BY 整理番号 ASC", cn1)

        ' data2 is separate from the typed dataset. It is a fresh copy of 共通項目 used only as the
        ' binding source's list.
        Dim data2 = New DataTable()

        ' Because of the ORDER BY, position 0 holds the lowest 整理番号, and each forward step of the
        ' binding source moves to the next higher number.
        da2.Fill(data2)

        'データソース設定
        共通項目BindingSource.DataSource = data2
        ' The browse buttons move from the recipient 利用者登録 shows.
        共通項目BindingSource.Position = 共通項目BindingSource.Find("整理番号", 利用者登録.txt整理番号.Text)

        ' Recipient details are copied from the 利用者登録 form, which must already hold the selected
        ' recipient. txt整理番号 drives both queries on 介護記録マスタ below.
        txt整理番号.Text = IIf(利用者登録.txt整理番号.Text = "", "", 利用者登録.txt整理番号.Text)

        よみ.Text = IIf(利用者登録.よみ.Text = "", "", 利用者登録.よみ.Text)
        '漢字
        氏名.Text = IIf(利用者登録.氏名.Text = "", "", 利用者登録.氏名.Text)

        '利用者登録から　グループ表示　介護の種類を引用する
        If 利用者登録.rdb介護給付.Checked Then
            ' Any state other than 介護給付 checked on the registration form selects 予防給付 here. The
            ' blocks further down may change this option again.
            rdb介護給付.Checked = True
        Else
            ' If both options sit in the same container, checking this one clears rdb介護給付
            ' automatically, so exactly one of the pair stays set.
            rdb予防給付.Checked = True
        End If

        '介護記録マスタ 同じ人同じサービスでひと月に別のかいえばないのかチェック 以前指定して保存したサービスコードを検索
        Dim da13 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND " & "整理番号=" & Val(txt整理番号.Text), cn1)
        ' OLE DB binds ? markers by position, not by name, so this value fills the one
        ' placeholder, 実施年月. It has to be the same "Hyy.mm" text that is stored, or no rows match.
        da13.SelectCommand.Parameters.AddWithValue("?", cbo実施年月.Text)

        '照会記録マスタを表示　データセットにテーブルの追加
        Dim data13 As DataTable = New DataTable()

        ' The recipient number is joined into the SQL text through Val, while only the month goes
        ' in as a parameter. For box text "12" the clause reads 整理番号=12. A blank box gives 整理番号=0,
        ' which matches nothing unless a recipient is numbered 0.
        da13.Fill(data13)

        ' With zero or one row there is no pair to compare, so the whole duplicate pass is
        ' skipped.
        If data13.Rows.Count > 1 Then

            ' Each block below fires only when the row count equals its number exactly, so at most
            ' one block runs in a pass. All tests read the data13 rows fetched before any delete.
            For 階層5 As Integer = 0 To 5

                ' data13 is never refilled inside the loop. Each of the six passes therefore sees
                ' the same rows and reaches the same comparisons, and a delete repeated in a later
                ' pass finds no rows left to remove.
                If data13.Rows.Count = 2 Then
                    ' Codes are compared as text, so a null code becomes "" and two nulls count as
                    ' equal. On a match the delete uses the code of the lower-indexed row of the
                    ' pair.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        ' cn1 has been open since the start of this method, as ExecuteNonQuery
                        ' requires. A fresh command is built for each match, and its ? markers take
                        ' the code compared above and the month and recipient data13 was read for.
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        ' The DELETE carries no row key, only code, month and number. It therefore
                        ' removes every stored copy of the duplicated code for this recipient and
                        ' month, not just the second one.
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        ' Parameters bind in the order they are added, so the code, month and
                        ' number go in the same order as the three ? markers in the DELETE.
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        ' Val returns a Double, so the recipient number is passed as a number and
                        ' compared numerically with 整理番号, as in the data13 query.
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        ' The count of deleted rows that ExecuteNonQuery returns is discarded, so
                        ' a DELETE that removes nothing raises no message.
                        cmd41.ExecuteNonQuery()
                    End If

                End If

                ' With three rows, the comparisons below take row 0 as the left side and pair it
                ' first with row 1 and then with row 2.
                If data13.Rows.Count = 3 Then

                    ' Example: codes 111111, 222222 and 111111 in rows 0 to 2. This first test
                    ' fails, since rows 0 and 1 differ.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        ' Row 0's code is the value passed, and it equals row 1's code whenever
                        ' this branch runs.
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))

                        'resultを更新
                        cmd41.ExecuteNonQuery()
                    End If

                    ' Continuing the example, rows 0 and 2 both hold 111111, so this branch
                    ' deletes both of those rows and leaves the 222222 row.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))

                        'resultを更新
                        cmd41.ExecuteNonQuery()
                    End If
                End If


                ' For n rows there are n(n-1)/2 pairs. Four rows give 6 pairs, tested from (0,1)
                ' up to (2,3), always lower index first.
                If data13.Rows.Count = 4 Then

                    ' Four rows open six tests. Example: codes X, Y, X, Y in rows 0 to 3. The
                    ' (0,1) test here fails because X differs from Y.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))

                        'resultを更新
                        cmd41.ExecuteNonQuery()
                    End If

                    ' In the X, Y, X, Y example, this (0,2) test matches and removes both X rows
                    ' from the table, even though data13 still lists them.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))

                        'resultを更新
                        cmd41.ExecuteNonQuery()
                    End If

                    ' The (0,3) test compares X with Y in the example and fails.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))

                        'resultを更新
                        cmd41.ExecuteNonQuery()
                    End If

                    ' From here on, the code deleted comes from row 1 or later, still the lower
                    ' index of each pair.
                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        ' (1,2) is Y against X in the example, so nothing runs here.
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' In the example, (1,3) pairs the two Y rows, so this delete clears them.
                    ' After it, the recipient has no 介護記録マスタ rows left for the month.
                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (2,3) is X against Y and fails, which ends the four-row block.
                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                End If

                ' Five rows give 5 × 4 / 2 = 10 pairs, from (0,1) to (3,4).
                If data13.Rows.Count = 5 Then

                    ' Five rows. Example: codes X, X, X, Y, Z. The (0,1) test matches here and
                    ' removes all three X rows at once.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' In that example (0,2) also matches and sends the same DELETE for X again.
                    ' The rows are already gone, so it affects none.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (0,3) compares X with Y and fails in the example.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (0,4) compares X with Z and fails in the example.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (1,2) matches again for X, giving a third DELETE that affects no rows.
                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (3,4) compares Y with Z, the last pair of the block. In the X, X, X, Y, Z
                    ' example, the five-row block leaves just the Y and Z rows.
                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                End If

                ' Six rows give 6 × 5 / 2 = 15 pairs, from (0,1) to (4,5).
                If data13.Rows.Count = 6 Then

                    ' Six rows give fifteen tests. Example: X, Y, Z, X, Y, Z. Each code appears
                    ' twice, so exactly three tests match: (0,3), (1,4) and (2,5).
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (0,3) is the first match in that example and removes both X rows.
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (1,4) matches in the example and removes both Y rows.
                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (2,5) is the last match and removes both Z rows. With that data, the six-row
                    ' block empties the month for this recipient.
                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (4,5) compares Y with Z in the example and fails.
                    If data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                End If

                ' Seven rows give 7 × 6 / 2 = 21 pairs, from (0,1) to (5,6). Any count other than
                ' 2 to 7 matches no block.
                If data13.Rows.Count = 7 Then

                    ' Seven rows open the largest block, with 21 tests. Example: six distinct
                    ' codes, with a repeat of row 2's code in row 6. The only match is then (2,6).
                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(0)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(1)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (2,6) is the single match in that example and removes both copies of row 2's
                    ' code.
                    If data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(2)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(3)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    If data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(4)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If

                    ' (5,6) is the last pair tested in the seven-row block.
                    If data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString = data13.AsEnumerable().ElementAtOrDefault(6)("サービスコード").ToString Then
                        Dim cmd41 = New OleDbCommand("DELETE FROM 介護記録マスタ WHERE サービスコード=? AND 実施年月=? AND 整理番号=?", cn1)
                        cmd41.Parameters.AddWithValue("?", data13.AsEnumerable().ElementAtOrDefault(5)("サービスコード").ToString)
                        cmd41.Parameters.AddWithValue("?", cbo実施年月.Text)
                        cmd41.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                        cmd41.ExecuteNonQuery()
                    End If
                End If
            Next

        End If

        '食事費用表示
        If pnl介護予防.Visible = True Or pnl地域密着型.Visible = True Or pnl日常生活支援総合事業.Visible = True Then
            ' This runs before the panels are switched below, so it sees their visibility as it
            ' stands before this load applies the registration choice. Both branches only hide the
            ' meal-cost box and its panel; nothing in this method shows them again.
            txt食事費用.Visible = False
            pnl食事費用.Visible = False
        End If

        '食事費用表示
        If pnl介護給付.Visible = True Then
            ' Together with the test above, this hides the meal-cost box whenever any one of the
            ' four service panels is visible on entry. Only when all four are hidden does the box
            ' keep its designer state.
            txt食事費用.Visible = False
            pnl食事費用.Visible = False
        End If

        ' Each block sets all four panels, so one checked option leaves exactly one panel visible.
        ' If several were checked, the last block below wins. If none is checked, the panels keep
        ' their earlier state.
        If 利用者登録.rdb予防給付.Checked = True Then
            ' This reads 利用者登録's own option, not this form's rdb予防給付 set earlier, so the visible
            ' panel follows the registration form even if this form's options differ.
            pnl介護予防.Visible = True
            pnl介護給付.Visible = False
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = False
            ' TextBox11 is raised above the panel just shown, so the panel does not cover it.
            TextBox11.BringToFront()
        End If

        ' The benefit panel shows when 利用者登録 has 介護給付 checked. This is the same option that
        ' earlier chose rdb介護給付 on this form.
        If 利用者登録.rdb介護給付.Checked = True Then
            pnl介護予防.Visible = False
            pnl介護給付.Visible = True
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = False
            TextBox11.BringToFront()
        End If

        ' 地域密着型 had no branch in the earlier two-way choice, so this block is the first place
        ' where this form reflects it.
        If 利用者登録.rdb地域密着型.Checked = True Then
            pnl介護予防.Visible = False
            pnl介護給付.Visible = False
            pnl地域密着型.Visible = True
            pnl日常生活支援総合事業.Visible = False
            TextBox11.BringToFront()
        End If

        If 利用者登録.opt日常生活支援総合事業.Checked = True Then
            pnl介護予防.Visible = False
            pnl介護給付.Visible = False
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = True
            TextBox11.BringToFront()
        End If

        'ここで　名称データが　できたので　情報を取り出す

        '単位数データベース　開く　開く
        Dim cn2 As OleDbConnection

        ' The service code tables live in a separate database from the billing records read
        ' through cn1. The lookups in the Select Case below read through this connection.
        cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' cn2 is opened before the Select Case, so each Fill in it finds the connection open and
        ' leaves it open.
        cn2.Open()


        ' This form's care-type option follows the registration form first. The matching case
        ' below may set it again for the chosen service.
        If 利用者登録.rdb予防給付.Checked = True Then

            ' rdb予防給付 was already set earlier by the same test. It is repeated here alongside the
            ' two options that the earlier choice had no branch for.
            rdb予防給付.Checked = True
        End If

        '介護給付
        If 利用者登録.rdb介護給付.Checked = True Then

            rdb介護給付.Checked = True

        End If

        '地域密着
        If 利用者登録.rdb地域密着型.Checked = True Then

            ' rdb地域密着型 gets its first assignment here, because the earlier If handled only 介護給付
            ' and 予防給付.
            rdb地域密着型.Checked = True

        End If

        If 利用者登録.opt日常生活支援総合事業.Checked = True Then

            rdb日常生活支援総合事業.Checked = True

        End If

        ' Case labels must equal the registration form's text exactly. A value with no matching
        ' label leaves DataGridView1's data source as it was.
        Select Case 利用者登録.cbo介護の種類.Text

            ' Labels for benefit services set rdb介護給付, and preventive ones set rdb予防給付.
            ' Community-based ones, including the preventive community-based types, set rdb地域密着型,
            ' and the comprehensive-support labels set rdb日常生活支援総合事業.
            Case "訪問介護"
                ' In every case the option is set before 提供サービス表示.介護の種類 is called, so that call
                ' sees the new option.
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()

                ' Each case reads its whole code table through cn2, ordered by サービスコード, so the
                ' grid lists codes in ascending text order.
                Dim da4 = New OleDbDataAdapter("SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", cn2)

                ' Despite its name, ds is a DataTable rather than a DataSet, and the grid binds to
                ' it directly.
                Dim ds As DataTable = New DataTable

                ' Fill builds the columns of ds from the table's schema, and those become the
                ' grid's columns once it is bound.
                da4.Fill(ds)

                ' Binding replaces the grid's columns with those of the selected table, so column
                ' 0 can only be sized after this line.
                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問入浴介護"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問看護"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問リハビリテーション"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所介護"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 通所介護.* FROM 通所介護 ORDER BY 通所介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所リハビリテーション"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 通所リハビリテーション.* FROM 通所リハビリテーション ORDER BY 通所リハビリテーション.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 福祉用具貸与 is one of the care types in the entry handler's time-slot test. A new
            ' sub-table row written while it is selected therefore takes 時間帯1 and 時間帯2.
            Case "福祉用具貸与"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 福祉用具貸与.* FROM 福祉用具貸与 ORDER BY 福祉用具貸与.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The entry handler's time-slot test does not list 短期入所生活介護. A new sub-table row
            ' written while it is selected gets no 時間帯開始 or 時間帯終了 value.
            Case "短期入所生活介護"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 短期入所生活介護.* FROM 短期入所生活介護 ORDER BY 短期入所生活介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "短期入所療養介護(介護老人保健施設)"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                ' The case text spells the facility out in full, while the table name uses the
                ' shorter 老健 form. The label and the table name are matched by hand here.
                Dim da4 = New OleDbDataAdapter("SELECT 短期入所療養介護(老健).* FROM 短期入所療養介護(老健) ORDER BY 短期入所療養介護(老健).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "短期入所療養介護(医療施設等)"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 短期入所療養介護(医療施設等).* FROM 短期入所療養介護(医療施設等) ORDER BY 短期入所療養介護(医療施設等).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "居宅介護支援"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "居宅療養管理指導"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The table depends on the service month read from the registration form's month box,
            ' not from cbo実施年月 on this form. H27.04 through H27.07 use table (1), and H27.08 and
            ' later use table (2). An earlier month matches neither block, so the grid is not
            ' rebound. The comparison is on text, so it holds only for the padded form: "H27.10"
            ' >= "H27.08" is true because "1" sorts after "0".
            Case "特定施設入居者生活介護(短期利用以外)"
                '特定施設入居者生活介護(1)　平成27年4月~平成27年7月まで
                If 利用者登録.cbo実施年月.Text >= "H27.04" And 利用者登録.cbo実施年月.Text <= "H27.07" Then
                    ' The option and the display call sit inside each month branch. A month
                    ' outside both ranges leaves them as the earlier If blocks set them.
                    rdb介護給付.Checked = True
                    提供サービス表示.介護の種類()

                    Dim da4 = New OleDbDataAdapter("SELECT 特定施設入居者生活介護(短期利用以外)(1).* FROM 特定施設入居者生活介護(短期利用以外)(1) ORDER BY 特定施設入居者生活介護(短期利用以外)(1).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If
                '特定施設入居者生活介護(2)　平成27年8月~ 

                If 利用者登録.cbo実施年月.Text >= "H27.08" Then
                    ' The two month tests are separate Ifs rather than ElseIf. Their ranges do not
                    ' overlap, since "H27.07" sorts below "H27.08", so at most one of them binds
                    ' the grid.
                    rdb介護給付.Checked = True
                    提供サービス表示.介護の種類()

                    Dim da4 = New OleDbDataAdapter("SELECT 特定施設入居者生活介護(短期利用以外)(2).* FROM 特定施設入居者生活介護(短期利用以外)(2) ORDER BY 特定施設入居者生活介護(短期利用以外)(2).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If

            Case "特定施設入居者生活介護(短期利用)"

                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 特定施設入居者生活介護(短期利用).* FROM 特定施設入居者生活介護(短期利用) ORDER BY 特定施設入居者生活介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護老人福祉施設"

                ' Same month split as above: table (1) for H27.04 through H27.07, table (2) from
                ' H27.08. Earlier months bind nothing.
                If 利用者登録.cbo実施年月.Text >= "H27.04" And 利用者登録.cbo実施年月.Text <= "H27.07" Then

                    rdb介護給付.Checked = True
                    提供サービス表示.介護の種類()
                    Dim da4 = New OleDbDataAdapter("SELECT 介護老人福祉施設(1).* FROM 介護老人福祉施設(1) ORDER BY 介護老人福祉施設(1).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する サービスコード列の幅を設定
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If

                ' Example: in "H28.01" the third character "8" sorts above "7", so the text is
                ' greater than "H27.08" and table (2) is bound.
                If 利用者登録.cbo実施年月.Text >= "H27.08" Then

                    rdb介護給付.Checked = True
                    提供サービス表示.介護の種類()
                    Dim da4 = New OleDbDataAdapter("SELECT 介護老人福祉施設(2).* FROM 介護老人福祉施設(2) ORDER BY 介護老人福祉施設(2).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する サービスコード列の幅を設定
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If

            Case "介護老人保健施設"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護老人保健施設.* FROM 介護老人保健施設 ORDER BY 介護老人保健施設.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護老人療養施設"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                ' The second 介護老人療養施設 is an alias equal to the table's own name, so 介護老人療養施設.* and
                ' the ORDER BY both resolve through it.
                Dim da4 = New OleDbDataAdapter("SELECT 介護老人療養施設.* FROM 介護老人療養施設 介護老人療養施設 ORDER BY 介護老人療養施設.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The label 特定入所者介護 reads from the table 特定入所者介護サービス, so the label and the table name
            ' differ by that suffix.
            Case "特定入所者介護"
                rdb介護給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 特定入所者介護サービス.* FROM 特定入所者介護サービス ORDER BY 特定入所者介護サービス.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The preventive labels start here, and each one sets rdb予防給付 before calling
            ' 提供サービス表示.介護の種類.
            Case "介護予防訪問介護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防訪問入浴介護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防訪問看護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防訪問リハビリテーション"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防通所介護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防通所リハビリテーション"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防通所リハビリテーション.* FROM 介護予防通所リハビリテーション ORDER BY 介護予防通所リハビリテーション.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防福祉用具貸与"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防福祉用具貸与.* FROM 介護予防福祉用具貸与 ORDER BY 介護予防福祉用具貸与.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する サービスコード列の幅を設定
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防短期入所生活介護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防短期入所生活介護.* FROM 介護予防短期入所生活介護 ORDER BY 介護予防短期入所生活介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防短期入所療養介護(介護老人保健施設)"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防短期入所療養介護(老健).* FROM 介護予防短期入所療養介護(老健) ORDER BY 介護予防短期入所療養介護(老健).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防短期入所療養介護(医療施設等)"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防短期入所療養介護(医療施設等).* FROM 介護予防短期入所療養介護(医療施設等) ORDER BY 介護予防短期入所療養介護(医療施設等).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防支援"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防居宅療養管理指導"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防特定施設入居者生活介護"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防特定施設入居者生活介護.* FROM 介護予防特定施設入居者生活介護 ORDER BY 介護予防特定施設入居者生活介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "特定入所者介護予防"

                rdb予防給付.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 特定入所者介護予防サービス.* FROM 特定入所者介護予防サービス ORDER BY 特定入所者介護予防サービス.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This label names two services but reads only the 定期巡回・随時対応型訪問介護 table.
            Case "定期巡回・随時対応型訪問介護 訪問看護"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 定期巡回・随時対応型訪問介護.* FROM 定期巡回・随時対応型訪問介護 ORDER BY 定期巡回・随時対応型訪問介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 夜間対応型訪問介護 is a community-based type that also appears in the entry handler's
            ' time-slot test, so new rows under it keep the times entered.
            Case "夜間対応型訪問介護"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", cn2)


                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "認知症対応型通所介護"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 認知症対応型通所介護.* FROM 認知症対応型通所介護 ORDER BY 認知症対応型通所介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "小規模多機能型居宅介護(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 小規模多機能型居宅介護(短期利用以外).* FROM 小規模多機能型居宅介護(短期利用以外) ORDER BY 小規模多機能型居宅介護(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "小規模多機能型居宅介護(短期利用)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 小規模多機能型居宅介護(短期利用).* FROM 小規模多機能型居宅介護(短期利用) ORDER BY 小規模多機能型居宅介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "認知症対応型共同生活介護(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 認知症対応型共同生活介護(短期利用以外).* FROM 認知症対応型共同生活介護(短期利用以外) ORDER BY 認知症対応型共同生活介護(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "認知症対応型共同生活介護(短期利用)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 認知症対応型共同生活介護(短期利用).* FROM 認知症対応型共同生活介護(短期利用) ORDER BY 認知症対応型共同生活介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "地域密着型特定施設入居者生活介護(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 地域密着型特定施設入居者生活介護(短期利用以外).* FROM 地域密着型特定施設入居者生活介護(短期利用以外) ORDER BY 地域密着型特定施設入居者生活介護(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "地域密着型特定施設入居者生活介護(短期利用)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 地域密着型特定施設入居者生活介護(短期利用).* FROM 地域密着型特定施設入居者生活介護(短期利用) ORDER BY 地域密着型特定施設入居者生活介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "地域密着型介護老人福祉施設入所者生活介護"

                ' Same month split: table (1) for H27.04 through H27.07, table (2) from H27.08,
                ' read from the registration form's month box.
                If 利用者登録.cbo実施年月.Text >= "H27.04" And 利用者登録.cbo実施年月.Text <= "H27.07" Then
                    ' Both month branches in this case set rdb地域密着型, so this facility type stays
                    ' in the community-based group whatever the month.
                    rdb地域密着型.Checked = True
                    提供サービス表示.介護の種類()

                    Dim da4 = New OleDbDataAdapter("SELECT 地域密着型介護老人福祉施設(1).* FROM 地域密着型介護老人福祉施設(1) ORDER BY 地域密着型介護老人福祉施設(1).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If

                If 利用者登録.cbo実施年月.Text >= "H27.08" Then
                    rdb地域密着型.Checked = True
                    提供サービス表示.介護の種類()

                    Dim da4 = New OleDbDataAdapter("SELECT 地域密着型介護老人福祉施設(2).* FROM 地域密着型介護老人福祉施設(2) ORDER BY 地域密着型介護老人福祉施設(2).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If

            Case "複合型サービス(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 複合型サービス(短期利用以外).* FROM 複合型サービス(短期利用以外) ORDER BY 複合型サービス(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "複合型サービス(短期利用)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 複合型サービス(短期利用).* FROM 複合型サービス(短期利用) ORDER BY 複合型サービス(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "地域密着型通所介護"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 地域密着型通所介護.* FROM 地域密着型通所介護 ORDER BY 地域密着型通所介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is a preventive service, but the case sets rdb地域密着型 and places it with the
            ' community-based options rather than with 予防給付.
            Case "介護予防認知症対応型通所介護"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防認知症対応型通所介護.* FROM 介護予防認知症対応型通所介護 ORDER BY 介護予防認知症対応型通所介護.サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防小規模多機能型居宅介護(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 介護予防小規模多機能型居宅介護(短期利用以外).* FROM 介護予防小規模多機能型居宅介護(短期利用以外) ORDER BY 介護予防小規模多機能型居宅介護(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防小規模多機能型居宅介護(短期利用)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT 介護予防小規模多機能型居宅介護(短期利用).* FROM 介護予防小規模多機能型居宅介護(短期利用) ORDER BY 介護予防小規模多機能型居宅介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防認知症対応型共同生活介護(短期利用以外)"

                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 介護予防認知症対応型共同生活介護(短期利用以外).* FROM 介護予防認知症対応型共同生活介護(短期利用以外) ORDER BY 介護予防認知症対応型共同生活介護(短期利用以外).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防認知症対応型共同生活介護(短期利用)"
                rdb地域密着型.Checked = True
                提供サービス表示.介護の種類()

                Dim da4 = New OleDbDataAdapter("SELECT 介護予防認知症対応型共同生活介護(短期利用).* FROM 介護予防認知症対応型共同生活介護(短期利用) ORDER BY 介護予防認知症対応型共同生活介護(短期利用).サービスコード", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "特定入所者介護(地域密着型)"

                ' Same month split: table (1) for H27.04 through H27.07, table (2) from H27.08.
                ' Before H27.04 the grid is not rebound.
                If 利用者登録.cbo実施年月.Text >= "H27.04" And 利用者登録.cbo実施年月.Text <= "H27.07" Then
                    rdb地域密着型.Checked = True
                    提供サービス表示.介護の種類()
                    Dim da4 = New OleDbDataAdapter("SELECT 特定入所者介護サービス(地域密着型)(1).* FROM 特定入所者介護サービス(地域密着型)(1) ORDER BY 特定入所者介護サービス(地域密着型)(1).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If

                If 利用者登録.cbo実施年月.Text >= "H27.08" Then
                    rdb地域密着型.Checked = True
                    提供サービス表示.介護の種類()
                    Dim da4 = New OleDbDataAdapter("SELECT 特定入所者介護サービス(地域密着型)(2).* FROM 特定入所者介護サービス(地域密着型)(2) ORDER BY 特定入所者介護サービス(地域密着型)(2).サービスコード", cn2)

                    Dim ds As DataTable = New DataTable

                    da4.Fill(ds)

                    DataGridView1.DataSource = ds

                    '最適なスタイルで表示する
                    DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                End If

            ' From here to the end of the Select Case, each label sets rdb日常生活支援総合事業 and filters
            ' by a two-character prefix. The prefix is A1 here and rises one step per case through
            ' AF.
            Case "訪問型サービス"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()


                ' One table holds all the comprehensive-support codes, and the two leading
                ' characters select the subtype. The Jet provider under OLE DB takes % as its
                ' wildcard, so 'A1%' returns only codes beginning with "A1".
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A1%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                ' These comprehensive-support queries have no ORDER BY, so the grid shows rows in
                ' whatever order the provider returns them.
                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問型サービス(独自)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()

                ' Example: a code beginning with A2 is listed here, while codes beginning with A1
                ' or A3 are not.
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A2%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問型サービス(独自／定率)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A3%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "訪問型サービス(独自／定額)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A4%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所型サービス"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A5%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所型サービス(独自)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A6%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所型サービス(独自／定率)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A7%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "通所型サービス(独自／定額)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A8%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(配食／定率)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A9%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(配食／定額)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                ' After A9 the second character moves on to letters, AA through AF, one prefix for
                ' each of the remaining cases.
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AA%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(見守り／定率)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AB%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(見守り／定額)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AC%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(その他／定率)"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AD%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "その他の生活支援サービス(その他／定額)"
                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AE%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防ケアマネジメント"

                rdb日常生活支援総合事業.Checked = True
                提供サービス表示.介護の種類()
                ' AF is the last prefix in the sequence. Registration text that matches none of
                ' the labels falls through End Select with no binding.
                Dim da4 = New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AF%'", cn2)

                Dim ds As DataTable = New DataTable

                da4.Fill(ds)

                DataGridView1.DataSource = ds

                '最適なスタイルで表示する
                DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

        End Select

        ' These widths index columns 0 to 5, so whichever table is bound must have at least six
        ' columns. A table with fewer columns throws here. So does an unbound grid, when no case
        ' above matched or the month fell outside both ranges.
        With DataGridView1
            ' The six widths add up to 100 + 250 + 400 + 100 + 100 + 150 = 1100 pixels, before any
            ' border or row header.
            .Columns(0).Width = 100
            .Columns(1).Width = 250
            ' Widths go by column index, not by name, so the 400-pixel setting lands on the third
            ' column of whichever table was bound.
            .Columns(2).Width = 400
            .Columns(3).Width = 100
            .Columns(4).Width = 100
            .Columns(5).Width = 150
        End With

        ' TextBox11 is raised again after binding, so the grid just filled does not cover it.
        TextBox11.BringToFront()
        提供サービス表示.介護の種類()

        提供サービス表示.提供表示()


        提供サービス表示.公費給付表示()

        提供サービス表示.緊急時施設治療()

        提供サービス表示.特定診療()


        ' The handler is called directly with this Load's own sender and arguments before the last
        ' entry is read back.
        txtサービスコード_TextChanged(sender, e)

        ' When the grid ends with the blank new-entry row, Count - 2 is the last entered record.
        ' Count > 1 makes sure such a record exists. With three entered rows plus the blank one,
        ' Count is 4 and index 2 is read.
        If DataGridView2.Rows.Count > 1 Then
            ' Although the variable's name says column number, it holds a row index into
            ' DataGridView2.
            Dim 列番号 = DataGridView2.Rows.Count - 2

            ' Cell 2 holds the service code and cell 4 the count. A DBNull becomes "" rather than
            ' being passed on.
            txtサービスコード.Text = IIf(IsDBNull(DataGridView2.Rows(列番号).Cells(2).Value), "", DataGridView2.Rows(列番号).Cells(2).Value)
            回数.Text = IIf(IsDBNull(DataGridView2.Rows(列番号).Cells(4).Value), "", DataGridView2.Rows(列番号).Cells(4).Value)

            ' Like "1*" and Like "6*" match any text beginning with that digit. Only those codes
            ' get their time slots restored; other codes leave 時間帯1 and 時間帯2 as they were.
            If txtサービスコード.Text Like "1*" Or txtサービスコード.Text Like "6*" Then
                時間帯1.Text = If(IsDBNull(DataGridView2.Rows(列番号).Cells(0).Value), "", Strings.Left(DataGridView2.Rows(列番号).Cells(0).Value, 5))
                時間帯2.Text = If(IsDBNull(DataGridView2.Rows(列番号).Cells(0).Value), "", Strings.Right(DataGridView2.Rows(列番号).Cells(0).Value, 5))
            End If
        End If


        '介護記録マスタ 同じ整理番号を検索
        Dim da14 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号=" & Val(txt整理番号.Text), cn1)

        '照会記録マスタを表示　データセットにテーブルの追加
        Dim data14 As DataTable = New DataTable

        ' Unlike da13, this query has no month filter. It returns every stored record of the
        ' recipient, in any month.
        da14.Fill(data14)


        'データグリッドに照会記録マスタ 結果表示の定型処理
        If data14.Rows.Count > 0 Then
            ' Each pass opens its own connection to the same database as cn1 and disposes it in
            ' Finally. A failed update therefore does not leave the connection open, and the next
            ' pass still runs.
            For i As Integer = 0 To data14.Rows.Count - 1

                ' A new connection is built for each row of data14, pointing at the same billing
                ' database file as cn1.
                Dim cn42 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try

                    'コマンド作成
                    Dim cmd42 = cn42.CreateCommand()

                    'データベースへ接続

                    cn42.Open()

                    ' The WHERE filters on 整理番号 alone. One execution restamps every stored record
                    ' of this recipient with the month shown in cbo実施年月.
                    cmd42.CommandText = "UPDATE 介護記録マスタ SET 実施年月=? WHERE 整理番号 = ?"
                    ' Binding is positional, so the month must be added before the recipient
                    ' number, matching the order of the two ? markers in the statement.
                    cmd42.Parameters.AddWithValue("?", cbo実施年月.Text)
                    ' Val returns a Double, so an empty or non-numeric box binds 0 here.
                    cmd42.Parameters.AddWithValue("?", Val(txt整理番号.Text))
                    ' The UPDATE matches on 整理番号 alone, so each pass rewrites the same records.
                    ' With three stored records, the statement runs three times, and each run
                    ' updates all three rows.
                    cmd42.ExecuteNonQuery()

                Catch ex As Exception
                    ' The error is shown and not rethrown, so Load goes on to set up help even
                    ' after a failed update.
                    MsgBox("更新が失敗しました" & vbNewLine & vbNewLine & ex.Message)

                Finally
                    '接続を閉じる
                    If cn42 IsNot Nothing Then cn42.Dispose()
                End Try
            Next
        End If

        ' The help file is read from a fixed path on drive C. If the file is missing, nothing
        ' fails here.
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

        ' This makes F1 on the form open the help file set above.
        HelpProvider1.SetShowHelp(Me, True)

    End Sub

End Class
