' Copies values from a 様式 table into existing 緊急時施設療養情報 rows for one insured person and one
' service month, both chosen on the 提供サービス_実績フォロー and 利用者登録 forms. The leading digits of the
' service code pick the source table: 22 or 25 reads 様式第四, 52 reads 様式第九, and any other code does
' nothing. Each branch first counts the target rows for the month and insured number, then loads
' the source rows by 整理番号. It then runs either one UPDATE from a single source row or one UPDATE
' per source row from index 1 onward. Every UPDATE binds 45 positional values taken from 利用者登録
' controls and the source row, and each write block opens and disposes its own connection.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb

Partial Module 緊急時施設療養情報保存
    ''' <summary>
    ''' Takes no arguments and reads all its input from controls on the 提供サービス_実績フォロー and 利用者登録
    ''' forms. Errors in the SELECT steps and in building their month text are not caught here and
    ''' reach the caller. Errors inside the update blocks are caught and shown with MsgBox, after
    ''' which the Sub carries on to its next check.
    ''' </summary>
    Public Sub 更新保存()

        ' Adapter and table for the existing 緊急時施設療養情報 rows. Only the row count of ds is used
        ' afterwards, as the test that there is something to update.
        Dim ad As OleDb.OleDbDataAdapter
        Dim ds As DataTable

        ' Adapter and table for the source 様式 rows found by 整理番号. Every value the UPDATE
        ' statements take from a row comes from ds1.
        Dim ad1 As OleDb.OleDbDataAdapter
        Dim ds1 As DataTable

        ' Shared by both SELECT adapters and never opened here, because DataAdapter.Fill opens a
        ' closed connection itself and closes it again when it is done.
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Like with a trailing * matches text that begins with the given digits, so '2211' and
        ' '25' pass while '1225' does not. This branch and the 52 branch below test different
        ' leading digits, so at most one of them runs for a given code.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then
            ' The two ? markers are bound by position in the order the parameters are added below:
            ' the month first, then the insured number.
            ad = New OleDbDataAdapter("SELECT * FROM 緊急時施設療養情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' Builds a six-character year-month. Mid takes two characters from position 2, the +
            ' with 1988 converts them to a number and adds, and Right appends the last two
            ' characters. For a text such as X2704 this gives 27 + 1988 = 2015 and then 201504. If
            ' those two characters are not digits the conversion throws, and here that happens
            ' outside any Try.
            ad.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ' The insured number comes from the 利用者登録 form, while the month above comes from the
            ' combo on 提供サービス_実績フォロー.
            ad.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            ds = New DataTable()
            ' Fill adds one DataRow per matching record. ds was just created, so its count
            ' reflects only this query.
            ad.Fill(ds)
            ' Val keeps only the leading number of the text, so '12' or '12abc' gives 整理番号 = 12,
            ' and an empty or non-numeric text gives 整理番号 = 0. The SQL therefore receives a number
            ' rather than the raw text.
            ad1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ds1 = New DataTable()
            ' ds1 may hold zero, one or many rows. The two write blocks below split on that count,
            ' and zero rows writes nothing.
            ad1.Fill(ds1)
            ' The single-row write runs only when the target table already has a row for this
            ' month and person, because an UPDATE cannot add a missing row.
            If ds.Rows.Count > 0 Then
                ' Exactly one source row means it is written once, from index 0. Two or more rows
                ' go to the separate block further down instead.
                If ds1.Rows.Count = 1 Then
                    ' Inside this With, names starting with a dot read controls on 利用者登録,
                    ' including .cbo実施年月. The existence check above used the combo on
                    ' 提供サービス_実績フォロー, so both forms must show the same month for the check and the
                    ' UPDATE to refer to the same rows.
                    With 利用者登録
                        ' A second connection to the same Jet file, used only for the write.
                        ' Unlike cn, it is opened explicitly and disposed in Finally.
                        Dim cn1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        ' The Try covers opening, reading ds1 row 0, building the parameters and
                        ' executing. Any failure in those steps ends in the message box rather
                        ' than reaching the caller.
                        Try
                            '変更
                            'コマンドオブジェクトの作成
                            Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand()
                            'データベースに接続
                            cn1.Open()
                            ' The WHERE clause matches the month and 被保険者番号, so only this month's
                            ' row of the insured person is overwritten. The quoted values '7131', '03'
                            ' and '99' are fixed text, not placeholders, so they take no parameter.
                            cmd.CommandText = "UPDATE 緊急時施設療養情報 SET 被保険者番号 = ?, " &
                                                "交換情報識別番号 ='" & "7131" & "', " &
                                                "レコード種別コード ='" & "03" & "', " &
                                                "サービス提供年月 = ?, " &
                                                "事業所番号 = ?, " &
                                                "証記載保険者番号 = ?, " &
                                                "緊急時施設療養情報レコード順次番号 ='" & "99" & "', " &
                                                "緊急時傷病名1 = ?, " &
                                                "緊急時傷病名2 = ?, " &
                                                "緊急時傷病名3 = ?, " &
                                                "緊急時治療開始年月日1 = ?, " &
                                                "緊急時治療開始年月日2 = ?, " &
                                                "緊急時治療開始年月日3 = ?, " &
                                                "往診日数 = ?, " &
                                                "往診医療機関名 = ?, " &
                                                "通院日数 = ?, " &
                                                "通院医療機関名 = ?, " &
                                                "緊急時治療管理単位数 = ?, " &
                                                "緊急時治療管理日数 = ?, " &
                                                "緊急時治療管理小計 = ?, " &
                                                "リハビリテーション点数 = ?, " &
                                                "処置点数 = ?, " &
                                                "手術点数 = ?, " &
                                                "麻酔点数 = ?, " &
                                                "放射線治療点数 = ?, " &
                                                "摘要1 = ?, " &
                                                "摘要2 = ?, " &
                                                "摘要3 = ?, " &
                                                "摘要4 = ?, " &
                                                "摘要5 = ?, " &
                                                "摘要6 = ?, " &
                                                "摘要7 = ?, " &
                                                "摘要8 = ?, " &
                                                "摘要9 = ?, " &
                                                "摘要10 = ?, " &
                                                "摘要11 = ?, " &
                                                "摘要12 = ?, " &
                                                "摘要13 = ?, " &
                                                "摘要14 = ?, " &
                                                "摘要15 = ?, " &
                                                "摘要16 = ?, " &
                                                "摘要17 = ?, " &
                                                "摘要18 = ?, " &
                                                "摘要19 = ?, " &
                                                "摘要20 = ?, " &
                                                "緊急時施設療養日合計点数 = ? " &
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                            ' OLE DB binds each ? by position, not by name, so these calls must
                            ' follow the SET list exactly, with the WHERE values last. There are 45
                            ' parameters: 4 header values, 3 names, 3 dates, 12 counts and points,
                            ' 20 摘要, the total and the condition's month and number. Adding or
                            ' dropping one shifts every later value into the wrong column.
                            cmd.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            ' The SET value for サービス提供年月 uses the same arithmetic as the WHERE
                            ' month at the end of the list, so the matched rows keep the month
                            ' they already had.
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' IIf returns the text itself in both branches, so an empty control is
                            ' written as an empty string, not as NULL.
                            cmd.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            cmd.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' ToString turns a DBNull column into an empty string, and the IIf
                            ' then passes either that empty string or the text unchanged.
                            cmd.Parameters.AddWithValue("@緊急時傷病名1", IIf(ds1(0)("緊急時傷病名1").ToString = "", "", ds1(0)("緊急時傷病名1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名2", IIf(ds1(0)("緊急時傷病名2").ToString = "", "", ds1(0)("緊急時傷病名2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名3", IIf(ds1(0)("緊急時傷病名3").ToString = "", "", ds1(0)("緊急時傷病名3").ToString))
                            ' The source column is 緊急治療開始年月日n, without 時, while the target is
                            ' 緊急時治療開始年月日n. A rename in either table has to be matched here by
                            ' hand.
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日1", IIf(ds1(0)("緊急治療開始年月日1").ToString = "", "", ds1(0)("緊急治療開始年月日1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日2", IIf(ds1(0)("緊急治療開始年月日2").ToString = "", "", ds1(0)("緊急治療開始年月日2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日3", IIf(ds1(0)("緊急治療開始年月日3").ToString = "", "", ds1(0)("緊急治療開始年月日3").ToString))
                            ' Val reads the leading number of the text, so '3' gives 3, '3日' gives
                            ' 3, and an empty or null column gives 0. Both IIf branches yield that
                            ' number, but the zero case passes the Integer literal 0 and the other
                            ' a Double, so the bound parameter type differs between the two cases.
                            cmd.Parameters.AddWithValue("@往診日数", IIf(Val(ds1(0)("往診日数").ToString) = 0, 0, Val(ds1(0)("往診日数").ToString)))
                            cmd.Parameters.AddWithValue("@往診医療機関名", IIf(ds1(0)("往診医療機関名").ToString = "", "", ds1(0)("往診医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@通院日数", IIf(Val(ds1(0)("通院日数").ToString) = 0, 0, Val(ds1(0)("通院日数").ToString)))
                            cmd.Parameters.AddWithValue("@通院医療機関名", IIf(ds1(0)("通院医療機関名").ToString = "", "", ds1(0)("通院医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療管理単位数", IIf(Val(ds1(0)("緊急時治療管理単位数").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理単位数").ToString)))
                            ' Target 緊急時治療管理日数 is filled from the source column 緊急時治療管理日.
                            cmd.Parameters.AddWithValue("@緊急時治療管理日数", IIf(Val(ds1(0)("緊急時治療管理日").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理日").ToString)))
                            ' Target 緊急時治療管理小計 is filled from the source column 緊急時治療管理単位数計. It is
                            ' not computed from the unit count and days.
                            cmd.Parameters.AddWithValue("@緊急時治療管理小計", IIf(Val(ds1(0)("緊急時治療管理単位数計").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理単位数計").ToString)))
                            ' The point columns map by dropping 点数: リハビリテーション, 処置, 手術, 麻酔 and
                            ' 放射線治療 in the source fill the matching ...点数 targets.
                            cmd.Parameters.AddWithValue("@リハビリテーション点数", IIf(Val(ds1(0)("リハビリテーション").ToString) = 0, 0, Val(ds1(0)("リハビリテーション").ToString)))
                            cmd.Parameters.AddWithValue("@処置点数", IIf(Val(ds1(0)("処置").ToString) = 0, 0, Val(ds1(0)("処置").ToString)))
                            cmd.Parameters.AddWithValue("@手術点数", IIf(Val(ds1(0)("手術").ToString) = 0, 0, Val(ds1(0)("手術").ToString)))
                            cmd.Parameters.AddWithValue("@麻酔点数", IIf(Val(ds1(0)("麻酔").ToString) = 0, 0, Val(ds1(0)("麻酔").ToString)))
                            cmd.Parameters.AddWithValue("@放射線治療点数", IIf(Val(ds1(0)("放射線治療").ToString) = 0, 0, Val(ds1(0)("放射線治療").ToString)))
                            ' The source row has a single 摘要 column, and its text is copied into
                            ' each of the twenty targets 摘要1 through 摘要20.
                            cmd.Parameters.AddWithValue("@摘要1", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要2", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要3", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要4", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要5", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要6", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要7", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要8", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要9", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要10", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要11", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要12", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要13", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要14", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要15", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要16", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要17", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要18", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要19", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要20", ds1(0)("摘要").ToString)
                            ' The day total adds 処置, 手術, 麻酔 and 放射線治療 after the same Val rule.
                            ' リハビリテーション and the 緊急時治療管理 figures are not part of it. For 処置 '100',
                            ' 手術 empty, 麻酔 '20' and 放射線治療 '50', the total is 100 + 0 + 20 + 50 =
                            ' 170.
                            cmd.Parameters.AddWithValue("@緊急時施設療養日合計点数",
                                               IIf(Val(ds1(0)("処置").ToString) = 0, 0, Val(ds1(0)("処置").ToString)) +
                                               IIf(Val(ds1(0)("手術").ToString) = 0, 0, Val(ds1(0)("手術").ToString)) +
                                               IIf(Val(ds1(0)("麻酔").ToString) = 0, 0, Val(ds1(0)("麻酔").ToString)) +
                                               IIf(Val(ds1(0)("放射線治療").ToString) = 0, 0, Val(ds1(0)("放射線治療").ToString)))
                            ' The WHERE month is bound second to last. It is recomputed from the
                            ' same control as the SET month.
                            cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            ' Bound last and taken directly from the text box, without the IIf
                            ' used for the same value in the SET list.
                            cmd.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                            'SQL文の実行
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The error is shown and swallowed. The caller gets no signal that the
                            ' row was not written.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        Finally
                            ' Dispose closes cn1 whether ExecuteNonQuery succeeded or threw.
                            If cn1 IsNot Nothing Then
                                'データベース接続を閉じる
                                cn1.Dispose()
                            End If
                        End Try
                    End With
                End If
            End If
            ' This check does not look at ds, so the loop runs even when 緊急時施設療養情報 has no row for
            ' the month and person; in that case each UPDATE changes nothing. One block needs
            ' Count = 1 and this one Count > 1, so at most one of the two write blocks runs for a
            ' given ds1.
            If ds1.Rows.Count > 1 Then
                With 利用者登録
                    ' One connection serves every pass of the loop and is disposed once after it.
                    Dim cn1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' The loop starts at index 1, so row 0 of ds1 is not written in this block.
                    ' Every pass uses the same WHERE month and insured number, so each pass
                    ' overwrites the same target rows and the highest index decides the stored
                    ' values. With three source rows, passes i = 1 and i = 2 run, and row 2
                    ' remains.
                    Try
                        '変更
                        For i = 1 To ds1.Rows.Count - 1
                            'コマンドオブジェクトの作成
                            Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand()
                            'データベースに接続
                            If cn1.State <> ConnectionState.Open Then cn1.Open()

                            ' A new command is made each pass, so its parameter list starts empty
                            ' and holds exactly 45 values. The connection is opened on the first
                            ' pass and kept for the rest. There is no transaction: if one pass
                            ' throws, the earlier passes stay written and the later ones are
                            ' skipped.
                            cmd.CommandText = "UPDATE 緊急時施設療養情報 SET 被保険者番号 = ?, " &
                                                "交換情報識別番号 ='" & "7131" & "', " &
                                                "レコード種別コード ='" & "03" & "', " &
                                                "サービス提供年月 = ?, " &
                                                "事業所番号 = ?, " &
                                                "証記載保険者番号 = ?, " &
                                                "緊急時施設療養情報レコード順次番号 ='" & "99" & "', " &
                                                "緊急時傷病名1 = ?, " &
                                                "緊急時傷病名2 = ?, " &
                                                "緊急時傷病名3 = ?, " &
                                                "緊急時治療開始年月日1 = ?, " &
                                                "緊急時治療開始年月日2 = ?, " &
                                                "緊急時治療開始年月日3 = ?, " &
                                                "往診日数 = ?, " &
                                                "往診医療機関名 = ?, " &
                                                "通院日数 = ?, " &
                                                "通院医療機関名 = ?, " &
                                                "緊急時治療管理単位数 = ?, " &
                                                "緊急時治療管理日数 = ?, " &
                                                "緊急時治療管理小計 = ?, " &
                                                "リハビリテーション点数 = ?, " &
                                                "処置点数 = ?, " &
                                                "手術点数 = ?, " &
                                                "麻酔点数 = ?, " &
                                                "放射線治療点数 = ?, " &
                                                "摘要1 = ?, " &
                                                "摘要2 = ?, " &
                                                "摘要3 = ?, " &
                                                "摘要4 = ?, " &
                                                "摘要5 = ?, " &
                                                "摘要6 = ?, " &
                                                "摘要7 = ?, " &
                                                "摘要8 = ?, " &
                                                "摘要9 = ?, " &
                                                "摘要10 = ?, " &
                                                "摘要11 = ?, " &
                                                "摘要12 = ?, " &
                                                "摘要13 = ?, " &
                                                "摘要14 = ?, " &
                                                "摘要15 = ?, " &
                                                "摘要16 = ?, " &
                                                "摘要17 = ?, " &
                                                "摘要18 = ?, " &
                                                "摘要19 = ?, " &
                                                "摘要20 = ?, " &
                                                "緊急時施設療養日合計点数 = ? " &
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                            ' Header values come from 利用者登録 and are the same on every pass. Only
                            ' the ds1(i) values below change with i.
                            cmd.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            cmd.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' Reads from ds1(i), the row of the current pass, with DBNull becoming
                            ' an empty string through ToString.
                            cmd.Parameters.AddWithValue("@緊急時傷病名1", IIf(ds1(i)("緊急時傷病名1").ToString = "", "", ds1(i)("緊急時傷病名1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名2", IIf(ds1(i)("緊急時傷病名2").ToString = "", "", ds1(i)("緊急時傷病名2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名3", IIf(ds1(i)("緊急時傷病名3").ToString = "", "", ds1(i)("緊急時傷病名3").ToString))
                            ' The source column name again lacks 時: 緊急治療開始年月日n feeds 緊急時治療開始年月日n.
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日1", IIf(ds1(i)("緊急治療開始年月日1").ToString = "", "", ds1(i)("緊急治療開始年月日1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日2", IIf(ds1(i)("緊急治療開始年月日2").ToString = "", "", ds1(i)("緊急治療開始年月日2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日3", IIf(ds1(i)("緊急治療開始年月日3").ToString = "", "", ds1(i)("緊急治療開始年月日3").ToString))
                            ' Same Val rule as the single-row block: a text like '2' gives the
                            ' Double 2, and an empty value gives the Integer 0.
                            cmd.Parameters.AddWithValue("@往診日数", IIf(Val(ds1(i)("往診日数").ToString) = 0, 0, Val(ds1(i)("往診日数").ToString)))
                            cmd.Parameters.AddWithValue("@往診医療機関名", IIf(ds1(i)("往診医療機関名").ToString = "", "", ds1(i)("往診医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@通院日数", IIf(Val(ds1(i)("通院日数").ToString) = 0, 0, Val(ds1(i)("通院日数").ToString)))
                            cmd.Parameters.AddWithValue("@通院医療機関名", IIf(ds1(i)("通院医療機関名").ToString = "", "", ds1(i)("通院医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療管理単位数", IIf(Val(ds1(i)("緊急時治療管理単位数").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理単位数").ToString)))
                            ' Source 緊急時治療管理日 and 緊急時治療管理単位数計 feed the 日数 and 小計 targets, as in
                            ' the single-row block.
                            cmd.Parameters.AddWithValue("@緊急時治療管理日数", IIf(Val(ds1(i)("緊急時治療管理日").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理日").ToString)))
                            cmd.Parameters.AddWithValue("@緊急時治療管理小計", IIf(Val(ds1(i)("緊急時治療管理単位数計").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理単位数計").ToString)))
                            cmd.Parameters.AddWithValue("@リハビリテーション点数", IIf(Val(ds1(i)("リハビリテーション").ToString) = 0, 0, Val(ds1(i)("リハビリテーション").ToString)))
                            cmd.Parameters.AddWithValue("@処置点数", IIf(Val(ds1(i)("処置").ToString) = 0, 0, Val(ds1(i)("処置").ToString)))
                            cmd.Parameters.AddWithValue("@手術点数", IIf(Val(ds1(i)("手術").ToString) = 0, 0, Val(ds1(i)("手術").ToString)))
                            cmd.Parameters.AddWithValue("@麻酔点数", IIf(Val(ds1(i)("麻酔").ToString) = 0, 0, Val(ds1(i)("麻酔").ToString)))
                            cmd.Parameters.AddWithValue("@放射線治療点数", IIf(Val(ds1(i)("放射線治療").ToString) = 0, 0, Val(ds1(i)("放射線治療").ToString)))
                            ' The one 摘要 value of row i fills all twenty 摘要 targets.
                            cmd.Parameters.AddWithValue("@摘要1", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要2", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要3", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要4", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要5", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要6", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要7", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要8", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要9", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要10", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要11", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要12", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要13", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要14", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要15", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要16", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要17", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要18", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要19", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要20", ds1(i)("摘要").ToString)
                            ' Total of this row's 処置, 手術, 麻酔 and 放射線治療. For values 0, 30, 0 and 15
                            ' it binds 45.
                            cmd.Parameters.AddWithValue("@緊急時施設療養日合計点数",
                                               IIf(Val(ds1(i)("処置").ToString) = 0, 0, Val(ds1(i)("処置").ToString)) +
                                               IIf(Val(ds1(i)("手術").ToString) = 0, 0, Val(ds1(i)("手術").ToString)) +
                                               IIf(Val(ds1(i)("麻酔").ToString) = 0, 0, Val(ds1(i)("麻酔").ToString)) +
                                               IIf(Val(ds1(i)("放射線治療").ToString) = 0, 0, Val(ds1(i)("放射線治療").ToString)))
                            ' The WHERE values do not depend on i, which is why every pass targets
                            ' the same rows.
                            cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                            'SQL文の実行
                            cmd.ExecuteNonQuery()
                        Next
                    Catch ex As Exception
                        ' The message is shown once for the whole loop and the Sub then continues.
                        ' It does not say which row failed.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        ' Runs after the last pass or after a failure, closing the shared
                        ' connection.
                        If cn1 IsNot Nothing Then
                            'データベース接続を閉じる
                            cn1.Dispose()
                        End If
                    End Try
                End With
            End If
        End If

        ' Same flow as the 22/25 branch, but for codes beginning with 52 and with 様式第九 as the
        ' source table. ad, ds, ad1 and ds1 are reused and given fresh objects here.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then
            ad = New OleDbDataAdapter("SELECT * FROM 緊急時施設療養情報 WHERE サービス提供年月=? AND 被保険者番号=?", cn)
            ' Same year-month derivation: for a text such as X2610, 26 + 1988 gives 2014 and the
            ' result is 201410.
            ad.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ad.SelectCommand.Parameters.AddWithValue("@被保険者番号", 利用者登録.txt被保険者番号.Text)
            ds = New DataTable()
            ad.Fill(ds)
            ' Same Val rule on 整理番号, but against 様式第九. The reads below name the same columns as
            ' for 様式第四, so 様式第九 needs each of them; a missing one makes the read throw inside the
            ' Try.
            ad1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ds1 = New DataTable()
            ad1.Fill(ds1)
            ' As before, the single-row write requires an existing target row for the month and
            ' person.
            If ds.Rows.Count > 0 Then
                ' One 様式第九 row means it is written once, from index 0.
                If ds1.Rows.Count = 1 Then
                    With 利用者登録
                        ' A separate write connection, opened inside the Try and disposed in
                        ' Finally.
                        Dim cn1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Try
                            '変更
                            'コマンドオブジェクトの作成
                            Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand()
                            'データベースに接続
                            cn1.Open()
                            ' Same statement text as the 22/25 branch, with the same fixed values
                            ' for 交換情報識別番号, レコード種別コード and the record sequence number.
                            cmd.CommandText = "UPDATE 緊急時施設療養情報 SET 被保険者番号 = ?, " &
                                                "交換情報識別番号 ='" & "7131" & "', " &
                                                "レコード種別コード ='" & "03" & "', " &
                                                "サービス提供年月 = ?, " &
                                                "事業所番号 = ?, " &
                                                "証記載保険者番号 = ?, " &
                                                "緊急時施設療養情報レコード順次番号 ='" & "99" & "', " &
                                                "緊急時傷病名1 = ?, " &
                                                "緊急時傷病名2 = ?, " &
                                                "緊急時傷病名3 = ?, " &
                                                "緊急時治療開始年月日1 = ?, " &
                                                "緊急時治療開始年月日2 = ?, " &
                                                "緊急時治療開始年月日3 = ?, " &
                                                "往診日数 = ?, " &
                                                "往診医療機関名 = ?, " &
                                                "通院日数 = ?, " &
                                                "通院医療機関名 = ?, " &
                                                "緊急時治療管理単位数 = ?, " &
                                                "緊急時治療管理日数 = ?, " &
                                                "緊急時治療管理小計 = ?, " &
                                                "リハビリテーション点数 = ?, " &
                                                "処置点数 = ?, " &
                                                "手術点数 = ?, " &
                                                "麻酔点数 = ?, " &
                                                "放射線治療点数 = ?, " &
                                                "摘要1 = ?, " &
                                                "摘要2 = ?, " &
                                                "摘要3 = ?, " &
                                                "摘要4 = ?, " &
                                                "摘要5 = ?, " &
                                                "摘要6 = ?, " &
                                                "摘要7 = ?, " &
                                                "摘要8 = ?, " &
                                                "摘要9 = ?, " &
                                                "摘要10 = ?, " &
                                                "摘要11 = ?, " &
                                                "摘要12 = ?, " &
                                                "摘要13 = ?, " &
                                                "摘要14 = ?, " &
                                                "摘要15 = ?, " &
                                                "摘要16 = ?, " &
                                                "摘要17 = ?, " &
                                                "摘要18 = ?, " &
                                                "摘要19 = ?, " &
                                                "摘要20 = ?, " &
                                                "緊急時施設療養日合計点数 = ? " &
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                            ' The positional order rule applies here too: 45 values in SET order,
                            ' with the condition last.
                            cmd.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            ' The SET month uses the same arithmetic as the WHERE value at the end
                            ' of the list.
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            cmd.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            ' Names and dates come from ds1 row 0 as text, and are empty when the
                            ' column is null.
                            cmd.Parameters.AddWithValue("@緊急時傷病名1", IIf(ds1(0)("緊急時傷病名1").ToString = "", "", ds1(0)("緊急時傷病名1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名2", IIf(ds1(0)("緊急時傷病名2").ToString = "", "", ds1(0)("緊急時傷病名2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名3", IIf(ds1(0)("緊急時傷病名3").ToString = "", "", ds1(0)("緊急時傷病名3").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日1", IIf(ds1(0)("緊急治療開始年月日1").ToString = "", "", ds1(0)("緊急治療開始年月日1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日2", IIf(ds1(0)("緊急治療開始年月日2").ToString = "", "", ds1(0)("緊急治療開始年月日2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日3", IIf(ds1(0)("緊急治療開始年月日3").ToString = "", "", ds1(0)("緊急治療開始年月日3").ToString))
                            ' Unlike every other branch, 往診日数 here is bound as the column's text
                            ' rather than a Val number. Only text that Val reads as -1 is replaced
                            ' by an empty string. A null column also gives an empty string through
                            ' ToString, and '3' is bound as the string '3'.
                            cmd.Parameters.AddWithValue("@往診日数", IIf(Val(ds1(0)("往診日数").ToString) = -1, "", ds1(0)("往診日数").ToString))
                            cmd.Parameters.AddWithValue("@往診医療機関名", IIf(ds1(0)("往診医療機関名").ToString = "", "", ds1(0)("往診医療機関名").ToString))
                            ' From here on, the numeric columns use the usual Val rule, so a 通院日数
                            ' of '4' binds the number 4.
                            cmd.Parameters.AddWithValue("@通院日数", IIf(Val(ds1(0)("通院日数").ToString) = 0, 0, Val(ds1(0)("通院日数").ToString)))
                            cmd.Parameters.AddWithValue("@通院医療機関名", IIf(ds1(0)("通院医療機関名").ToString = "", "", ds1(0)("通院医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療管理単位数", IIf(Val(ds1(0)("緊急時治療管理単位数").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理単位数").ToString)))
                            cmd.Parameters.AddWithValue("@緊急時治療管理日数", IIf(Val(ds1(0)("緊急時治療管理日").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理日").ToString)))
                            cmd.Parameters.AddWithValue("@緊急時治療管理小計", IIf(Val(ds1(0)("緊急時治療管理単位数計").ToString) = 0, 0, Val(ds1(0)("緊急時治療管理単位数計").ToString)))
                            cmd.Parameters.AddWithValue("@リハビリテーション点数", IIf(Val(ds1(0)("リハビリテーション").ToString) = 0, 0, Val(ds1(0)("リハビリテーション").ToString)))
                            cmd.Parameters.AddWithValue("@処置点数", IIf(Val(ds1(0)("処置").ToString) = 0, 0, Val(ds1(0)("処置").ToString)))
                            cmd.Parameters.AddWithValue("@手術点数", IIf(Val(ds1(0)("手術").ToString) = 0, 0, Val(ds1(0)("手術").ToString)))
                            cmd.Parameters.AddWithValue("@麻酔点数", IIf(Val(ds1(0)("麻酔").ToString) = 0, 0, Val(ds1(0)("麻酔").ToString)))
                            cmd.Parameters.AddWithValue("@放射線治療点数", IIf(Val(ds1(0)("放射線治療").ToString) = 0, 0, Val(ds1(0)("放射線治療").ToString)))
                            ' All twenty 摘要 targets get the single 摘要 text of this row.
                            cmd.Parameters.AddWithValue("@摘要1", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要2", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要3", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要4", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要5", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要6", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要7", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要8", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要9", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要10", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要11", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要12", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要13", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要14", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要15", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要16", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要17", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要18", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要19", ds1(0)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要20", ds1(0)("摘要").ToString)
                            ' Total of 処置, 手術, 麻酔 and 放射線治療 only. For example, 200, 0, 0 and 0
                            ' gives 200.
                            cmd.Parameters.AddWithValue("@緊急時施設療養日合計点数",
                                               IIf(Val(ds1(0)("処置").ToString) = 0, 0, Val(ds1(0)("処置").ToString)) +
                                               IIf(Val(ds1(0)("手術").ToString) = 0, 0, Val(ds1(0)("手術").ToString)) +
                                               IIf(Val(ds1(0)("麻酔").ToString) = 0, 0, Val(ds1(0)("麻酔").ToString)) +
                                               IIf(Val(ds1(0)("放射線治療").ToString) = 0, 0, Val(ds1(0)("放射線治療").ToString)))
                            ' The WHERE month comes from 利用者登録.cbo実施年月, while the existence check
                            ' used the combo on 提供サービス_実績フォロー.
                            cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                            'SQL文の実行
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The failure is reported and swallowed. The Sub continues with the
                            ' next check, which is false when ds1 has a single row.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        Finally
                            ' Closes cn1 on both the success and the failure path.
                            If cn1 IsNot Nothing Then
                                'データベース接続を閉じる
                                cn1.Dispose()
                            End If
                        End Try
                    End With
                End If
            End If
            ' The multi-row case for 様式第九, again independent of whether ds found an existing row.
            If ds1.Rows.Count > 1 Then
                With 利用者登録
                    ' Shared by every pass and opened on the first one.
                    Dim cn1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' Runs from index 1 to Count - 1, so with two rows a single pass writes row 1.
                    ' Each pass overwrites the same month and person.
                    Try
                        '変更
                        For i = 1 To ds1.Rows.Count - 1
                            'コマンドオブジェクトの作成
                            Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand()
                            'データベースに接続
                            If cn1.State <> ConnectionState.Open Then cn1.Open()
                            ' The text is identical to the single-row statement above and to both
                            ' 22/25 statements, so all four must be changed together.
                            cmd.CommandText = "UPDATE 緊急時施設療養情報 SET 被保険者番号 = ?, " &
                                                "交換情報識別番号 ='" & "7131" & "', " &
                                                "レコード種別コード ='" & "03" & "', " &
                                                "サービス提供年月 = ?, " &
                                                "事業所番号 = ?, " &
                                                "証記載保険者番号 = ?, " &
                                                "緊急時施設療養情報レコード順次番号 ='" & "99" & "', " &
                                                "緊急時傷病名1 = ?, " &
                                                "緊急時傷病名2 = ?, " &
                                                "緊急時傷病名3 = ?, " &
                                                "緊急時治療開始年月日1 = ?, " &
                                                "緊急時治療開始年月日2 = ?, " &
                                                "緊急時治療開始年月日3 = ?, " &
                                                "往診日数 = ?, " &
                                                "往診医療機関名 = ?, " &
                                                "通院日数 = ?, " &
                                                "通院医療機関名 = ?, " &
                                                "緊急時治療管理単位数 = ?, " &
                                                "緊急時治療管理日数 = ?, " &
                                                "緊急時治療管理小計 = ?, " &
                                                "リハビリテーション点数 = ?, " &
                                                "処置点数 = ?, " &
                                                "手術点数 = ?, " &
                                                "麻酔点数 = ?, " &
                                                "放射線治療点数 = ?, " &
                                                "摘要1 = ?, " &
                                                "摘要2 = ?, " &
                                                "摘要3 = ?, " &
                                                "摘要4 = ?, " &
                                                "摘要5 = ?, " &
                                                "摘要6 = ?, " &
                                                "摘要7 = ?, " &
                                                "摘要8 = ?, " &
                                                "摘要9 = ?, " &
                                                "摘要10 = ?, " &
                                                "摘要11 = ?, " &
                                                "摘要12 = ?, " &
                                                "摘要13 = ?, " &
                                                "摘要14 = ?, " &
                                                "摘要15 = ?, " &
                                                "摘要16 = ?, " &
                                                "摘要17 = ?, " &
                                                "摘要18 = ?, " &
                                                "摘要19 = ?, " &
                                                "摘要20 = ?, " &
                                                "緊急時施設療養日合計点数 = ? " &
                                                "WHERE サービス提供年月 = ? AND 被保険者番号 = ?"
                            ' Header values again come from 利用者登録 and are the same on every pass.
                            cmd.Parameters.AddWithValue("@被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                            cmd.Parameters.AddWithValue("@サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                            cmd.Parameters.AddWithValue("@証記載保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                            cmd.Parameters.AddWithValue("@緊急時傷病名1", IIf(ds1(i)("緊急時傷病名1").ToString = "", "", ds1(i)("緊急時傷病名1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名2", IIf(ds1(i)("緊急時傷病名2").ToString = "", "", ds1(i)("緊急時傷病名2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時傷病名3", IIf(ds1(i)("緊急時傷病名3").ToString = "", "", ds1(i)("緊急時傷病名3").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日1", IIf(ds1(i)("緊急治療開始年月日1").ToString = "", "", ds1(i)("緊急治療開始年月日1").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日2", IIf(ds1(i)("緊急治療開始年月日2").ToString = "", "", ds1(i)("緊急治療開始年月日2").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療開始年月日3", IIf(ds1(i)("緊急治療開始年月日3").ToString = "", "", ds1(i)("緊急治療開始年月日3").ToString))
                            ' In this loop 往診日数 uses the Val rule, not the text form used in the
                            ' single-row 様式第九 block, so the two paths can bind different types for
                            ' the same column.
                            cmd.Parameters.AddWithValue("@往診日数", IIf(Val(ds1(i)("往診日数").ToString) = 0, 0, Val(ds1(i)("往診日数").ToString)))
                            cmd.Parameters.AddWithValue("@往診医療機関名", IIf(ds1(i)("往診医療機関名").ToString = "", "", ds1(i)("往診医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@通院日数", IIf(Val(ds1(i)("通院日数").ToString) = 0, 0, Val(ds1(i)("通院日数").ToString)))
                            cmd.Parameters.AddWithValue("@通院医療機関名", IIf(ds1(i)("通院医療機関名").ToString = "", "", ds1(i)("通院医療機関名").ToString))
                            cmd.Parameters.AddWithValue("@緊急時治療管理単位数", IIf(Val(ds1(i)("緊急時治療管理単位数").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理単位数").ToString)))
                            ' Same source-to-target name mapping as the other branches: 緊急時治療管理日
                            ' feeds 日数, and 緊急時治療管理単位数計 feeds 小計.
                            cmd.Parameters.AddWithValue("@緊急時治療管理日数", IIf(Val(ds1(i)("緊急時治療管理日").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理日").ToString)))
                            cmd.Parameters.AddWithValue("@緊急時治療管理小計", IIf(Val(ds1(i)("緊急時治療管理単位数計").ToString) = 0, 0, Val(ds1(i)("緊急時治療管理単位数計").ToString)))
                            cmd.Parameters.AddWithValue("@リハビリテーション点数", IIf(Val(ds1(i)("リハビリテーション").ToString) = 0, 0, Val(ds1(i)("リハビリテーション").ToString)))
                            cmd.Parameters.AddWithValue("@処置点数", IIf(Val(ds1(i)("処置").ToString) = 0, 0, Val(ds1(i)("処置").ToString)))
                            cmd.Parameters.AddWithValue("@手術点数", IIf(Val(ds1(i)("手術").ToString) = 0, 0, Val(ds1(i)("手術").ToString)))
                            cmd.Parameters.AddWithValue("@麻酔点数", IIf(Val(ds1(i)("麻酔").ToString) = 0, 0, Val(ds1(i)("麻酔").ToString)))
                            cmd.Parameters.AddWithValue("@放射線治療点数", IIf(Val(ds1(i)("放射線治療").ToString) = 0, 0, Val(ds1(i)("放射線治療").ToString)))
                            ' Row i's 摘要 is repeated into all twenty targets.
                            cmd.Parameters.AddWithValue("@摘要1", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要2", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要3", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要4", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要5", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要6", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要7", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要8", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要9", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要10", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要11", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要12", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要13", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要14", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要15", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要16", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要17", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要18", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要19", ds1(i)("摘要").ToString)
                            cmd.Parameters.AddWithValue("@摘要20", ds1(i)("摘要").ToString)
                            ' Per-row total of the four point values. For 10, 20, 30 and 40 it
                            ' binds 100.
                            cmd.Parameters.AddWithValue("@緊急時施設療養日合計点数",
                                               IIf(Val(ds1(i)("処置").ToString) = 0, 0, Val(ds1(i)("処置").ToString)) +
                                               IIf(Val(ds1(i)("手術").ToString) = 0, 0, Val(ds1(i)("手術").ToString)) +
                                               IIf(Val(ds1(i)("麻酔").ToString) = 0, 0, Val(ds1(i)("麻酔").ToString)) +
                                               IIf(Val(ds1(i)("放射線治療").ToString) = 0, 0, Val(ds1(i)("放射線治療").ToString)))
                            ' The condition values repeat on every pass and do not depend on i.
                            cmd.Parameters.AddWithValue("@条件サービス提供年月", Mid(.cbo実施年月.Text, 2, 2) + 1988 & Right(.cbo実施年月.Text, 2))
                            cmd.Parameters.AddWithValue("@条件被保険者番号", .txt被保険者番号.Text)
                            'SQL文の実行
                            cmd.ExecuteNonQuery()
                        Next
                    Catch ex As Exception
                        ' One message covers the whole loop, and then the Sub ends.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        ' Closes the shared connection after the loop or after the failure.
                        If cn1 IsNot Nothing Then
                            'データベース接続を閉じる
                            cn1.Dispose()
                        End If
                    End Try
                End With
            End If
        End If

    End Sub

End Module
