' Keeps one 介護給付費請求書別紙情報 row per service month and provider number in an Access database opened
' through Jet OLE DB. It sets that row's code columns either from the 事業者登録 table or from option
' buttons on F_事業者登録. Both public methods first look the row up with the same two-value query. The
' month comes from the era-year text in 提供サービス_実績フォロー.cbo実施年月 and the provider number from
' 利用者登録.居宅サービス業者番号, so those controls must hold the intended values before either method is
' called. 新規保存 goes on only when the lookup finds nothing and saves a typed row through the
' dataset and table adapter on CSV形式データ保存1, while 更新保存 goes on only when the lookup finds a row
' and runs a chain of UPDATE statements. In both, several sources feed the same column and the
' last one evaluated sets the stored value; failures after the lookup are shown with MsgBox and
' not passed back.
Imports System.Data.OleDb
''' <summary>
''' Saves the monthly claim attachment row (介護給付費請求書別紙情報) for one service month and one provider
''' number. 新規保存 inserts a row built from 事業者登録. 更新保存 rewrites an existing row from the option
''' buttons on F_事業者登録.
''' </summary>
Module 介護給付費請求書別紙情報保存2
    ''' <summary>
    ''' Inserts a row only when none exists for the month and provider number. If a row is found,
    ''' this method writes nothing. Any exception from row 29 onward is shown in a message box and
    ''' is not rethrown.
    ''' </summary>
    Public Sub 新規保存()
        'データベースからデータの取り込み処理
        Const conStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' The connection is never opened here. OleDbDataAdapter.Fill opens a closed connection and
        ' closes it again, so both Fill calls below leave it closed.
        Dim facesheetCn As New OleDbConnection(conStr) : Dim facesheetAdp As OleDbDataAdapter
        ' Holds the result of the lookup for the month and provider number. Only its Rows.Count is
        ' read, to choose between inserting and doing nothing, and no column value of a found row
        ' is used anywhere in this method.
        Dim facesheetDt As DataTable
        ' Typed row of the 介護給付費請求書別紙情報 table in the shared dataset on CSV形式データ保存1. It is created
        ' only in the zero-rows branch, so a call that finds an existing row leaves it Nothing and
        ' never touches it.
        Dim facesheetRow As 介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報Row

        ' Adapter for the unfiltered read of 事業者登録. It shares facesheetCn with the lookup adapter,
        ' and the two Fill calls run one after the other on that same connection object.
        Dim filterAdp As OleDbDataAdapter
        ' The source of every code written to the new row. Each value below is read from
        ' filterDt(0) by column name and compared as text, so only the columns named in the checks
        ' have any effect on the saved row.
        Dim filterDt As DataTable

        ' OleDb binds ? placeholders by position, not by name. The two AddWithValue calls must
        ' stay in this order: month first, then provider number.
        facesheetAdp = New OleDbDataAdapter("SELECT 介護給付費請求書別紙情報.* FROM 介護給付費請求書別紙情報 WHERE サービス提供年月=? AND 事業所番号=?", facesheetCn)
        ' Characters 2–3 of the month text are a two-digit era year, and 1988 is added to them.
        ' The last two characters are the month. For example, "27" and "04" give 27 + 1988 = 2015,
        ' joined with "04" as "201504". Val returns 0 for non-numeric text, so bad input searches
        ' for year 1988 instead of failing.
        facesheetAdp.SelectCommand.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' The provider number is passed as the raw text box value, and an empty box searches for
        ' an empty number.
        facesheetAdp.SelectCommand.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
        ' A new table is made on every call, so rows from an earlier call can never make the count
        ' tested below non-zero.
        facesheetDt = New DataTable
        ' This Fill and the one for 事業者登録 run before the Try. A missing database file, a locked
        ' file or a bad table name therefore raises straight to the caller instead of reaching the
        ' message box. The count that Fill returns is ignored, and facesheetDt.Rows.Count is read
        ' instead.
        facesheetAdp.Fill(facesheetDt)


        ' Reads every row of 事業者登録 with no filter. Only the first row (filterDt(0)) is used below,
        ' whichever provider it belongs to.
        filterAdp = New OleDbDataAdapter("SELECT 事業者登録.* FROM 事業者登録", facesheetCn)
        ' Also a new table on every call. With no rows in 事業者登録 it stays empty, and the first
        ' filterDt(0) read inside the Try is where that shows up.
        filterDt = New DataTable
        ' Runs on every call, before the existence test, so the whole 事業者登録 table is read even on
        ' calls where a row already exists and the insert branch is skipped.
        filterAdp.Fill(filterDt)

        ' Zero matching rows is the only case that inserts. 更新保存 acts only when its query finds a
        ' row, so for the same month and provider at most one of the two writes.
        If facesheetDt.Rows.Count = 0 Then
            ' Nothing inside this With block uses the leading-dot form, so in this method no value
            ' comes from the controls of F_事業者登録. Every code is taken from filterDt(0), which is
            ' how 新規保存 differs from 更新保存.
            With F_事業者登録

                ' The new row is detached from the table until Add at row 589, so an exception
                ' before that leaves the dataset unchanged.
                facesheetRow = CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報.New介護給付費請求書別紙情報Row
                ' Every check below is an exact comparison of ToString text. A stored "1" matches,
                ' but " 1" or "01" match nothing, and the field keeps whatever the checks before
                ' it assigned. Columns of the new row that no line here assigns are left as the
                ' row was created.
                Try
                    ' The same identifier is written as text '7121' by the UPDATE in 更新保存.
                    facesheetRow.交換情報識別番号 = 7121
                    ' Unlike row 19, this has no Val. VB converts the two characters to a number
                    ' before adding 1988, so "27" still gives 2015 and the value "201504".
                    ' Non-numeric characters throw here instead of producing 1988, and the Catch
                    ' below reports it.
                    facesheetRow.サービス提供年月 = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)
                    ' Must equal the value bound at row 20, or the next run's lookup will not find
                    ' this row and will insert again.
                    facesheetRow.事業所番号 = 利用者登録.居宅サービス業者番号.Text

                    ' If 事業者登録 has no rows, filterDt(0) throws and the Catch shows the failure, so
                    ' nothing is inserted. A DBNull column gives "" from ToString, which matches
                    ' none of the plain If checks and leaves the field as it was.
                    If filterDt(0)("訪問介護施設等の区分").ToString = "1" Then
                        ' Sets the code to "1" when the 訪問介護 column reads exactly "1". The three
                        ' checks on this column test different values, so at most one of them
                        ' assigns.
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    ' Example: a stored "2" fails the check above and matches this one. A value
                    ' such as "4" matches none of the three and leaves 施設等の区分コード unset by this
                    ' group.
                    If filterDt(0)("訪問介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    ' This is the last of the 訪問介護 checks. Whatever they produce lasts only until
                    ' the 訪問看護 block just below, which always assigns.
                    If filterDt(0)("訪問介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    ' Parses as (value = "1") = True, which equals the plain comparison. Because
                    ' this block has an Else, it always assigns: "1" only for "1", and "2" for
                    ' anything else, including DBNull. Every value set above is replaced here.
                    If filterDt(0)("訪問看護施設等の区分").ToString = "1" = True Then
                        facesheetRow.施設等の区分コード = "1"
                    Else
                        ' This branch gives 施設等の区分コード its value for a 事業者登録 row with no 訪問看護 entry
                        ' at all. From here on the field is never left unset, whatever the later
                        ' columns hold.
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    ' The 通所介護 group tests values "1" to "5". A match replaces the 訪問看護 result, so
                    ' "4" here turns "2" into "4". No match leaves the 訪問看護 result in place.
                    If filterDt(0)("通所介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("通所介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("通所介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("通所介護施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("通所介護施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    ' Each group from here to the 介護療養型医療施設 group works the same way: a matching
                    ' value replaces the code, and a later matching group wins over an earlier
                    ' one. With 通所リハ = "2" and 短期入所生活介護 = "4", the code holds "4" when the 夜間対応型
                    ' block is reached.
                    If filterDt(0)("通所リハ施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("通所リハ施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("通所リハ施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If

                    ' The 短期入所生活介護 group tests "1" to "4". A "5" in this column matches nothing
                    ' and leaves the code as the 通所リハ or 通所介護 checks left it.
                    If filterDt(0)("短期入所生活介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("短期入所生活介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("短期入所生活介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("短期入所生活介護施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    ' The 老健 group tests "1" to "6", so a "7" in this column changes nothing.
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("短期入所療養介護老健施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    ' One of three groups before the 夜間対応型 block that can produce "7". The
                    ' 特定施設入所者生活介護 and 介護療養型医療施設 groups are the others.
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    If filterDt(0)("短期入所療養介護施設等の区分").ToString = "7" Then
                        facesheetRow.施設等の区分コード = "7"
                    End If
                    ' A match in this group replaces any value from the 短期入所療養介護 group. Example:
                    ' 短期入所療養介護 "6" and this column "2" leave "2".
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    If filterDt(0)("特定施設入所者生活介護施設等の区分").ToString = "7" Then
                        facesheetRow.施設等の区分コード = "7"
                    End If
                    ' The 介護老人福祉施設 group tests "1" to "4". Like every group before the 夜間対応型
                    ' block, its result is replaced there.
                    If filterDt(0)("介護老人福祉施設施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("介護老人福祉施設施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("介護老人福祉施設施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("介護老人福祉施設施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    ' The 介護老人保健施設 group tests "1" to "6", reading the same column once per value
                    ' tested.
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("介護老人保健施設施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    ' The 介護療養型医療施設 group is the last one whose match can still be replaced by the
                    ' 夜間対応型 If/Else that follows.
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    If filterDt(0)("介護療養型医療施設施設等の区分").ToString = "7" Then
                        facesheetRow.施設等の区分コード = "7"
                    End If
                    ' This If/Else always assigns "1" or "2", replacing everything above. After
                    ' it, only a matching 認知症対応型通所介護, 地域密着型介護老人福祉施設 or 地域密着型特定施設入居者介護 column can
                    ' change 施設等の区分コード again.
                    If filterDt(0)("夜間対応型訪問介護施設等の区分").ToString = "1" = True Then
                        facesheetRow.施設等の区分コード = "1"
                    Else
                        ' Example: with an empty 夜間対応型 column, the code becomes "2" here even when
                        ' the 介護療養型医療施設 group matched "7" just above.
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    ' Only these last three groups can leave a code other than "1" or "2" in the
                    ' saved row. Example: 認知症対応型通所介護 = "3", with the two later columns empty,
                    ' stores "3".
                    If filterDt(0)("認知症対応型通所介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("認知症対応型通所介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("認知症対応型通所介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    ' A match here overrides a 認知症対応型通所介護 match because it runs later. With 認知症
                    ' "3" and this column "4", the row stores "4".
                    If filterDt(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    ' The last group for 施設等の区分コード and the only one that can give "8". Any match
                    ' here is what gets saved, whatever the earlier columns hold.
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "1" Then
                        facesheetRow.施設等の区分コード = "1"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "2" Then
                        facesheetRow.施設等の区分コード = "2"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "3" Then
                        facesheetRow.施設等の区分コード = "3"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "4" Then
                        facesheetRow.施設等の区分コード = "4"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "5" Then
                        facesheetRow.施設等の区分コード = "5"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "6" Then
                        facesheetRow.施設等の区分コード = "6"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "7" Then
                        facesheetRow.施設等の区分コード = "7"
                    End If
                    ' After this check 施設等の区分コード is final for the new row. It is "1" to "8" from
                    ' the last three groups, or else "1" or "2" from the 夜間対応型 block.
                    If filterDt(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "8" Then
                        facesheetRow.施設等の区分コード = "8"
                    End If
                    ' Rows 250–345 all write 人員配置区分コード, and the last assignment wins. The If/Else
                    ' blocks always assign, so the final value comes from the block at row 342
                    ' ("1" or "2").
                    If filterDt(0)("短期入所生活介護人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    ' The three 短期入所生活介護 checks test distinct values, so at most one assigns.
                    ' Their result is replaced by the 老健 If/Else that follows.
                    If filterDt(0)("短期入所生活介護人員配置区分").ToString = "2" Then
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("短期入所生活介護人員配置区分").ToString = "3" Then
                        facesheetRow.人員配置区分コード = "3"
                    End If
                    ' This If/Else always assigns, so the three checks above it never reach the
                    ' saved row.
                    If filterDt(0)("短期入所療養介護老健人員配置区分").ToString = "1" Then
                        ' For this column "1" writes "1"; any other text, including "" from
                        ' DBNull, falls to the Else.
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' These three checks can change 人員配置区分コード only until the 診療所療養型 If/Else below,
                    ' which always overwrites it.
                    If filterDt(0)("短期入所療養介護病院療養型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型人員配置区分").ToString = "2" Then
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型人員配置区分").ToString = "3" Then
                        facesheetRow.人員配置区分コード = "3"
                    End If
                    ' This always assigns "1" or "2", so nothing from the 病院療養型 checks above
                    ' survives past this point.
                    If filterDt(0)("短期入所療養介護診療所療養型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' The 痴呆疾患型 group tests "1" to "4". Its result lasts only until the 有料老人ホーム
                    ' If/Else.
                    If filterDt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    If filterDt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "2" Then
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "3" Then
                        facesheetRow.人員配置区分コード = "3"
                    End If
                    If filterDt(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "4" Then
                        facesheetRow.人員配置区分コード = "4"
                    End If
                    ' From here, three always-assigning blocks sit close together, so the 有料 and
                    ' 軽費 results are replaced almost at once.
                    If filterDt(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' Has no Else. A "1" here is replaced at once by the 高齢者専用賃貸住宅 If/Else, and
                    ' any other value leaves the code as the 軽費老人ホーム block set it.
                    If filterDt(0)("特定施設入居者生活介護養護老人ホーム人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    If filterDt(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' These checks, like the 認知症疾患型 group after them, are each followed by an
                    ' always-assigning If/Else, so none of their values reaches the saved row.
                    If filterDt(0)("介護療養型医療施設病院療養型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    If filterDt(0)("介護療養型医療施設病院療養型人員配置区分").ToString = "2" Then
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型人員配置区分").ToString = "3" Then
                        facesheetRow.人員配置区分コード = "3"
                    End If
                    If filterDt(0)("介護療養型医療施設診療所型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' The 認知症疾患型 group tests "1" to "5" on one column. A match lasts only until
                    ' the ユニット型 If/Else.
                    If filterDt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    End If
                    If filterDt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "2" Then
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    If filterDt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "3" Then
                        facesheetRow.人員配置区分コード = "3"
                    End If
                    If filterDt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "4" Then
                        facesheetRow.人員配置区分コード = "4"
                    End If
                    If filterDt(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "5" Then
                        facesheetRow.人員配置区分コード = "5"
                    End If
                    If filterDt(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' Final writer of 人員配置区分コード. The saved row holds "1" when this column reads
                    ' "1" and "2" otherwise, so "3", "4" and "5" from the groups above never reach
                    ' the database through this method.
                    If filterDt(0)("地域密着型介護老人福祉施設人員配置区分").ToString = "1" Then
                        facesheetRow.人員配置区分コード = "1"
                    Else
                        facesheetRow.人員配置区分コード = "2"
                    End If
                    ' All five blocks for 特別地域加算の有無 have an Else and always assign. Only the last
                    ' one, 居宅介護支援特別地域加算, decides the stored value: "1" for "1", otherwise "2".
                    If filterDt(0)("訪問介護特別地域加算").ToString = "1" Then
                        facesheetRow.特別地域加算の有無 = "1"
                    Else
                        facesheetRow.特別地域加算の有無 = "2"
                    End If
                    ' Each 特別地域加算 block reads its own column, but the five always assign in turn,
                    ' so the blocks before the 居宅介護支援 one only matter while this method runs.
                    If filterDt(0)("訪問入浴介護特別地域加算").ToString = "1" Then
                        facesheetRow.特別地域加算の有無 = "1"
                    Else
                        facesheetRow.特別地域加算の有無 = "2"
                    End If
                    If filterDt(0)("訪問看護特別地域加算").ToString = "1" Then
                        facesheetRow.特別地域加算の有無 = "1"
                    Else
                        facesheetRow.特別地域加算の有無 = "2"
                    End If
                    If filterDt(0)("福祉用具貸与特別地域加算").ToString = "1" Then
                        facesheetRow.特別地域加算の有無 = "1"
                    Else
                        facesheetRow.特別地域加算の有無 = "2"
                    End If
                    ' Example: 訪問介護特別地域加算 "1" with 居宅介護支援特別地域加算 empty stores "2", because this
                    ' block runs last.
                    If filterDt(0)("居宅介護支援特別地域加算").ToString = "1" Then
                        facesheetRow.特別地域加算の有無 = "1"
                    Else
                        facesheetRow.特別地域加算の有無 = "2"
                    End If
                    ' This flag has a single source column. Any value other than "1", including
                    ' empty, stores "2".
                    If filterDt(0)("訪問看護緊急時訪問看護加算").ToString = "1" Then
                        facesheetRow.緊急時訪問看護加算の有無 = "1"
                    Else
                        facesheetRow.緊急時訪問看護加算の有無 = "2"
                    End If
                    ' Single source column: "1" is copied, and anything else becomes "2".
                    If filterDt(0)("訪問看護特別管理体制").ToString = "1" Then
                        facesheetRow.特別管理体制 = "1"
                    Else
                        facesheetRow.特別管理体制 = "2"
                    End If
                    ' The six blocks for 機能訓練体制の有無 all always assign. The stored value follows the
                    ' last one, 地域密着型特定施設入居者介護機能訓練指導体制.
                    If filterDt(0)("通所介護機能訓練指導体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    ' Example: 通所介護機能訓練指導体制 "1" and every later 機能訓練 column empty ends as "2".
                    If filterDt(0)("短期入所生活介護機能訓練指導体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    If filterDt(0)("特定施設入所者生活介護機能訓練指導体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    If filterDt(0)("介護老人福祉施設機能訓練指導体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    If filterDt(0)("地域密着型介護老人福祉施設機能訓練体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    If filterDt(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString = "1" Then
                        facesheetRow.機能訓練体制の有無 = "1"
                    Else
                        facesheetRow.機能訓練体制の有無 = "2"
                    End If
                    ' Both blocks always assign, so 食事提供体制の有無 follows 通所リハ食事提供体制 alone.
                    If filterDt(0)("通所介護食事提供体制").ToString = "1" Then
                        facesheetRow.食事提供体制の有無 = "1"
                    Else
                        facesheetRow.食事提供体制の有無 = "2"
                    End If
                    ' Example: 通所介護食事提供体制 "1" with 通所リハ食事提供体制 "2" stores "2".
                    If filterDt(0)("通所リハ食事提供体制").ToString = "1" Then
                        facesheetRow.食事提供体制の有無 = "1"
                    Else
                        facesheetRow.食事提供体制の有無 = "2"
                    End If
                    ' The three blocks for 入浴介助加算の有無 always assign. The stored value follows the
                    ' last one, 認知症対応型通所介護入浴介助加算.
                    If filterDt(0)("通所介護入浴介助体制").ToString = "1" Then
                        facesheetRow.入浴介助加算の有無 = "1"
                    Else
                        facesheetRow.入浴介助加算の有無 = "2"
                    End If
                    If filterDt(0)("通所リハ食事提供体制").ToString = "1" Then
                        facesheetRow.入浴介助加算の有無 = "1"
                    Else
                        facesheetRow.入浴介助加算の有無 = "2"
                    End If
                    If filterDt(0)("認知症対応型通所介護入浴介助加算").ToString = "1" Then
                        facesheetRow.入浴介助加算の有無 = "1"
                    Else
                        facesheetRow.入浴介助加算の有無 = "2"
                    End If
                    ' Both blocks always assign, so 特別入浴介助加算の有無 follows 通所リハ特別入浴介助体制.
                    If filterDt(0)("通所介護特別入浴介助体制").ToString = "1" Then
                        facesheetRow.特別入浴介助加算の有無 = "1"
                    Else
                        facesheetRow.特別入浴介助加算の有無 = "2"
                    End If
                    If filterDt(0)("通所リハ特別入浴介助体制").ToString = "1" Then
                        facesheetRow.特別入浴介助加算の有無 = "1"
                    Else
                        facesheetRow.特別入浴介助加算の有無 = "2"
                    End If
                    ' Both blocks always assign, so リハビリテーション体制の有無 follows the column read second.
                    If filterDt(0)("短期入所療養介護老健リハビリ加算状況体制").ToString = "1" Then
                        facesheetRow.リハビリテーション体制の有無 = "1"
                    Else
                        facesheetRow.リハビリテーション体制の有無 = "2"
                    End If
                    If filterDt(0)("介護老人保健施リハビリの加算の状況").ToString = "1" Then
                        facesheetRow.リハビリテーション体制の有無 = "1"
                    Else
                        facesheetRow.リハビリテーション体制の有無 = "2"
                    End If
                    ' Both blocks always assign, so 常勤専従医師配置の有無 follows the 地域密着型 column.
                    If filterDt(0)("介護老人福祉施設施常勤専従医師配置").ToString = "1" Then
                        facesheetRow.常勤専従医師配置の有無 = "1"
                    Else
                        facesheetRow.常勤専従医師配置の有無 = "2"
                    End If
                    ' Example: 介護老人福祉施設 "1" with the 地域密着型 column empty stores "2".
                    If filterDt(0)("地域密着型介護老人福祉施設常勤専従医師配置").ToString = "1" Then
                        facesheetRow.常勤専従医師配置の有無 = "1"
                    Else
                        facesheetRow.常勤専従医師配置の有無 = "2"
                    End If
                    ' Both blocks always assign, so 医師の配置 follows the 介護療養型医療施設 column.
                    If filterDt(0)("短期入所療養介護病院療養型医師の配置基準").ToString = "1" Then
                        facesheetRow.医師の配置 = "1"
                    Else
                        facesheetRow.医師の配置 = "2"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型医師の配置基準").ToString = "1" Then
                        facesheetRow.医師の配置 = "1"
                    Else
                        facesheetRow.医師の配置 = "2"
                    End If
                    ' Both blocks always assign, so 精神科医師定期診療の有無 follows the 地域密着型 column.
                    If filterDt(0)("介護老人福祉施設施精神科医師定期的療養指導").ToString = "1" Then
                        facesheetRow.精神科医師定期診療の有無 = "1"
                    Else
                        facesheetRow.精神科医師定期診療の有無 = "2"
                    End If
                    If filterDt(0)("地域密着型介護老人福祉施設精神科医師定期的診療指導").ToString = "1" Then
                        facesheetRow.精神科医師定期診療の有無 = "1"
                    Else
                        facesheetRow.精神科医師定期診療の有無 = "2"
                    End If
                    ' Rows 487–536 all write 夜間勤務条件. The If/Else at row 533 runs last and always
                    ' assigns, so its "1" or "2" is what gets stored.
                    If filterDt(0)("短期入所生活介護夜間勤務条件基準").ToString = "1" Then
                        facesheetRow.夜間勤務条件 = "1"
                    Else
                        facesheetRow.夜間勤務条件 = "2"
                    End If
                    ' These six checks test one column for "1" to "6". At most one matches, and
                    ' its value lasts only until the 介護老人福祉施設 If/Else below.
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "1" Then
                        facesheetRow.夜間勤務条件 = "1"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "2" Then
                        facesheetRow.夜間勤務条件 = "2"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "3" Then
                        facesheetRow.夜間勤務条件 = "3"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "4" Then
                        facesheetRow.夜間勤務条件 = "4"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "5" Then
                        facesheetRow.夜間勤務条件 = "5"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "6" Then
                        facesheetRow.夜間勤務条件 = "6"
                    End If
                    ' This If/Else always assigns, replacing any value from 1 to 6 set by the
                    ' block above.
                    If filterDt(0)("介護老人福祉施設施夜間勤務条件基準").ToString = "1" Then
                        facesheetRow.夜間勤務条件 = "1"
                    Else
                        facesheetRow.夜間勤務条件 = "2"
                    End If
                    ' Same pattern for 介護療養型医療施設 "1" to "6". Any match is replaced by the
                    ' 地域密着型介護老人福祉施設 If/Else that follows.
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "1" Then
                        facesheetRow.夜間勤務条件 = "1"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "2" Then
                        facesheetRow.夜間勤務条件 = "2"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "3" Then
                        facesheetRow.夜間勤務条件 = "3"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "4" Then
                        facesheetRow.夜間勤務条件 = "4"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "5" Then
                        facesheetRow.夜間勤務条件 = "5"
                    End If
                    If filterDt(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "6" Then
                        facesheetRow.夜間勤務条件 = "6"
                    End If
                    ' Final writer of 夜間勤務条件. The saved row holds "1" when this column reads "1"
                    ' and "2" otherwise, so "3" to "6" from the groups above never survive.
                    If filterDt(0)("地域密着型介護老人福祉施設夜間勤務条件基準").ToString = "1" Then
                        facesheetRow.夜間勤務条件 = "1"
                    Else
                        facesheetRow.夜間勤務条件 = "2"
                    End If
                    ' Both blocks always assign, so 認知症専門棟の有無 follows the column read second.
                    If filterDt(0)("短期入所療養介護老健痴呆専門棟").ToString = "1" Then
                        facesheetRow.認知症専門棟の有無 = "1"
                    Else
                        facesheetRow.認知症専門棟の有無 = "2"
                    End If
                    ' Example: 短期入所療養介護老健痴呆専門棟 "1" with this column empty stores "2".
                    If filterDt(0)("介護老人保健施痴呆専門棟").ToString = "1" Then
                        facesheetRow.認知症専門棟の有無 = "1"
                    Else
                        facesheetRow.認知症専門棟の有無 = "2"
                    End If
                    ' The eight blocks for 送迎体制 always assign. The stored value follows the last
                    ' one, at row 583.
                    If filterDt(0)("通所介護送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("通所リハ送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("短期入所生活介護送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("短期入所療養介護老健送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("短期入所療養介護病院療養型送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("短期入所療養介護診療所療養型送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    If filterDt(0)("短期入所療養介護痴呆疾患型送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If
                    ' The last 送迎体制 block, so the saved value depends only on
                    ' 短期入所療養介護ユニット型認知症疾患型送迎体制: "1" for "1", and "2" for anything else, including
                    ' DBNull.
                    If filterDt(0)("短期入所療養介護ユニット型認知症疾患型送迎体制").ToString = "1" Then
                        facesheetRow.送迎体制 = "1"
                    Else
                        facesheetRow.送迎体制 = "2"
                    End If

                    ' Adds the row to the shared typed dataset on CSV形式データ保存1. It stays there as
                    ' an Added row until Update succeeds.
                    CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報.Add介護給付費請求書別紙情報Row(facesheetRow)
                    ' Writes every pending change in that table, not only this row. If Update
                    ' throws, the row keeps its Added state in the dataset and would be sent again
                    ' by a later Update on the same table.
                    CSV形式データ保存1.介護給付費請求書別紙情報TableAdapter.Update(CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報)

                Catch ex As Exception
                    ' The exception text is shown and not rethrown, so the caller carries on
                    ' whether or not the insert happened.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                End Try
            End With
        End If
    End Sub
    '更新処理
    Public Sub 更新保存()
        'データベースからデータの取り込み処理
        Const conStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' Rewrites the attachment row from the current choices on F_事业者登録 when a row already
        ' exists for the month and provider number. If no row exists, nothing is written and 新規保存
        ' is the path that inserts.
        Dim facesheetCn As New OleDbConnection(conStr) : Dim facesheetAdp As OleDbDataAdapter
        ' Holds the existence check. Only Rows.Count is read, and no value from the found row
        ' feeds the UPDATE statements.
        Dim facesheetDt As DataTable

        ' Same positional lookup as 新規保存. The ? values must stay in month-then-provider order.
        facesheetAdp = New OleDbDataAdapter("SELECT 介護給付費請求書別紙情報.* FROM 介護給付費請求書別紙情報 WHERE サービス提供年月=? AND 事業所番号=?", facesheetCn)
        ' Era year plus 1988, then the month, so "27" and "04" give "201504". Val turns
        ' non-numeric text into 0, so the year becomes 1988.
        facesheetAdp.SelectCommand.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' Raw text box value, the same value 新規保存 binds and stores. If the box text differs from
        ' the stored provider number, the lookup misses and this method writes nothing.
        facesheetAdp.SelectCommand.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
        ' A new table each call, so the count reflects only this lookup.
        facesheetDt = New DataTable
        ' No Try surrounds this Fill. A database error here reaches the caller directly, and no
        ' message box is shown.
        facesheetAdp.Fill(facesheetDt)
        ' A row count above zero is the only case that writes. If Fill throws, which happens
        ' outside the Try, the exception reaches the caller.
        If facesheetDt.Rows.Count > 0 Then
            ' Inside this block the dot-prefixed names are option buttons on F_事業者登録. Only their
            ' Checked state is read, so the UPDATEs record the buttons as they are at the moment
            ' this runs, not the 事業者登録 table.
            With F_事業者登録
                ' A second connection, separate from the one used for the lookup. This one is
                ' opened explicitly and released in Finally.
                Dim cn As New OleDbConnection(conStr), cmd As OleDbCommand
                ' The same Catch handles failures from Open, from the month conversion for the SET
                ' value and from each ExecuteNonQuery, all with one message.
                Try
                    ' CreateCommand ties cmd to cn. The same command object serves every statement
                    ' below, with only CommandText replaced each time.
                    cmd = cn.CreateCommand
                    ' Opened once and reused by every statement below. Each ExecuteNonQuery
                    ' commits on its own, with no transaction. An exception partway leaves the
                    ' earlier statements written and skips the rest.
                    cn.Open()
                    ' The two ? placeholders bind by position to the parameters added next, in the
                    ' same order: the two new values, then the row's month and provider number.
                    cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 交換情報識別番号 ='7121', サービス提供年月 = ?, 事業所番号 = ? WHERE サービス提供年月=? AND 事業所番号=?"
                    ' Without Val, the two characters are converted to a number by VB before 1988
                    ' is added. Non-numeric text throws, and the Catch reports it before any field
                    ' below is written.
                    cmd.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    ' Both IIf branches give the box text, so the bound value is that text whether
                    ' or not it is empty.
                    cmd.Parameters.AddWithValue("事業所番号", IIf(利用者登録.居宅サービス業者番号.Text = "", "", 利用者登録.居宅サービス業者番号.Text))
                    ' The WHERE values use Val like the lookup, so they match the row the lookup
                    ' found. For "27" and "04" both the SET and WHERE months are "201504", so this
                    ' statement rewrites the key columns to their present values and sets the
                    ' identifier.
                    cmd.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    ' Raw text box value, as in the lookup. An empty box matches a row stored with
                    ' an empty provider number.
                    cmd.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)
                    ' Runs before any code column is written. For numeric month text the key is
                    ' unchanged afterwards, so the WHERE clause of every later statement still
                    ' finds the row.
                    cmd.ExecuteNonQuery()
                    ' Sets the parameters to the row's month and provider number, which every
                    ' statement below matches in its WHERE clause.
                    cmd.Parameters.Clear()
                    ' Changing CommandText does not clear Parameters, so these two values stay
                    ' bound in month-then-provider order for every UPDATE below. A run that
                    ' reaches the end executes the key update plus one statement for each of the
                    ' 51 If/Else blocks, 52 in all, and each checked If-only button adds one more.
                    cmd.Parameters.AddWithValue("サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
                    cmd.Parameters.AddWithValue("事業所番号", 利用者登録.居宅サービス業者番号.Text)

                    ' Each option button checked here issues its own UPDATE on 施設等の区分コード. The last
                    ' statement executed sets the stored value, so the order of these blocks
                    ' decides the result.
                    If .opt訪問介護施設等の区分1.Checked = True Then
                        ' A checked button issues its own round trip. Example: with opt訪問介護施設等の区分2
                        ' checked, '2' is written here, but the 訪問看護 If/Else just below writes '1'
                        ' or '2' regardless, so this value never survives a completed run.
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt訪問介護施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt訪問介護施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' This If/Else always executes one UPDATE, setting "1" or "2" and replacing
                    ' whatever the checks above wrote.
                    If .opt訪問看護施設等の区分1.Checked = True = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        ' Runs whenever 訪問看護 button 1 is unchecked, so a form with no 訪問看護 choice
                        ' at all still writes '2'.
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Example: opt通所介護施設等の区分4 checked, no later group checked and the 夜間対応型 button
                    ' unchecked. '4' is written here, then '2' by the 夜間対応型 Else, so '2' is
                    ' stored.
                    If .opt通所介護施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所介護施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所介護施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所介護施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所介護施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' If buttons in two groups are both checked, the group further down issues the
                    ' later UPDATE and its value wins.
                    If .opt通所リハ施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所リハ施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所リハ施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt短期入所生活介護施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The 老健 group writes '1' to '6'. If more than one of its buttons is checked,
                    ' the highest-numbered one runs last.
                    If .opt短期入所療養老健施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健施設等の区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The only group before the 夜間対応型 block, apart from 特定施設 and 介護療養型, that can
                    ' write '7'. Any such value is still replaced there.
                    If .opt短期入所療養病院施設等区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養病院施設等区分7.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt特定施設施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設施設等の区分7.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' The 介護老人福祉施設 group writes '1' to '4'. Its result is replaced by the 夜間対応型
                    ' If/Else like every group before it.
                    If .opt介護老人福祉施設施設等の区分１.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人福祉施設施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人福祉施設施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人福祉施設施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt介護老人保健施設施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設施設等の区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The last group whose UPDATE runs before the always-executing 夜間対応型 block.
                    If .opt介護療養型医療施設施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設施設等の区分7.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' This If/Else always writes "1" or "2". After it, only a checked 認知症対応型通所介護,
                    ' 地域密着型介護老人福祉施設 or 地域密着型特定施設 button changes 施設等の区分コード again.
                    If .opt夜間対応型訪問介護施設等の区分1.Checked = True = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Only checks from here on can leave a value other than '1' or '2' in
                    ' 施設等の区分コード. Example: opt認知症対応型通所介護施設等の区分3 checked, with no later group
                    ' checked, stores '3'.
                    If .opt認知症対応型通所介護施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt認知症対応型通所介護施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt認知症対応型通所介護施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' A checked button here wins over one in the 認知症 group, because its UPDATE
                    ' runs later.
                    If .opt地域密着型介護老人福祉施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The last group for 施設等の区分コード. Any checked button here decides the stored
                    ' code, including '8', which no other button writes.
                    If .opt地域密着型特定施設施設等の区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分7.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '7' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設施設等の区分8.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 施設等の区分コード = '8' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Rows 843–950 all update 人員配置区分コード. The If/Else at row 947 runs last and
                    ' always executes, so its "1" or "2" is the stored value.
                    If .opt短期入所生活介護人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護人員配置区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護人員配置区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' This If/Else always executes one UPDATE, replacing the value the three
                    ' checks above may have written.
                    If .opt短期入所療養老健人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' These three can write '3', but the 診療所療養型 If/Else below always runs after
                    ' them.
                    If .opt短期入所病院病院療養型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型人員配置区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型人員配置区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Always executes, so it replaces whatever the 病院療養型 buttons wrote.
                    If .opt短期入所病院診療所療養型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Values '1' to '4' from this group are replaced by the 有料老人ホーム If/Else that
                    ' follows.
                    If .opt短期入所病院認知症疾患型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院認知症疾患型人員配置区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院認知症疾患型人員配置区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院認知症疾患型人員配置区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt特定施設有料老人ホーム人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt特定施設軽費老人ホーム人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Has no Else. When checked it writes '1', which the 高齢者専用賃貸住宅 If/Else
                    ' replaces at once; when unchecked, no statement runs.
                    If .opt特定施設養護老人ホーム人員配置区分.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt特定施設高齢者専用賃貸住宅人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The 療養型 buttons write '1' to '3', and the 診療所型 If/Else right after always
                    ' overwrites them.
                    If .opt介護療養型医療施設療養型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型人員配置区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型人員配置区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt介護療養型医療施設診療所型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The 認知症疾患型 buttons write '1' to '5', and the ユニット If/Else that follows
                    ' replaces them.
                    If .opt介護療養型医療施設認知症疾患型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設認知症疾患型人員配置区分2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設認知症疾患型人員配置区分3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設認知症疾患型人員配置区分4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設認知症疾患型人員配置区分5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Final writer of 人員配置区分コード. The stored value is '1' when this button is
                    ' checked and '2' otherwise, so no other 人員配置 button decides the saved row.
                    If .opt地域密着型介護老人福祉人員配置区分1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 人員配置区分コード = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Every block from here on runs one UPDATE whether or not the button is
                    ' checked, because the Else writes "2". For each field, the last block that
                    ' writes it decides the stored value.
                    If .opt訪問介護特別地域加算無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt訪問入浴介護特別地域加算無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt訪問看護特別地域加算無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    If .opt福祉用具貸与特別地域加算無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The last 特別地域加算の有無 block, so this button alone decides the stored value:
                    ' checked gives '1', and unchecked gives '2'.
                    If .opt居宅介護支援特別地域加算1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別地域加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' This field has a single source button. Checked gives '1', and any other
                    ' state gives '2'.
                    If .opt訪問看護緊急時訪問看護加算無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 緊急時訪問看護加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 緊急時訪問看護加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' 特別管理体制 has a single source button. Checked stores '1', and any other state
                    ' stores '2'.
                    If .opt訪問看護特別管理加算対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別管理体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別管理体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' The six blocks for 機能訓練体制の有無 always execute. The stored value follows
                    ' opt地域密着型特定施設機能訓練指導体制1.
                    If .opt通所介護機能訓練指導体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Example: opt通所介護機能訓練指導体制無 checked and every later 機能訓練 button unchecked ends
                    ' with '2'.
                    If .opt短期入所生活機能訓練指導体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt特定施設機能訓練指導体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人福祉機能訓練指導体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉機能訓練指導体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型特定施設機能訓練指導体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 機能訓練体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so 食事提供体制の有無 follows opt通所リハ食事提供体制無.
                    If .opt通所介護食事提供体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所リハ食事提供体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 食事提供体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' The three blocks for 入浴介助加算の有無 always execute. The stored value follows
                    ' opt認知症対応型通所介護入浴介助加算1.
                    If .opt通所介護入浴介助体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所リハ食事提供体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' This block runs last for 入浴介助加算の有無, so the two blocks before it matter only
                    ' while this method runs.
                    If .opt認知症対応型通所介護入浴介助加算1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 入浴介助加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so 特別入浴介助加算の有無 follows the 通所リハ button.
                    If .opt通所介護特別入浴介助体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Example: the 通所介護 button checked and this one unchecked stores '2'.
                    If .opt通所リハ特別入浴介助体制無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 特別入浴介助加算の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so リハビリテーション体制の有無 follows opt介護老人保健施設リハビリ体制1.
                    If .opt短期入所療養老健リハビリ体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護老人保健施設リハビリ体制1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET リハビリテーション体制の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Both blocks always execute, so 常勤専従医師配置の有無 follows the 地域密着型 button.
                    If .opt介護老人福祉常勤専従医師配置1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉常勤専従医師配置1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 常勤専従医師配置の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so 医師の配置 follows the 介護療養型医療施設 button.
                    If .opt短期入所病院病院療養型医師の配置基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型医師の配置基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 医師の配置 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so 精神科医師定期診療の有無 follows the 地域密着型 button.
                    If .opt介護老人福祉精神科医師定期的療養指導1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt地域密着型介護老人福祉精神科医師定期的療養指導1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 精神科医師定期診療の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Rows 1106–1159 all update 夜間勤務条件. The If/Else at row 1156 runs last and
                    ' always executes, so its '1' or '2' is what remains.
                    If .opt短期入所生活夜間勤務条件基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' If more than one of these buttons is checked, the last one's UPDATE runs
                    ' last. Any value here is replaced by the 介護老人福祉 If/Else.
                    If .opt短期入所病院病院療養型夜間勤務条件基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型夜間勤務条件基準2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型夜間勤務条件基準3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型夜間勤務条件基準4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型夜間勤務条件基準5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型夜間勤務条件基準6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' This If/Else always executes, replacing any value from '1' to '6' written by
                    ' the block above.
                    If .opt介護老人福祉夜間勤務条件基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Same pattern for 介護療養型医療施設 '1' to '6'. The 地域密着型 If/Else that follows
                    ' replaces any of them.
                    If .opt介護療養型医療施設療養型夜間勤務条件基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型夜間勤務条件基準2.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型夜間勤務条件基準3.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '3' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型夜間勤務条件基準4.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '4' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型夜間勤務条件基準5.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '5' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt介護療養型医療施設療養型夜間勤務条件基準6.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '6' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Final writer of 夜間勤務条件. The stored value is '1' when this button is checked
                    ' and '2' otherwise.
                    If .opt地域密着型介護老人福祉夜間勤務条件基準1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 夜間勤務条件 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If

                    ' Both blocks always execute, so 認知症専門棟の有無 follows opt介護老人保健施設認知症専門棟1.
                    If .opt短期入所療養老健認知症専門棟無.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' Example: the 短期入所療養老健 button checked and this one unchecked stores '2'.
                    If .opt介護老人保健施設認知症専門棟1.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 認知症専門棟の有無 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' The eight blocks for 送迎体制 always execute, and the last one, at row 1207,
                    ' decides the stored value.
                    If .opt通所介護送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt通所リハ送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所生活介護送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所療養老健送迎体制不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院病院療養型送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院診療所療養型送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    If .opt短期入所病院認知症疾患型送迎体制対応不可.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                    ' The last 送迎体制 block. The Checked state of this button alone decides the
                    ' stored 送迎体制: '1' when checked, '2' when not.
                    If .opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Checked = True Then
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '1' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "UPDATE 介護給付費請求書別紙情報 SET 送迎体制 = '2' WHERE サービス提供年月=? AND 事業所番号=?" : cmd.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Shows the message and swallows the exception, so the caller cannot tell a
                    ' partial write from a full one.
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Finally
                    ' cn was created with New before the Try, so this test passes whenever Finally
                    ' runs. Dispose is then reached whether the statements all finished, the Catch
                    ' ran, or Open itself failed.
                    If cn IsNot Nothing Then
                        ' Dispose also closes the connection opened at row 615. This runs on both
                        ' the success and the failure path.
                        cn.Dispose()
                    End If
                End Try
            End With
        End If
    End Sub
End Module
