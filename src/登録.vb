' Saves one recipient's details from the 利用者登録 form into an Access database at a fixed path
' through Jet OLE DB, then fills some blank fields on the form. 登録1 and 登録2 follow the same path:
' give a blank 整理番号 the next number, then for each table look up rows with that number, inserting
' a row when none exist and updating them otherwise, then fill a blank reading, 保険給付率 and
' certification end on the form. Lookups share one connection while each write opens its own. The
' statements run one after another with no transaction, so a failure partway leaves the earlier
' tables written.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

''' <summary>
''' Input comes only from the controls of 利用者登録 and the fill-ins go back into them, so these members
''' need that form to be loaded.
''' </summary>
Module 登録

    ''' <summary>
    ''' Saves the recipient from 利用者登録 into 共通項目, サービス提供事業者 and 介護記録マスタ, a blank 整理番号 first set to the
    ''' highest stored number plus one. Then it fills blank よみ, 保険給付率 and certification end on the form.
    ''' </summary>
    Public Sub 登録1()

        ' con1 is only handed to data adapters and the numbering helper; Fill opens a closed
        ' connection and closes it again, so it is never opened or closed explicitly here.
        Dim con1 As OleDbConnection = New _
         OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
         "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        空の整理番号に次の番号を入れる(con1)
        ' 整理番号 is compared as an unquoted number.
        Dim da1_1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 共通項目 " _
                            & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text), con1)
        Dim dt1 As DataTable = New DataTable
        ' The row count below picks insert or update. Val reads leading digits, so a box holding
        ' "12a" looks up 12, and text with no leading digits looks up 0.
        da1_1.Fill(dt1)

        ' No row carries this number yet, so a full 共通項目 record is inserted; the Else branch
        ' overwrites the existing record instead.
        If dt1.Rows.Count = 0 Then
            With 利用者登録
                Using con1_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' Only this insert is wrapped. On failure a message is shown and the error
                    ' is passed on to the caller.
                    Try
                        Dim cmd1_1 As OleDbCommand = con1_1.CreateCommand()

                        con1_1.Open()
                        ' OLE DB binds "?" markers by position and ignores the name "?", so the 20
                        ' values added below must stay in the order of the column list. 整理番号 and
                        ' the nine 公費 fields are built into the text through Val and quoted, so a
                        ' blank box gives '0'. This insert does not write 保険給付率.
                        cmd1_1.CommandText = "INSERT INTO 共通項目(整理番号,氏名,よみ,郵便番号" _
                            & ",住所,連絡先TEL,連絡先FAX,介護の種類,被保険者番号,生年月日,性別" _
                            & ",介護区分,認定,変更後介護区分,受給開始日,受給中止日,変更後認定" _
                            & ",介護区分変更日,認定有効期間開始,認定有効期間終了,公費負担者番号1" _
                            & ",公費負担者番号2,公費負担者番号3,公費受給者番号1,公費受給者番号2" _
                            & ",公費受給者番号3,公費日数の割合1,公費日数の割合2,公費日数の割合3" _
                            & ",前月までの短期入所利用日数) VALUES('" _
                            & Val(.txt整理番号.Text) & "', " _
                            & "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '" _
                            & Val(.txt公費1負担者番号.Text) & "', '" _
                            & Val(.txt公費2負担者番号.Text) & "', '" _
                            & Val(.txt公費3負担者番号.Text) & "', '" _
                            & Val(.txt公費1受給者番号.Text) & "', '" _
                            & Val(.txt公費2受給者番号.Text) & "', '" _
                            & Val(.txt公費3受給者番号.Text) & "', '" _
                            & Val(.txt公費日数の割合1.Text) & "', '" _
                            & Val(.txt公費日数の割合2.Text) & "', '" _
                            & Val(.txt公費日数の割合3.Text) & "', ?)"
                        cmd1_1.Parameters.AddWithValue("?", IIf(.氏名.Text = "", "", .氏名.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.よみ.Text = "", "", .よみ.Text))
                        cmd1_1.Parameters.AddWithValue("?", .利用者郵便番号.Text)
                        cmd1_1.Parameters.AddWithValue("?", .利用者住所.Text)
                        cmd1_1.Parameters.AddWithValue("?", .利用者連絡先TEL.Text)
                        cmd1_1.Parameters.AddWithValue("?", .利用者連絡先FAX.Text)
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護の種類.Text = "", "", .cbo介護の種類.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                        ' Any 性別 other than exactly "男", including a blank one, is stored as "女";
                        ' the same rule is applied in every insert and update in this module.
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "男", "男", "女"))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定1.Text = "", "", .cbo認定1.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo変更後介護区分.Text = "", "", .cbo変更後介護区分.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.pnl受給期間.Visible And .txt受給開始日.Text = "", "", .txt受給開始日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.pnl受給期間.Visible And .txt受給中止日.Text = "", "", .txt受給中止日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定2.Text = "", "", .cbo認定2.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt介護区分変更日.Text = "", "", .txt介護区分変更日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt前月までの短期入所利用日数.Text = "", "", .txt前月までの短期入所利用日数.Text))
                        cmd1_1.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        ' Throw passes on the same exception, so 登録1 stops here: サービス提供事業者 and
                        ' 介護記録マスタ are not written and the form is not filled in. Using still
                        ' disposes con1_1 on the way out.
                        Throw
                    End Try


                End Using
            End With

        Else
            'すでに登録されている
            'UPDATE文で上書き

            With 利用者登録
                ' This branch has no Try, so a failed update reaches the caller without a message
                ' being shown.
                Using con1_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd1_1 As OleDbCommand = con1_1.CreateCommand()

                    con1_1.Open()
                    ' Unlike the insert, this update also writes 保険給付率, while 整理番号 and the 公費
                    ' columns keep their stored values.
                    cmd1_1.CommandText =
                        "UPDATE 共通項目 " _
                        & "SET " _
                         & "氏名 =?, " _
                         & "よみ =?, " _
                         & "介護の種類 =?, " _
                         & "被保険者番号 =?, " _
                         & "生年月日 =?, " _
                         & "性別 =?, " _
                         & "郵便番号 =?, " _
                         & "住所 =?, " _
                         & "連絡先TEL =?, " _
                         & "連絡先FAX =?, " _
                         & "介護区分 =?, " _
                         & "認定 =?, " _
                         & "変更後介護区分 =?, " _
                         & "受給開始日 =?, " _
                         & "受給中止日 =?, " _
                         & "変更後認定 =?, " _
                         & "介護区分変更日 =?, " _
                         & "認定有効期間開始 =?, " _
                         & "認定有効期間終了 =?, " _
                         & "保険給付率 =?, " _
                         & "前月までの短期入所利用日数 =? " _
                         & "WHERE 整理番号=" & Val(.txt整理番号.Text)
                    ' The 21 values follow the SET order: 氏名 through 変更後介護区分, then 受給開始日, 受給中止日
                    ' and 変更後認定, and 前月までの短期入所利用日数 last.
                    cmd1_1.Parameters.AddWithValue("?", .氏名.Text)
                    cmd1_1.Parameters.AddWithValue("?", .よみ.Text)
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護の種類.Text = "", "", .cbo介護の種類.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "男", "男", "女"))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者郵便番号.Text = "", "", .利用者郵便番号.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者住所.Text = "", "", .利用者住所.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先TEL.Text = "", "", .利用者連絡先TEL.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先FAX.Text = "", "", .利用者連絡先FAX.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定1.Text = "", "", .cbo認定1.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo変更後介護区分.Text = "", "", .cbo変更後介護区分.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給開始日.Text = "", "", .txt受給開始日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給中止日.Text = "", "", .txt受給中止日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定2.Text = "", "", .cbo認定2.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt介護区分変更日.Text = "", "", .txt介護区分変更日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                    ' The rate goes as typed, so a blank box writes empty text; the form default
                    ' of 90 is set only after this statement has run.
                    cmd1_1.Parameters.AddWithValue("?", .txt保険給付率.Text)
                    cmd1_1.Parameters.AddWithValue("?", .txt前月までの短期入所利用日数.Text)


                    ' The WHERE clause matches by number alone, so every row carrying this 整理番号
                    ' receives the same values.
                    cmd1_1.ExecuteNonQuery()
                End Using
            End With
        End If

        ' Same insert-or-update check for サービス提供事業者, again keyed by Val of the form's number and
        ' read over con1.
        Dim da2_1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 " _
                        & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), con1)
        Dim dt2_1 As DataTable = New DataTable
        da2_1.Fill(dt2_1)


        If dt2_1.Rows.Count = 0 Then
            'レコードはなし
            'INSERT INTO文で新規登録
            With 利用者登録
                Using con2_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd2_1 As OleDbCommand = con2_1.CreateCommand()

                    con2_1.Open()
                    ' Only the number, 介護の種類 and 実施年月 are stored; the two combo texts go in
                    ' unchanged, and a blank one is stored as empty text.
                    cmd2_1.CommandText = _
                    "INSERT INTO サービス提供事業者(整理番号,介護の種類,実施年月)" _
                    & " VALUES('" & Val(.txt整理番号.Text) & "', ?, ? )"
                    cmd2_1.Parameters.AddWithValue("?", .cbo介護の種類.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd2_1.ExecuteNonQuery()
                End Using
            End With

        Else
            'すでに登録されている
            'UPDATE文で上書き
            With 利用者登録
                Using con2_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd2_1 As OleDbCommand = con2_1.CreateCommand()

                    con2_1.Open()
                    ' 整理番号 itself is not changed by this update; only the two combo values are
                    ' replaced on the matching rows.
                    cmd2_1.CommandText = "UPDATE サービス提供事業者 SET 介護の種類= ?" _
                        & ", 実施年月 =?" _
                        & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo介護の種類.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd2_1.ExecuteNonQuery()
                End Using
            End With

        End If

        ' 介護記録マスタ is keyed the same way, and here it receives only the number and 実施年月.
        Dim da3_1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ " _
                      & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), con1)
        Dim dt3_1 As DataTable = New DataTable
        da3_1.Fill(dt3_1)

        If dt3_1.Rows.Count = 0 Then
            'レコードはなし
            'INSERT INTO文で新規登録
            With 利用者登録
                Using con3_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd3_1 As OleDbCommand = con3_1.CreateCommand()

                    con3_1.Open()
                    cmd3_1.CommandText = _
                    "INSERT INTO 介護記録マスタ(整理番号,実施年月) VALUES('" _
                    & Val(.txt整理番号.Text) & "', ?)"
                    cmd3_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd3_1.ExecuteNonQuery()
                End Using
            End With

        Else
            'すでに登録されている
            'UPDATE文で上書き
            With 利用者登録
                Using con3_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd3_1 As OleDbCommand = con3_1.CreateCommand()
                    con3_1.Open()
                    ' 実施年月 is replaced on every row with this number; the other columns of those
                    ' rows are untouched.
                    cmd3_1.CommandText = "UPDATE 介護記録マスタ SET 実施年月 =?" _
                        & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                    cmd3_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd3_1.ExecuteNonQuery()
                End Using
            End With

        End If

        ' The whole of 共通項目 is read only to test that it is not empty. After the writes above it
        ' holds at least the saved row, because a failed write would have thrown before this
        ' point.
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 共通項目",
                  con1)
        Dim dt As DataTable = New DataTable
        da1.Fill(dt)

        If dt.Rows.Count > 0 Then

            ' These fill-ins change the form after all tables were written, so a reading, a rate
            ' of 90 or an end date set here reaches the database only on a later save. kanjitokana
            ' starts Excel, so it is called only when よみ is blank.
            If 利用者登録.よみ.Text = "" Then kanjitokana()

            ' The integer 90 is converted to the text "90" when it is assigned to the box.
            If 利用者登録.txt保険給付率.Text = "" Then 利用者登録.txt保険給付率.Text = 90

            ' The end date is derived from the start text, which must have the form "Hyy.MM.dd":
            ' characters 2–3 are the Heisei year, 5–6 the month and the last two the day, and yy +
            ' 1988 gives the Western year (27 → 2015). The end is start plus six months minus one
            ' day, so a start on day 1 of month 4 ends on day 30 of month 9. The result is rebuilt
            ' as "H" & year − 1988 & "." & month & "." & day. A differently shaped start
            ' throws here, after all three tables have already been written; a blank start leaves the end blank.
            If 利用者登録.txt認定有効期間終了.Text = "" And 利用者登録.txt認定有効期間開始.Text <> "" Then
                ' A typed end date is kept as it is. A start that the Date constructor rejects,
                ' such as one with month 13, throws without a message.
                Dim 日付 As Date
                ' AddMonths clamps to the last day of the target month. A start of H27.08.31
                ' becomes 2015-08-31; six months on gives 2016-02-29 instead of an invalid 31st,
                ' and one day less gives H28.02.28.
                Dim 期間終了 As Date
                ' The end date is turned back into text by implicit Date-to-String conversion,
                ' which follows the machine's short date format. Reading the year from characters
                ' 1–4, the month from 6–7 and the day from the last two fits a format such as
                ' yyyy/MM/dd, where 2015/09/30 becomes "H27.09.30".
                Dim 有効期間 As Date

                日付 = New Date(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988, Mid(利用者登録.txt認定有効期間開始.Text, 5, 2), Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))

                期間終了 = 日付.AddMonths(6)
                有効期間 = 期間終了.AddDays(-1)

                利用者登録.txt認定有効期間終了.Text = "H" & Left(有効期間, 4) - 1988 & "." & Mid(有効期間, 6, 2) & "." & Microsoft.VisualBasic.Right(有効期間, 2)

            End If

        End If



    End Sub

    ''' <summary>
    ''' Saves the same recipient as 登録1, but only to 共通項目 and サービス提供事業者, leaving 介護記録マスタ alone. In
    ''' 共通項目 it also stores the 公費 numbers, 保険給付率 and the five status flags taken from the option
    ''' buttons. Number assignment, lookups and form fill-ins follow the same steps as in 登録1.
    ''' </summary>
    Public Sub 登録2()

        'ターゲットは利用者登録
        '共通項目・サービス提供事業者

        Dim con1 As OleDbConnection = New _
         OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
         "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        空の整理番号に次の番号を入れる(con1)
        ' This lookup also uses Val of the number, so the insert below, which binds the raw text,
        ' is reached only when no row has that numeric value.
        Dim da1_1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 " _
                            & "WHERE 共通項目.整理番号 =" & Val(利用者登録.txt整理番号.Text), con1)
        Dim dt1 As DataTable = New DataTable
        da1_1.Fill(dt1)

        If dt1.Rows.Count = 0 Then
            'レコードは無し
            'insert文でレコードを追加

            With 利用者登録
                Using con1_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        ' Only the insert is inside this Try. As in 登録1, a failure shows its
                        ' message and is rethrown, which skips サービス提供事業者 and the form fill-ins.
                        Dim cmd1_1 As OleDbCommand = con1_1.CreateCommand()

                        con1_1.Open()
                        ' This insert has 20 "?" markers, then ten literals (the nine 公費 fields
                        ' and 保険給付率), one "?" for 前月までの短期入所利用日数, the five status flags as '0' or
                        ' '1', and False for 低所得者対策無, 低所得者対策有 and 表示. It lists 受給開始日 and
                        ' 受給中止日 after 変更後介護区分, as the update below does.
                        cmd1_1.CommandText = "INSERT INTO 共通項目(整理番号,よみ,氏名,介護の種類" _
                            & ",被保険者番号,生年月日,性別,郵便番号,住所,連絡先TEL," _
                            & "連絡先FAX,介護区分,認定,変更後介護区分,受給開始日,受給中止日,変更後認定,介護区分変更日," _
                            & "認定有効期間開始,認定有効期間終了,公費負担者番号1,公費負担者番号2," _
                            & "公費負担者番号3,公費受給者番号1,公費受給者番号2,公費受給者番号3," _
                            & "公費日数の割合1,公費日数の割合2,公費日数の割合3,保険給付率," _
                            & "前月までの短期入所利用日数,非該当,介護保険施設,医療機関入院,死亡,その他," _
                            & "低所得者対策無,低所得者対策有,表示) VALUES(" _
                            & "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '" _
                            & IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text)) & "', '" _
                            & IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text)) & "', '" _
                            & IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text)) & "', '" _
                            & IIf(.txt公費1受給者番号.Text = "", 0, Val(.txt公費1受給者番号.Text)) & "', '" _
                            & IIf(.txt公費2受給者番号.Text = "", 0, Val(.txt公費2受給者番号.Text)) & "', '" _
                            & IIf(.txt公費3受給者番号.Text = "", 0, Val(.txt公費3受給者番号.Text)) & "', '" _
                            & IIf(.txt公費日数の割合1.Text = "", 0, Val(.txt公費日数の割合1.Text)) & "', '" _
                            & IIf(.txt公費日数の割合2.Text = "", 0, Val(.txt公費日数の割合2.Text)) & "', '" _
                            & IIf(.txt公費日数の割合3.Text = "", 0, Val(.txt公費日数の割合3.Text)) & "', '" _
                            & IIf(.txt保険給付率.Text = "", 0, Val(.txt保険給付率.Text)) & "', " _
                            & "?, '" _
                            & IIf(.opt非該当.Checked = False, 0, 1) & "', '" _
                            & IIf(.opt介護施設1.Checked = False, 0, 1) & "', '" _
                            & IIf(.opt医療機関入院1.Checked = False, 0, 1) & "', '" _
                            & IIf(.opt死亡1.Checked = False, 0, 1) & "', '" _
                            & IIf(.optその他1.Checked = False, 0, 1) & "', '" _
                            & False & "', '" _
                            & False & "', '" _
                            & False & "')"
                        ' Here 整理番号 is bound as the box's own text rather than through Val, as
                        ' every other statement in this module does, so a box holding "007" is
                        ' passed unchanged.
                        cmd1_1.Parameters.AddWithValue("?", .txt整理番号.Text)
                        ' よみ comes before 氏名 here to match this insert's column list; the 登録1
                        ' insert and both updates put 氏名 first.
                        cmd1_1.Parameters.AddWithValue("?", .よみ.Text)
                        cmd1_1.Parameters.AddWithValue("?", .氏名.Text)
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護の種類.Text = "", "", .cbo介護の種類.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "男", "男", "女"))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.利用者郵便番号.Text = "", "", .利用者郵便番号.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.利用者住所.Text = "", "", .利用者住所.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先TEL.Text = "", "", .利用者連絡先TEL.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先FAX.Text = "", "", .利用者連絡先FAX.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定1.Text = "", "", .cbo認定1.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo変更後介護区分.Text = "", "", .cbo変更後介護区分.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給開始日.Text = "", "", .txt受給開始日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給中止日.Text = "", "", .txt受給中止日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定2.Text = "", "", .cbo認定2.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt介護区分変更日.Text = "", "", .txt介護区分変更日.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                        cmd1_1.Parameters.AddWithValue("?", IIf(.txt前月までの短期入所利用日数.Text = "", "", .txt前月までの短期入所利用日数.Text))
                        cmd1_1.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        Throw
                    End Try


                End Using
            End With
        Else
            'すでに登録されているため
            'Update文で上書き

            With 利用者登録
                ' As in 登録1, this update branch has no Try, so a failure here shows no message.
                Using con1_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd1_1 As OleDbCommand = con1_1.CreateCommand()


                    con1_1.Open()
                    ' The literal parts write a blank 公費 box as '0', and write each option button
                    ' as '1' when checked and '0' otherwise. 低所得者対策無, 低所得者対策有 and 表示 are not in
                    ' the SET list, so an existing row keeps its stored values for them.
                    cmd1_1.CommandText =
                        "UPDATE 共通項目 " _
                        & "SET " _
                         & "氏名 =?, " _
                         & "よみ =?, " _
                         & "介護の種類 =?, " _
                         & "被保険者番号 =?, " _
                         & "生年月日 =?, " _
                         & "性別 =?, " _
                         & "郵便番号 =?, " _
                         & "住所 =?, " _
                         & "連絡先TEL =?, " _
                         & "連絡先FAX =?, " _
                         & "介護区分 =?, " _
                         & "認定 =?, " _
                         & "変更後介護区分 =?, " _
                         & "受給開始日 =?, " _
                         & "受給中止日 =?, " _
                         & "変更後認定 =?, " _
                         & "介護区分変更日 =?, " _
                         & "認定有効期間開始 =?, " _
                         & "認定有効期間終了 =?, " _
                         & "公費負担者番号1 ='" & IIf(.txt公費1負担者番号.Text = "", 0, Val(.txt公費1負担者番号.Text)) & "', " _
                        & "公費負担者番号2 ='" & IIf(.txt公費2負担者番号.Text = "", 0, Val(.txt公費2負担者番号.Text)) & "', " _
                        & "公費負担者番号3 ='" & IIf(.txt公費3負担者番号.Text = "", 0, Val(.txt公費3負担者番号.Text)) & "', " _
                        & "公費受給者番号1 ='" & IIf(.txt公費1受給者番号.Text = "", 0, Val(.txt公費1受給者番号.Text)) & "', " _
                         & "公費受給者番号2 ='" & IIf(.txt公費2受給者番号.Text = "", 0, Val(.txt公費2受給者番号.Text)) & "', " _
                         & "公費受給者番号3 ='" & IIf(.txt公費3受給者番号.Text = "", 0, Val(.txt公費3受給者番号.Text)) & "', " _
                         & "公費日数の割合1 ='" & IIf(.txt公費日数の割合1.Text = "", 0, Val(.txt公費日数の割合1.Text)) & "', " _
                         & "公費日数の割合2 ='" & IIf(.txt公費日数の割合2.Text = "", 0, Val(.txt公費日数の割合2.Text)) & "', " _
                         & "公費日数の割合3 ='" & IIf(.txt公費日数の割合3.Text = "", 0, Val(.txt公費日数の割合3.Text)) & "', " _
                         & "保険給付率 =?, " _
                         & "前月までの短期入所利用日数 =?, " _
                         & "非該当='" & IIf(.opt非該当.Checked = False, 0, 1) & "', " _
                         & "介護保険施設='" & IIf(.opt介護施設1.Checked = False, 0, 1) & "', " _
                         & "医療機関入院='" & IIf(.opt医療機関入院1.Checked = False, 0, 1) & "', " _
                         & "死亡='" & IIf(.opt死亡1.Checked = False, 0, 1) & "', " _
                         & "その他='" & IIf(.optその他1.Checked = False, 0, 1) & "' " _
                         & "WHERE 整理番号=" & Val(.txt整理番号.Text)
                    ' The 21 values follow the SET markers: 氏名 through 認定有効期間終了, then 保険給付率 and
                    ' 前月までの短期入所利用日数. The literal 公費 and flag parts between them take no parameter.
                    cmd1_1.Parameters.AddWithValue("?", .氏名.Text)
                    cmd1_1.Parameters.AddWithValue("?", .よみ.Text)
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護の種類.Text = "", "", .cbo介護の種類.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo性別.Text = "男", "男", "女"))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者郵便番号.Text = "", "", .利用者郵便番号.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者住所.Text = "", "", .利用者住所.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先TEL.Text = "", "", .利用者連絡先TEL.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.利用者連絡先FAX.Text = "", "", .利用者連絡先FAX.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定1.Text = "", "", .cbo認定1.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo変更後介護区分.Text = "", "", .cbo変更後介護区分.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給開始日.Text = "", "", .txt受給開始日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt受給中止日.Text = "", "", .txt受給中止日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.cbo認定2.Text = "", "", .cbo認定2.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt介護区分変更日.Text = "", "", .txt介護区分変更日.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                    ' A blank rate is sent as "0" and a typed rate as its text, so after a save
                    ' with a blank box the database holds 0 while the form is set to 90 below.
                    cmd1_1.Parameters.AddWithValue("?", CStr(IIf(.txt保険給付率.Text = "", 0, .txt保険給付率.Text)))
                    cmd1_1.Parameters.AddWithValue("?", IIf(.txt前月までの短期入所利用日数.Text = "", "", .txt前月までの短期入所利用日数.Text))


                    ' Every row with this numeric 整理番号 is overwritten.
                    cmd1_1.ExecuteNonQuery()
                End Using
            End With
        End If

        ' The サービス提供事業者 step matches the one in 登録1: it inserts the number, 介護の種類 and 実施年月 when no
        ' row matches, and otherwise replaces those two values.
        Dim da2_1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 " _
                            & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), con1)
        Dim dt2_1 As DataTable = New DataTable
        da2_1.Fill(dt2_1)

        If dt2_1.Rows.Count = 0 Then
            'レコードはない
            'Insert文でレコードを追加する
            With 利用者登録
                Using con2_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd2_1 As OleDbCommand = con2_1.CreateCommand()

                    con2_1.Open()
                    cmd2_1.CommandText = _
                    "INSERT INTO サービス提供事業者(整理番号,介護の種類,実施年月)" _
                    & " VALUES('" & Val(.txt整理番号.Text) & "', ?, ? )"
                    cmd2_1.Parameters.AddWithValue("?", .cbo介護の種類.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd2_1.ExecuteNonQuery()
                End Using
            End With

        Else
            'すでに登録されている
            'UPDATE文で上書き
            With 利用者登録
                Using con2_1 As OleDbConnection = New OleDbConnection _
                    ("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd2_1 As OleDbCommand = con2_1.CreateCommand()
                    con2_1.Open()
                    cmd2_1.CommandText = "UPDATE サービス提供事業者 SET 介護の種類= ?" _
                        & ", 実施年月 =?" _
                        & " WHERE 整理番号=" & Val(.txt整理番号.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo介護の種類.Text)
                    cmd2_1.Parameters.AddWithValue("?", .cbo実施年月.Text)


                    cmd2_1.ExecuteNonQuery()
                End Using
            End With

        End If

        ' As in 登録1, the table is read only to check that it is not empty before blanks on the
        ' form are filled.
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 共通項目",
                   con1)
        Dim dt As DataTable = New DataTable
        da1.Fill(dt)

        If dt.Rows.Count > 0 Then

            ' The reading from Excel lands only on the form; the empty よみ just stored stays empty
            ' until the next save.
            If 利用者登録.よみ.Text = "" Then kanjitokana()

            ' Likewise the rate of 90 appears only on the form, while the statements above stored
            ' 0 for a blank rate.
            If 利用者登録.txt保険給付率.Text = "" Then 利用者登録.txt保険給付率.Text = 90

            ' Same rule as in 登録1: the end is start plus six months minus one day, read from and
            ' written back as "Hyy.MM.dd" with a 1988 year offset. A start on day 1 of month 4
            ' gives an end on day 30 of month 9. A blank start leaves the end blank.
            If 利用者登録.txt認定有効期間終了.Text = "" And 利用者登録.txt認定有効期間開始.Text <> "" Then
                ' A start the Date constructor cannot read throws here, after both tables are
                ' written and without a message. An end date that is already filled is not
                ' recalculated.
                Dim 日付 As Date
                Dim 期間終了 As Date
                Dim 有効期間 As Date

                日付 = New Date(Mid(利用者登録.txt認定有効期間開始.Text, 2, 2) + 1988, Mid(利用者登録.txt認定有効期間開始.Text, 5, 2), Microsoft.VisualBasic.Right(利用者登録.txt認定有効期間開始.Text, 2))

                期間終了 = 日付.AddMonths(6)
                有効期間 = 期間終了.AddDays(-1)

                利用者登録.txt認定有効期間終了.Text = "H" & Left(有効期間, 4) - 1988 & "." & Mid(有効期間, 6, 2) & "." & Microsoft.VisualBasic.Right(有効期間, 2)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Gets the reading through Excel's GetPhonetic, so Excel must be installed. A new Excel
    ''' instance is started on every call and quit after it.
    ''' </summary>
    Sub kanjitokana()
        '漢字をカナにする
        Dim xlApp1 As New Excel.Application
        ' Excel is created before the Try, so if it cannot start, the exception leaves at once and
        ' nothing is there to quit.
        Try
        Dim yomi As String
        Dim kanji As String

        ' The reading is taken from the name as it currently stands on the form, not from the
        ' stored record.
        kanji = 利用者登録.氏名.Text

        ' The reading Excel derives for the name overwrites よみ on the form only; it is written to
        ' the database only when the record is saved again.
        yomi = xlApp1.GetPhonetic(kanji)
        利用者登録.よみ.Text = yomi
        Finally
            ' Quit and the COM release run even when GetPhonetic throws, and the exception then
            ' goes on to 登録1 or 登録2 after their tables are written. ReleaseComObject drops the
            ' runtime wrapper's reference so the started Excel can end.
            xlApp1.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(xlApp1) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp1)
        End Try
    End Sub

    ' A blank 整理番号 on 利用者登録 gets the highest stored number plus one.
    Private Sub 空の整理番号に次の番号を入れる(ByVal con1 As OleDbConnection)
        ' A number typed by the user is kept, even one already stored, so the save then updates
        ' that record instead of creating a new one.
        If 利用者登録.txt整理番号.Text = "" Then
            ' The highest number is taken from 共通項目 alone, over the caller's connection, which
            ' Fill opens and closes.
            Dim daNo As OleDbDataAdapter = New OleDbDataAdapter("SELECT MAX(整理番号) FROM 共通項目", con1)
            Dim dtNo As DataTable = New DataTable
            ' MAX on an empty table still returns one row holding DBNull, whose text is "", so Val
            ' gives 0 and the first number is 1; when 41 is the highest, the box becomes "42". The
            ' box is filled before the caller's 共通項目 lookup, which then finds no row and inserts.
            daNo.Fill(dtNo)
            利用者登録.txt整理番号.Text = Val(dtNo.Rows(0)(0).ToString()) + 1
        End If
    End Sub
End Module
