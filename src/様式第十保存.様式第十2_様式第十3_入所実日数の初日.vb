' Rewrites the 様式第十 record for the client and month chosen on 提供サービス_実績フォロー, using the values
' currently shown on the default 利用者登録 form. 様式第十2 loads the record and related tables, then, only
' if the record exists, runs a chain of positional UPDATEs keyed by 実施年月 and 整理番号, working out
' 入所実日数 with 入所実日数の初日 or from the stored admission and discharge dates. 様式第十3 copies the month's
' 特定診療 lines and the first 53-code 介護記録マスタ row into the same record in one UPDATE. Both subs do
' nothing when their source rows are missing, and both report failures in a message box without
' rethrowing.
Option Explicit On

Imports System.Data.OleDb

Partial Module 様式第十保存
    ''' <summary>
    ''' The record is found by 氏名 and 実施年月, but every UPDATE below targets 実施年月 and 整理番号, so the two
    ''' keys must point to the same row. If no 様式第十 row exists yet, as before 様式第十1 has run, the sub
    ''' does nothing.
    ''' </summary>
    Public Sub 様式第十2()

        Dim 接続文字列 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        If 接続文字列.State = ConnectionState.Open Then 接続文字列.Close()
        接続文字列.Open()


        '********************
        'タイトル項目データ
        '********************

        'データセットデータアダプタ（SQL文発行）
        Dim 項目 As New OleDbDataAdapter("SELECT 様式第十.* FROM 様式第十 WHERE 氏名 = ? And 実施年月=?", 接続文字列)
        項目.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        項目.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブル（テーブル定義）
        Dim 項目DT As DataTable = New DataTable

        'SQL文実行
        項目.Fill(項目DT)

        'SQL文発行
        Dim 公費 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号" & " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? ORDER BY 共通項目.氏名;", 接続文字列)
        公費.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        公費.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim 公費DT As DataTable = New DataTable
        '実行
        公費.Fill(公費DT)

        ' Only the first 共通項目 row for this name is used later, for 入所前の状況 and 退所後の状況. With no row,
        ' reading 利用者DT(0) throws inside the Try, and the Catch reports it.
        Dim 利用者 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?", 接続文字列)
        利用者.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)

        Dim 利用者DT As DataTable = New DataTable
        '実行
        利用者.Fill(利用者DT)

        '2行目退所理由データセット
        Dim 退所理由 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '53%' ORDER BY 介護記録マスタ.サービスコード;", 接続文字列)
        退所理由.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        ' The first row, lowest 53-code service code first, supplies 傷病名 further down.
        Dim 退所理由DT As DataTable = New DataTable
        '実行
        退所理由.Fill(退所理由DT)

        '２行目入所費データセット
        Dim 入所費 As New OleDbDataAdapter("SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '53%' ORDER BY 介護記録サブ.サービスコード;", 接続文字列)
        入所費.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
        Dim 入所費DT As DataTable = New DataTable
        '実行
        入所費.Fill(入所費DT)
        接続文字列.Close()

        'この月の暦日数を求める
        Dim 月の日数1 As Integer
        ' The calendar month comes from DateTimePicker1, while the rows are chosen by the cbo実施年月
        ' text, so day counts follow the picker's month.
        Dim 入所実日数1 As Integer
        月の日数1 = DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value))


        '*******************************
        'タイトルデータ作成
        If 項目DT.Rows.Count > 0 Then
            ' All values come from the default instance of 利用者登録, so they are whatever that form
            ' currently shows.
            Dim 利用者f As 利用者登録 = My.Forms.利用者登録
            ' The updates run on a second connection, which is disposed at End Using whether or
            ' not they succeed.
            Using DBコネクション2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    ' The command is created before Open. It holds a reference to the connection,
                    ' so opening afterwards is enough for ExecuteNonQuery.
                    Dim DBコマンド2 As OleDbCommand = DBコネクション2.CreateCommand
                    DBコネクション2.Open()


                    ' Val gives 0 for a non-numeric 整理番号, so the WHERE clause would then target
                    ' 整理番号 = 0.
                    DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                    "公費1負担者番号 =?, " & _
                    "公費2負担者番号 =?, " & _
                    "公費3負担者番号 =?, " & _
                    "公費1受給者番号 = ?, " & _
                    "公費2受給者番号 = ?, " & _
                    "公費3受給者番号 = ?, " & _
                    "被保険者番号 =?, " & _
                    "フリガナ = ?, " & _
                    "氏名 = ?, " & _
                    " 生年月日 = ?, " & _
                    "性別 =?, " & _
                    "要介護状態区分 = ?, " & _
                    "認定有効期間開始 =?, " & _
                    "認定有効期間終了 = ?,  " & _
                    "実施年月 = ?, " & _
                    "給付 ='2', " & _
                    "保険者番号 = ?, " & _
                    "請求事業者事業所番号 = ?, " & _
                    "請求事業者事業所名称 = ?, " & _
                    "請求事業者郵便番号 = ?, " & _
                    "請求事業者所在地 = ?, " & _
                    "請求事業者連絡先 = ?, " & _
                    "入所年月日 = ?, " & _
                    "退所年月日 =? " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' OLE DB binds "?" by position, so these calls must stay in the same order as
                    ' the columns in the SET list. Empty public-funding numbers are sent as the
                    ' number 0; the other fields go through as text.
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費1負担者番号.Text = "", 0, 利用者f.txt公費1負担者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費2負担者番号.Text = "", 0, 利用者f.txt公費2負担者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費3負担者番号.Text = "", 0, 利用者f.txt公費3負担者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費1受給者番号.Text = "", 0, 利用者f.txt公費1受給者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費2受給者番号.Text = "", 0, 利用者f.txt公費2受給者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt公費3受給者番号.Text = "", 0, 利用者f.txt公費3受給者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt被保険者番号.Text = "", "", 利用者f.txt被保険者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.よみ.Text = "", "", 利用者f.よみ.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.氏名.Text = "", "", 利用者f.氏名.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt生年月日.Text = "", "", 利用者f.txt生年月日.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.cbo性別.Text = "", "", 利用者f.cbo性別.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.cbo介護区分.Text = "", "", 利用者f.cbo介護区分.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt認定有効期間開始.Text = "", "", 利用者f.txt認定有効期間開始.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt認定有効期間終了.Text = "", "", 利用者f.txt認定有効期間終了.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.cbo実施年月.Text = "", "", 利用者f.cbo実施年月.Text))
                    ' 保険者番号 is sent as text here, while 様式第十1 stores it through Val.
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.保険者番号.Text = "", "", 利用者f.保険者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.居宅サービス業者番号.Text = "", "", 利用者f.居宅サービス業者番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.居宅サービス業者事業所名.Text = "", "", 利用者f.居宅サービス業者事業所名.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.郵便番号.Text = "", "", 利用者f.郵便番号.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.居宅サービス業者事業所所在地.Text = "", "", 利用者f.居宅サービス業者事業所所在地.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.居宅サービス業者事業所連絡先.Text = "", "", 利用者f.居宅サービス業者事業所連絡先.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt入所日.Text = "", "", 利用者f.txt入所日.Text))
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt退所日.Text = "", "", 利用者f.txt退所日.Text))

                    ' Only the 実施年月 in the WHERE clause is a placeholder. 整理番号 is concatenated
                    ' into the SQL text, so this is the last parameter and must come after all 24
                    ' SET values.
                    DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    ' No error is raised when no row matches. The UPDATE then changes nothing and
                    ' the later statements still run.
                    DBコマンド2.ExecuteNonQuery()
                    ' The same command object is reused for every statement below, so its
                    ' parameters are cleared before the next statements are built.
                    DBコマンド2.Parameters.Clear()

                    ' With no discharge date ("0" or empty), days in the facility run from the
                    ' admission day (or the 1st, if admission was in an earlier month) to month
                    ' end, less nights away. For example, a 30-day month,
                    ' admission on the 10th and 2 nights away gives 30 - 2 - 10 + 1 = 19.
                    If 利用者f.txt退所日.Text = "0" Or 利用者f.txt退所日.Text = "" Then
                        入所実日数1 = 月の日数1 - Val(利用者f.txt外泊日数.Text) - 入所実日数の初日(項目DT(0)("入所年月日").ToString) + 1

                        ' The day count is written as a quoted text literal rather than a
                        ' parameter, so the only placeholder left is 実施年月.
                        DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                        "入所実日数 ='" & 入所実日数1 & "' " & _
                        "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        DBコマンド2.ExecuteNonQuery()
                        DBコマンド2.Parameters.Clear()

                    Else

                        ' 項目DT was filled before the UPDATE above, so the admission and discharge
                        ' dates used here are the values stored before this run, not the ones just
                        ' written.
                        If Not IsDBNull(項目DT(0)("入所年月日")) And Not IsDBNull(項目DT(0)("退所年月日")) Then

                            ' The stored date holds a two-digit year at characters 2-3, the month
                            ' at 5-6 and the day in the last two. The year gets 1988 added, so
                            ' "27", "04" and "15" become 2015/04/15.
                            Dim とし月日1 As New Date
                            とし月日1 = CDate(CDbl(Mid(項目DT(0)("入所年月日").ToString, 2, 2)) + 1988 & "/" & Mid(項目DT(0)("入所年月日"), 5, 2) & "/" & Microsoft.VisualBasic.Right(項目DT(0)("入所年月日").ToString, 2))

                            ' A discharge date of "0" means the resident is still in, so the last
                            ' day of the month picked on the follow-up form stands in as the end
                            ' date.
                            Dim とし月日2 As New Date
                            とし月日2 = CDate(If(項目DT(0)("退所年月日").ToString = "0", Year(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & Month(提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & DateTime.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Value), Month(提供サービス_実績フォロー.DateTimePicker1.Value)), CDbl(Mid(項目DT(0)("退所年月日").ToString, 2, 2)) + 1988 & "/" & Mid(項目DT(0)("退所年月日"), 5, 2) & "/" & Microsoft.VisualBasic.Right(項目DT(0)("退所年月日").ToString, 2)))

                            ' 入所実日数 is written only when the stay, less nights away, is more than
                            ' 9 days. Otherwise the field keeps whatever it held before.
                            If DateDiff("d", とし月日1, とし月日2) + 1 - Val(利用者f.txt外泊日数.Text) > 9 Then
                                ' For example, stored dates "H27.04.10" and "H27.04.25" with 3
                                ' nights away give 15 + 1 - 3 = 13, which is over 9, so 13 is
                                ' written.
                                DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                                "入所実日数 ='" & DateDiff("d", とし月日1, とし月日2) + 1 - Val(利用者f.txt外泊日数.Text) & "' " & _
                                "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                                DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                                DBコマンド2.ExecuteNonQuery()
                                DBコマンド2.Parameters.Clear()
                            End If
                        End If

                    End If

                    ' A blank box gives 0, and Val also turns non-numeric text into 0, so 外泊日数 is
                    ' always stored as a number in quotes.
                    DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                    "外泊日数 ='" & IIf(利用者f.txt外泊日数.Text = "", 0, Val(利用者f.txt外泊日数.Text)) & "'  " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                    DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    DBコマンド2.ExecuteNonQuery()
                    DBコマンド2.Parameters.Clear()

                    '3行目主傷病
                    DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                    "主傷病 =? " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' 主傷病 is free text, so it goes in as a parameter instead of being concatenated
                    ' like the numeric fields.
                    DBコマンド2.Parameters.AddWithValue("?", IIf(利用者f.txt主傷病.Text = "", "", 利用者f.txt主傷病.Text))

                    DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    DBコマンド2.ExecuteNonQuery()
                    DBコマンド2.Parameters.Clear()


                    'コマンドを実行
                    DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                    "入所前の状況 ='" & IIf(Val(利用者DT(0)("入所前の状況").ToString) = 1, 1, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 2, 2, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 3, 3, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 4, 4, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 5, 5, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 6, 6, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 7, 7, IIf(Val(利用者DT(0)("入所前の状況").ToString) = 8, 8, 0)))))))) & "' " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                    DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    DBコマンド2.ExecuteNonQuery()
                    DBコマンド2.Parameters.Clear()


                    ' Both 入所前の状況 above and 退所後の状況 here pass the codes 1 through 8 through
                    ' unchanged and turn anything else into 0. For example, "3" stays 3, while
                    ' "9", "" or text become 0.
                    DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                    "退所後の状況 ='" & IIf(Val(利用者DT(0)("退所後の状況").ToString) = 1, 1, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 2, 2, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 3, 3, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 4, 4, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 5, 5, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 6, 6, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 7, 7, IIf(Val(利用者DT(0)("退所後の状況").ToString) = 8, 8, 0)))))))) & "' " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                    DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                    DBコマンド2.ExecuteNonQuery()
                    DBコマンド2.Parameters.Clear()

                    ' 傷病名 changes only when a 53-code 介護記録マスタ row exists, and otherwise keeps its
                    ' stored value. 様式第十3 also writes 傷病名, from 特定診療の行, so whichever of the two
                    ' runs later decides what is stored.
                    If 退所理由DT.Rows.Count > 0 Then
                        DBコマンド2.CommandText = "UPDATE 様式第十 SET " & _
                        "傷病名 ='" & IIf(IsDBNull(退所理由DT(0)("特定診療傷病名").ToString), "", 退所理由DT(0)("特定診療傷病名").ToString) & "' " & _
                        "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

                        DBコマンド2.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
                        DBコマンド2.ExecuteNonQuery()
                        DBコマンド2.Parameters.Clear()
                    End If

                Catch ex As Exception
                    ' Each UPDATE commits on its own. If a later statement throws, the ones
                    ' already run stay applied.
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                End Try
            End Using
            利用者f = Nothing

        End If

    End Sub

    ''' <summary>
    ''' 様式第十の行に、その月の特定診療費の行（識別番号・内容・単位数・回数・摘要、傷病名）と介護記録マスタの特定入所者介護
    ''' サービス費の明細（サービス内容・費用単価・負担限度額・日数・費用額・保険分・公費分・利用者負担額と合計）を
    ''' 書き込み、公費2・特定診療費の給付率と、公費の単位数・請求額・利用者負担額の初期値（0）を入れます
    ''' （様式第九保存.様式第九2 と同じ写し方）。
    ''' 請求額は続く 様式第十4・様式第十5 が計算します。
    ''' </summary>
    Public Sub 様式第十3()

        ' This connection is never opened here. The data adapter's Fill opens a closed connection
        ' itself and closes it again afterwards.
        Dim 接続文字列 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Only the first row, in service-code order, is read below. Its columns supply every
        ' 特定入所者介護サービス費 slot and the totals.
        Dim 記録 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ WHERE 介護記録マスタ.サービスコード Like '53%' AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録マスタ.サービスコード", 接続文字列)
        Dim 記録DT As DataTable = New DataTable
        記録.Fill(記録DT)

        ' With no 53-code row for this 整理番号, nothing is written and the record keeps its previous
        ' line items.
        If 記録DT.Rows.Count > 0 Then
            Dim 利用者f As 利用者登録 = My.Forms.利用者登録
            Using DBコネクション3 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim DBコマンド3 As OleDbCommand = DBコネクション3.CreateCommand
                    DBコネクション3.Open()
                    ' The SET list is built in the same k order as the parameter loops below.
                    ' Changing either loop's range or column order means changing the other one to
                    ' match.
                    Dim 列 As String = ""
                    Dim k As Integer

                    '特定診療費（特定診療費画面が介護記録マスタに残したその月の行）
                    For k = 1 To 5
                        列 = 列 & "識別番号" & k & " =?, 内容" & k & " =?, 単位数" & k & " =?, 回数" & k & " =?, 保険分単位数" & k & " =?, 摘要" & k & " =?, "
                    Next
                    '特定入所者介護サービス費
                    For k = 1 To 4
                        列 = 列 & "サービス内容" & k & " =?, サービスコード" & k & " =?, 費用単価" & k & " =?, 負担限度額" & k & " =?, 日数" & k & " =?, 費用額" & k & " =?, 保険分" & k & " =?, 公費日数1" & k & " =?, 公費分1" & k & " =?, 公費日数" & k & " =?, 公費分" & k & " =?, 利用者負担額" & k & " =?, "
                    Next
                    ' The statement holds 30 特定診療 placeholders, 48 特定入所者 placeholders, 傷病名, 6
                    ' totals, 3 rates and the 実施年月 in WHERE, 89 in all. The parameters added below
                    ' must match that count and order exactly.
                    DBコマンド3.CommandText = "UPDATE 様式第十 SET " & 列 & "傷病名 =?, 費用額合計 =?, 公費分合計 =?, 利用者負担額合計 =?, 保険分請求額 =?, 公費分請求額 =?, 公費分本人負担月額 =?, " &
                        "公費2給付率 =?, 保険分特定診療費給付率 =?, 公費分特定診療費給付率 =?, 利用者負担額公費分 =0, 公費対象単位数合計 =0, 単位数合計公費分 =0, 請求額公費分 =0 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' The result is read only by column name from its first row. Each column it is
                    ' asked for must exist in the returned table.
                    Dim 診療 As DataTable = 特定診療費.特定診療の行(提供サービス_実績フォロー.txt整理番号.Text, 提供サービス_実績フォロー.cbo実施年月.Text)
                    ' When the month has no 特定診療 row, a blank row is added. Every read then sees
                    ' DBNull, so the text slots become "" and the numbers become 0, which clears
                    ' the earlier contents of all five slots.
                    If 診療.Rows.Count = 0 Then 診療.Rows.Add()
                    For k = 1 To 5
                        DBコマンド3.Parameters.AddWithValue("?", 診療(0)("識別番号" & k).ToString)
                        DBコマンド3.Parameters.AddWithValue("?", 診療(0)("内容" & k).ToString)
                        DBコマンド3.Parameters.AddWithValue("?", Val(診療(0)("単位数" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(診療(0)("回数" & k).ToString))
                        ' 保険分単位数 is worked out here rather than read: for example, 20 units done 3
                        ' times gives 60.
                        DBコマンド3.Parameters.AddWithValue("?", Val(診療(0)("単位数" & k).ToString) * Val(診療(0)("回数" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", 診療(0)("摘要" & k).ToString)
                    Next
                    For k = 1 To 4
                        DBコマンド3.Parameters.AddWithValue("?", 記録DT(0)("サービス内容" & k).ToString)
                        DBコマンド3.Parameters.AddWithValue("?", 記録DT(0)("サービスコード" & k).ToString)
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("費用単価" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("負担限度額" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("日数" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("費用額" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("保険分" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("公費日数" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("公費分" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("公費日数" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("公費分" & k).ToString))
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)("利用者負担額" & k).ToString))
                    Next
                    DBコマンド3.Parameters.AddWithValue("?", 診療(0)("傷病名").ToString)
                    ' The array order must match the six totals in the SET list, from 費用額合計
                    ' through 公費分本人負担月額.
                    For Each 項目 As String In New String() {"費用額合計", "公費分合計", "利用者負担額合計", "保険分請求額", "公費分請求額", "公費分本人負担月額"}
                        DBコマンド3.Parameters.AddWithValue("?", Val(記録DT(0)(項目).ToString))
                    Next
                    ' A rate entered as 1 is stored as 100, as 様式第十4 stores 公費1給付率.
                    DBコマンド3.Parameters.AddWithValue("?", IIf(利用者f.txt公費2給付率.Text = "1", 100, Val(利用者f.txt公費2給付率.Text)))
                    ' Unlike the two public rates, the insurance rate goes through Val only, so an
                    ' entry of "1" is stored as 1.
                    DBコマンド3.Parameters.AddWithValue("?", Val(利用者f.txt保険給付率.Text))
                    ' The 公費1 rate goes into 公費分特定診療費給付率. This makes it the third rate
                    ' placeholder, after 公費2給付率 and 保険分特定診療費給付率.
                    DBコマンド3.Parameters.AddWithValue("?", IIf(利用者f.txt公費1給付率.Text = "1", 100, Val(利用者f.txt公費1給付率.Text)))
                    ' The parameter name is ignored, because OLE DB binds by position. This value
                    ' fills the single WHERE placeholder because it is added last.
                    DBコマンド3.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    DBコマンド3.ExecuteNonQuery()
                    DBコマンド3.Parameters.Clear()

                Catch ex As Exception
                    ' The failure is only shown to the user. The caller carries on, and the record
                    ' keeps its values from before this sub ran.
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                End Try
            End Using
            利用者f = Nothing
        End If

    End Sub

    ' The first day 入所実日数 counts from: the day of the stored 入所年月日 ("H27.10.11" gives 11)
    ' when admission was in the month on 提供サービス_実績フォロー, else 1.
    Public Function 入所実日数の初日(ByVal 入所年月日 As String) As Integer
        ' Characters 2-3 plus 1988 give the year, and characters 5-6 give the month. For
        ' "H27.10.11", with November 2015 picked, the months differ (10 vs 11), so the count
        ' starts at 1. A string shorter than expected gives Val 0, so the year becomes 1988 and
        ' never matches, and the result is then 1.
        Return If(Val(Mid(入所年月日, 2, 2)) + 1988 = Year(提供サービス_実績フォロー.DateTimePicker1.Value) And Val(Mid(入所年月日, 5, 2)) = Month(提供サービス_実績フォロー.DateTimePicker1.Value), Val(Microsoft.VisualBasic.Right(入所年月日, 2)), 1)
    End Function
End Module
