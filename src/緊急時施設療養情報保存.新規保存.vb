' Builds emergency facility care records (緊急時施設療養情報) for the month and insured person shown on the
' forms, copying each one from a 様式第四 or 様式第九 row picked by 整理番号. 新規保存 reads its inputs from
' 提供サービス_実績フォロー and 利用者登録, asks the database whether a record for that month and person already
' exists, and inserts only when none does. Each source row becomes one new row in the typed
' dataset held by 利用者登録, and that form's TableAdapter writes it back right after it is added. A
' lone source row gets sequence number "99", several rows get "01", "02" and on, and no source
' rows means nothing is written.
Partial Module 緊急時施設療養情報保存

    ''' <summary>
    ''' The service code prefix picks the branch: "22" or "25" reads 様式第四, "52" reads 様式第九, and any
    ''' other code writes nothing. No code can start with both "2" and "5", so at most one branch
    ''' runs per call. The lookups convert cbo実施年月 with CDbl outside any Try, so text without digits
    ''' at positions 2 and 3 throws to the caller before anything is saved.
    ''' </summary>
    Public Sub 新規保存()
        ' The connection is never opened by hand: each Fill below opens it if it is closed and
        ' closes it again afterwards. It serves only the two lookups in each branch, since the
        ' inserts go through the TableAdapter on 利用者登録.
        Dim DB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Like with "22*" matches any text that begins with "22", including "22" alone. The
        ' default binary comparison makes it match exact characters only.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" _
                Or 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then
            ' OleDb binds "?" placeholders by position, not by name. The AddWithValue calls below
            ' must therefore stay in the same order as the placeholders in the WHERE clause.
            Dim daTemp As New OleDb.OleDbDataAdapter("SELECT * FROM 緊急時施設療養情報 WHERE サービス提供年月=? AND 被保険者番号=?", DB)
            ' Characters 2 and 3 of cbo実施年月, plus 1988, give a four-digit year, and the last two
            ' characters are appended as the month. Text "X2704" gives 27 + 1988 = 2015, then
            ' "2015" & "04" = "201504". The month is copied as text, so it must already be two
            ' digits.
            daTemp.SelectCommand.Parameters.AddWithValue("サービス提供年月", (CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daTemp.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtTemp As New DataTable
            ' Only the row count of this result is used. It decides whether the month and person
            ' already have records.
            daTemp.Fill(dtTemp)
            ' 整理番号 goes through Val before it is joined into the SQL, so the query only ever gets
            ' a number. "12abc" becomes 12, and text with no leading digits becomes 0, which then
            ' matches 整理番号 = 0.
            Dim da様式第四 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
            Dim dt様式第四 As New DataTable
            da様式第四.Fill(dt様式第四)
            ' New rows are written only when no record exists for this month and person. If any
            ' record exists, the branch does nothing. A repeat call therefore adds no duplicates,
            ' and it also does not refresh records that were saved earlier.
            If dtTemp.Rows.Count = 0 Then
                ' Inside this block, names that start with a dot refer to 利用者登録: its dataset, its
                ' TableAdapter, its caption and its cbo実施年月.
                With 利用者登録
                    ' A single source row is saved with the fixed sequence number "99" rather than
                    ' "01".
                    If dt様式第四.Rows.Count = 1 Then
                        Dim NewRow緊急時入所療養情報 As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報Row
                        ' The new row gets the table's schema but stays outside the table until
                        ' the Add call further down. An exception before that Add leaves the table
                        ' untouched.
                        NewRow緊急時入所療養情報 = .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.New緊急時施設療養情報Row()
                        Try
                            ' These two fixed values are written the same way in all four insert
                            ' paths.
                            NewRow緊急時入所療養情報.交換情報識別番号 = 7131
                            NewRow緊急時入所療養情報.レコード種別コード = "03"
                            ' This reads cbo実施年月 from 利用者登録, while the existence check used the
                            ' control on 提供サービス_実績フォロー. Both must show the same month for that
                            ' check to cover the row written here.
                            NewRow緊急時入所療養情報.サービス提供年月 = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & 
Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            ' The IIf returns the text unchanged in both arms, so an empty box
                            ' stores an empty string, not DBNull.
                            NewRow緊急時入所療養情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            NewRow緊急時入所療養情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            NewRow緊急時入所療養情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            NewRow緊急時入所療養情報.緊急時施設療養情報レコード順次番号 = "99"
                            ' ToString on a DBNull column yields an empty string, so a null source
                            ' field is stored as "".
                            NewRow緊急時入所療養情報.緊急時傷病名1 = IIf(dt様式第四.Rows(0)("緊急時傷病名1").ToString = "", "", dt様式第四.Rows(0)("緊急時傷病名1").ToString)
                            NewRow緊急時入所療養情報.緊急時傷病名2 = IIf(dt様式第四.Rows(0)("緊急時傷病名2").ToString = "", "", dt様式第四.Rows(0)("緊急時傷病名2").ToString)
                            NewRow緊急時入所療養情報.緊急時傷病名3 = IIf(dt様式第四.Rows(0)("緊急時傷病名3").ToString = "", "", dt様式第四.Rows(0)("緊急時傷病名3").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日1 = IIf(dt様式第四.Rows(0)("緊急治療開始年月日1").ToString = "", "", dt様式第四.Rows(0)("緊急治療開始年月日1").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日2 = IIf(dt様式第四.Rows(0)("緊急治療開始年月日2").ToString = "", "", dt様式第四.Rows(0)("緊急治療開始年月日2").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日3 = IIf(dt様式第四.Rows(0)("緊急治療開始年月日3").ToString = "", "", dt様式第四.Rows(0)("緊急治療開始年月日3").ToString)
                            ' Val turns DBNull, empty or non-numeric text into 0 and returns a
                            ' Double. The IIf produces that same number in either arm. IIf
                            ' evaluates both arms every time.
                            NewRow緊急時入所療養情報.往診日数 = IIf(Val(dt様式第四.Rows(0)("往診日数").ToString) = 0, 0, Val(dt様式第四.Rows(0)("往診日数").ToString))
                            NewRow緊急時入所療養情報.往診医療機関名 = IIf(dt様式第四.Rows(0)("往診医療機関名").ToString = "", "", dt様式第四.Rows(0)("往診医療機関名").ToString)
                            NewRow緊急時入所療養情報.通院日数 = IIf(Val(dt様式第四.Rows(0)("通院日数").ToString) = 0, 0, Val(dt様式第四.Rows(0)("通院日数").ToString))
                            NewRow緊急時入所療養情報.通院医療機関名 = IIf(dt様式第四.Rows(0)("通院医療機関名").ToString = "", "", dt様式第四.Rows(0)("通院医療機関名").ToString)
                            NewRow緊急時入所療養情報.緊急時治療管理単位数 = IIf(Val(dt様式第四.Rows(0)("緊急時治療管理単位数").ToString) = 0, 0, Val(dt様式第四.Rows(0)("緊急時治療管理単位数").ToString))
                            NewRow緊急時入所療養情報.緊急時治療管理日数 = IIf(Val(dt様式第四.Rows(0)("緊急時治療管理日").ToString) = 0, 0, Val(dt様式第四.Rows(0)("緊急時治療管理日").ToString))
                            NewRow緊急時入所療養情報.緊急時治療管理小計 = IIf(Val(dt様式第四.Rows(0)("緊急時治療管理単位数計").ToString) = 0, 0, Val(dt様式第四.Rows(0)("緊急時治療管理単位数計").ToString))
                            NewRow緊急時入所療養情報.リハビリテーション点数 = IIf(Val(dt様式第四.Rows(0)("リハビリテーション").ToString) = 0, 0, Val(dt様式第四.Rows(0)("リハビリテーション").ToString))
                            NewRow緊急時入所療養情報.処置点数 = IIf(Val(dt様式第四.Rows(0)("処置").ToString) = 0, 0, Val(dt様式第四.Rows(0)("処置").ToString))
                            NewRow緊急時入所療養情報.手術点数 = IIf(Val(dt様式第四.Rows(0)("手術").ToString) = 0, 0, Val(dt様式第四.Rows(0)("手術").ToString))
                            NewRow緊急時入所療養情報.麻酔点数 = IIf(Val(dt様式第四.Rows(0)("麻酔").ToString) = 0, 0, Val(dt様式第四.Rows(0)("麻酔").ToString))
                            NewRow緊急時入所療養情報.放射線治療点数 = IIf(Val(dt様式第四.Rows(0)("放射線治療").ToString) = 0, 0, Val(dt様式第四.Rows(0)("放射線治療").ToString))
                            ' The one 摘要 column of the source row is copied into each of the
                            ' twenty 摘要 fields of the target row.
                            NewRow緊急時入所療養情報.摘要1 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要2 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要3 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要4 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要5 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要6 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要7 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要8 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要9 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要10 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要11 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要12 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要13 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要14 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要15 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要16 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要17 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要18 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要19 = dt様式第四.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要20 = dt様式第四.Rows(0)("摘要").ToString
                            ' The total adds only 処置, 手術, 麻酔 and 放射線治療. It leaves out リハビリテーション
                            ' and the 緊急時治療管理 values. For 処置 "30", 手術 empty, 麻酔 "0" and 放射線治療
                            ' "12", the total is 30 + 0 + 0 + 12 = 42.
                            NewRow緊急時入所療養情報.緊急時施設療養日合計点数 = IIf(Val(dt様式第四.Rows(0)("処置").ToString) = 0, 0, Val(dt様式第四.Rows(0)("処置").ToString)) _
                            + IIf(Val(dt様式第四.Rows(0)("手術").ToString) = 0, 0, Val(dt様式第四.Rows(0)("手術").ToString)) _
                            + IIf(Val(dt様式第四.Rows(0)("麻酔").ToString) = 0, 0, Val(dt様式第四.Rows(0)("麻酔").ToString)) _
                            + IIf(Val(dt様式第四.Rows(0)("放射線治療").ToString) = 0, 0, Val(dt様式第四.Rows(0)("放射線治療").ToString))
                            ' Adding the row puts it in the Added state. The Update that follows
                            ' then sends it as an INSERT.
                            .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.Add緊急時施設療養情報Row(NewRow緊急時入所療養情報)
                            ' Update sends every pending change in the whole 緊急時施設療養情報 table of
                            ' the dataset, not just this row. Other unsaved edits in that table
                            ' are written here too.
                            .緊急時施設療養情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)
                        Catch ex As Exception
                            ' The error text is shown with the caption of 利用者登録 as its title. Exit
                            ' Sub ends the whole method. If Add succeeded but Update failed, the
                            ' row stays in the dataset in the Added state, and a later Update on
                            ' that table would send it again.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try
                    End If
                    ' Two or more source rows take this path. Zero rows matches neither test, so
                    ' nothing is written.
                    If dt様式第四.Rows.Count > 1 Then
                        ' Each iteration adds one row and saves it at once. Rows stored before a
                        ' failing iteration stay in the database, and the rows after it are not
                        ' attempted.
                        For intCnt = 0 To dt様式第四.Rows.Count - 1
                            Dim NewRow緊急時入所療養情報 As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報Row
                            ' A fresh row object is created on each pass. Reusing one would fail,
                            ' because a row can belong to a table only once.
                            NewRow緊急時入所療養情報 = .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.New緊急時施設療養情報Row()
                            Try
                                NewRow緊急時入所療養情報.交換情報識別番号 = 7131
                                NewRow緊急時入所療養情報.レコード種別コード = "03"
                                NewRow緊急時入所療養情報.サービス提供年月 = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & 
Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                                NewRow緊急時入所療養情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                NewRow緊急時入所療養情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                NewRow緊急時入所療養情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                ' Sequence number is the index plus one in two digits. Index 0 gives "01"
                                ' and index 9 gives "10".
                                NewRow緊急時入所療養情報.緊急時施設療養情報レコード順次番号 = Format(intCnt + 1, "00")
                                ' Every source field here is read from row intCnt, so target row N
                                ' comes from source row N−1 in the order Fill returned them. The
                                ' SELECT has no ORDER BY, so the database decides that order.
                                NewRow緊急時入所療養情報.緊急時傷病名1 = IIf(dt様式第四.Rows(intCnt)("緊急時傷病名1").ToString = "", "", dt様式第四.Rows(intCnt)("緊急時傷病名1").ToString)
                                NewRow緊急時入所療養情報.緊急時傷病名2 = IIf(dt様式第四.Rows(intCnt)("緊急時傷病名2").ToString = "", "", dt様式第四.Rows(intCnt)("緊急時傷病名2").ToString)
                                NewRow緊急時入所療養情報.緊急時傷病名3 = IIf(dt様式第四.Rows(intCnt)("緊急時傷病名3").ToString = "", "", dt様式第四.Rows(intCnt)("緊急時傷病名3").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日1 = IIf(dt様式第四.Rows(intCnt)("緊急治療開始年月日1").ToString = "", "", dt様式第四.Rows(intCnt)("緊急治療開始年月日1").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日2 = IIf(dt様式第四.Rows(intCnt)("緊急治療開始年月日2").ToString = "", "", dt様式第四.Rows(intCnt)("緊急治療開始年月日2").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日3 = IIf(dt様式第四.Rows(intCnt)("緊急治療開始年月日3").ToString = "", "", dt様式第四.Rows(intCnt)("緊急治療開始年月日3").ToString)
                                NewRow緊急時入所療養情報.往診日数 = IIf(Val(dt様式第四.Rows(intCnt)("往診日数").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("往診日数").ToString))
                                NewRow緊急時入所療養情報.往診医療機関名 = IIf(dt様式第四.Rows(intCnt)("往診医療機関名").ToString = "", "", dt様式第四.Rows(intCnt)("往診医療機関名").ToString)
                                NewRow緊急時入所療養情報.通院日数 = IIf(Val(dt様式第四.Rows(intCnt)("通院日数").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("通院日数").ToString))
                                NewRow緊急時入所療養情報.通院医療機関名 = IIf(dt様式第四.Rows(intCnt)("通院医療機関名").ToString = "", "", dt様式第四.Rows(intCnt)("通院医療機関名").ToString)
                                NewRow緊急時入所療養情報.緊急時治療管理単位数 = IIf(Val(dt様式第四.Rows(intCnt)("緊急時治療管理単位数").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("緊急時治療管理単位数").ToString))
                                NewRow緊急時入所療養情報.緊急時治療管理日数 = IIf(Val(dt様式第四.Rows(intCnt)("緊急時治療管理日").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("緊急時治療管理日").ToString))
                                NewRow緊急時入所療養情報.緊急時治療管理小計 = IIf(Val(dt様式第四.Rows(intCnt)("緊急時治療管理単位数計").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("緊急時治療管理単位数計").ToString))
                                NewRow緊急時入所療養情報.リハビリテーション点数 = IIf(Val(dt様式第四.Rows(intCnt)("リハビリテーション").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("リハビリテーション").ToString))
                                NewRow緊急時入所療養情報.処置点数 = IIf(Val(dt様式第四.Rows(intCnt)("処置").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("処置").ToString))
                                NewRow緊急時入所療養情報.手術点数 = IIf(Val(dt様式第四.Rows(intCnt)("手術").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("手術").ToString))
                                NewRow緊急時入所療養情報.麻酔点数 = IIf(Val(dt様式第四.Rows(intCnt)("麻酔").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("麻酔").ToString))
                                NewRow緊急時入所療養情報.放射線治療点数 = IIf(Val(dt様式第四.Rows(intCnt)("放射線治療").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("放射線治療").ToString))
                                NewRow緊急時入所療養情報.摘要1 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要2 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要3 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要4 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要5 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要6 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要7 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要8 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要9 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要10 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要11 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要12 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要13 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要14 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要15 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要16 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要17 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要18 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要19 = dt様式第四.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要20 = dt様式第四.Rows(intCnt)("摘要").ToString
                                ' The same four-part total as the single-row path, computed per
                                ' source row.
                                NewRow緊急時入所療養情報.緊急時施設療養日合計点数 = IIf(Val(dt様式第四.Rows(intCnt)("処置").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("処置").ToString)) _
                                + IIf(Val(dt様式第四.Rows(intCnt)("手術").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("手術").ToString)) _
                                + IIf(Val(dt様式第四.Rows(intCnt)("麻酔").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("麻酔").ToString)) _
                                + IIf(Val(dt様式第四.Rows(intCnt)("放射線治療").ToString) = 0, 0, Val(dt様式第四.Rows(intCnt)("放射線治療").ToString))
                                .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.Add緊急時施設療養情報Row(NewRow緊急時入所療養情報)
                                ' Saving inside the loop means each Update call also carries any
                                ' changes still pending in the table from earlier iterations or
                                ' other code.
                                .緊急時施設療養情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)
                            Catch ex As Exception
                                ' The caption and message come from the first failing row. Later
                                ' source rows are skipped because Exit Sub leaves the method.
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try
                        Next
                    End If
                End With
            End If
        End If
        ' This branch repeats the 22/25 logic with 様式第九 as the source. The existence check and
        ' insert rules are the same.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "52*" Then
            Dim daTemp As New OleDb.OleDbDataAdapter("SELECT * FROM 緊急時施設療養情報 WHERE サービス提供年月=? AND 被保険者番号=?", DB)
            ' The same year-month conversion as above. "X2704" produces "201504", and text without
            ' digits at positions 2–3 throws here before any Try.
            daTemp.SelectCommand.Parameters.AddWithValue("サービス提供年月", (CDbl(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988) & Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            daTemp.SelectCommand.Parameters.AddWithValue("被保険者番号", 利用者登録.txt被保険者番号.Text)
            Dim dtTemp As New DataTable
            daTemp.Fill(dtTemp)
            ' As with 様式第四, Val keeps the SQL numeric. An unreadable 整理番号 becomes 0.
            Dim da様式第九 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
            Dim dt様式第九 As New DataTable
            da様式第九.Fill(dt様式第九)
            ' Any existing record for this month and person stops all inserts from 様式第九.
            If dtTemp.Rows.Count = 0 Then
                With 利用者登録
                    ' One source row is stored with sequence number "99", as in the 様式第四 path.
                    If dt様式第九.Rows.Count = 1 Then
                        Dim NewRow緊急時入所療養情報 As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報Row
                        NewRow緊急時入所療養情報 = .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.New緊急時施設療養情報Row()
                        Try
                            NewRow緊急時入所療養情報.交換情報識別番号 = 7131
                            NewRow緊急時入所療養情報.レコード種別コード = "03"
                            ' The month comes from 利用者登録's cbo実施年月, while the lookup above used
                            ' 提供サービス_実績フォロー's. The two must agree.
                            NewRow緊急時入所療養情報.サービス提供年月 = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & 
Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                            NewRow緊急時入所療養情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                            NewRow緊急時入所療養情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                            NewRow緊急時入所療養情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                            ' Fixed "99" marks the single-row case. The multi-row loop numbers
                            ' from "01" instead.
                            NewRow緊急時入所療養情報.緊急時施設療養情報レコード順次番号 = "99"
                            ' A DBNull source value becomes "" through ToString and is stored as
                            ' an empty string.
                            NewRow緊急時入所療養情報.緊急時傷病名1 = IIf(dt様式第九.Rows(0)("緊急時傷病名1").ToString = "", "", dt様式第九.Rows(0)("緊急時傷病名1").ToString)
                            NewRow緊急時入所療養情報.緊急時傷病名2 = IIf(dt様式第九.Rows(0)("緊急時傷病名2").ToString = "", "", dt様式第九.Rows(0)("緊急時傷病名2").ToString)
                            NewRow緊急時入所療養情報.緊急時傷病名3 = IIf(dt様式第九.Rows(0)("緊急時傷病名3").ToString = "", "", dt様式第九.Rows(0)("緊急時傷病名3").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日1 = IIf(dt様式第九.Rows(0)("緊急治療開始年月日1").ToString = "", "", dt様式第九.Rows(0)("緊急治療開始年月日1").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日2 = IIf(dt様式第九.Rows(0)("緊急治療開始年月日2").ToString = "", "", dt様式第九.Rows(0)("緊急治療開始年月日2").ToString)
                            NewRow緊急時入所療養情報.緊急時治療開始年月日3 = IIf(dt様式第九.Rows(0)("緊急治療開始年月日3").ToString = "", "", dt様式第九.Rows(0)("緊急治療開始年月日3").ToString)
                            ' Numeric fields pass through Val, so a null or non-numeric source
                            ' value is stored as 0.
                            NewRow緊急時入所療養情報.往診日数 = IIf(Val(dt様式第九.Rows(0)("往診日数").ToString) = 0, 0, Val(dt様式第九.Rows(0)("往診日数").ToString))
                            NewRow緊急時入所療養情報.往診医療機関名 = IIf(dt様式第九.Rows(0)("往診医療機関名").ToString = "", "", dt様式第九.Rows(0)("往診医療機関名").ToString)
                            NewRow緊急時入所療養情報.通院日数 = IIf(Val(dt様式第九.Rows(0)("通院日数").ToString) = 0, 0, Val(dt様式第九.Rows(0)("通院日数").ToString))
                            NewRow緊急時入所療養情報.通院医療機関名 = IIf(dt様式第九.Rows(0)("通院医療機関名").ToString = "", "", dt様式第九.Rows(0)("通院医療機関名").ToString)
                            NewRow緊急時入所療養情報.緊急時治療管理単位数 = IIf(Val(dt様式第九.Rows(0)("緊急時治療管理単位数").ToString) = 0, 0, Val(dt様式第九.Rows(0)("緊急時治療管理単位数").ToString))
                            NewRow緊急時入所療養情報.緊急時治療管理日数 = IIf(Val(dt様式第九.Rows(0)("緊急時治療管理日").ToString) = 0, 0, Val(dt様式第九.Rows(0)("緊急時治療管理日").ToString))
                            NewRow緊急時入所療養情報.緊急時治療管理小計 = IIf(Val(dt様式第九.Rows(0)("緊急時治療管理単位数計").ToString) = 0, 0, Val(dt様式第九.Rows(0)("緊急時治療管理単位数計").ToString))
                            NewRow緊急時入所療養情報.リハビリテーション点数 = IIf(Val(dt様式第九.Rows(0)("リハビリテーション").ToString) = 0, 0, Val(dt様式第九.Rows(0)("リハビリテーション").ToString))
                            NewRow緊急時入所療養情報.処置点数 = IIf(Val(dt様式第九.Rows(0)("処置").ToString) = 0, 0, Val(dt様式第九.Rows(0)("処置").ToString))
                            NewRow緊急時入所療養情報.手術点数 = IIf(Val(dt様式第九.Rows(0)("手術").ToString) = 0, 0, Val(dt様式第九.Rows(0)("手術").ToString))
                            NewRow緊急時入所療養情報.麻酔点数 = IIf(Val(dt様式第九.Rows(0)("麻酔").ToString) = 0, 0, Val(dt様式第九.Rows(0)("麻酔").ToString))
                            NewRow緊急時入所療養情報.放射線治療点数 = IIf(Val(dt様式第九.Rows(0)("放射線治療").ToString) = 0, 0, Val(dt様式第九.Rows(0)("放射線治療").ToString))
                            ' All twenty 摘要 fields receive the same source text.
                            NewRow緊急時入所療養情報.摘要1 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要2 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要3 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要4 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要5 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要6 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要7 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要8 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要9 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要10 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要11 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要12 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要13 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要14 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要15 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要16 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要17 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要18 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要19 = dt様式第九.Rows(0)("摘要").ToString
                            NewRow緊急時入所療養情報.摘要20 = dt様式第九.Rows(0)("摘要").ToString
                            ' The total sums 処置, 手術, 麻酔 and 放射線治療 only. Values 10, 0, 5 and 0 give
                            ' 15.
                            NewRow緊急時入所療養情報.緊急時施設療養日合計点数 = IIf(Val(dt様式第九.Rows(0)("処置").ToString) = 0, 0, Val(dt様式第九.Rows(0)("処置").ToString)) _
                            + IIf(Val(dt様式第九.Rows(0)("手術").ToString) = 0, 0, Val(dt様式第九.Rows(0)("手術").ToString)) _
                            + IIf(Val(dt様式第九.Rows(0)("麻酔").ToString) = 0, 0, Val(dt様式第九.Rows(0)("麻酔").ToString)) _
                            + IIf(Val(dt様式第九.Rows(0)("放射線治療").ToString) = 0, 0, Val(dt様式第九.Rows(0)("放射線治療").ToString))
                            .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.Add緊急時施設療養情報Row(NewRow緊急時入所療養情報)
                            ' Update writes all pending changes of the dataset table, including
                            ' this new row.
                            .緊急時施設療養情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)
                        Catch ex As Exception
                            ' The error is reported and the method ends. An added row may remain
                            ' in the dataset unsaved.
                            MsgBox(ex.Message, , .Text)
                            Exit Sub
                        End Try
                    End If
                    ' Source rows beyond one are numbered by position. No rows means nothing is
                    ' saved.
                    If dt様式第九.Rows.Count > 1 Then
                        ' Each source row is saved separately. A failure leaves earlier rows
                        ' stored and later ones unwritten.
                        For intCnt = 0 To dt様式第九.Rows.Count - 1
                            Dim NewRow緊急時入所療養情報 As 介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報Row
                            NewRow緊急時入所療養情報 = .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.New緊急時施設療養情報Row()
                            Try
                                NewRow緊急時入所療養情報.交換情報識別番号 = 7131
                                NewRow緊急時入所療養情報.レコード種別コード = "03"
                                ' The stored month is rebuilt from the 利用者登録 control for each row,
                                ' so it is the same for every row in the loop.
                                NewRow緊急時入所療養情報.サービス提供年月 = (CDbl(Mid(.cbo実施年月.Text, 2, 2)) + 1988) & 
Microsoft.VisualBasic.Right(.cbo実施年月.Text, 2)
                                NewRow緊急時入所療養情報.事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                                NewRow緊急時入所療養情報.証記載保険者番号 = IIf(.保険者番号.Text = "", "", .保険者番号.Text)
                                NewRow緊急時入所療養情報.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                                ' Index 1 gives sequence number "02".
                                NewRow緊急時入所療養情報.緊急時施設療養情報レコード順次番号 = Format(intCnt + 1, "00")
                                ' Fields come from source row intCnt, matching the sequence number
                                ' intCnt + 1 set above.
                                NewRow緊急時入所療養情報.緊急時傷病名1 = IIf(dt様式第九.Rows(intCnt)("緊急時傷病名1").ToString = "", "", dt様式第九.Rows(intCnt)("緊急時傷病名1").ToString)
                                NewRow緊急時入所療養情報.緊急時傷病名2 = IIf(dt様式第九.Rows(intCnt)("緊急時傷病名2").ToString = "", "", dt様式第九.Rows(intCnt)("緊急時傷病名2").ToString)
                                NewRow緊急時入所療養情報.緊急時傷病名3 = IIf(dt様式第九.Rows(intCnt)("緊急時傷病名3").ToString = "", "", dt様式第九.Rows(intCnt)("緊急時傷病名3").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日1 = IIf(dt様式第九.Rows(intCnt)("緊急治療開始年月日1").ToString = "", "", dt様式第九.Rows(intCnt)("緊急治療開始年月日1").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日2 = IIf(dt様式第九.Rows(intCnt)("緊急治療開始年月日2").ToString = "", "", dt様式第九.Rows(intCnt)("緊急治療開始年月日2").ToString)
                                NewRow緊急時入所療養情報.緊急時治療開始年月日3 = IIf(dt様式第九.Rows(intCnt)("緊急治療開始年月日3").ToString = "", "", dt様式第九.Rows(intCnt)("緊急治療開始年月日3").ToString)
                                NewRow緊急時入所療養情報.往診日数 = IIf(Val(dt様式第九.Rows(intCnt)("往診日数").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("往診日数").ToString))
                                NewRow緊急時入所療養情報.往診医療機関名 = IIf(dt様式第九.Rows(intCnt)("往診医療機関名").ToString = "", "", dt様式第九.Rows(intCnt)("往診医療機関名").ToString)
                                NewRow緊急時入所療養情報.通院日数 = IIf(Val(dt様式第九.Rows(intCnt)("通院日数").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("通院日数").ToString))
                                NewRow緊急時入所療養情報.通院医療機関名 = IIf(dt様式第九.Rows(intCnt)("通院医療機関名").ToString = "", "", dt様式第九.Rows(intCnt)("通院医療機関名").ToString)
                                NewRow緊急時入所療養情報.緊急時治療管理単位数 = IIf(Val(dt様式第九.Rows(intCnt)("緊急時治療管理単位数").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("緊急時治療管理単位数").ToString))
                                NewRow緊急時入所療養情報.緊急時治療管理日数 = IIf(Val(dt様式第九.Rows(intCnt)("緊急時治療管理日").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("緊急時治療管理日").ToString))
                                NewRow緊急時入所療養情報.緊急時治療管理小計 = IIf(Val(dt様式第九.Rows(intCnt)("緊急時治療管理単位数計").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("緊急時治療管理単位数計").ToString))
                                NewRow緊急時入所療養情報.リハビリテーション点数 = IIf(Val(dt様式第九.Rows(intCnt)("リハビリテーション").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("リハビリテーション").ToString))
                                NewRow緊急時入所療養情報.処置点数 = IIf(Val(dt様式第九.Rows(intCnt)("処置").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("処置").ToString))
                                NewRow緊急時入所療養情報.手術点数 = IIf(Val(dt様式第九.Rows(intCnt)("手術").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("手術").ToString))
                                NewRow緊急時入所療養情報.麻酔点数 = IIf(Val(dt様式第九.Rows(intCnt)("麻酔").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("麻酔").ToString))
                                NewRow緊急時入所療養情報.放射線治療点数 = IIf(Val(dt様式第九.Rows(intCnt)("放射線治療").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("放射線治療").ToString))
                                NewRow緊急時入所療養情報.摘要1 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要2 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要3 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要4 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要5 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要6 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要7 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要8 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要9 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要10 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要11 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要12 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要13 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要14 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要15 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要16 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要17 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要18 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要19 = dt様式第九.Rows(intCnt)("摘要").ToString
                                NewRow緊急時入所療養情報.摘要20 = dt様式第九.Rows(intCnt)("摘要").ToString
                                ' The per-row total is the sum of the four treatment point
                                ' columns, each 0 when empty or non-numeric.
                                NewRow緊急時入所療養情報.緊急時施設療養日合計点数 = IIf(Val(dt様式第九.Rows(intCnt)("処置").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("処置").ToString)) _
                                + IIf(Val(dt様式第九.Rows(intCnt)("手術").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("手術").ToString)) _
                                + IIf(Val(dt様式第九.Rows(intCnt)("麻酔").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("麻酔").ToString)) _
                                + IIf(Val(dt様式第九.Rows(intCnt)("放射線治療").ToString) = 0, 0, Val(dt様式第九.Rows(intCnt)("放射線治療").ToString))
                                .介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報.Add緊急時施設療養情報Row(NewRow緊急時入所療養情報)
                                ' Saving per row means a partial set of 様式第九 rows can reach the
                                ' database if a later row fails.
                                .緊急時施設療養情報TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)
                            Catch ex As Exception
                                ' Exit Sub abandons the remaining rows of the loop.
                                MsgBox(ex.Message, , .Text)
                                Exit Sub
                            End Try
                        Next
                    End If
                End With
            Else
            End If
        End If
    End Sub
End Module
