' Builds and stores one claim-attachment row for the selected service month and office number, but
' only when no row exists yet for that pair. It first queries the attachment table for that month
' and office and reads the whole provider registration table. It then fills a new typed-dataset
' row from the first registration row and saves it through the table adapter held by CSV形式データ保存1.
' Inputs are read from controls on 提供サービス_実績フォロー and 利用者登録, which must already hold a month text
' and an office number. Most columns are set by long runs of independent If blocks, where a later
' match overwrites an earlier one, so block order decides the stored value.
Partial Module 介護給付費請求書別紙情報保存
    ''' <summary>
    ''' Takes no arguments and returns nothing. Every input comes from form controls, and the only
    ''' visible results are a saved row or a message box. When a row for the month and office
    ''' already exists, the Sub ends without any message.
    ''' </summary>
    Public Sub 新規保存()

        ' One connection object serves both adapters below. It points at a fixed database file
        ' through the Jet OLE DB provider, so the file must exist at that location for either Fill
        ' to succeed.
        Dim CONSTR As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The two ? placeholders are positional in OleDb. The parameters added below must stay in
        ' this order: month first, office number second. Their @ names play no part in matching.
        Dim SQLSTR1 As String = "SELECT 介護給付費請求書別紙情報.* FROM 介護給付費請求書別紙情報 WHERE サービス提供年月=? AND 事業所番号=?"
        ' Reads the entire registration table. Only its first row is used later, so if the table
        ' holds several rows, only whichever row the database returns first has any effect.
        Dim SQLSTR2 As String = "SELECT 事業者登録.* FROM 事業者登録"

        Dim CMD1 As New OleDb.OleDbDataAdapter(SQLSTR1, CONSTR)
        ' Builds the month parameter. Characters 2 and 3 of the month text become a number through
        ' Val, 1988 is added, and the last two characters are appended. For a text such as
        ' "H2704", Mid gives "27", 27 + 1988 = 2015, and the parameter is "201504". Val returns 0
        ' for non-digits, so an unexpected format gives a year of 1988 and simply finds no row
        ' instead of failing.
        CMD1.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Val(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) + 1988 & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
        ' The office number is passed exactly as typed, with no trimming. It must match the stored
        ' value character for character for the existence check to find it.
        CMD1.SelectCommand.Parameters.AddWithValue("@事業所番号", 利用者登録.居宅サービス業者番号.Text)
        ' DT1 only serves the existence check below; none of its cell values are read.
        Dim DT1 As New DataTable
        Dim CMD2 As New OleDb.OleDbDataAdapter(SQLSTR2, CONSTR)
        Dim DT2 As New DataTable

        ' Fill opens and closes the shared connection itself because it is closed at this point.
        ' Both fills run before the Try block, so a missing database file or a query error
        ' propagates out of this Sub instead of reaching the message box below.
        CMD1.Fill(DT1)
        ' Both tables are loaded before any decision is made. The registration table is therefore
        ' read even when the existence check is about to end the Sub.
        CMD2.Fill(DT2)

        ' If a row for this month and office is already present, nothing is written, which
        ' prevents a duplicate. The check uses the month from 提供サービス_実績フォロー, while the stored
        ' month below comes from 利用者登録. Both combo boxes must show the same selection for the
        ' check to cover the row that is inserted.
        If DT1.Rows.Count = 0 Then   '提供サービス情報の存在
            ' Without any registration row there is nothing to derive the codes from, so the Else
            ' branch asks the user to register first.
            If DT2.Rows.Count > 0 Then   '事業者登録の存在
                With F_事業者登録

                    '追加する行
                    Dim tr As 介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報Row
                    ' Creates a detached row from the typed table owned by CSV形式データ保存1. It joins
                    ' the table only at Add near the end, so an exception during the column
                    ' assignments leaves the table unchanged.
                    tr = CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報.New介護給付費請求書別紙情報Row

                    ' Everything from filling the row to saving it sits inside one Try. A
                    ' conversion error in an assignment, a constraint violation on Add and a
                    ' database error on Update all end in the same message box.
                    Try
                        ' Every row created by this Sub carries this same fixed identifier value.
                        tr.交換情報識別番号 = 7121
                        ' Same conversion as the query parameter, but without Val. The Mid string
                        ' is added to 1988 by implicit numeric conversion, so "27" still gives
                        ' 2015 and "201504". Non-numeric characters throw here and land in the
                        ' Catch, rather than producing 1988.
                        tr.サービス提供年月 = Mid(利用者登録.cbo実施年月.Text, 2, 2) + 1988 & Right(利用者登録.cbo実施年月.Text, 2)
                        ' The stored office number comes from the same text box as the query
                        ' parameter. The existence check and the inserted key therefore agree on
                        ' this column.
                        tr.事業所番号 = 利用者登録.居宅サービス業者番号.Text

                        ' ToString turns a DBNull cell into an empty string, so a blank service
                        ' identification matches none of the branches below.
                        Dim サービス As String = DT2(0)("サービス識別").ToString

                        ' Each text label maps to a code from "1" to "7". Any other text,
                        ' including an empty one, leaves this column as the new row started.
                        If サービス = "指定事業所" Then
                            tr.指定_基準該当等事業所区分コード = "1"
                        ElseIf サービス = "基準該当事業所" Then
                            tr.指定_基準該当等事業所区分コード = "2"
                        ElseIf サービス = "相当サービス事業所" Then
                            tr.指定_基準該当等事業所区分コード = "3"
                        ElseIf サービス = "その他" Then
                            tr.指定_基準該当等事業所区分コード = "4"
                        ElseIf サービス = "地域密着型事業所" Then
                            tr.指定_基準該当等事業所区分コード = "5"
                        ElseIf サービス = "混在型事業所Ⅰ" Then
                            tr.指定_基準該当等事業所区分コード = "6"
                        ElseIf サービス = "混在型事業所Ⅱ" Then
                            tr.指定_基準該当等事業所区分コード = "7"
                        End If

                        ' Each label from "1級地" to "7級地" maps to the digit in its name. These are
                        ' separate If statements rather than ElseIf, but a cell can equal only one
                        ' label, so at most one of the first seven fires.
                        If DT2(0)("級地区分").ToString = "1級地" Then
                            tr.地域区分 = "1"
                        End If
                        If DT2(0)("級地区分").ToString = "2級地" Then
                            tr.地域区分 = "2"
                        End If
                        If DT2(0)("級地区分").ToString = "3級地" Then
                            tr.地域区分 = "3"
                        End If
                        If DT2(0)("級地区分").ToString = "4級地" Then
                            tr.地域区分 = "4"
                        End If
                        If DT2(0)("級地区分").ToString = "5級地" Then
                            tr.地域区分 = "5"
                        End If
                        If DT2(0)("級地区分").ToString = "6級地" Then
                            tr.地域区分 = "6"
                        End If
                        If DT2(0)("級地区分").ToString = "7級地" Then
                            tr.地域区分 = "7"
                        End If
                        ' "その他" is tested twice. The first block sets "8" and the next block
                        ' immediately replaces it with "5", so "その他" is stored as "5". A blank or
                        ' unknown level leaves the column untouched.
                        If DT2(0)("級地区分").ToString = "その他" Then
                            tr.地域区分 = "8"
                        End If
                        If DT2(0)("級地区分").ToString = "その他" Then
                            tr.地域区分 = "5"
                        End If

                        ' Service type code: each registration column holds its own code when that
                        ' service is offered. The checks run in ascending code order and each
                        ' match overwrites the last, so the highest offered code wins. For
                        ' example, "11" in 訪問介護 and "15" in 通所介護 store "15". If no column holds
                        ' its code, the field keeps its initial value.
                        If DT2(0)("訪問介護").ToString = "11" Then
                            tr.サービス種類コード = "11"
                        End If
                        If DT2(0)("訪問入浴介護").ToString = "12" Then
                            tr.サービス種類コード = "12"
                        End If
                        If DT2(0)("訪問看護").ToString = "13" Then
                            tr.サービス種類コード = "13"
                        End If
                        If DT2(0)("訪問リハビリテーション").ToString = "14" Then
                            tr.サービス種類コード = "14"
                        End If
                        If DT2(0)("通所介護").ToString = "15" Then
                            tr.サービス種類コード = "15"
                        End If
                        If DT2(0)("通所リハビリテーション").ToString = "16" Then
                            tr.サービス種類コード = "16"
                        End If
                        If DT2(0)("福祉用具貸与").ToString = "17" Then
                            tr.サービス種類コード = "17"
                        End If
                        If DT2(0)("短期入所生活介護").ToString = "21" Then
                            tr.サービス種類コード = "21"
                        End If
                        If DT2(0)("短期入所療養介護_保健").ToString = "22" Then
                            tr.サービス種類コード = "22"
                        End If
                        If DT2(0)("短期入所療養介護_医療施設等").ToString = "23" Then
                            tr.サービス種類コード = "23"
                        End If
                        If DT2(0)("介護予防短期入所生活介護").ToString = "24" Then
                            tr.サービス種類コード = "24"
                        End If
                        If DT2(0)("介護予防短期入所療養介護_保健").ToString = "25" Then
                            tr.サービス種類コード = "25"
                        End If
                        If DT2(0)("介護予防短期入所療養介護_医療施設等").ToString = "26" Then
                            tr.サービス種類コード = "26"
                        End If
                        If DT2(0)("居宅療養管理指導").ToString = "31" Then
                            tr.サービス種類コード = "31"
                        End If
                        If DT2(0)("認知症対応型共同生活介護").ToString = "32" Then
                            tr.サービス種類コード = "32"
                        End If
                        If DT2(0)("特定施設入居者生活介護").ToString = "33" Then
                            tr.サービス種類コード = "33"
                        End If
                        If DT2(0)("介護予防居宅療養管理指導").ToString = "34" Then
                            tr.サービス種類コード = "34"
                        End If
                        If DT2(0)("介護予防特定施設入居者生活介護").ToString = "35" Then
                            tr.サービス種類コード = "35"
                        End If
                        If DT2(0)("地域密着型特定施設入居者生活介護").ToString = "36" Then
                            tr.サービス種類コード = "36"
                        End If
                        If DT2(0)("介護予防認知症対応型共同生活介護").ToString = "37" Then
                            tr.サービス種類コード = "37"
                        End If
                        If DT2(0)("認知症対応型共同生活介護_短期利用型").ToString = "38" Then
                            tr.サービス種類コード = "38"
                        End If
                        If DT2(0)("介護予防認知症対応型共同生活介護_短期利用型").ToString = "39" Then
                            tr.サービス種類コード = "39"
                        End If
                        If DT2(0)("特定福祉用具販売").ToString = "41" Then
                            tr.サービス種類コード = "41"
                        End If
                        If DT2(0)("住宅改修").ToString = "42" Then
                            tr.サービス種類コード = "42"
                        End If
                        If DT2(0)("居宅介護支援").ToString = "43" Then
                            tr.サービス種類コード = "43"
                        End If
                        If DT2(0)("特定介護予防福祉用具販売").ToString = "44" Then
                            tr.サービス種類コード = "44"
                        End If
                        If DT2(0)("介護予防住宅改修").ToString = "45" Then
                            tr.サービス種類コード = "45"
                        End If
                        If DT2(0)("介護予防支援").ToString = "46" Then
                            tr.サービス種類コード = "46"
                        End If
                        If DT2(0)("介護老人福祉施設サービス").ToString = "51" Then
                            tr.サービス種類コード = "51"
                        End If
                        If DT2(0)("介護老人保健施設サービス").ToString = "52" Then
                            tr.サービス種類コード = "52"
                        End If
                        If DT2(0)("介護療養型医療施設サービス").ToString = "53" Then
                            tr.サービス種類コード = "53"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設").ToString = "54" Then
                            tr.サービス種類コード = "54"
                        End If
                        If DT2(0)("特定入所者介護サービス等").ToString = "59" Then
                            tr.サービス種類コード = "59"
                        End If
                        If DT2(0)("介護予防訪問介護").ToString = "61" Then
                            tr.サービス種類コード = "61"
                        End If
                        If DT2(0)("介護予防訪問入浴介護").ToString = "62" Then
                            tr.サービス種類コード = "62"
                        End If
                        If DT2(0)("介護予防訪問看護").ToString = "63" Then
                            tr.サービス種類コード = "63"
                        End If
                        If DT2(0)("介護予防訪問リハビリテーション").ToString = "64" Then
                            tr.サービス種類コード = "64"
                        End If
                        If DT2(0)("介護予防通所介護").ToString = "65" Then
                            tr.サービス種類コード = "65"
                        End If
                        If DT2(0)("介護予防通所リハビリテーション").ToString = "66" Then
                            tr.サービス種類コード = "66"
                        End If
                        If DT2(0)("介護予防福祉用具貸与").ToString = "67" Then
                            tr.サービス種類コード = "67"
                        End If
                        If DT2(0)("夜間対応型訪問介護").ToString = "71" Then
                            tr.サービス種類コード = "71"
                        End If
                        If DT2(0)("認知症対応型通所介護").ToString = "72" Then
                            tr.サービス種類コード = "72"
                        End If
                        If DT2(0)("小規模多機能型居宅介護").ToString = "73" Then
                            tr.サービス種類コード = "73"
                        End If
                        If DT2(0)("介護予防認知症対応型通所介護").ToString = "74" Then
                            tr.サービス種類コード = "74"
                        End If
                        If DT2(0)("介護予防小規模多機能型居宅介護").ToString = "75" Then
                            tr.サービス種類コード = "75"
                        End If
                        ' This is the last service-type check and 81 is the highest code tested,
                        ' so a match here overrides every earlier one.
                        If DT2(0)("その他_市町村特別給付等").ToString = "81" Then
                            tr.サービス種類コード = "81"
                        End If
                        ' Facility classification: every per-service classification column below
                        ' writes the same target field in turn. The final value comes from the
                        ' last block that assigns, not from the service type chosen above.
                        If DT2(0)("訪問介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("訪問介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("訪問介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        ' This If/Else always assigns. Whatever the 訪問介護 blocks just set is
                        ' replaced by "1" or "2" here, and a blank 訪問看護 cell gives "2".
                        If DT2(0)("訪問看護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        Else
                            tr.施設等の区分コード = "2"
                        End If
                        ' From here each block assigns only on an exact digit match. A later
                        ' service column holding a listed digit therefore overrides the result of
                        ' the 訪問看護 block.
                        If DT2(0)("通所介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("通所介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("通所介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("通所介護施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("通所介護施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("通所リハ施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("通所リハ施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("通所リハ施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("短期入所生活介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("短期入所生活介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("短期入所生活介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("短期入所生活介護施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("短期入所療養介護老健施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("短期入所療養介護施設等の区分").ToString = "7" Then
                            tr.施設等の区分コード = "7"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("特定施設入所者生活介護施設等の区分").ToString = "7" Then
                            tr.施設等の区分コード = "7"
                        End If
                        If DT2(0)("介護老人福祉施設施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("介護老人福祉施設施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("介護老人福祉施設施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("介護老人福祉施設施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("介護老人保健施設施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "7" Then
                            tr.施設等の区分コード = "7"
                        End If
                        If DT2(0)("介護療養型医療施設施設等の区分").ToString = "8" Then
                            tr.施設等の区分コード = "8"
                        End If
                        ' Another unconditional If/Else: whatever the preceding classification
                        ' blocks produced is reset to "1" or "2". Only the 認知症対応型通所介護 and 地域密着型
                        ' blocks after it can still change the value. For example, 通所介護施設等の区分 "4"
                        ' with all later columns blank ends as "2".
                        If DT2(0)("夜間対応型訪問介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        Else
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("認知症対応型通所介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("認知症対応型通所介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("認知症対応型通所介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "1" Then
                            tr.施設等の区分コード = "1"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "2" Then
                            tr.施設等の区分コード = "2"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "3" Then
                            tr.施設等の区分コード = "3"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "4" Then
                            tr.施設等の区分コード = "4"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "5" Then
                            tr.施設等の区分コード = "5"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "6" Then
                            tr.施設等の区分コード = "6"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "7" Then
                            tr.施設等の区分コード = "7"
                        End If
                        ' "8" is the highest digit recognised for this column. Any value outside 1
                        ' to 8 leaves whatever the earlier blocks set.
                        If DT2(0)("地域密着型特定施設入居者介護施設等の区分").ToString = "8" Then
                            tr.施設等の区分コード = "8"
                        End If
                        ' Staffing classification follows the same pattern, but every block
                        ' assigns only on a match. The last column in this sequence that holds a
                        ' listed digit decides the code; when none does, the field keeps its
                        ' initial value.
                        If DT2(0)("短期入所生活介護人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("短期入所生活介護人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("短期入所生活介護人員配置区分").ToString = "3" Then
                            tr.人員配置区分コード = "3"
                        End If
                        If DT2(0)("短期入所療養介護老健人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護老健人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型人員配置区分").ToString = "3" Then
                            tr.人員配置区分コード = "3"
                        End If
                        If DT2(0)("短期入所療養介護診療所療養型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護診療所療養型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "3" Then
                            tr.人員配置区分コード = "3"
                        End If
                        If DT2(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString = "4" Then
                            tr.人員配置区分コード = "4"
                        End If
                        ' Only "1" and "2" are recognised for this column. Other digits leave the
                        ' code set by the blocks above.
                        If DT2(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        ' Only "1" is recognised for this column. Any other value passes through
                        ' without changing the staffing code.
                        If DT2(0)("特定施設入居者生活介護養護老人ホーム人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("介護療養型医療施設病院療養型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("介護療養型医療施設病院療養型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("介護療養型医療施設病院療養型人員配置区分").ToString = "3" Then
                            tr.人員配置区分コード = "3"
                        End If
                        If DT2(0)("介護療養型医療施設診療所型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("介護療養型医療施設診療所型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "3" Then
                            tr.人員配置区分コード = "3"
                        End If
                        If DT2(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "4" Then
                            tr.人員配置区分コード = "4"
                        End If
                        If DT2(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString = "5" Then
                            tr.人員配置区分コード = "5"
                        End If
                        ' Both recognised digits here are overwritten if the 地域密着型介護老人福祉施設 column
                        ' below holds "1" or "2".
                        If DT2(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設人員配置区分").ToString = "1" Then
                            tr.人員配置区分コード = "1"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設人員配置区分").ToString = "2" Then
                            tr.人員配置区分コード = "2"
                        End If
                        ' Special-area addition: each of these five blocks is an If/Else that
                        ' always assigns, so each overwrites the previous one. The stored flag
                        ' reflects only 居宅介護支援特別地域加算: "1" when that cell is "1", otherwise "2",
                        ' whatever the other four cells contain.
                        If DT2(0)("訪問介護特別地域加算").ToString = "1" Then
                            tr.特別地域加算の有無 = "1"
                        Else
                            tr.特別地域加算の有無 = "2"
                        End If
                        If DT2(0)("訪問入浴介護特別地域加算").ToString = "1" Then
                            tr.特別地域加算の有無 = "1"
                        Else
                            tr.特別地域加算の有無 = "2"
                        End If
                        If DT2(0)("訪問看護特別地域加算").ToString = "1" Then
                            tr.特別地域加算の有無 = "1"
                        Else
                            tr.特別地域加算の有無 = "2"
                        End If
                        If DT2(0)("福祉用具貸与特別地域加算").ToString = "1" Then
                            tr.特別地域加算の有無 = "1"
                        Else
                            tr.特別地域加算の有無 = "2"
                        End If
                        If DT2(0)("居宅介護支援特別地域加算").ToString = "1" Then
                            tr.特別地域加算の有無 = "1"
                        Else
                            tr.特別地域加算の有無 = "2"
                        End If
                        ' This flag has a single source: "1" when the cell is exactly "1",
                        ' otherwise "2", including for blank cells.
                        If DT2(0)("訪問看護緊急時訪問看護加算").ToString = "1" Then
                            tr.緊急時訪問看護加算の有無 = "1"
                        Else
                            tr.緊急時訪問看護加算の有無 = "2"
                        End If
                        ' Same rule as above: anything other than "1" in the cell, including
                        ' DBNull, becomes "2".
                        If DT2(0)("訪問看護特別管理体制").ToString = "1" Then
                            tr.特別管理体制 = "1"
                        Else
                            tr.特別管理体制 = "2"
                        End If
                        ' Functional training: this first block always assigns. The following
                        ' blocks change the value only when their column is exactly "1" or "2", so
                        ' a blank later column keeps the earlier result. For example, 通所介護 "1"
                        ' with 介護老人福祉施設 "2" stores "2".
                        If DT2(0)("通所介護機能訓練指導体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        Else
                            tr.機能訓練体制の有無 = "2"
                        End If
                        If DT2(0)("短期入所生活介護機能訓練指導体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        End If
                        If DT2(0)("短期入所生活介護機能訓練指導体制").ToString = "2" Then
                            tr.機能訓練体制の有無 = "2"
                        End If
                        If DT2(0)("特定施設入居者生活介護機能訓練指導体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        End If
                        If DT2(0)("特定施設入居者生活介護機能訓練指導体制").ToString = "2" Then
                            tr.機能訓練体制の有無 = "2"
                        End If
                        If DT2(0)("介護老人福祉施設機能訓練指導体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        End If
                        If DT2(0)("介護老人福祉施設機能訓練指導体制").ToString = "2" Then
                            tr.機能訓練体制の有無 = "2"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設機能訓練体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設機能訓練体制").ToString = "2" Then
                            tr.機能訓練体制の有無 = "2"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString = "1" Then
                            tr.機能訓練体制の有無 = "1"
                        End If
                        If DT2(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString = "2" Then
                            tr.機能訓練体制の有無 = "2"
                        End If
                        ' Meal provision: the next If/Else always overwrites this one, so the
                        ' stored flag follows 通所リハ食事提供体制 alone.
                        If DT2(0)("通所介護食事提供体制").ToString = "1" Then
                            tr.食事提供体制の有無 = "1"
                        Else
                            tr.食事提供体制の有無 = "2"
                        End If
                        If DT2(0)("通所リハ食事提供体制").ToString = "1" Then
                            tr.食事提供体制の有無 = "1"
                        Else
                            tr.食事提供体制の有無 = "2"
                        End If
                        ' Bath assistance: all three blocks assign unconditionally, so the last
                        ' one, 認知症対応型通所介護入浴介助加算, alone decides the stored flag.
                        If DT2(0)("通所介護入浴介助体制").ToString = "1" Then
                            tr.入浴介助加算の有無 = "1"
                        Else
                            tr.入浴介助加算の有無 = "2"
                        End If
                        If DT2(0)("通所リハ特別入浴介助体制").ToString = "1" Then
                            tr.入浴介助加算の有無 = "1"
                        Else
                            tr.入浴介助加算の有無 = "2"
                        End If
                        If DT2(0)("認知症対応型通所介護入浴介助加算").ToString = "1" Then
                            tr.入浴介助加算の有無 = "1"
                        Else
                            tr.入浴介助加算の有無 = "2"
                        End If
                        ' The special bath flag reads the same 通所介護入浴介助体制 column used for the
                        ' ordinary flag above. It is then overwritten by the 通所リハ特別入浴介助体制 block,
                        ' which alone decides the result.
                        If DT2(0)("通所介護入浴介助体制").ToString = "1" Then
                            tr.特別入浴介助加算の有無 = "1"
                        Else
                            tr.特別入浴介助加算の有無 = "2"
                        End If
                        If DT2(0)("通所リハ特別入浴介助体制").ToString = "1" Then
                            tr.特別入浴介助加算の有無 = "1"
                        Else
                            tr.特別入浴介助加算の有無 = "2"
                        End If
                        ' Each of the following pairs of unconditional blocks keeps only its
                        ' second source. The rehabilitation, full-time doctor, doctor placement
                        ' and psychiatrist flags are set by the 介護老人保健施設, 地域密着型, 介護療養型 and 地域密着型
                        ' columns respectively.
                        If DT2(0)("短期入所療養介護老健リハビリ加算状況体制").ToString = "1" Then
                            tr.リハビリテーション体制の有無 = "1"
                        Else
                            tr.リハビリテーション体制の有無 = "2"
                        End If
                        If DT2(0)("介護老人保健施設リハビリの加算の状況").ToString = "1" Then
                            tr.リハビリテーション体制の有無 = "1"
                        Else
                            tr.リハビリテーション体制の有無 = "2"
                        End If
                        If DT2(0)("介護老人福祉施設常勤専従医師配置").ToString = "1" Then
                            tr.常勤専従医師配置の有無 = "1"
                        Else
                            tr.常勤専従医師配置の有無 = "2"
                        End If
                        If DT2(0)("地域密着型介護老人福祉施設常勤専従医師配置").ToString = "1" Then
                            tr.常勤専従医師配置の有無 = "1"
                        Else
                            tr.常勤専従医師配置の有無 = "2"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型医師の配置基準").ToString = "1" Then
                            tr.医師の配置 = "1"
                        Else
                            tr.医師の配置 = "2"
                        End If
                        If DT2(0)("介護療養型医療施設療養型医師の配置基準").ToString = "1" Then
                            tr.医師の配置 = "1"
                        Else
                            tr.医師の配置 = "2"
                        End If
                        If DT2(0)("介護老人福祉施設精神科医師定期的療養指導").ToString = "1" Then
                            tr.精神科医師定期診療の有無 = "1"
                        Else
                            tr.精神科医師定期診療の有無 = "2"
                        End If
                        If DT2(0)("地域密着型福祉施設精神科医師定期的診療指導").ToString = "1" Then
                            tr.精神科医師定期診療の有無 = "1"
                        Else
                            tr.精神科医師定期診療の有無 = "2"
                        End If
                        ' The night-shift condition alternates between unconditional If/Else
                        ' blocks and digit-matching runs. The final unconditional block for
                        ' 地域密着型介護老人福祉施設 always resets the value to "1" or "2", so digits 3 to 6
                        ' from the earlier runs never reach the saved row.
                        If DT2(0)("短期入所生活介護夜間勤務条件基準").ToString = "1" Then
                            tr.夜間勤務条件 = "1"
                        Else
                            tr.夜間勤務条件 = "2"
                        End If
                        ' This run assigns only on digits 1 to 6. A "4" here replaces the "1" or
                        ' "2" from the block above, but only until the next unconditional block.
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "1" Then
                            tr.夜間勤務条件 = "1"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "2" Then
                            tr.夜間勤務条件 = "2"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "3" Then
                            tr.夜間勤務条件 = "3"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "4" Then
                            tr.夜間勤務条件 = "4"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "5" Then
                            tr.夜間勤務条件 = "5"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString = "6" Then
                            tr.夜間勤務条件 = "6"
                        End If
                        ' This unconditional block discards whatever the preceding 短期入所療養介護病院療養型
                        ' run set.
                        If DT2(0)("介護老人福祉施設夜間勤務条件基準").ToString = "1" Then
                            tr.夜間勤務条件 = "1"
                        Else
                            tr.夜間勤務条件 = "2"
                        End If
                        ' Same digit-matching run for 介護療養型医療施設, and its result is again replaced
                        ' by the final block below.
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "1" Then
                            tr.夜間勤務条件 = "1"
                        End If
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "2" Then
                            tr.夜間勤務条件 = "2"
                        End If
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "3" Then
                            tr.夜間勤務条件 = "3"
                        End If
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "4" Then
                            tr.夜間勤務条件 = "4"
                        End If
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "5" Then
                            tr.夜間勤務条件 = "5"
                        End If
                        If DT2(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString = "6" Then
                            tr.夜間勤務条件 = "6"
                        End If
                        ' Final night-shift assignment: "1" when this cell is "1", otherwise "2".
                        If DT2(0)("地域密着型介護老人福祉施設夜間勤務条件基準").ToString = "1" Then
                            tr.夜間勤務条件 = "1"
                        Else
                            tr.夜間勤務条件 = "2"
                        End If
                        ' The second dementia-ward block below always assigns, so 介護老人保健施設痴呆専門棟
                        ' alone decides this flag.
                        If DT2(0)("短期入所療養介護老健痴呆専門棟").ToString = "1" Then
                            tr.認知症専門棟の有無 = "1"
                        Else
                            tr.認知症専門棟の有無 = "2"
                        End If
                        If DT2(0)("介護老人保健施設痴呆専門棟").ToString = "1" Then
                            tr.認知症専門棟の有無 = "1"
                        Else
                            tr.認知症専門棟の有無 = "2"
                        End If
                        ' Transport: all eight blocks assign unconditionally, so the last source
                        ' (ユニット型認知症疾患型) alone decides the flag. For example, "1" in 通所介護送迎体制 with
                        ' a blank final column stores "2".
                        If DT2(0)("通所介護送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("通所リハ送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所生活介護送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所療養介護老健送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所療養介護病院療養型送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所療養介護診療所療養型送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所療養介護痴呆疾患型送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If
                        If DT2(0)("短期入所療養介護ユニット型認知症疾患型送迎体制").ToString = "1" Then
                            tr.送迎体制 = "1"
                        Else
                            tr.送迎体制 = "2"
                        End If

                        ' Add attaches the row to the shared typed table. Update then sends every
                        ' pending change in that table through the adapter, so other unsaved edits
                        ' in the same table are written in the same call. If Update throws, the
                        ' row has already been added and stays in the in-memory table with its
                        ' pending state.
                        CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報.Add介護給付費請求書別紙情報Row(tr)
                        CSV形式データ保存1.介護給付費請求書別紙情報TableAdapter.Update(CSV形式データ保存1.介護給付費請求業務_H27FYTrialDataSet.介護給付費請求書別紙情報)

                    Catch ex As Exception
                        ' The message joins a fixed failure notice and the exception text with a
                        ' blank line in between. No retry or rollback is attempted here.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try

                End With
            Else
                ' Shown only when the registration table has no rows, and no attachment row is
                ' created. Pressing the button again after registering reruns the whole check,
                ' including the existence query.
                MsgBox("「事業者登録」がなされていません。登録後、再度このボタンを押して下さい。", MsgBoxStyle.Information, "入力漏れ")
            End If
        End If

    End Sub

End Module
