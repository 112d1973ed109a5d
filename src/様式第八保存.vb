' Inserts or refreshes a resident's 様式第八 sheet and the matching 請求書 invoice row in the Jet
' database, with values taken from the 提供サービス_実績フォロー and 利用者登録 forms. 様式第八1 inserts a sheet only
' when none exists for the name and month, and adds an invoice row alongside it when none exists
' for the number and month. 様式第八2 rewrites an existing sheet through a long run of UPDATE
' statements on one reused command. Several of those statements read back, from a refreshed
' DataTable, values that earlier ones wrote, so their order matters. 様式第八2 then copies the
' finished sheet's totals into the invoice, which it only updates and never creates. The module
' field XT carries each computed claim amount from its calculation to the UPDATE that stores it.
Imports System.Data.OleDb

''' <summary>
''' Both subs take the name, month and 整理番号 for every lookup and WHERE clause from 提供サービス_実績フォロー,
''' but take most of the written values from 利用者登録. The two forms must therefore show the same
''' resident and month, or the rows found and the values written will not belong together.
''' </summary>
Module 様式第八保存
    ''' <summary>
    ''' XT is module-level and is overwritten by each amount calculation in 様式第八2.
    ''' </summary>
    Dim X, X1, X2, X3, X4, XT As Integer
    '新規入力の場合の様式第八
    Public Sub 様式第八1()
        ' Fill opens and closes this connection itself, so it is never opened here.
        Dim db As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Handles a new entry. It reads the resident's existing sheet, public-expense rows and
        ' provider registration, then inserts a sheet and an invoice row only when they are
        ' missing.
        Dim Adapter2, Adapter3, Adapter4, Adapter5, Adapter6, Adapter7 As OleDbDataAdapter
        Dim Table2, Table3, Table4, Table5, Table6, Table7 As DataTable
        Dim 共通項目ファイル As String
        ' Table ends with zero rows when no sheet matches this exact name text and month text, and
        ' that count alone decides whether anything is inserted below.
        Dim sqlCommand As String = "SELECT 様式第八.* FROM 様式第八 WHERE 氏名 = ? And 実施年月=?"
        Dim Adapter As New OleDbDataAdapter(sqlCommand, db)
        Adapter.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Table As New DataTable
        Adapter.Fill(Table)

        ' The join to 共通項目 on 整理番号 lets public-expense rows be found by the resident's name.
        ' Table2 having any row is what switches on copying of the six 公費 numbers into the new
        ' sheet.
        sqlCommand = "SELECT 公費給付.* FROM 公費給付 INNER JOIN " &
                     "共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " &
                     "Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " &
                    "ORDER BY 共通項目.氏名;"
        Adapter2 = New OleDbDataAdapter(sqlCommand, db)
        Adapter2.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter2.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        Table2 = New DataTable
        Adapter2.Fill(Table2)

        sqlCommand = "SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)"
        Adapter3 = New OleDbDataAdapter(sqlCommand, db)
        Adapter3.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table3 = New DataTable
        Adapter3.Fill(Table3)

        sqlCommand = "SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON " &
            "共通項目.整理番号 = 介護記録マスタ.整理番号 " &
            "Where (共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '51%') Or (共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '54%') ORDER BY 介護記録マスタ.サービスコード;"
        Adapter4 = New OleDbDataAdapter(sqlCommand, db)
        ' The name is added twice because the query has two ? placeholders, one per service-code
        ' pattern.
        Adapter4.SelectCommand.Parameters.AddWithValue("@氏名1", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter4.SelectCommand.Parameters.AddWithValue("@氏名2", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table4 = New DataTable
        Adapter4.Fill(Table4)

        sqlCommand = "SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '51%') Or (共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '54%') ORDER BY 介護記録サブ.サービスコード;"
        Adapter5 = New OleDbDataAdapter(sqlCommand, db)
        Adapter5.SelectCommand.Parameters.AddWithValue("@氏名1", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter5.SelectCommand.Parameters.AddWithValue("@氏名2", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table5 = New DataTable
        Adapter5.Fill(Table5)

        ' Every provider registration row is read, but the insert takes its 請求事業者 values from the
        ' first row only.
        sqlCommand = "SELECT * FROM 事業者登録"
        Adapter6 = New OleDbDataAdapter(sqlCommand, db)
        Table6 = New DataTable
        Adapter6.Fill(Table6)

        ' The sheet is created only when none exists for this name and month. An existing sheet is
        ' left for 様式第八2.
        If Table.Rows.Count = 0 Then
            ' The new row is built from the 利用者登録 form's controls and added to that form's typed
            ' DataSet, so that form's 様式第八TableAdapter performs the INSERT.
            With My.Forms.利用者登録
                ' New様式第八Row gives a detached row with the schema's defaults. It is not part of
                ' the table until Add様式第八Row attaches it further down.
                Dim シートRow As 介護給付費請求業務_H27FYTrialDataSet.様式第八Row
                シートRow = .介護給付費請求業務_H27FYTrialDataSet.様式第八.New様式第八Row
                ' An empty 事業者登録 table makes Table6(0) throw inside this Try, so the failure shows
                ' the message and nothing is saved.
                Try
                    シートRow.整理番号 = .txt整理番号.Text
                    ' Public-expense numbers are copied only when 公費給付 has a row for this name and
                    ' month. Otherwise those columns keep their defaults.
                    If Table2.Rows.Count > 0 Then
                        シートRow.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text))
                        シートRow.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, Val(.txt公費1受給者番号.Text))
                        シートRow.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text))
                        シートRow.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, Val(.txt公費2受給者番号.Text))
                        シートRow.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text))
                        シートRow.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, Val(.txt公費3受給者番号.Text))
                    End If
                    シートRow.被保険者番号 = .txt被保険者番号.Text
                    シートRow.フリガナ = .よみ.Text
                    シートRow.氏名 = .氏名.Text
                    シートRow.生年月日 = .txt生年月日.Text
                    シートRow.性別 = .cbo性別.Text
                    シートRow.要介護状態区分 = .cbo介護区分.Text
                    シートRow.認定有効期間開始 = .txt認定有効期間開始.Text
                    シートRow.認定有効期間終了 = .txt認定有効期間終了.Text
                    シートRow.実施年月 = .cbo実施年月.Text
                    シートRow.給付 = 2
                    シートRow.保険者番号 = Val(.保険者番号.Text)
                    シートRow.請求事業者事業所番号 = If(IsDBNull(Table6(0)("居宅サービス事業所番号").ToString), "", Table6(0)("居宅サービス事業所番号").ToString)
                    シートRow.請求事業者事業所名称 = IIf(IsDBNull(Table6(0)("居宅サービス事業者").ToString) = True, "", (Table6(0)("居宅サービス事業者").ToString))
                    シートRow.請求事業者郵便番号 = IIf(IsDBNull(Table6(0)("郵便番号").ToString) = True, "", (Table6(0)("郵便番号").ToString))
                    シートRow.請求事業者所在地 = IIf(IsDBNull(Table6(0)("所在地").ToString) = True, "", (Table6(0)("所在地").ToString))
                    シートRow.請求事業者連絡先 = IIf(IsDBNull(Table6(0)("連絡先").ToString) = True, "", (Table6(0)("連絡先").ToString))
                    シートRow.入所年月日 = .txt入所日.Text
                    シートRow.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)
                    シートRow.給付 = IIf(.rdb予防給付.Checked = True, 1, 2).ToString
                    シートRow.枚中 = 1
                    シートRow.枚目 = 1
                    ' Number boxes go through Val, so "12a" is stored as 12, and blank 公費 boxes
                    ' become 0. 給付 ends as 1 when 予防給付 is checked and 2 otherwise, and 枚中 and 枚目
                    ' both start at 1. Adding puts the row in the Added state, and the Update that
                    ' follows issues the INSERT.
                    .介護給付費請求業務_H27FYTrialDataSet.様式第八.Add様式第八Row(シートRow)
                    ' If Update throws, the new row stays in the DataSet in the Added state.
                    .様式第八TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第八)
                Catch ex As Exception
                    ' Returning here means no invoice row is created for a sheet that failed to
                    ' save.
                    MsgBox(ex.Message, , .Text) '更新失敗
                    Return '中断
                End Try
            End With
            ' This second block still sits inside the no-sheet branch. An invoice row is therefore
            ' only ever added by this sub together with a freshly inserted sheet.
            With My.Forms.利用者登録
                共通項目ファイル = "様式第八(" & .氏名.Text & .cbo実施年月.Text & ")"
                ' The 整理番号 is placed in the SQL as a number through Val, so a blank box matches
                ' 整理番号 0. Only the month key goes in as a parameter.
                sqlCommand = "SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                Adapter7 = New OleDbDataAdapter(sqlCommand, db)
                ' The invoice month key is characters 2–3, "/", then the last two characters. It
                ' must match the key written at creation or the lookup finds nothing.
                Adapter7.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2))
                Table7 = New DataTable
                ' Only Table7's row count is used from this read.
                Adapter7.Fill(Table7)
                ' An invoice is added only when none exists for this number and month, so repeated
                ' saves never create duplicates.
                If Table7.Rows.Count = 0 Then
                    Dim 請求書Row As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
                    請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    ' ファイル名 is 様式第八( followed by the name, the month text and ), e.g. name "A"
                    ' with month "x27/04" gives "様式第八(Ax27/04)".
                    Try
                        請求書Row.整理番号 = Val(.txt整理番号.Text)
                        請求書Row.ファイル名 = 共通項目ファイル
                        請求書Row.作成日付 = Date.Now.ToShortDateString()
                        請求書Row.サービス提供年月 = Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2)
                        ' 法別 is the first two characters of 公費1負担者番号, or 0 when the box is blank.
                        If .txt公費1負担者番号.Text = "" Then
                            請求書Row.法別 = 0
                        Else
                            請求書Row.法別 = Left(.txt公費1負担者番号.Text, 2)
                        End If
                        請求書Row.件数 = 1
                        ' 作成日付 is today's date as a short date string in the machine's culture,
                        ' and 件数 is fixed at 1 for the single sheet.
                        .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(請求書Row)
                        ' The row lives in 利用者登録's DataSet but is saved through 提供サービス_実績フォロー's
                        ' 請求書TableAdapter, which is handed that DataSet's 請求書 table.
                        My.Forms.提供サービス_実績フォロー.請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                    Catch ex As Exception
                        ' A failed invoice save leaves the sheet already written above in place.
                        MsgBox(ex.Message, , .Text) '更新失敗
                        Return '中断
                    End Try
                End If
            End With
        End If
    End Sub
    '更新の場合の様式第八
    Public Sub 様式第八2()
        ' Handles an update. It re-reads the resident's tables, rewrites the existing sheet column
        ' by column, and finally copies the sheet's totals into the invoice row. Unlike 様式第八1, the
        ' provider details come from サービス提供事業者 for this 整理番号 rather than from 事業者登録.
        Dim db As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter2, Adapter3, Adapter4, Adapter5, Adapter6, Adapter7 As OleDbDataAdapter
        Dim Table2, Table3, Table4, Table5, Table6, Table7 As DataTable
        Dim 共通項目ファイル As String
        Dim Date3, Date4 As Date
        Dim DayCount As Integer
        ' Table is refilled through this same Adapter several times below, so each later step sees
        ' the values that earlier UPDATEs stored.
        Dim sqlCommand As String = "SELECT 様式第八.* FROM 様式第八 WHERE 氏名 = ? And 実施年月=?"
        Dim Adapter As New OleDbDataAdapter(sqlCommand, db)
        Adapter.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Table As New DataTable
        ' Table's row count gates the whole sheet rewrite. Until the first refill, its first row
        ' also supplies the stored admission and discharge dates for the day count.
        Adapter.Fill(Table)

        ' Table2 gates every public-expense step below: 公費対象単位数合計, 利用者負担額公費分, 単位数合計公費分, 請求額公費分,
        ' the page count and both zeroing updates run only when it has a row.
        sqlCommand = "SELECT 公費給付.* FROM 公費給付 INNER JOIN " &
                     "共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " &
                     "Where (共通項目.氏名) = ? And (公費給付.実施年月)=? " &
                    "ORDER BY 共通項目.氏名;"
        Adapter2 = New OleDbDataAdapter(sqlCommand, db)
        Adapter2.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter2.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        Table2 = New DataTable
        Adapter2.Fill(Table2)

        ' Table3 supplies 外泊日数, 入所前の状況 and 退所後の状況. Only its first row is read, so when several
        ' 共通項目 rows share the name, the first one returned is used.
        sqlCommand = "SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)"
        Adapter3 = New OleDbDataAdapter(sqlCommand, db)
        Adapter3.SelectCommand.Parameters.AddWithValue("@氏名", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table3 = New DataTable
        Adapter3.Fill(Table3)

        ' Care records whose service code starts with 51 or 54 for this name, lowest code first.
        ' Both ? placeholders are bound to the same name just below.
        sqlCommand = "SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON " &
            "共通項目.整理番号 = 介護記録マスタ.整理番号 " &
            "Where (共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '51%') Or (共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '54%') ORDER BY 介護記録マスタ.サービスコード;"
        Adapter4 = New OleDbDataAdapter(sqlCommand, db)
        Adapter4.SelectCommand.Parameters.AddWithValue("@氏名1", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter4.SelectCommand.Parameters.AddWithValue("@氏名2", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table4 = New DataTable
        Adapter4.Fill(Table4)

        sqlCommand = "SELECT 介護記録サブ.*, 介護記録サブ.サービスコード, 共通項目.氏名, 介護記録サブ.実施年月 FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '51%') Or (共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '54%') ORDER BY 介護記録サブ.サービスコード;"
        Adapter5 = New OleDbDataAdapter(sqlCommand, db)
        Adapter5.SelectCommand.Parameters.AddWithValue("@氏名1", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Adapter5.SelectCommand.Parameters.AddWithValue("@氏名2", My.Forms.提供サービス_実績フォロー.氏名.Text)
        Table5 = New DataTable
        Adapter5.Fill(Table5)

        ' These are the provider rows for this 整理番号 across all months. The first row fills the
        ' five 請求事業者 columns of the big UPDATE.
        sqlCommand = "SELECT * FROM サービス提供事業者 WHERE 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
        Adapter6 = New OleDbDataAdapter(sqlCommand, db)
        Table6 = New DataTable
        Adapter6.Fill(Table6)
        ' Days in the month picked on the follow-up form, e.g. April gives 30. Used for the
        ' stay-day count below.
        DayCount = Date.DaysInMonth(Year(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value), Month(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value))
        ' Everything in this block needs an existing sheet row for this name and month.
        If Table.Rows.Count > 0 Then
            ' The UPDATEs run on cn, which is opened once here and closed when the Using ends. The
            ' reads made inside this block still go through db.
            With My.Forms.利用者登録
                Dim SQL文 As String
                Dim COM文 As OleDbCommand
                ' Using closes cn even when the Catch below swallows an error.
                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        COM文 = cn.CreateCommand
                        ' Open is inside the Try, so a failed open shows the message instead of
                        ' throwing.
                        cn.Open()
                        ' There are twenty-four ? marks: twenty-three in the SET list and one for
                        ' the WHERE month. 給付 is written as the literal 2 rather than as a
                        ' parameter. The row is picked by the 実績フォロー month and 整理番号, while the new
                        ' 実施年月 value comes from 利用者登録.
                        SQL文 = "UPDATE 様式第八 SET 公費1負担者番号 =?, " & "公費2負担者番号 =?, " & "公費3負担者番号 =?, " & "公費1受給者番号 = ?, " & "公費2受給者番号 = ?, " & "公費3受給者番号 = ?, " &
                                "被保険者番号 =?, " & "フリガナ = ?, " & "氏名 = ?, " & " 生年月日 = ?, " & "性別 =?, " & "要介護状態区分 = ?, " & "認定有効期間開始 =?, " & "認定有効期間終了 = ?,  " & "実施年月 = ?, " & "給付 =2, " &
                                "保険者番号 = ?, " & "請求事業者事業所番号 = ?, " & "請求事業者事業所名称 = ?, " & "請求事業者郵便番号 = ?, " & "請求事業者所在地 = ?, " & "請求事業者連絡先 = ?, " &
                                "入所年月日 = ?, " & "退所年月日 =? " & "WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        ' OleDb parameters bind by position, not name. The order of these
                        ' AddWithValue calls must match the order of the ? marks in the SET list:
                        ' three 負担者番号, then three 受給者番号, and so on.
                        COM文.Parameters.AddWithValue("@公費1負担者番号", IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text))
                        COM文.Parameters.AddWithValue("@公費2負担者番号", IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text))
                        COM文.Parameters.AddWithValue("@公費3負担者番号", IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text))
                        COM文.Parameters.AddWithValue("@公費1受給者番号", IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text))
                        COM文.Parameters.AddWithValue("@公費2受給者番号", IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text))
                        COM文.Parameters.AddWithValue("@公費3受給者番号", IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text))
                        ' From here to 認定有効期間終了, a blank box is sent as an empty string, whereas
                        ' the blank 公費 numbers above are sent as 0.
                        COM文.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                        COM文.Parameters.AddWithValue("@フリガナ", IIf(.よみ.Text = "", "", .よみ.Text))
                        COM文.Parameters.AddWithValue("@氏名", IIf(.氏名.Text = "", "", .氏名.Text))
                        COM文.Parameters.AddWithValue("@生年月日", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                        COM文.Parameters.AddWithValue("@性別", IIf(.cbo性別.Text = "", "", .cbo性別.Text))
                        COM文.Parameters.AddWithValue("@要介護状態区分", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                        COM文.Parameters.AddWithValue("@認定有効期間開始", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                        COM文.Parameters.AddWithValue("@認定有効期間終了", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                        COM文.Parameters.AddWithValue("@実施年月", IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text))
                        ' A blank 保険者番号 is sent as 0. Otherwise the raw box text is sent, not a
                        ' Val result.
                        COM文.Parameters.AddWithValue("@保険者番号", IIf(.保険者番号.Text = "", 0, .保険者番号.Text))
                        ' Table6(0) throws when no サービス提供事業者 row exists for this number. That
                        ' happens before ExecuteNonQuery, so nothing in this block is written.
                        COM文.Parameters.AddWithValue("@請求事業者事業所番号", Table6(0)("居宅サービス業者番号").ToString)
                        COM文.Parameters.AddWithValue("@請求事業者事業所名称", Table6(0)("居宅サービス業者事業所名").ToString)
                        COM文.Parameters.AddWithValue("@請求事業者郵便番号", Table6(0)("郵便番号").ToString)
                        COM文.Parameters.AddWithValue("@請求事業者所在地", Table6(0)("居宅サービス業者事業所所在地").ToString)
                        COM文.Parameters.AddWithValue("@請求事業者連絡先", Table6(0)("居宅サービス業者事業所連絡先").ToString)
                        ' The admission and discharge dates are sent as form text. The day-count
                        ' step below reads them from Table, which still holds the values fetched
                        ' before this UPDATE.
                        COM文.Parameters.AddWithValue("@入所年月日", IIf(.txt入所日.Text = "", "", .txt入所日.Text))
                        COM文.Parameters.AddWithValue("@退所年月日", IIf(.txt退所日.Text = "", "", .txt退所日.Text))
                        ' The last parameter fills the WHERE month, taken from 提供サービス_実績フォロー like
                        ' every WHERE below.
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        ' If no sheet row matches that month and 整理番号, this updates nothing and
                        ' raises no error.
                        COM文.ExecuteNonQuery()
                        ' COM文 is reused for every statement below. Leftover parameters must be
                        ' cleared before the next command, including the later ? commands that add
                        ' their own.
                        COM文.Parameters.Clear()
                        '請求日数４・６の入所実日数、外泊日数
                        If Table(0)("退所年月日").ToString = "" Then
                            ' Days from the admission day (the 1st, if admission was in an
                            ' earlier month) to month end, inclusive, less nights away. The day is
                            ' the last two characters of the stored admission date. Example:
                            ' 30-day month, admitted on the 10th, 2 nights out: 30 − 2 − 10 + 1 =
                            ' 19.
                            Dim 入所日数 As Integer = DayCount - Val(.txt外泊日数.Text) - 入所実日数の初日(Table(0)("入所年月日").ToString) + 1
                            ' The nights-out figure here is the form's txt外泊日数, not the 外泊日数 from
                            ' 共通項目 that is stored further down.
                            SQL文 = "UPDATE 様式第八 SET 入所実日数 ='" & 入所日数 & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        Else
                            ' This is reached only with a non-empty discharge text. A DBNull 入所年月日
                            ' or a discharge text of "0" skips the count, leaving the stored 入所実日数
                            ' unchanged. VB's And evaluates both sides.
                            If Not IsDBNull(Table(0)("入所年月日")) And Table(0)("退所年月日").ToString <> "0" Then
                                ' Characters 2–3 of the stored date are read as a two-digit year
                                ' and 1988 is added, e.g. "27" gives 2015. Characters 5–6 are the
                                ' month and the last two the day. The stored text must keep that
                                ' layout.
                                Date3 = CDbl(Mid(Table(0)("入所年月日").ToString, 2, 2)) + 1988 & "/" & Mid(Table(0)("入所年月日"), 5, 2) & "/" & Right(Table(0)("入所年月日").ToString, 2)
                                ' Date4 is taken from the discharge text with the same year, month
                                ' and day positions as Date3. The text-to-Date conversion follows
                                ' the machine's culture, and a non-numeric year part makes CDbl
                                ' throw, which ends the update in the Catch.
                                Date4 = IIf(Table(0)("退所年月日").ToString = "0", Year(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & Month(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value) & "/" & Date.DaysInMonth(Year(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value), Month(My.Forms.提供サービス_実績フォロー.DateTimePicker1.Value)), CDbl(Mid(Table(0)("退所年月日").ToString, 2, 2)) + 1988 & "/" & Mid(Table(0)("退所年月日"), 5, 2) & "/" & Right(Table(0)("退所年月日").ToString, 2))
                                ' 入所実日数 is written only when the stay, less nights out, exceeds 9
                                ' days. Otherwise the previously stored value stays, e.g. the 1st
                                ' to the 15th with 3 nights out gives 12 and is written.
                                If (DateDiff("d", Date3, Date4) + 1) - Val(.txt外泊日数.Text) > 9 Then
                                    ' DateDiff with "d" counts day boundaries, so the +1 makes
                                    ' both ends count: the 1st to the 30th gives 29 + 1 = 30 days
                                    ' before nights out are subtracted.
                                    SQL文 = "UPDATE 様式第八 SET 入所実日数 ='" & DateDiff("d", Date3, Date4) + 1 - Val(.txt外泊日数.Text) &
                                                "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                    COM文.CommandText = SQL文
                                    COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                    COM文.ExecuteNonQuery()
                                    COM文.Parameters.Clear()
                                End If
                            End If
                        End If
                        ' Table3(0) throws when the resident has no 共通項目 row, and the Catch then
                        ' skips every remaining step.
                        SQL文 = "UPDATE 様式第八 SET 外泊日数 ='" & IIf(Table3(0)("外泊日数").ToString = "", 0, Val(Table3(0)("外泊日数").ToString)) &
                        "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        ' A blank 外泊日数 in 共通項目 is stored as 0. Any other text goes through Val, so
                        ' "3日" stores 3.
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        ' The values "1" to "8" are kept as they are; any other text, including
                        ' empty, is stored as 0.
                        SQL文 = "UPDATE 様式第八 SET 入所前の状況 ='" & IIf(Table3(0)("入所前の状況").ToString = "1", 1, IIf(Table3(0)("入所前の状況").ToString = "2", 2, IIf(Table3(0)("入所前の状況").ToString = "3", 3, IIf(Table3(0)("入所前の状況").ToString = "4", 4, IIf(Table3(0)("入所前の状況").ToString = "5", 5, IIf(Table3(0)("入所前の状況").ToString = "6", 6, IIf(Table3(0)("入所前の状況").ToString = "7", 7, IIf(Table3(0)("入所前の状況").ToString = "8", 8, 0)))))))) &
                            "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        ' This uses the same 1–8 mapping as 入所前の状況, so text such as "9" or "01" is
                        ' stored as 0.
                        SQL文 = "UPDATE 様式第八 SET 退所後の状況 ='" & IIf(Table3(0)("退所後の状況").ToString = "1", 1, IIf(Table3(0)("退所後の状況").ToString = "2", 2, IIf(Table3(0)("退所後の状況").ToString = "3", 3, IIf(Table3(0)("退所後の状況").ToString = "4", 4, IIf(Table3(0)("退所後の状況").ToString = "5", 5, IIf(Table3(0)("退所後の状況").ToString = "6", 6, IIf(Table3(0)("退所後の状況").ToString = "7", 7, IIf(Table3(0)("退所後の状況").ToString = "8", 8, 0)))))))) &
                            "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()

                        ' tanni starts at 0 and is reused later as the unit base for the 公費2
                        ' share. Val returns a Double, and each addition is narrowed back to
                        ' Integer, so a fractional cell value is rounded as it is added.
                        Dim tanni As Integer
                        ' Column index 5 of the grid holds units. Val turns non-numeric or empty
                        ' cells into 0.
                        For R As Integer = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                            tanni += Val(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(R).Cells(5).Value)
                        Next
                        ' The grid total becomes 単位数合計保険分, e.g. rows of 800 and 434 give 1234. The
                        ' amount step reads it back from Table.
                        SQL文 = "UPDATE 様式第八 SET 単位数合計保険分 ='" & tanni & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()

                        ' A blank box leaves the stored 保険給付率 unchanged. The rate is entered as a
                        ' percentage, e.g. "90", and must be written before the amount step,
                        ' because XT reads it back from Table.
                        If .txt保険給付率.Text <> "" Then
                            '利用者負担額保険分の前に
                            SQL文 = "UPDATE 様式第八 SET 保険給付率 ='" & Val(.txt保険給付率.Text) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        ' 公費1給付率 is typed as a fraction and stored as a percentage, e.g. "0.9" is
                        ' stored as 90 and "1" as 100. A blank box leaves the stored value
                        ' unchanged.
                        If .txt公費1給付率.Text <> "" Then
                            '利用者負担額保険分の前に
                            SQL文 = "UPDATE 様式第八 SET 公費1給付率 ='" & Val(.txt公費1給付率.Text) * 100 & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        ' 単位 sums the same column 5 as tanni, so サービス単位数合計 ends equal to 単位数合計保険分.
                        Dim 単位 As Integer = 0
                        For k As Integer = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                            単位 += Val(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(5).Value)
                        Next
                        SQL文 = "UPDATE 様式第八 SET サービス単位数合計 ='" & 単位 & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()

                        ' 公費対象単位数合計 is written only when a 公費給付 row exists for this name and
                        ' month. Otherwise the stored value stays.
                        If Table2.Rows.Count > 0 Then

                            Dim KbTanni As Integer = 0
                            For k As Integer = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                ' Each row's units are multiplied by the day ratio text. KbTanni
                                ' is Integer, so every step rounds the running total to a whole
                                ' number, e.g. 100 × 0.5 adds 50. An empty ratio box throws.
                                KbTanni += Val(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(5).Value) * .txt公費日数の割合1.Text
                            Next
                            SQL文 = "UPDATE 様式第八 SET 公費対象単位数合計 ='" & KbTanni & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        ' The progress bar on 利用者登録 is set to fixed values as the steps advance.
                        .ToolStripProgressBar1.Value = 18
                        ' The regional table is filtered on Val(サービス種類コード) = 51, so a stored "51"
                        ' or "051" both match. Its first row holds one unit price per 級地 column.
                        Dim adapterKB2 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= " & 51, db)
                        Dim tableKB2 As New DataTable
                        ' tableKB2 is filled once and read by every 級地 branch below.
                        adapterKB2.Fill(tableKB2)

                        ' This provider lookup, unlike Table6, is restricted to one month. That
                        ' month comes from 利用者登録's box rather than from 提供サービス_実績フォロー.
                        Dim Adapter4a As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text), db)
                        Adapter4a.SelectCommand.Parameters.AddWithValue("@実施年月", .cbo実施年月.Text)
                        Dim Table4a As New DataTable
                        ' Only the first row of Table4a is tested; its 級地区分 text picks the price
                        ' column below.
                        Adapter4a.Fill(Table4a)

                        ' The provider's 級地区分 for the month picks the 地域区分 column of that name;
                        ' only the first row is read. A 級地区分 not in the list leaves 単位数単価保険分
                        ' unchanged. With no rows, tableKB2(0) or Table4a(0) throws and the Catch ends
                        ' the update.
                        If Table4a(0)("級地区分").ToString = "1級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("1級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        ' The grade tests are separate Ifs rather than ElseIf, but because their
                        ' texts all differ, at most one of these UPDATEs runs.
                        If Table4a(0)("級地区分").ToString = "2級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("2級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "3級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("3級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "4級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("4級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "5級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("5級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "6級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("6級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "7級地" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("7級地").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table4a(0)("級地区分").ToString = "その他" Then
                            SQL文 = "UPDATE 様式第八 SET 単位数単価保険分 ='" & Val(tableKB2(0)("その他").ToString) & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        .ToolStripProgressBar1.Value = 66
                        ' Table is read again, so the unit total, unit price and benefit rate are
                        ' the ones written just above. Int truncates toward negative infinity;
                        ' e.g. 1234 units × 10.72 × 90 / 100 = 11905.632, stored as 11905.
                        Table.Clear() : Adapter.Fill(Table)
                        ' A missing unit total, price or rate reads as an empty string, which Val
                        ' turns into 0, so XT becomes 0.
                        XT = Int(IIf(IsDBNull(Table(0)("単位数合計保険分").ToString), 0, (Val(Table(0)("単位数合計保険分").ToString) * IIf(IsDBNull(Table(0)("単位数単価保険分").ToString), 0, Val(Table(0)("単位数単価保険分").ToString))) * IIf(IsDBNull(Table(0)("保険給付率").ToString), 0, (Val(Table(0)("保険給付率").ToString) / 100))))    'ROUNDUPまたはROUNDDOWNで、0.5の位で四捨五入、切り下げが発生しているので注意
                        ' 請求額保険分 receives XT. When a 公費給付 row exists, the zeroing update further
                        ' down overwrites it with 0.
                        SQL文 = "UPDATE 様式第八 SET 請求額保険分 ='" & IIf(IsDBNull(Table(0)("単位数単価保険分").ToString), 0, XT) &
                        "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        ' The value copied comes from the first 公費給付 row's 介護老人福祉施設本人負担額, with
                        ' empty text stored as 0.
                        If Table2.Rows.Count > 0 Then
                            ' The self-pay amount is copied only when 公費1負担者番号 starts with "12".
                            If .txt公費1負担者番号.Text Like "12*" Then
                                SQL文 = "UPDATE 様式第八 SET 利用者負担額公費分 ='" & IIf(IsDBNull(Table2(0)("介護老人福祉施設本人負担額").ToString), 0, Val(Table2(0)("介護老人福祉施設本人負担額").ToString)) &
                                    "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            End If
                        End If
                        ' TB sums grid column 7. A total of zero switches the 公費2 subtraction
                        ' below from 公費1's rate to the insurance rate.
                        If Table2.Rows.Count > 0 Then
                            Dim TB As Integer = 0
                            For k As Integer = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                ' Column index 7 of the grid holds public-expense units.
                                TB += Val(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(k).Cells(7).Value)
                            Next
                            ' 単位数合計公費分 must be written before Table is re-read, because the
                            ' else-branch XT formula reads it from Table.
                            SQL文 = "UPDATE 様式第八 SET 単位数合計公費分 ='" & TB & "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                            ' This re-read makes the just-written 単位数合計公費分 and 級地 price visible to
                            ' the XT formulas that follow.
                            Table.Clear() : Adapter.Fill(Table)
                            ' The price is compared as text, so only a stored "0" takes this
                            ' branch; the claim is then just the negated self-pay, e.g. 5000
                            ' becomes −5000.
                            If Table(0)("単位数単価保険分").ToString = "0" Then
                                XT = Int(0 - (IIf(IsDBNull(Table2(0)("介護老人福祉施設本人負担額").ToString), 0, Val(Table2(0)("介護老人福祉施設本人負担額").ToString))))
                            Else
                                ' The rate difference is the public-expense rate as a percentage
                                ' minus the insurance rate; e.g. "1" × 100 − 90 = 10. With 1000
                                ' public units, price 10 and self-pay 300: 1000 × 10 × 10 / 100 −
                                ' 300 = 700. An empty rate box throws here, and the Catch below
                                ' ends the whole sheet update.
                                XT = Int(((Val(Table(0)("単位数合計公費分").ToString) * Val(Table(0)("単位数単価保険分").ToString) * ((.txt公費1給付率.Text * 100) - .txt保険給付率.Text)) / 100) - (IIf(IsDBNull(Table2(0)("介護老人福祉施設本人負担額").ToString), 0, Val(Table2(0)("介護老人福祉施設本人負担額").ToString))))
                            End If
                            ' 公費2は、保険と公費1が給付した残りを公費2の給付率まで給付する（対象はサービス単位数×公費日数の割合2）。
                            If .txt公費2負担者番号.Text <> "" Then
                                ' The cost base for 公費2 is the insurance unit total tanni times
                                ' the day ratio and the unit price, e.g. 1000 × 1 × 10 = 10000.
                                Dim 公費2費用 As Double = tanni * Val(.txt公費日数の割合2.Text) * Val(Table(0)("単位数単価保険分").ToString)
                                ' 公費2給付率 is used as a fraction, while the rate subtracted is a
                                ' percentage over 100. With cost 10000, a 公費2 rate of "1" and a
                                ' 公費1 rate of "0.9": Int(10000 × 1) − Int(10000 × 90 / 100) = 1000
                                ' is added to XT. A negative difference adds 0.
                                XT = XT + Math.Max(Int(公費2費用 * Val(.txt公費2給付率.Text)) - Int(公費2費用 * IIf(TB = 0, Val(.txt保険給付率.Text), Val(.txt公費1給付率.Text) * 100) / 100), 0)
                            End If
                            ' 請求額公費分 holds XT from either branch plus any 公費2 share. The "81"
                            ' update at the end can still reset it to 0.
                            SQL文 = "UPDATE 様式第八 SET 請求額公費分 ='" & XT &
                            "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        .ToolStripProgressBar1.Value = 81
                        If Table4.Rows.Count > 0 Then
                            ' Eight text values go in as positional parameters, content 1–4 then
                            ' code 1–4, matching the ? order. The numeric fields are written as
                            ' literals. Only the first 介護記録マスタ row is used, which is the lowest
                            ' service code matched by the ORDER BY.
                            SQL文 = "UPDATE 様式第八  SET サービス内容1 =?, " & "サービス内容2 =?, " & "サービス内容3 =?, " & "サービス内容4 =?," &
                                "サービスコード1 =?, " & "サービスコード2 =?, " & "サービスコード3 =?, " & "サービスコード4 =?, " &
                                "費用単価1 ='" & IIf(IsDBNull(Table4(0)("費用単価1").ToString), 0, Val(Table4(0)("費用単価1").ToString)) &
                                "', " & "費用単価2 ='" & IIf(IsDBNull(Table4(0)("費用単価2").ToString), 0, Val(Table4(0)("費用単価2").ToString)) &
                                "', " & "費用単価3 ='" & IIf(IsDBNull(Table4(0)("費用単価3").ToString), 0, Val(Table4(0)("費用単価3").ToString)) &
                                "', " & "費用単価4 ='" & IIf(IsDBNull(Table4(0)("費用単価4").ToString), 0, Val(Table4(0)("費用単価4").ToString)) &
                                "', " & "負担限度額1 ='" & IIf(IsDBNull(Table4(0)("負担限度額1").ToString), 0, Val(Table4(0)("負担限度額1").ToString)) &
                                "', " & "負担限度額2 ='" & IIf(IsDBNull(Table4(0)("負担限度額2").ToString), 0, Val(Table4(0)("負担限度額2").ToString)) &
                                "', " & "負担限度額3 ='" & IIf(IsDBNull(Table4(0)("負担限度額3").ToString), 0, Val(Table4(0)("負担限度額3").ToString)) &
                                "', " & "負担限度額4 ='" & IIf(IsDBNull(Table4(0)("負担限度額4").ToString), 0, Val(Table4(0)("負担限度額4").ToString)) &
                                "' " & "WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            ' The eight text values come from the first care record. A DBNull
                            ' column becomes an empty string through ToString.
                            COM文.Parameters.AddWithValue("@サービス内容1", IIf(IsDBNull(Table4(0)("サービス内容1").ToString), "", Table4(0)("サービス内容1").ToString))
                            COM文.Parameters.AddWithValue("@サービス内容2", IIf(IsDBNull(Table4(0)("サービス内容2").ToString), "", Table4(0)("サービス内容2").ToString))
                            COM文.Parameters.AddWithValue("@サービス内容3", IIf(IsDBNull(Table4(0)("サービス内容3").ToString), "", Table4(0)("サービス内容3").ToString))
                            COM文.Parameters.AddWithValue("@サービス内容4", IIf(IsDBNull(Table4(0)("サービス内容4").ToString), "", Table4(0)("サービス内容4").ToString))
                            COM文.Parameters.AddWithValue("@サービスコード1", IIf(IsDBNull(Table4(0)("サービスコード1").ToString), "", Table4(0)("サービスコード1").ToString))
                            COM文.Parameters.AddWithValue("@サービスコード2", IIf(IsDBNull(Table4(0)("サービスコード2").ToString), "", Table4(0)("サービスコード2").ToString))
                            COM文.Parameters.AddWithValue("@サービスコード3", IIf(IsDBNull(Table4(0)("サービスコード3").ToString), "", Table4(0)("サービスコード3").ToString))
                            COM文.Parameters.AddWithValue("@サービスコード4", IIf(IsDBNull(Table4(0)("サービスコード4").ToString), "", Table4(0)("サービスコード4").ToString))
                            ' The ninth parameter fills the WHERE month after the eight SET
                            ' values.
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                            ' Days, cost amounts and insurance parts 1–4 copy straight across. The
                            ' source columns 公費日数1–4 are written to the sheet's 公費日数11–14.
                            SQL文 = "UPDATE 様式第八  SET 日数1 ='" & IIf(IsDBNull(Table4(0)("日数1").ToString), 0, Val(Table4(0)("日数1").ToString)) &
                                "', " & "日数2 ='" & IIf(IsDBNull(Table4(0)("日数2").ToString), 0, Val(Table4(0)("日数2").ToString)) &
                                "', " & "日数3 ='" & IIf(IsDBNull(Table4(0)("日数3").ToString), 0, Val(Table4(0)("日数3").ToString)) &
                                "', " & "日数4 ='" & IIf(IsDBNull(Table4(0)("日数4").ToString), 0, Val(Table4(0)("日数4").ToString)) &
                                "', " & "費用額1 ='" & IIf(IsDBNull(Table4(0)("費用額1").ToString), 0, Val(Table4(0)("費用額1").ToString)) &
                                "', " & "費用額2 ='" & IIf(IsDBNull(Table4(0)("費用額2").ToString), 0, Val(Table4(0)("費用額2").ToString)) &
                                "', " & "費用額3 ='" & IIf(IsDBNull(Table4(0)("費用額3").ToString), 0, Val(Table4(0)("費用額3").ToString)) &
                                "', " & "費用額4 ='" & IIf(IsDBNull(Table4(0)("費用額4").ToString), 0, Val(Table4(0)("費用額4").ToString)) &
                                "', " & "保険分1 ='" & IIf(IsDBNull(Table4(0)("保険分1").ToString), 0, Val(Table4(0)("保険分1").ToString)) &
                                "', " & "保険分2 ='" & IIf(IsDBNull(Table4(0)("保険分2").ToString), 0, Val(Table4(0)("保険分2").ToString)) &
                                "', " & "保険分3 ='" & IIf(IsDBNull(Table4(0)("保険分3").ToString), 0, Val(Table4(0)("保険分3").ToString)) &
                                "', " & "保険分4 ='" & IIf(IsDBNull(Table4(0)("保険分4").ToString), 0, Val(Table4(0)("保険分4").ToString)) &
                                "', " & "公費日数11 ='" & IIf(IsDBNull(Table4(0)("公費日数1").ToString), 0, Val(Table4(0)("公費日数1").ToString)) &
                                "', " & "公費日数12 ='" & IIf(IsDBNull(Table4(0)("公費日数2").ToString), 0, Val(Table4(0)("公費日数2").ToString)) &
                                "', " & "公費日数13 ='" & IIf(IsDBNull(Table4(0)("公費日数3").ToString), 0, Val(Table4(0)("公費日数3").ToString)) &
                                "', " & "公費日数14 ='" & IIf(IsDBNull(Table4(0)("公費日数4").ToString), 0, Val(Table4(0)("公費日数4").ToString)) &
                                "' " & "WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                            ' The source columns 公費分1–4 likewise land in 公費分11–14, along with the
                            ' totals and claim amounts from the same care record. This statement
                            ' also resets 枚中 and 枚目 to 1, which the page-count step below may
                            ' change again.
                            SQL文 = "UPDATE 様式第八  SET 公費分11 ='" & IIf(IsDBNull(Table4(0)("公費分1").ToString), 0, Val(Table4(0)("公費分1").ToString)) &
                                "', " & "公費分12 ='" & IIf(IsDBNull(Table4(0)("公費分2").ToString), 0, Val(Table4(0)("公費分2").ToString)) &
                                "', " & "公費分13 ='" & IIf(IsDBNull(Table4(0)("公費分3").ToString), 0, Val(Table4(0)("公費分3").ToString)) &
                                "', " & "公費分14 ='" & IIf(IsDBNull(Table4(0)("公費分4").ToString), 0, Val(Table4(0)("公費分4").ToString)) &
                                "', " & "利用者負担額1 ='" & IIf(IsDBNull(Table4(0)("利用者負担額1").ToString), 0, Val(Table4(0)("利用者負担額1").ToString)) &
                                "', " & "利用者負担額2 ='" & IIf(IsDBNull(Table4(0)("利用者負担額2").ToString), 0, Val(Table4(0)("利用者負担額2").ToString)) &
                                "', " & "利用者負担額3 ='" & IIf(IsDBNull(Table4(0)("利用者負担額3").ToString), 0, Val(Table4(0)("利用者負担額3").ToString)) &
                                "', " & "利用者負担額4 ='" & IIf(IsDBNull(Table4(0)("利用者負担額4").ToString), 0, Val(Table4(0)("利用者負担額4").ToString)) &
                                "', " & "費用額合計 ='" & IIf(IsDBNull(Table4(0)("費用額合計").ToString), 0, Val(Table4(0)("費用額合計").ToString)) &
                                "', " & "公費分合計 ='" & IIf(IsDBNull(Table4(0)("公費分合計").ToString), 0, Val(Table4(0)("公費分合計").ToString)) &
                                "', " & "利用者負担額合計 ='" & IIf(IsDBNull(Table4(0)("利用者負担額合計").ToString), 0, Val(Table4(0)("利用者負担額合計").ToString)) &
                                "', " & "保険分請求額 ='" & IIf(IsDBNull(Table4(0)("保険分請求額").ToString), 0, Val(Table4(0)("保険分請求額").ToString)) &
                                "', " & "公費分請求額 ='" & IIf(IsDBNull(Table4(0)("公費分請求額").ToString), 0, Val(Table4(0)("公費分請求額").ToString)) &
                                "', " & "公費分本人負担月額 ='" & IIf(IsDBNull(Table4(0)("公費分本人負担月額").ToString), 0, Val(Table4(0)("公費分本人負担月額").ToString)) &
                                "', " & "枚中 = 1,  " & "枚目 = 1 " & "WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        ' The rate goes in as a parameter here: the reduction rate first, then the
                        ' WHERE month.
                        SQL文 = "UPDATE 様式第八 SET 軽減率 =?" &
                                 " WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        ' A blank reduction-rate box stores 0.
                        COM文.Parameters.AddWithValue("@軽減率", IIf(.txt軽減率.Text = "", 0, .txt軽減率.Text))
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()

                        ' The 51 and 54 totals both take the same 利用者負担額保険分 value from Table
                        ' as last read above.
                        SQL文 = "UPDATE 様式第八 SET 受領すべき利用者負担の総額51 ='" & IIf(IsDBNull(Table(0)("利用者負担額保険分").ToString), 0, Val(Table(0)("利用者負担額保険分").ToString)) &
                         "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        SQL文 = "UPDATE 様式第八 SET 受領すべき利用者負担の総額54 ='" & IIf(IsDBNull(Table(0)("利用者負担額保険分").ToString), 0, Val(Table(0)("利用者負担額保険分").ToString)) &
                         "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        ' Total and rate both come from Table as last read above, before 軽減率 and
                        ' the totals just written. The rate multiplies as a fraction, e.g. 10000 ×
                        ' 0.25 = 2500; Int drops any remainder.
                        SQL文 = "UPDATE 様式第八 SET 軽減額51 ='" & Int(IIf(IsDBNull(Table(0)("受領すべき利用者負担の総額51").ToString), 0, Val(Table(0)("受領すべき利用者負担の総額51").ToString)) * IIf(IsDBNull(Table(0)("軽減率").ToString), 0, Val(Table(0)("軽減率").ToString))) &
                         "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        ' This is the same calculation for the 54 columns, from the same earlier
                        ' read of Table.
                        SQL文 = "UPDATE 様式第八 SET 軽減額54 ='" & Int(IIf(IsDBNull(Table(0)("受領すべき利用者負担の総額54").ToString), 0, Val(Table(0)("受領すべき利用者負担の総額54").ToString)) * IIf(IsDBNull(Table(0)("軽減率").ToString), 0, Val(Table(0)("軽減率").ToString))) &
                         "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                        If IsDBNull(Table(0)("軽減率").ToString) <> True Then
                            '利用者負担額保険分の前に
                            If IsDBNull(Table(0)("軽減額51").ToString) <> True Then
                                ' Both operands come from Table as last read, not from the
                                ' statements just run, e.g. a total of 10000 less a reduction of
                                ' 2500 stores 7500.
                                SQL文 = "UPDATE 様式第八 SET 軽減後利用者負担額51 ='" & IIf(IsDBNull(Table(0)("受領すべき利用者負担の総額51").ToString), 0, Val(Table(0)("受領すべき利用者負担の総額51").ToString)) - IIf(IsDBNull(Table(0)("軽減額51").ToString), 0, Val(Table(0)("軽減額51").ToString)) &
                        "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            End If
                            If IsDBNull(Table(0)("軽減額54").ToString) <> True Then
                                ' This is the same subtraction for the 54 columns.
                                SQL文 = "UPDATE 様式第八 SET 軽減後利用者負担額54 ='" & IIf(IsDBNull(Table(0)("受領すべき利用者負担の総額54").ToString), 0, Val(Table(0)("受領すべき利用者負担の総額54").ToString)) - IIf(IsDBNull(Table(0)("軽減額54").ToString), 0, Val(Table(0)("軽減額54").ToString)) &
                        "' WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            End If
                        End If
                        If IsDBNull(Table(0)("軽減率").ToString) <> True Then
                            ' Both remarks columns receive the 確認番号 box text, bound in SET order
                            ' and followed by the WHERE month.
                            COM文.CommandText = "UPDATE 様式第八 SET 備考51 =?, " & "備考54 =?" &
                               " WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.Parameters.AddWithValue("@備考51", .txt確認番号.Text)
                            COM文.Parameters.AddWithValue("@備考54", .txt確認番号.Text)
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        .ToolStripProgressBar1.Value = 66
                        If Table2.Rows.Count > 0 Then
                            ' Allowance type 3 or 5 marks the sheet as two pages; any other type
                            ' marks it as one; a blank type counts as neither.
                            If Val(Table2(0)("公費摘要区分").ToString) = 3 Or Val(Table2(0)("公費摘要区分").ToString) = 5 Then
                                ' Both page updates match the same sheet row, so after the second
                                ' one the row holds 枚中 2 and 枚目 2.
                                SQL文 = "UPDATE 様式第八 SET 枚中 = 2, 枚目 = 1 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                                SQL文 = "UPDATE 様式第八 SET 枚中 = 2, 枚目 = 2 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            Else
                                ' A blank 公費摘要区分 gives Val 0 and also lands here, so the sheet is
                                ' written as one page.
                                SQL文 = "UPDATE 様式第八 SET 枚中 = 1, 枚目 = 1 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            End If
                        End If
                        If Table2.Rows.Count > 0 Then
                            ' With a public-expense row present, this forces 公費1給付率 to 100 and
                            ' zeroes the insurance claim and both user burdens. It must stay after
                            ' the amount updates above, because it overwrites what they wrote.
                            SQL文 = "UPDATE 様式第八 SET 公費2負担者番号 =?, " & "保険給付率 =?, " &
                   "公費1給付率 = " & 100 & ", " & "請求額保険分 =" & 0 &
                   ", " & "利用者負担額保険分 = '" & 0 &
                   "', " & "利用者負担額公費分 =" & 0 &
                   " WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                            COM文.CommandText = SQL文
                            ' The parameters follow the SET order: 公費2負担者番号, then 保険給付率, then the
                            ' WHERE month. The other values are literals. A blank box in either is
                            ' sent as 0.
                            COM文.Parameters.AddWithValue("@公費2負担者番号", IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text))
                            COM文.Parameters.AddWithValue("@保険給付率", IIf(.txt保険給付率.Text = "", 0, .txt保険給付率.Text))
                            COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                            COM文.ExecuteNonQuery()
                            COM文.Parameters.Clear()
                        End If
                        If Table2.Rows.Count > 0 Then
                            ' This runs last so that a 公費2負担者番号 starting with "81" wins over
                            ' everything above: both user burdens and the public-expense claim end
                            ' at zero.
                            If .txt公費2負担者番号.Text Like "81*" Then
                                SQL文 = "UPDATE 様式第八 SET 利用者負担額保険分 = " & 0 & ", " & "利用者負担額公費分 = " & 0 &
                   ", " & "請求額公費分 = " & 0 &
                   " WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                                COM文.CommandText = SQL文
                                COM文.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
                                COM文.ExecuteNonQuery()
                                COM文.Parameters.Clear()
                            End If
                        End If
                    Catch ex As Exception
                        ' No transaction is used, so each UPDATE commits on its own. Statements
                        ' that ran before the failure stay written, and the invoice block below
                        ' still runs.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)  '更新失敗
                    End Try
                End Using
            End With
        End If
        ' This runs whether or not a sheet row existed and whether the update above failed. If the
        ' sheet query returned no row, Table(0) below throws and its Catch shows the message.
        With My.Forms.提供サービス_実績フォロー
            共通項目ファイル = "様式第八(" & .氏名.Text & .cbo実施年月.Text & ")"

            ' Here 共通項目ファイル is built from the 実績フォロー form's name and month, whereas 様式第八1 builds
            ' it from 利用者登録's. The lookup key is built the same way 様式第八1 stored it.
            sqlCommand = "SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
            Adapter7 = New OleDbDataAdapter(sqlCommand, db)
            Adapter7.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Table7 = New DataTable
            Adapter7.Fill(Table7)
            ' The invoice row is only updated here, never created; creation happens only in 様式第八1.
            If Table7.Rows.Count > 0 Then
                ' This is a separate connection again; Using closes it after the single invoice
                ' UPDATE.
                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim SQL文 As String
                        Dim COM文 As OleDbCommand
                        COM文 = cn.CreateCommand
                        cn.Open()
                        ' 費用合計 = Int(units × unit price), e.g. Int(1234 × 10.72) = 13228, and the
                        ' user burden is what the insurance and public claims leave of it. 法別 is
                        ' the first two digits of 公費1負担者番号.
                        Table.Clear() : Adapter.Fill(Table)
                        ' 法別 is Val of the first two characters, so a blank 公費1負担者番号 gives 0 and
                        ' one starting "12" gives 12. When 請求額公費分 is empty it reads as 0, so 費用合計
                        ' 13228 with a 保険 claim of 11905 stores 13228 − 11905 − 0 = 1323 as
                        ' 利用者負担額.
                        SQL文 = "UPDATE 請求書 SET ファイル名 =?, " & "作成日付 =?, " & "サービス提供年月 =?, " &
               "法別 ='" & IIf(IsDBNull(Table(0)("公費1負担者番号").ToString), 0, Val(Left(Table(0)("公費1負担者番号").ToString, 2))) &
               "', " & "件数 = 1, " & "保険請求額 ='" & IIf(IsDBNull(Table(0)("請求額保険分").ToString), 0, Val(Table(0)("請求額保険分").ToString)) &
               "', " & "公費請求額 ='" & IIf(IsDBNull(Table(0)("請求額公費分").ToString), 0, Val(Table(0)("請求額公費分").ToString)) &
               "', " & "費用合計 = '" & Int(Val(Table(0)("単位数合計保険分").ToString) * Val(Table(0)("単位数単価保険分").ToString)) &
               "', " & "利用者負担額 = '" & Int(Val(Table(0)("単位数合計保険分").ToString) * Val(Table(0)("単位数単価保険分").ToString)) - Val(Table(0)("請求額保険分").ToString) - Val(Table(0)("請求額公費分").ToString) &
               "', " & "単位数・点数 ='" & IIf(IsDBNull(Table(0)("単位数合計保険分").ToString), 0, Val(Table(0)("単位数合計保険分").ToString)) &
                                 "' " & "WHERE サービス提供年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)
                        COM文.CommandText = SQL文
                        ' The parameters bind in order: ファイル名, 作成日付, the new サービス提供年月 and then the
                        ' WHERE key.
                        COM文.Parameters.AddWithValue("@ファイル名", 共通項目ファイル)
                        COM文.Parameters.AddWithValue("@作成日付", Date.Now.ToShortDateString())
                        ' For a six-character month text, Mid(…, 5, 2) equals the Right(…, 2) used
                        ' in the lookup above. Both give the part after the separator, e.g.
                        ' "x27/04" gives "27/04".
                        COM文.Parameters.AddWithValue("@サービス提供年月", Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                        COM文.Parameters.AddWithValue("@サービス提供年月", Mid(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(My.Forms.提供サービス_実績フォロー.cbo実施年月.Text, 2))
                        ' Every invoice row matching the key is updated, and the check above has
                        ' found at least one.
                        COM文.ExecuteNonQuery()
                        COM文.Parameters.Clear()
                    Catch ex As Exception
                        ' A failed invoice update leaves the sheet updates made above in place.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)  '更新失敗
                    End Try
                End Using
            End If
        End With
    End Sub
End Module
