' Loads the provider registration table from a fixed Jet database file and copies the coded values
' of its first row onto the controls of the form F_事業者登録 through its default instance. Each of the
' six public methods builds its own connection, adapter and DataTable, runs the same unfiltered
' SELECT, and then sets its own set of controls, so no data passes between the methods and they
' share nothing but the form. Check boxes are ticked when a column's text equals a fixed service
' code, and option buttons are selected by comparing the column text with a number. No method
' reads the form or clears a control, so the screen shows what earlier calls set combined with
' what this call sets.
Option Explicit On

Imports System.Data           'ADO.NETを名前空間に登録

Imports System.Data.OleDB

''' <summary>
''' Display code for the provider registration screen. Each of 表示１ to 表示6 loads the same table again
''' and sets one group of controls on F_事業者登録 from the first row. The split between methods follows
''' the screen layout, so a caller that wants the whole screen filled has to call every one of them.
''' </summary>
Module 事業者登録表示


    ''' <summary>
    ''' Fills the first page of the provider registration screen from the 事業者登録 table. Only the
    ''' first returned row is read. The query has no WHERE or ORDER BY, so when the table holds more
    ''' than one row, the provider decides which row comes first. When the table is empty, no
    ''' control is touched.
    ''' </summary>
    Public Sub 表示１()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' Fill opens the connection itself when it is closed and closes it again afterwards, so no
        ' explicit Open or Close is needed. The table is built fresh on every call, so each
        ' display method rereads the database on its own.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                '１ページ目
                If DS_事業者登録_表示(0).Item("訪問介護").ToString = "11" Then
                    ' Boxes are only ever set and never cleared here. A box ticked before this
                    ' call stays ticked even when its column no longer holds the code.
                    .chk11.Checked = True
                End If

                ' Codes are compared as text, so the column must hold exactly "12". A text column
                ' holding "012" fails the test and leaves chk12 as it was. A numeric column
                ' holding 12 passes, because its ToString gives "12".
                If DS_事業者登録_表示(0).Item("訪問入浴介護").ToString = "12" Then
                    .chk12.Checked = True
                End If

                ' Each check box reads its own column, so ticking chk13 does not depend on chk11
                ' or chk12, and any mix of services can show at once.
                If DS_事業者登録_表示(0).Item("訪問看護").ToString = "13" Then
                    .chk13.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問リハビリテーション").ToString = "14" Then
                    .chk14.Checked = True
                End If

                ' chk15 is ticked only by "15" in 通所介護. The same text stored in a neighbouring
                ' column has no effect on this box.
                If DS_事業者登録_表示(0).Item("通所介護").ToString = "15" Then
                    .chk15.Checked = True
                End If

                ' Row 0 is used for every column, so all boxes on this page describe one provider
                ' row even when the table holds several.
                If DS_事業者登録_表示(0).Item("通所リハビリテーション").ToString = "16" Then
                    .chk16.Checked = True
                End If
                ' The codes jump from 16 to 21, and the box names follow the stored codes rather
                ' than a running count.
                If DS_事業者登録_表示(0).Item("短期入所生活介護").ToString = "21" Then
                    .chk21.Checked = True
                End If

                ' 短期入所療養介護_保健 and the medical-facility column below are separate columns with
                ' separate codes, 22 and 23, and each box follows only its own column.
                If DS_事業者登録_表示(0).Item("短期入所療養介護_保健").ToString = "22" Then
                    .chk22.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護_医療施設等").ToString = "23" Then
                    .chk23.Checked = True
                End If

                ' The 介護予防 short-stay codes 24 to 26 follow the 21 to 23 pattern, each with its
                ' own column and its own box.
                If DS_事業者登録_表示(0).Item("介護予防短期入所生活介護").ToString = "24" Then
                    .chk24.Checked = True
                End If

                ' A "25" stored in 介護予防短期入所療養介護_保健 ticks chk25 only. It has no effect on chk22,
                ' which reads the non-preventive column.
                If DS_事業者登録_表示(0).Item("介護予防短期入所療養介護_保健").ToString = "25" Then
                    .chk25.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護予防短期入所療養介護_医療施設等").ToString = "26" Then
                    .chk26.Checked = True
                End If

                ' Codes in the thirties start here. As with the others, a null 居宅療養管理指導 becomes an
                ' empty string, which never equals "31".
                If DS_事業者登録_表示(0).Item("居宅療養管理指導").ToString = "31" Then
                    .chk31.Checked = True
                End If

                ' chk32 depends only on 認知症対応型共同生活介護. The later short-term column with a similar
                ' name drives chk38, not this box.
                If DS_事業者登録_表示(0).Item("認知症対応型共同生活介護").ToString = "32" Then
                    .chk32.Checked = True
                End If


                If DS_事業者登録_表示(0).Item("特定施設入居者生活介護").ToString = "33" Then
                    .chk33.Checked = True
                End If

                ' A row that stores "34" in 介護予防居宅療養管理指導 ticks chk34. A "31" in the same column
                ' would not tick chk31, because chk31 reads only its own column.
                If DS_事業者登録_表示(0).Item("介護予防居宅療養管理指導").ToString = "34" Then
                    .chk34.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護予防特定施設入居者生活介護").ToString = "35" Then
                    .chk35.Checked = True
                End If

                ' This box is independent of the 地域密着型特定施設 option groups that 表示6 fills from other
                ' columns.
                If DS_事業者登録_表示(0).Item("地域密着型特定施設入居者生活介護").ToString = "36" Then
                    .chk36.Checked = True
                End If

                ' Either stored code, "37" or "38", ticks chk37.
                If DS_事業者登録_表示(0).Item("介護予防認知症対応型共同生活介護").ToString = "37" Or DS_事業者登録_表示(0).Item("介護予防認知症対応型共同生活介護").ToString = "38" Then
                    ' Example: a row with "38" in this column and "38" in the short-term column
                    ' below ticks both chk37 and chk38.
                    .chk37.Checked = True
                End If

                ' chk38 reads only the short-term column. A "38" stored in the 介護予防認知症対応型共同生活介護
                ' column above ticks chk37 but not chk38.
                If DS_事業者登録_表示(0).Item("認知症対応型共同生活介護_短期利用型").ToString = "38" Then
                    .chk38.Checked = True
                End If

                ' The test is an exact text match under binary comparison, so a full-width "３９"
                ' does not equal "39" and leaves chk39 unchanged.
                If DS_事業者登録_表示(0).Item("介護予防認知症対応型共同生活介護_短期利用型").ToString = "39" Then
                    .chk39.Checked = True
                End If

                ' Codes in the forties follow the same exact-text rule. A column with trailing
                ' spaces, such as "41 ", does not match.
                If DS_事業者登録_表示(0).Item("特定福祉用具販売").ToString = "41" Then
                    .chk41.Checked = True
                End If
                '2015.9.24
                If DS_事業者登録_表示(0).Item("住宅改修").ToString = "42" Then
                    .chk42.Checked = True
                End If

                ' 居宅介護支援 appears here only as a check box. Its 特別地域加算 option pair is filled by 表示4
                ' from a different column.
                If DS_事業者登録_表示(0).Item("居宅介護支援").ToString = "43" Then
                    .chk43.Checked = True
                End If

                ' 特定介護予防福祉用具販売 uses 44. It is tested independently of 特定福祉用具販売 above, so the two
                ' boxes can differ.
                If DS_事業者登録_表示(0).Item("特定介護予防福祉用具販売").ToString = "44" Then
                    .chk44.Checked = True
                End If

                ' 介護予防住宅改修 takes code 45, while 住宅改修 takes 42. The two boxes read different
                ' columns and can differ.
                If DS_事業者登録_表示(0).Item("介護予防住宅改修").ToString = "45" Then
                    .chk45.Checked = True
                End If

                ' 介護予防支援 uses 46, the last of the forties tested here.
                If DS_事業者登録_表示(0).Item("介護予防支援").ToString = "46" Then
                    .chk46.Checked = True
                End If
                'チェックに入ってた
                If DS_事業者登録_表示(0).Item("介護老人福祉施設サービス").ToString = "51" Then
                    ' Facility services start at 51. These boxes are independent of the facility
                    ' option groups that 表示4 and 表示5 fill from other columns.
                    .chk51.Checked = True
                End If

                ' 介護老人保健施設サービス is ticked only by "52". Its option groups on the fourth page come
                ' from separate columns.
                If DS_事業者登録_表示(0).Item("介護老人保健施設サービス").ToString = "52" Then
                    .chk52.Checked = True
                End If

                ' 介護療養型医療施設サービス is ticked by 53. The option groups for this facility type are set
                ' by 表示5.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設サービス").ToString = "53" Then
                    .chk53.Checked = True
                End If

                ' 地域密着型介護老人福祉施設 is ticked by 54. Its option groups on the sixth page are filled by
                ' 表示6.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設").ToString = "54" Then
                    .chk54.Checked = True
                End If

                ' Code 59 is tested against 特定入所者介護サービス等. No code from 55 to 58 is tested anywhere
                ' in this method.
                If DS_事業者登録_表示(0).Item("特定入所者介護サービス等").ToString = "59" Then
                    .chk59.Checked = True
                End If

                ' The 介護予防 services in the sixties are compared as text too, so a null column here
                ' is harmless and only leaves the box unchanged.
                If DS_事業者登録_表示(0).Item("介護予防訪問介護").ToString = "61" Then
                    .chk61.Checked = True
                End If

                ' Each preventive code from 61 to 66 is the home-care code from 11 to 16 plus 50,
                ' and each reads its own column. Example: 訪問入浴介護 is 12 and 介護予防訪問入浴介護 is 62.
                If DS_事業者登録_表示(0).Item("介護予防訪問入浴介護").ToString = "62" Then
                    .chk62.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護予防訪問看護").ToString = "63" Then
                    .chk63.Checked = True
                End If

                ' 介護予防訪問リハビリテーション is tested for "64". The 訪問リハ option groups further down read
                ' other columns and do not depend on this box.
                If DS_事業者登録_表示(0).Item("介護予防訪問リハビリテーション").ToString = "64" Then
                    .chk64.Checked = True
                End If

                ' 介護予防通所介護 uses 65. The 通所介護 option groups below come only from the 通所介護 columns,
                ' not from this one.
                If DS_事業者登録_表示(0).Item("介護予防通所介護").ToString = "65" Then
                    .chk65.Checked = True
                End If

                ' 介護予防通所リハビリテーション uses 66. Like 65, it has no option groups of its own in this
                ' method.
                If DS_事業者登録_表示(0).Item("介護予防通所リハビリテーション").ToString = "66" Then
                    .chk66.Checked = True
                End If
                '2015.9.24
                '2015.10.9
                If DS_事業者登録_表示(0).Item("介護予防福祉用具貸与").ToString = "67" Then
                    ' 介護予防福祉用具貸与 is tested for 67. The 福祉用具貸与 特別地域加算 pair at the end of this
                    ' method reads a different column.
                    .chk67.Checked = True
                End If

                ' The seventies start here. 夜間対応型訪問介護 must hold "71" for chk71, and its 施設等の区分
                ' group is set by 表示6.
                If DS_事業者登録_表示(0).Item("夜間対応型訪問介護").ToString = "71" Then
                    .chk71.Checked = True
                End If

                ' 認知症対応型通所介護 is ticked by 72. Its 施設等の区分 and 入浴介助加算 groups are set later by 表示6.
                If DS_事業者登録_表示(0).Item("認知症対応型通所介護").ToString = "72" Then
                    .chk72.Checked = True
                End If

                ' 小規模多機能型居宅介護 uses 73. No option group in this module reads a 小規模多機能 column, so
                ' chk73 and chk75 are its only controls here.
                If DS_事業者登録_表示(0).Item("小規模多機能型居宅介護").ToString = "73" Then
                    .chk73.Checked = True
                End If

                ' 介護予防認知症対応型通所介護 uses 74. It is set from its own column, apart from chk72.
                If DS_事業者登録_表示(0).Item("介護予防認知症対応型通所介護").ToString = "74" Then
                    .chk74.Checked = True
                End If
                '2015.9.24
                If DS_事業者登録_表示(0).Item("介護予防小規模多機能型居宅介護").ToString = "75" Then
                    .chk75.Checked = True
                End If
                '2015.9.24
                If DS_事業者登録_表示(0).Item("その他_市町村特別給付等").ToString = "81" Then
                    ' Code 81 is the last check box. Every test after this compares the column
                    ' with a number instead of a string.
                    .chk81.Checked = True
                End If

                ' The column text is compared with a number, so VB first turns the text into a
                ' Double. A stored "2" or "2.0" both equal 2. An empty value, which a null column
                ' becomes after ToString, or any non-numeric text throws InvalidCastException, and
                ' the later options in this method are then never set.
                If DS_事業者登録_表示(0).Item("訪問介護施設等の区分").ToString = 1 Then
                    ' A value outside 1 to 3 selects nothing, so the group keeps whatever choice
                    ' it had before this call.
                    .opt訪問介護施設等の区分1.Checked = True
                End If

                ' Example: the stored text is "2". The first test converts "2" to 2.0 and compares
                ' it with 1, which is false. This test is true and selects button 2, and the third
                ' test is false. Each If converts the same text again.
                If DS_事業者登録_表示(0).Item("訪問介護施設等の区分").ToString = 2 Then
                    .opt訪問介護施設等の区分2.Checked = True
                End If

                ' 3 is the highest value handled for 訪問介護施設等の区分. A 4 or a 0 converts without error
                ' but selects nothing.
                If DS_事業者登録_表示(0).Item("訪問介護施設等の区分").ToString = 3 Then
                    .opt訪問介護施設等の区分3.Checked = True
                End If

                ' Comparing a String with an Integer literal compiles only while Option Strict is
                ' Off, and this file sets only Option Explicit.
                If DS_事業者登録_表示(0).Item("訪問介護特別地域加算").ToString = 1 Then
                    .opt訪問介護特別地域加算無.Checked = True
                End If

                ' A stored "2.5" converts to 2.5, equals neither 1 nor 2, and leaves both
                ' 訪問介護特別地域加算 buttons as they were.
                If DS_事業者登録_表示(0).Item("訪問介護特別地域加算").ToString = 2 Then
                    .opt訪問介護特別地域加算有.Checked = True
                End If

                ' 訪問入浴介護特別地域加算 drives its own pair. A non-numeric value throws at this first test,
                ' before the 有 test is reached.
                If DS_事業者登録_表示(0).Item("訪問入浴介護特別地域加算").ToString = 1 Then
                    .opt訪問入浴介護特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問入浴介護特別地域加算").ToString = 2 Then
                    ' Once 有 is selected here, the method goes on to the next column, so this pair
                    ' is settled before any later throw can happen.
                    .opt訪問入浴介護特別地域加算有.Checked = True
                End If

                '2015.10.8
                If DS_事業者登録_表示(0).Item("訪問看護施設等の区分").ToString = 1 Then
                    .opt訪問入浴介護特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護施設等の区分").ToString = 2 Then
                    .opt訪問入浴介護特別地域加算有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護特別地域加算").ToString = 1 Then
                    .opt訪問看護特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護特別地域加算").ToString = 2 Then
                    .opt訪問看護特別地域加算有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護緊急時訪問看護加算").ToString = 1 Then
                    .opt訪問入浴介護特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護緊急時訪問看護加算").ToString = 2 Then
                    .opt訪問入浴介護特別地域加算有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護特別管理体制").ToString = 1 Then
                    .opt訪問入浴介護特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問看護特別管理体制").ToString = 2 Then
                    .opt訪問入浴介護特別地域加算有.Checked = True
                End If
                '2015.10.9
                If DS_事業者登録_表示(0).Item("訪問リハ施設等の区分").ToString = 1 Then
                    ' 訪問リハ施設等の区分 has only two buttons. Values 1 and 2 select them in order, and 3
                    ' or more selects nothing.
                    .opt訪問リハ施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("訪問リハ施設等の区分").ToString = 2 Then
                    .opt訪問リハ施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護施設等の区分").ToString = 1 Then
                    ' 通所介護施設等の区分 takes values 1 to 5, the widest group on this page, and each
                    ' value selects the button with the same number.
                    .opt通所介護施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護施設等の区分").ToString = 2 Then
                    .opt通所介護施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護施設等の区分").ToString = 3 Then
                    .opt通所介護施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護施設等の区分").ToString = 4 Then
                    .opt通所介護施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護施設等の区分").ToString = 5 Then
                    ' Example: a stored "05" converts to 5 and selects button 5, because leading
                    ' zeros do not change the numeric value.
                    .opt通所介護施設等の区分5.Checked = True
                End If

                ' In each 無/有 pair, 1 selects 無 and 2 selects 有. Any other value selects neither.
                If DS_事業者登録_表示(0).Item("通所介護機能訓練指導体制").ToString = 1 Then
                    .opt通所介護機能訓練指導体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護機能訓練指導体制").ToString = 2 Then
                    .opt通所介護機能訓練指導体制有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護食事提供体制").ToString = 1 Then
                    ' 食事提供体制, 入浴介助体制 and 特別入浴介助体制 each read their own column, so a row can select
                    ' 有 in one and 無 in another.
                    .opt通所介護食事提供体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護食事提供体制").ToString = 2 Then
                    .opt通所介護食事提供体制有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護入浴介助体制").ToString = 1 Then
                    ' Conversion errors are not caught anywhere in this method. An unreadable
                    ' 通所介護入浴介助体制 ends 表示１ here and goes to the caller.
                    .opt通所介護入浴介助体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護入浴介助体制").ToString = 2 Then
                    .opt通所介護入浴介助体制有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護特別入浴介助体制").ToString = 1 Then
                    .opt通所介護特別入浴介助体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護特別入浴介助体制").ToString = 2 Then
                    .opt通所介護特別入浴介助体制有.Checked = True
                End If

                ' For 送迎体制, 1 selects 対応不可 and 2 selects 対応可.
                If DS_事業者登録_表示(0).Item("通所介護送迎体制").ToString = 1 Then
                    .opt通所介護送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所介護送迎体制").ToString = 2 Then
                    .opt通所介護送迎体制対応可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ施設等の区分").ToString = 1 Then
                    ' 通所リハ施設等の区分 handles 1 to 3 only, two values fewer than the 通所介護 group above.
                    .opt通所リハ施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ施設等の区分").ToString = 2 Then
                    .opt通所リハ施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ施設等の区分").ToString = 3 Then
                    .opt通所リハ施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ食事提供体制").ToString = 1 Then
                    ' The 通所リハ pairs follow the 通所介護 pattern but read 通所リハ columns, so the two
                    ' services can show different choices.
                    .opt通所リハ食事提供体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ食事提供体制").ToString = 2 Then
                    .opt通所リハ食事提供体制有.Checked = True
                End If

                ' 通所リハ入浴介助体制 and 通所リハ特別入浴介助体制 are separate columns, and each drives only its own
                ' pair of buttons.
                If DS_事業者登録_表示(0).Item("通所リハ入浴介助体制").ToString = 1 Then
                    .opt通所リハ入浴介助体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ入浴介助体制").ToString = 2 Then
                    .opt通所リハ入浴介助体制有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ特別入浴介助体制").ToString = 1 Then
                    .opt通所リハ特別入浴介助体制無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ特別入浴介助体制").ToString = 2 Then
                    .opt通所リハ特別入浴介助体制有.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ送迎体制").ToString = 1 Then
                    .opt通所リハ送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("通所リハ送迎体制").ToString = 2 Then
                    .opt通所リハ送迎体制対応可.Checked = True
                End If

                ' This is the last group set by 表示１. An exception in any earlier numeric
                ' comparison leaves it unset.
                If DS_事業者登録_表示(0).Item("福祉用具貸与特別地域加算").ToString = 1 Then
                    .opt福祉用具貸与特別地域加算無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("福祉用具貸与特別地域加算").ToString = 2 Then
                    .opt福祉用具貸与特別地域加算有.Checked = True
                End If

            End With

        End If

    End Sub

    ''' <summary>
    ''' Fills the 短期入所生活介護 and 短期入所療養介護老健 option groups on the second page from the first row of the
    ''' same table. The empty-table check, the numeric comparison rules and the never-cleared
    ''' behaviour are the same as in 表示１.
    ''' </summary>
    Public Sub 表示2()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' Each call reads the table again, so rows changed between the call to 表示１ and this one
        ' show up here. Pages can therefore reflect different states of the table.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                ' Values 1 to 4 map one to one onto the four 施設等の区分 buttons. A null column throws
                ' before any button of this page is set.
                If DS_事業者登録_表示(0).Item("短期入所生活介護施設等の区分").ToString = 1 Then
                    .opt短期入所生活介護施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護施設等の区分").ToString = 2 Then
                    .opt短期入所生活介護施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護施設等の区分").ToString = 3 Then
                    .opt短期入所生活介護施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護施設等の区分").ToString = 4 Then
                    .opt短期入所生活介護施設等の区分4.Checked = True
                End If

                ' 人員配置区分 values 1 to 3 select buttons 1 to 3. This column is separate from 施設等の区分,
                ' so the two groups are set independently.
                If DS_事業者登録_表示(0).Item("短期入所生活介護人員配置区分").ToString = 1 Then
                    .opt短期入所生活介護人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護人員配置区分").ToString = 2 Then
                    .opt短期入所生活介護人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護人員配置区分").ToString = 3 Then
                    .opt短期入所生活介護人員配置区分3.Checked = True
                End If

                ' 機能訓練指導体制 and 夜間勤務条件基準 are two-button groups, and only values 1 and 2 are
                ' handled.
                If DS_事業者登録_表示(0).Item("短期入所生活介護機能訓練指導体制").ToString = 1 Then
                    .opt短期入所生活機能訓練指導体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護機能訓練指導体制").ToString = 2 Then
                    .opt短期入所生活機能訓練指導体制2.Checked = True
                End If

                ' The column name includes 短期入所生活介護 while the button names shorten it to 短期入所生活.
                ' Only this If links the two.
                If DS_事業者登録_表示(0).Item("短期入所生活介護夜間勤務条件基準").ToString = 1 Then
                    .opt短期入所生活夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護夜間勤務条件基準").ToString = 2 Then
                    .opt短期入所生活夜間勤務条件基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護送迎体制").ToString = 1 Then
                    .opt短期入所生活介護送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所生活介護送迎体制").ToString = 2 Then
                    .opt短期入所生活介護送迎体制対応可.Checked = True
                End If

                ' This column takes values 1 to 6, each selecting the button with the same number.
                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 1 Then
                    .opt短期入所療養老健施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 2 Then
                    .opt短期入所療養老健施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 3 Then
                    .opt短期入所療養老健施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 4 Then
                    .opt短期入所療養老健施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 5 Then
                    .opt短期入所療養老健施設等の区分5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 6 Then
                    .opt短期入所療養老健施設等の区分6.Checked = True
                End If

                ' リハビリ加算状況体制 has two buttons. Their names leave out 加算状況, so the column and the
                ' controls are tied only by this If.
                If DS_事業者登録_表示(0).Item("短期入所療養介護老健リハビリ加算状況体制").ToString = 1 Then
                    .opt短期入所療養老健リハビリ体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健リハビリ加算状況体制").ToString = 2 Then
                    .opt短期入所療養老健リハビリ体制2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健人員配置区分").ToString = 1 Then
                    .opt短期入所療養老健人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健人員配置区分").ToString = 2 Then
                    .opt短期入所療養老健人員配置区分2.Checked = True
                End If

                ' The column is named with 痴呆専門棟 and the buttons with 認知症専門棟. Only this If ties
                ' them together, so a rename on either side has to be matched here.
                If DS_事業者登録_表示(0).Item("短期入所療養介護老健痴呆専門棟").ToString = 1 Then
                    .opt短期入所療養老健認知症専門棟無.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健痴呆専門棟").ToString = 2 Then
                    .opt短期入所療養老健認知症専門棟有.Checked = True
                End If

                ' Here the buttons are named 不可 and 可 rather than 対応不可 and 対応可. 1 selects 不可 and 2
                ' selects 可.
                If DS_事業者登録_表示(0).Item("短期入所療養介護老健送迎体制").ToString = 1 Then
                    .opt短期入所療養老健送迎体制不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健送迎体制").ToString = 2 Then
                    .opt短期入所療養老健送迎体制可.Checked = True
                End If

            End With

        End If

    End Sub

    ''' <summary>
    ''' Fills the short-stay 病院, 診療所, 認知症疾患型 and unit-type option groups on the third page from the
    ''' first row. A value with no matching If leaves its group unchanged.
    ''' </summary>
    Public Sub 表示3()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' This is again a fresh table. 表示3 does not reuse the rows that 表示2 read.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                ' Values 1 to 7 each select the 病院施設等区分 button with the same number.
                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 1 Then
                    .opt短期入所療養病院施設等区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 2 Then
                    .opt短期入所療養病院施設等区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 3 Then
                    .opt短期入所療養病院施設等区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 4 Then
                    .opt短期入所療養病院施設等区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 5 Then
                    .opt短期入所療養病院施設等区分5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 6 Then
                    .opt短期入所療養病院施設等区分6.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護老健施設等の区分").ToString = 7 Then
                    .opt短期入所療養病院施設等区分7.Checked = True
                End If

                ' 病院療養型人員配置区分 takes 1 to 3, and each value selects the button with the same
                ' number.
                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型人員配置区分").ToString = 1 Then
                    .opt短期入所病院病院療養型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型人員配置区分").ToString = 2 Then
                    .opt短期入所病院病院療養型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型人員配置区分").ToString = 3 Then
                    .opt短期入所病院病院療養型人員配置区分3.Checked = True
                End If

                ' 療養環境基準 for 病院療養型 has four buttons, one for each value from 1 to 4.
                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型療養環境基準").ToString = 1 Then
                    .opt短期入所病院病院療養型療養環境基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型療養環境基準").ToString = 2 Then
                    .opt短期入所病院病院療養型療養環境基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型療養環境基準").ToString = 3 Then
                    .opt短期入所病院病院療養型療養環境基準3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型療養環境基準").ToString = 4 Then
                    .opt短期入所病院病院療養型療養環境基準4.Checked = True
                End If

                ' 医師の配置基準 is a two-button group that takes 1 or 2.
                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型医師の配置基準").ToString = 1 Then
                    .opt短期入所病院病院療養型医師の配置基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型医師の配置基準").ToString = 2 Then
                    .opt短期入所病院病院療養型医師の配置基準2.Checked = True
                End If

                ' 夜間勤務条件基準 has four buttons. Values 1 to 4 map straight across, and 7 or more
                ' selects nothing.
                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 1 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 2 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 3 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 4 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準4.Checked = True
                End If

                ' Stored values 5 and 6 select the same buttons as 1 and 2. After display, the
                ' buttons alone cannot show which of the two numbers was stored.
                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 5 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型夜間勤務条件基準").ToString = 6 Then
                    .opt短期入所病院病院療養型夜間勤務条件基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型送迎体制").ToString = 1 Then
                    .opt短期入所病院病院療養型送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護病院療養型送迎体制").ToString = 2 Then
                    .opt短期入所病院病院療養型送迎体制対応可.Checked = True
                End If

                ' The 診療所療養型 groups have fewer choices than the 病院療養型 ones: two for 人員配置区分 and
                ' three for 療養環境基準.
                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型人員配置区分").ToString = 1 Then
                    .opt短期入所病院診療所療養型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型人員配置区分").ToString = 2 Then
                    .opt短期入所病院診療所療養型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型療養環境基準").ToString = 1 Then
                    .opt短期入所病院診療所療養型療養環境基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型療養環境基準").ToString = 2 Then
                    .opt短期入所病院診療所療養型療養環境基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型療養環境基準").ToString = 3 Then
                    .opt短期入所病院診療所療養型療養環境基準3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型送迎体制").ToString = 1 Then
                    .opt短期入所病院診療所療養型送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護診療所療養型送迎体制").ToString = 2 Then
                    .opt短期入所病院診療所療養型送迎体制対応可.Checked = True
                End If

                ' The column names keep 痴呆疾患型 while the buttons use 認知症疾患型. Values 1 to 4 select
                ' the buttons with the same number.
                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型人員配置区分").ToString = 1 Then
                    .opt短期入所病院認知症疾患型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型人員配置区分").ToString = 2 Then
                    .opt短期入所病院認知症疾患型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型人員配置区分").ToString = 3 Then
                    .opt短期入所病院認知症疾患型人員配置区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型人員配置区分").ToString = 4 Then
                    .opt短期入所病院認知症疾患型人員配置区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型送迎体制").ToString = 1 Then
                    .opt短期入所病院認知症疾患型送迎体制対応不可.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護痴呆疾患型送迎体制").ToString = 2 Then
                    .opt短期入所病院認知症疾患型送迎体制対応可.Checked = True
                End If

                ' Only values 1 and 2 are handled. 1 selects the Ⅰ型 button and 2 selects the Ⅱ型
                ' button.
                If DS_事業者登録_表示(0).Item("短期入所療養介護ユニット型認知症疾患型人員配置区分").ToString = 1 Then
                    .opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("短期入所療養介護ユニット型認知症疾患型人員配置区分").ToString = 2 Then
                    .opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Checked = True
                End If
            End With

        End If

    End Sub

    ''' <summary>
    ''' Fills the 特定施設, 介護老人福祉施設, 介護老人保健施設 and 居宅介護支援 option groups on the fourth page from the
    ''' first row of the table.
    ''' </summary>
    Public Sub 表示4()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' Like the other pages, this method reads the whole table again. An empty table leaves
        ' every control on the fourth page untouched.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                ' Values 1 to 7 each select the 施設等の区分 button with the same number. Anything else
                ' selects nothing.
                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 1 Then
                    .opt特定施設施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 2 Then
                    .opt特定施設施設等の区分2.Checked = True
                End If


                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 3 Then
                    .opt特定施設施設等の区分3.Checked = True
                End If


                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 4 Then
                    .opt特定施設施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 5 Then
                    .opt特定施設施設等の区分5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 6 Then
                    .opt特定施設施設等の区分6.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護施設等の区分").ToString = 7 Then
                    .opt特定施設施設等の区分7.Checked = True
                End If

                ' 有料老人ホーム and 軽費老人ホーム each have a two-button 人員配置区分 group, and values 1 and 2
                ' select the buttons in order.
                If DS_事業者登録_表示(0).Item("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString = 1 Then
                    .opt特定施設有料老人ホーム人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString = 2 Then
                    .opt特定施設有料老人ホーム人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護軽費老人ホーム人員配置区分").ToString = 1 Then
                    .opt特定施設軽費老人ホーム人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護軽費老人ホーム人員配置区分").ToString = 2 Then
                    .opt特定施設軽費老人ホーム人員配置区分2.Checked = True
                End If

                ' Only value 1 is handled for this column. Any other value leaves the single
                ' button as it was.
                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護養護老人ホーム人員配置区分").ToString = 1 Then
                    .opt特定施設養護老人ホーム人員配置区分.Checked = True
                End If

                ' 高齢者専用賃貸住宅 has two buttons, unlike the single 養護老人ホーム button above.
                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護高齢者専用賃貸住宅人員配置区分").ToString = 1 Then
                    .opt特定施設高齢者専用賃貸住宅人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護高齢者専用賃貸住宅人員配置区分").ToString = 2 Then
                    .opt特定施設高齢者専用賃貸住宅人員配置区分2.Checked = True
                End If

                ' In 特定施設機能訓練指導体制, 1 selects button 1 and 2 selects button 2.
                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護機能訓練指導体制").ToString = 1 Then
                    .opt特定施設機能訓練指導体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("特定施設入所者生活介護機能訓練指導体制").ToString = 2 Then
                    .opt特定施設機能訓練指導体制2.Checked = True
                End If

                ' The first button's name is written with a full-width digit, unlike the others in
                ' this group, and must be referenced exactly as it stands.
                If DS_事業者登録_表示(0).Item("介護老人福祉施設施設等の区分").ToString = 1 Then
                    .opt介護老人福祉施設施設等の区分１.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施設等の区分").ToString = 2 Then
                    .opt介護老人福祉施設施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施設等の区分").ToString = 3 Then
                    .opt介護老人福祉施設施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施設等の区分").ToString = 4 Then
                    .opt介護老人福祉施設施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施機能訓練指導体制").ToString = 1 Then
                    .opt介護老人福祉機能訓練指導体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施機能訓練指導体制").ToString = 2 Then
                    .opt介護老人福祉機能訓練指導体制2.Checked = True
                End If

                ' 常勤専従医師配置, 精神科医師定期的療養指導 and 夜間勤務条件基準 are all two-button groups driven by 1 or 2.
                If DS_事業者登録_表示(0).Item("介護老人福祉施設施常勤専従医師配置").ToString = 1 Then
                    .opt介護老人福祉常勤専従医師配置1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施常勤専従医師配置").ToString = 2 Then
                    .opt介護老人福祉常勤専従医師配置2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施精神科医師定期的療養指導").ToString = 1 Then
                    .opt介護老人福祉精神科医師定期的療養指導1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施精神科医師定期的療養指導").ToString = 2 Then
                    .opt介護老人福祉精神科医師定期的療養指導2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施夜間勤務条件基準").ToString = 1 Then
                    .opt介護老人福祉夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人福祉施設施夜間勤務条件基準").ToString = 2 Then
                    .opt介護老人福祉夜間勤務条件基準2.Checked = True
                End If

                ' Values 1 to 6 each select the button with the same number.
                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 1 Then
                    .opt介護老人保健施設施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 2 Then
                    .opt介護老人保健施設施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 3 Then
                    .opt介護老人保健施設施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 4 Then
                    .opt介護老人保健施設施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 5 Then
                    .opt介護老人保健施設施設等の区分5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施設施設等の区分").ToString = 6 Then
                    .opt介護老人保健施設施設等の区分6.Checked = True
                End If

                ' For 介護老人保健施設, リハビリの加算状況 and 痴呆専門棟 each select button 1 or 2 by value.
                If DS_事業者登録_表示(0).Item("介護老人保健施リハビリの加算状況").ToString = 1 Then
                    .opt介護老人保健施設リハビリ体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施リハビリの加算状況").ToString = 2 Then
                    .opt介護老人保健施設リハビリ体制2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施痴呆専門棟").ToString = 1 Then
                    .opt介護老人保健施設認知症専門棟1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護老人保健施痴呆専門棟").ToString = 2 Then
                    .opt介護老人保健施設認知症専門棟2.Checked = True
                End If

                ' This is the last group on the fourth page. A null value here throws only after
                ' every group above it has been set.
                If DS_事業者登録_表示(0).Item("居宅介護支援特別地域加算").ToString = 1 Then
                    .opt居宅介護支援特別地域加算1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("居宅介護支援特別地域加算").ToString = 2 Then
                    .opt居宅介護支援特別地域加算2.Checked = True
                End If

            End With

        End If

    End Sub

    ''' <summary>
    ''' Fills the 介護療養型医療施設 option groups on the fifth page from the first row of the table. The
    ''' column names carry the 療養型, 診療所型 and 認知症疾患型 parts, so each part's buttons are set
    ''' independently.
    ''' </summary>
    Public Sub 表示5()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' This is again a fresh table. If Fill fails, for example because the database file cannot
        ' be opened, the exception leaves this method before any control changes.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                ' Values 1 to 8 each select the 施設等の区分 button with the same number.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 1 Then
                    .opt介護療養型医療施設施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 2 Then
                    .opt介護療養型医療施設施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 3 Then
                    .opt介護療養型医療施設施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 4 Then
                    .opt介護療養型医療施設施設等の区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 5 Then
                    .opt介護療養型医療施設施設等の区分5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 6 Then
                    .opt介護療養型医療施設施設等の区分6.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 7 Then
                    .opt介護療養型医療施設施設等の区分7.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設施設等の区分").ToString = 8 Then
                    .opt介護療養型医療施設施設等の区分8.Checked = True
                End If

                ' 療養型人員配置区分 takes 1 to 3.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型人員配置区分").ToString = 1 Then
                    .opt介護療養型医療施設療養型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型人員配置区分").ToString = 2 Then
                    .opt介護療養型医療施設療養型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型人員配置区分").ToString = 3 Then
                    .opt介護療養型医療施設療養型人員配置区分3.Checked = True
                End If

                ' 療養環境基準 takes 1 to 4, and each value goes to the button with the same number.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型療養環境基準").ToString = 1 Then
                    .opt介護療養型医療施設療養型療養環境基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型療養環境基準").ToString = 2 Then
                    .opt介護療養型医療施設療養型療養環境基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型療養環境基準").ToString = 3 Then
                    .opt介護療養型医療施設療養型療養環境基準3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型療養環境基準").ToString = 4 Then
                    .opt介護療養型医療施設療養型療養環境基準4.Checked = True
                End If

                ' 医師の配置基準 has two buttons and takes 1 or 2.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型医師の配置基準").ToString = 1 Then
                    .opt介護療養型医療施設療養型医師の配置基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型医師の配置基準").ToString = 2 Then
                    .opt介護療養型医療施設療養型医師の配置基準2.Checked = True
                End If

                ' Values 1 to 6 each select the 夜間勤務条件基準 button with the same number.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 1 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 2 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 3 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 4 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準4.Checked = True
                End If

                ' In the short-stay 病院療養型 group in 表示3, values 5 and 6 select buttons 1 and 2.
                ' Here, values 5 and 6 have buttons of their own.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 5 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準5.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設療養型夜間勤務条件基準").ToString = 6 Then
                    .opt介護療養型医療施設療養型夜間勤務条件基準6.Checked = True
                End If

                ' In the 診療所型 groups, 人員配置区分 takes 1 or 2 and 療養環境基準 takes 1 to 3.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設診療所型人員配置区分").ToString = 1 Then
                    .opt介護療養型医療施設診療所型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設診療所型人員配置区分").ToString = 2 Then
                    .opt介護療養型医療施設診療所型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設診療所型療養環境基準").ToString = 1 Then
                    .opt介護療養型医療施設診療所型療養環境基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設診療所型療養環境基準").ToString = 2 Then
                    .opt介護療養型医療施設診療所型療養環境基準2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設診療所型療養環境基準").ToString = 3 Then
                    .opt介護療養型医療施設診療所型療養環境基準3.Checked = True
                End If

                ' Values 1 to 5 each select the 人員配置区分 button with the same number.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設認知症疾患型人員配置区分").ToString = 1 Then
                    .opt介護療養型医療施設認知症疾患型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設認知症疾患型人員配置区分").ToString = 2 Then
                    .opt介護療養型医療施設認知症疾患型人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設認知症疾患型人員配置区分").ToString = 3 Then
                    .opt介護療養型医療施設認知症疾患型人員配置区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設認知症疾患型人員配置区分").ToString = 4 Then
                    ' A stored 4 selects button 4 here, and the next column is still read
                    ' afterwards.
                    .opt介護療養型医療施設認知症疾患型人員配置区分4.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設認知症疾患型人員配置区分").ToString = 5 Then
                    .opt介護療養型医療施設認知症疾患型人員配置区分5.Checked = True
                End If

                ' Only stored values 4 and 5 are handled for this column. 4 selects
                ' ユニット認知症疾患型人員配置区分1 and 5 selects 人員配置区分2. Values 1 to 3 select nothing.
                If DS_事業者登録_表示(0).Item("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString = 4 Then
                    .opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString = 5 Then
                    .opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Checked = True
                End If
            End With

        End If

    End Sub

    ''' <summary>
    ''' Fills the 夜間対応型訪問介護, 認知症対応型通所介護, 地域密着型介護老人福祉施設 and 地域密着型特定施設 option groups on the sixth page
    ''' from the first row of the table.
    ''' </summary>
    Public Sub 表示6()

        'データベースに接続
        Dim DB As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '連結部品（データアダプタとテーブルの定義）
        Dim DA As New OleDbDataAdapter("SELECT * FROM 事業者登録 ", DB)
        ' This is the same independent read as on the other pages, and this method shares no
        ' variable with them.
        Dim DS_事業者登録_表示 As DataTable = New DataTable

        'レコードを取り出す
        DA.Fill(DS_事業者登録_表示)
        '指定されたレコードの存在を確認
        If DS_事業者登録_表示.Rows.Count > 0 Then
            '各項目を画面に表示(IFで居宅データが存在した場合)


            With F_事業者登録

                ' 夜間対応型訪問介護施設等の区分 has two buttons, for values 1 and 2.
                If DS_事業者登録_表示(0).Item("夜間対応型訪問介護施設等の区分").ToString = 1 Then
                    .opt夜間対応型訪問介護施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("夜間対応型訪問介護施設等の区分").ToString = 2 Then
                    .opt夜間対応型訪問介護施設等の区分2.Checked = True
                End If

                ' 認知症対応型通所介護施設等の区分 takes 1 to 3, and the 入浴介助加算 pair after it takes 1 or 2.
                If DS_事業者登録_表示(0).Item("認知症対応型通所介護施設等の区分").ToString = 1 Then
                    .opt認知症対応型通所介護施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("認知症対応型通所介護施設等の区分").ToString = 2 Then
                    .opt認知症対応型通所介護施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("認知症対応型通所介護施設等の区分").ToString = 3 Then
                    .opt認知症対応型通所介護施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("認知症対応型通所介護入浴介助加算").ToString = 1 Then
                    .opt認知症対応型通所介護入浴介助加算1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("認知症対応型通所介護入浴介助加算").ToString = 2 Then
                    .opt認知症対応型通所介護入浴介助加算2.Checked = True
                End If

                ' Values 1 to 4 each select the button with the same number.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設施設等の区分").ToString = 1 Then
                    .opt地域密着型介護老人福祉施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設施設等の区分").ToString = 2 Then
                    .opt地域密着型介護老人福祉施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設施設等の区分").ToString = 3 Then
                    .opt地域密着型介護老人福祉施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設施設等の区分").ToString = 4 Then
                    .opt地域密着型介護老人福祉施設等の区分4.Checked = True
                End If

                ' 人員配置区分 and 機能訓練体制 are two-button groups. The column says 機能訓練体制 while the
                ' buttons say 機能訓練指導体制, and only this If links them.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設人員配置区分").ToString = 1 Then
                    .opt地域密着型介護老人福祉人員配置区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設人員配置区分").ToString = 2 Then
                    .opt地域密着型介護老人福祉人員配置区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設機能訓練体制").ToString = 1 Then
                    .opt地域密着型介護老人福祉機能訓練指導体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設機能訓練体制").ToString = 2 Then
                    .opt地域密着型介護老人福祉機能訓練指導体制2.Checked = True
                End If

                ' As everywhere in this module, comparing with a number means a null column throws
                ' InvalidCastException here. That stops this method before the 地域密着型特定施設 groups
                ' below are set.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設常勤専従医師配置").ToString = 1 Then
                    .opt地域密着型介護老人福祉常勤専従医師配置1.Checked = True
                End If


                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設常勤専従医師配置").ToString = 2 Then
                    .opt地域密着型介護老人福祉常勤専従医師配置2.Checked = True
                End If

                ' The column says 定期的診療指導 and the buttons say 定期的療養指導. The names differ and are
                ' tied together only here.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設精神科医師定期的診療指導").ToString = 1 Then
                    .opt地域密着型介護老人福祉精神科医師定期的療養指導1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設精神科医師定期的診療指導").ToString = 2 Then
                    .opt地域密着型介護老人福祉精神科医師定期的療養指導2.Checked = True
                End If

                ' 夜間勤務条件基準 has two buttons and takes 1 or 2.
                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設夜間勤務条件基準").ToString = 1 Then
                    .opt地域密着型介護老人福祉夜間勤務条件基準1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型介護老人福祉施設夜間勤務条件基準").ToString = 2 Then
                    .opt地域密着型介護老人福祉夜間勤務条件基準2.Checked = True
                End If

                ' Item looks the column up by this exact name. If the table has no column spelled
                ' this way, it throws ArgumentException, so the name here and the table's column
                ' must change together.
                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 1 Then
                    .opt地域密着型特定施設施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 2 Then
                    .opt地域密着型特定施設施設等の区分2.Checked = True
                End If

                ' Example: a stored "3" selects 区分3 here. The later tests for 5 to 8 are still
                ' evaluated, but none of them matches.
                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 3 Then
                    .opt地域密着型特定施設施設等の区分3.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 4 Then
                    .opt地域密着型特定施設施設等の区分4.Checked = True
                End If

                ' Stored values 5 to 8 select the same four buttons as 1 to 4: 5 selects 区分1, 6
                ' selects 区分2, 7 selects 区分3 and 8 selects 区分4.
                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 5 Then
                    .opt地域密着型特定施設施設等の区分1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 6 Then
                    .opt地域密着型特定施設施設等の区分2.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 7 Then
                    .opt地域密着型特定施設施設等の区分3.Checked = True
                End If

                ' 8 is the highest value handled. A 9 converts without error but selects nothing.
                If DS_事業者登録_表示(0).Item("域密着型特定施設入居者介護施設等の区分").ToString = 8 Then
                    .opt地域密着型特定施設施設等の区分4.Checked = True
                End If

                ' Only values 1 and 2 are handled. Any other stored value leaves both buttons as
                ' they were.
                If DS_事業者登録_表示(0).Item("地域密着型特定施設入居者介護機能訓練指導体制").ToString = 1 Then
                    .opt地域密着型特定施設機能訓練指導体制1.Checked = True
                End If

                If DS_事業者登録_表示(0).Item("地域密着型特定施設入居者介護機能訓練指導体制").ToString = 2 Then
                    .opt地域密着型特定施設機能訓練指導体制2.Checked = True
                End If
            End With

        End If

    End Sub

End Module
