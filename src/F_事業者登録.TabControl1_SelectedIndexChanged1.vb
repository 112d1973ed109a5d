' Fills the tab pages of the provider registration form from an Access database whenever the
' selected tab changes. Each call opens its own OleDb connection to a fixed .mdb path and reads
' all of 事業者登録 into a local DataTable. If the file cannot be opened or the table cannot be read,
' the exception is not caught and leaves the handler. Page 1 turns stored service codes into check
' boxes. Pages 2 to 7 enable panels from those boxes, and on pages 4 and 6 from option buttons as
' well, then preselect option buttons from coded columns, and page 8 copies 介護支援事業者 into a grid
' and text boxes. No branch passes data to another; they share state only through the form's
' controls, which keep their values across calls.
Imports System.Data.OleDb

Partial Public Class F_事業者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every tab switch and fills only the page just selected. The data comes from the
    ''' first row of 事業者登録, and on page 8 from 介護支援事業者. It only ever turns things on: ticks, option
    ''' buttons and panel Enabled flags are never cleared here. A control set earlier in the session
    ''' stays set, even when the stored value is now empty or different.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged1(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        'DBへ接続
        Dim DBConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" &
                                                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データアダプタをインスタンス化(事業者登録用)
        Dim jigyosyaAdapter As New OleDbDataAdapter("SELECT * FROM " & "事業者登録", DBConnection)
        ' Fill opens the closed connection and closes it again afterwards, so no Open or Close
        ' call is needed here. The whole table is read before the tab is checked, so the read
        ' happens on every switch, even to pages that use none of it.
        Dim jigyosyaDT As New DataTable

        'データアダプタのFillメソッドを使って、DataTableにデータをセット
        jigyosyaAdapter.Fill(jigyosyaDT)
        ' The SelectedIndex tests are separate Ifs, but only one can match a given index. Page 0
        ' and any index above 8 get nothing filled.
        If TabControl1.SelectedIndex = 1 Then

            'DBから取得した値によって、ChkBoxにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' Only row 0 is used, and any further rows are ignored. A column ticks its box
                ' only when it holds the code that appears in the box's name; for example, 訪問介護 =
                ' 11 ticks chk11. A null column gives "" from ToString and Val("") is 0, which
                ' matches no code, so the box is left as it was. Val reads only the leading
                ' number, so "11" and "11.0" both match 11.
                If Val(jigyosyaDT(0)("訪問介護").ToString) = 11 Then
                    ' The Rows.Count test guards this index: on an empty 事業者登録 table jigyosyaDT(0)
                    ' would throw, and with the guard every box is left as it was. Each column
                    ' name must exist in the table exactly as written, because a missing name
                    ' throws from the row indexer and nothing here catches it. Val also strips
                    ' blanks inside the text, so "1 1" reads as 11 and ticks chk11, and "011"
                    ' gives 11 too.
                    chk11.Checked = True
                End If
                ' Worked example: a 訪問入浴介護 value of 11 gives Val 11, which is not 12, so chk12
                ' stays as it was. chk11 is decided only by the 訪問介護 column, so a code stored in
                ' the wrong column ticks nothing.
                If Val(jigyosyaDT(0)("訪問入浴介護").ToString) = 12 Then
                    chk12.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護").ToString) = 13 Then
                    chk13.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問リハビリテーション").ToString) = 14 Then
                    chk14.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護").ToString) = 15 Then
                    chk15.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハビリテーション").ToString) = 16 Then
                    chk16.Checked = True
                End If
                If Val(jigyosyaDT(0)("福祉用具貸与").ToString) = 17 Then
                    chk17.Checked = True
                End If
                ' The codes jump from 17 to 21, so box names follow the stored codes and not a
                ' running count. In the 21 to 26 block each 介護予防 column carries its service's code
                ' plus 3: 21 and 24, 22 and 25, 23 and 26. These are the pairs that pages 3 and 4
                ' test together.
                If Val(jigyosyaDT(0)("短期入所生活介護").ToString) = 21 Then
                    chk21.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護_保健").ToString) = 22 Then
                    chk22.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護_医療施設等").ToString) = 23 Then
                    chk23.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防短期入所生活介護").ToString) = 24 Then
                    chk24.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防短期入所療養介護_保健").ToString) = 25 Then
                    chk25.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防短期入所療養介護_医療施設等").ToString) = 26 Then
                    chk26.Checked = True
                End If
                ' Of this block, chk33 is tested again on page 5 and chk36 on page 7, where each
                ' enables its own panels.
                If Val(jigyosyaDT(0)("居宅療養管理指導").ToString) = 31 Then
                    chk31.Checked = True
                End If
                If Val(jigyosyaDT(0)("認知症対応型共同生活介護").ToString) = 32 Then
                    chk32.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護").ToString) = 33 Then
                    chk33.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防居宅療養管理指導").ToString) = 34 Then
                    chk34.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防特定施設入居者生活介護").ToString) = 35 Then
                    chk35.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者生活介護").ToString) = 36 Then
                    chk36.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防認知症対応型共同生活介護").ToString) = 37 Then
                    chk37.Checked = True
                End If
                If Val(jigyosyaDT(0)("認知症対応型共同生活介護_短期利用型").ToString) = 38 Then
                    chk38.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防認知症対応型共同生活介護_短期利用型").ToString) = 39 Then
                    chk39.Checked = True
                End If
                ' In the 41 to 46 block, chk43 and chk46 are tested together on page 6, where
                ' either one enables Panel161.
                If Val(jigyosyaDT(0)("特定福祉用具販売").ToString) = 41 Then
                    chk41.Checked = True
                End If
                If Val(jigyosyaDT(0)("住宅改修").ToString) = 42 Then
                    chk42.Checked = True
                End If
                If Val(jigyosyaDT(0)("居宅介護支援").ToString) = 43 Then
                    chk43.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定介護予防福祉用具販売").ToString) = 44 Then
                    chk44.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防住宅改修").ToString) = 45 Then
                    chk45.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防支援").ToString) = 46 Then
                    chk46.Checked = True
                End If
                ' chk51 and chk52 each enable their own panels on page 5. chk53 is the gate for
                ' the page 6 panels, and chk54 enables six panels on page 7.
                If Val(jigyosyaDT(0)("介護老人福祉施設サービス").ToString) = 51 Then
                    chk51.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設サービス").ToString) = 52 Then
                    chk52.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設サービス").ToString) = 53 Then
                    chk53.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設").ToString) = 54 Then
                    chk54.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定入所者介護サービス等").ToString) = 59 Then
                    chk59.Checked = True
                End If
                ' From 61 to 67 each 介護予防 column carries its service's code plus 50; for example,
                ' 訪問看護 is 13 and 介護予防訪問看護 is 63.
                If Val(jigyosyaDT(0)("介護予防訪問介護").ToString) = 61 Then
                    chk61.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防訪問入浴介護").ToString) = 62 Then
                    chk62.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防訪問看護").ToString) = 63 Then
                    chk63.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防訪問リハビリテーション").ToString) = 64 Then
                    chk64.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防通所介護").ToString) = 65 Then
                    chk65.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防通所リハビリテーション").ToString) = 66 Then
                    chk66.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防福祉用具貸与").ToString) = 67 Then
                    chk67.Checked = True
                End If
                ' chk71 and chk72 from this block are tested again on page 7.
                If Val(jigyosyaDT(0)("夜間対応型訪問介護").ToString) = 71 Then
                    chk71.Checked = True
                End If
                If Val(jigyosyaDT(0)("認知症対応型通所介護").ToString) = 72 Then
                    chk72.Checked = True
                End If
                If Val(jigyosyaDT(0)("小規模多機能型居宅介護").ToString) = 73 Then
                    chk73.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防認知症対応型通所介護").ToString) = 74 Then
                    chk74.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護予防小規模多機能型居宅介護").ToString) = 75 Then
                    chk75.Checked = True
                End If
                ' Codes run 11–17, 21–26, 31–39, 41–46, 51–54, 59, 61–67, 71–75 and 81, with one
                ' column and one box for each. A new service needs its column, box and code added
                ' together.
                If Val(jigyosyaDT(0)("その他_市町村特別給付等").ToString) = 81 Then
                    chk81.Checked = True
                End If
            End If
        End If
        ' Panels on this page follow the check boxes as they stand now, not the database. Ticks
        ' the user changed on page 1 therefore take effect here. If the boxes were never ticked,
        ' because page 1 was not visited and nothing else set them, no panel is enabled. Each
        ' service and its 介護予防 column share one panel set, for example chk11 or chk61.
        If TabControl1.SelectedIndex = 2 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk11.Checked = True Or chk61.Checked = True Then
                ' A panel stays enabled even if both boxes are unticked later, because nothing
                ' here sets Enabled back to False.
                Panel10.Enabled = True
                ' 訪問介護 needs two panels, Panel10 and Panel12. A control added for this service in
                ' a further panel is enabled by this branch only if that panel is also listed
                ' here.
                Panel12.Enabled = True
            End If
            If chk12.Checked = True Or chk62.Checked = True Then
                Panel21.Enabled = True
            End If
            If chk13.Checked = True Or chk63.Checked = True Then
                ' 訪問看護 opens four panels, Panel15, Panel17, Panel26 and Panel30, so all four
                ' become usable together.
                Panel17.Enabled = True
                Panel15.Enabled = True
                Panel26.Enabled = True
                Panel30.Enabled = True
            End If
            If chk14.Checked = True Or chk64.Checked = True Then
                ' 訪問リハビリテーション, like 訪問入浴介護 above and 福祉用具貸与 below, opens a single panel.
                Panel27.Enabled = True
            End If
            ' Six panels open together for 通所介護, so all of them depend on the same pair of boxes.
            If chk15.Checked = True Or chk65.Checked = True Then
                Panel39.Enabled = True
                Panel37.Enabled = True
                Panel35.Enabled = True
                Panel33.Enabled = True
                Panel52.Enabled = True
                Panel54.Enabled = True
            End If
            ' 通所リハビリテーション uses its own five panels, separate from 通所介護 above.
            If chk16.Checked = True Or chk66.Checked = True Then
                Panel49.Enabled = True
                Panel47.Enabled = True
                Panel45.Enabled = True
                Panel43.Enabled = True
                Panel56.Enabled = True
            End If
            If chk17.Checked = True Or chk67.Checked = True Then
                Panel59.Enabled = True
            End If

            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' Setting Checked on one option button clears the others in the same container, so
                ' at most one button of a group ends up chosen. A value with no matching button
                ' leaves the previous choice in place. That includes 0 from an empty column, or 4
                ' for this three-button group.
                If Val(jigyosyaDT(0)("訪問介護施設等の区分").ToString) = 1 Then
                    ' Example: a stored 訪問介護施設等の区分 of " 2" gives Val 2, because Val skips blanks,
                    ' so only the second of these three tests matches and opt訪問介護施設等の区分2 is
                    ' chosen. Each test parses the column again. The value is the same every time,
                    ' so at most one of the three can match.
                    opt訪問介護施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問介護施設等の区分").ToString) = 2 Then
                    opt訪問介護施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問介護施設等の区分").ToString) = 3 Then
                    opt訪問介護施設等の区分3.Checked = True
                End If
                ' Val returns a number, so the quoted codes are compared numerically and "1" tests
                ' the same as 1. Code 1 selects the 無 button and code 2 the 有 button.
                If Val(jigyosyaDT(0)("訪問介護特別地域加算").ToString) = "1" Then
                    opt訪問介護特別地域加算無.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問介護特別地域加算").ToString) = "2" Then
                    opt訪問介護特別地域加算有.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問入浴介護特別地域加算").ToString) = "1" Then
                    opt訪問入浴介護特別地域加算無.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問入浴介護特別地域加算").ToString) = "2" Then
                    opt訪問入浴介護特別地域加算有.Checked = True
                End If
                ' 訪問看護 has only two 区分 buttons. A stored 3, which selects a button for 訪問介護 above,
                ' therefore changes nothing here.
                If Val(jigyosyaDT(0)("訪問看護施設等の区分").ToString) = "1" Then
                    opt訪問看護施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護施設等の区分").ToString) = "2" Then
                    opt訪問看護施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護特別地域加算").ToString) = "1" Then
                    opt訪問看護特別地域加算無.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護特別地域加算").ToString) = "2" Then
                    opt訪問看護特別地域加算有.Checked = True
                End If
                ' 緊急時訪問看護加算 and 特別管理体制 below are separate groups. Choosing an option button clears
                ' the others in its container, so each group's buttons must sit in a container of
                ' their own for both stored choices to show at once.
                If Val(jigyosyaDT(0)("訪問看護緊急時訪問看護加算").ToString) = "1" Then
                    opt訪問看護緊急時訪問看護加算無.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護緊急時訪問看護加算").ToString) = "2" Then
                    opt訪問看護緊急時訪問看護加算有.Checked = True
                End If
                ' For the 体制 columns with 対応 buttons, code 1 selects 対応不可 and code 2 selects 対応可.
                ' The 送迎体制 columns below follow the same rule.
                If Val(jigyosyaDT(0)("訪問看護特別管理体制").ToString) = "1" Then
                    opt訪問看護特別管理加算対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問看護特別管理体制").ToString) = "2" Then
                    opt訪問看護特別管理加算対応可.Checked = True
                End If
                ' 訪問リハ 区分 also stops at code 2, so a stored 3 leaves its current choice.
                If Val(jigyosyaDT(0)("訪問リハ施設等の区分").ToString) = "1" Then
                    opt訪問リハ施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("訪問リハ施設等の区分").ToString) = "2" Then
                    opt訪問リハ施設等の区分2.Checked = True
                End If
                ' 通所介護 区分 is the largest group on this page, with five buttons for codes 1 to 5. A
                ' stored 6, or 0 from an empty column, selects none. A stored "5.5" gives Val 5.5,
                ' which equals no code, so it selects none either.
                If Val(jigyosyaDT(0)("通所介護施設等の区分").ToString) = "1" Then
                    opt通所介護施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護施設等の区分").ToString) = "2" Then
                    opt通所介護施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護施設等の区分").ToString) = "3" Then
                    opt通所介護施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護施設等の区分").ToString) = "4" Then
                    opt通所介護施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護施設等の区分").ToString) = "5" Then
                    opt通所介護施設等の区分5.Checked = True
                End If
                ' The 通所介護 体制 columns from 機能訓練指導 to 特別入浴介助 each map 1 to 無 and 2 to 有, and every
                ' group reads only its own column.
                If Val(jigyosyaDT(0)("通所介護機能訓練指導体制").ToString) = "1" Then
                    opt通所介護機能訓練指導体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護機能訓練指導体制").ToString) = "2" Then
                    opt通所介護機能訓練指導体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護食事提供体制").ToString) = "1" Then
                    opt通所介護食事提供体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護食事提供体制").ToString) = "2" Then
                    opt通所介護食事提供体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護入浴介助体制").ToString) = "1" Then
                    opt通所介護入浴介助体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護入浴介助体制").ToString) = "2" Then
                    opt通所介護入浴介助体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護特別入浴介助体制").ToString) = "1" Then
                    opt通所介護特別入浴介助体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護特別入浴介助体制").ToString) = "2" Then
                    opt通所介護特別入浴介助体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護送迎体制").ToString) = "1" Then
                    opt通所介護送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所介護送迎体制").ToString) = "2" Then
                    opt通所介護送迎体制対応可.Checked = True
                End If
                ' 通所リハ 区分 has three buttons, against five for 通所介護, so codes 4 and 5 select
                ' nothing here.
                If Val(jigyosyaDT(0)("通所リハ施設等の区分").ToString) = "1" Then
                    opt通所リハ施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ施設等の区分").ToString) = "2" Then
                    opt通所リハ施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ施設等の区分").ToString) = "3" Then
                    opt通所リハ施設等の区分3.Checked = True
                End If
                ' The 通所リハ 体制 groups repeat the 無/有 pattern of 通所介護 but read their own 通所リハ
                ' columns, so the two services can hold different choices.
                If Val(jigyosyaDT(0)("通所リハ食事提供体制").ToString) = "1" Then
                    opt通所リハ食事提供体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ食事提供体制").ToString) = "2" Then
                    opt通所リハ食事提供体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ入浴介助体制").ToString) = "1" Then
                    opt通所リハ入浴介助体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ入浴介助体制").ToString) = "2" Then
                    opt通所リハ入浴介助体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ特別入浴介助体制").ToString) = "1" Then
                    opt通所リハ特別入浴介助体制無.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ特別入浴介助体制").ToString) = "2" Then
                    opt通所リハ特別入浴介助体制有.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ送迎体制").ToString) = "1" Then
                    opt通所リハ送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("通所リハ送迎体制").ToString) = "2" Then
                    opt通所リハ送迎体制対応可.Checked = True
                End If
                ' 福祉用具貸与特別地域加算 is the last group on page 2 and the only stored value this branch
                ' reads for 福祉用具貸与.
                If Val(jigyosyaDT(0)("福祉用具貸与特別地域加算").ToString) = "1" Then
                    opt福祉用具貸与特別地域加算無.Checked = True
                End If
                If Val(jigyosyaDT(0)("福祉用具貸与特別地域加算").ToString) = "2" Then
                    opt福祉用具貸与特別地域加算有.Checked = True
                End If
            End If
        End If

        ' Short-stay panels pair chk21 with chk24 and chk22 with chk25. The medical-facility pair
        ' chk23 and chk26 is handled in the page 4 branch instead.
        If TabControl1.SelectedIndex = 3 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk21.Checked = True Or chk24.Checked = True Then
                ' 短期入所生活介護 opens five panels: Panel63, 66, 68, 70 and 72. The 保健 pair below opens
                ' a different five: Panel78, 81, 83, 85 and 87.
                Panel72.Enabled = True
                Panel70.Enabled = True
                Panel68.Enabled = True
                Panel63.Enabled = True
                Panel66.Enabled = True
            End If
            If chk22.Checked = True Or chk25.Checked = True Then
                Panel87.Enabled = True
                Panel85.Enabled = True
                Panel83.Enabled = True
                Panel78.Enabled = True
                Panel81.Enabled = True
            End If

            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' Codes 1 to 4 select the matching 区分 button; other values leave the current
                ' choice.
                If Val(jigyosyaDT(0)("短期入所生活介護施設等の区分").ToString) = 1 Then
                    opt短期入所生活介護施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護施設等の区分").ToString) = 2 Then
                    opt短期入所生活介護施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護施設等の区分").ToString) = 3 Then
                    opt短期入所生活介護施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護施設等の区分").ToString) = 4 Then
                    opt短期入所生活介護施設等の区分4.Checked = True
                End If
                ' 人員配置区分 accepts codes 1 to 3. The 機能訓練指導体制 and 夜間勤務条件基準 buttons below are named
                ' by code number, 1 and 2, rather than 無 and 有. Their names also drop the 介護 that
                ' appears in the column names.
                If Val(jigyosyaDT(0)("短期入所生活介護人員配置区分").ToString) = "1" Then
                    opt短期入所生活介護人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護人員配置区分").ToString) = "2" Then
                    opt短期入所生活介護人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護人員配置区分").ToString) = "3" Then
                    opt短期入所生活介護人員配置区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護機能訓練指導体制").ToString) = "1" Then
                    opt短期入所生活機能訓練指導体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護機能訓練指導体制").ToString) = "2" Then
                    opt短期入所生活機能訓練指導体制2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護夜間勤務条件基準").ToString) = "1" Then
                    opt短期入所生活夜間勤務条件基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護夜間勤務条件基準").ToString) = "2" Then
                    opt短期入所生活夜間勤務条件基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護送迎体制").ToString) = "1" Then
                    opt短期入所生活介護送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所生活介護送迎体制").ToString) = "2" Then
                    opt短期入所生活介護送迎体制対応可.Checked = True

                End If

                ' 老健 区分 accepts codes 1 to 6, one button each.
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "1" Then
                    opt短期入所療養老健施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "2" Then
                    opt短期入所療養老健施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "3" Then
                    opt短期入所療養老健施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "4" Then
                    opt短期入所療養老健施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "5" Then
                    opt短期入所療養老健施設等の区分5.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健施設等の区分").ToString) = "6" Then
                    opt短期入所療養老健施設等の区分6.Checked = True

                End If
                ' 老健 人員配置区分 and the リハビリ加算状況 group below are two-button groups, chosen by codes 1
                ' and 2.
                If Val(jigyosyaDT(0)("短期入所療養介護老健人員配置区分").ToString) = "1" Then
                    opt短期入所療養老健人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健人員配置区分").ToString) = "2" Then
                    opt短期入所療養老健人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健リハビリ加算状況体制").ToString) = "1" Then
                    opt短期入所療養老健リハビリ体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健リハビリ加算状況体制").ToString) = "2" Then
                    opt短期入所療養老健リハビリ体制2.Checked = True
                End If
                ' The stored column is named 痴呆専門棟 while the buttons say 認知症専門棟. Only this code
                ' links them, so renaming either side means changing these lines. Code 1 selects 無
                ' and code 2 selects 有.
                If Val(jigyosyaDT(0)("短期入所療養介護老健痴呆専門棟").ToString) = "1" Then
                    opt短期入所療養老健認知症専門棟無.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健痴呆専門棟").ToString) = "2" Then
                    opt短期入所療養老健認知症専門棟有.Checked = True
                End If
                ' These 送迎体制 buttons are named 不可 and 可, without the 対応 used elsewhere, yet code 1
                ' still maps to 不可 and code 2 to 可.
                If Val(jigyosyaDT(0)("短期入所療養介護老健送迎体制").ToString) = "1" Then
                    opt短期入所療養老健送迎体制不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護老健送迎体制").ToString) = "2" Then
                    opt短期入所療養老健送迎体制可.Checked = True
                End If
            End If
        End If

        ' Page 4 panels need both chk23 or chk26 and a chosen 短期入所療養病院施設等区分 button. This method
        ' never loads those buttons, so the panels follow whatever choice the buttons already hold
        ' when the page is entered. The test also runs before the stored options below are
        ' applied, so nothing loaded in this call changes which panels get enabled.
        If TabControl1.SelectedIndex = 4 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk23.Checked = True Or chk26.Checked = True Then
                ' Each 区分 button enables its own panel set. If none of the four buttons is chosen,
                ' ticking both boxes still enables no panel.
                If opt短期入所療養病院施設等区分1.Checked = True Then
                    ' 区分1 opens five panels, 区分2 three, 区分3 two and 区分4 one, so the set of usable
                    ' controls on this page depends on which of the four buttons is chosen.
                    Panel113.Enabled = True
                    Panel111.Enabled = True
                    Panel109.Enabled = True
                    Panel103.Enabled = True
                    Panel107.Enabled = True
                End If
                ' Example: with chk26 ticked and 区分2 chosen, this block enables Panel121, Panel125
                ' and Panel127. If 区分1 was chosen on an earlier visit, its five panels are still
                ' enabled as well.
                If opt短期入所療養病院施設等区分2.Checked = True Then
                    Panel127.Enabled = True
                    Panel125.Enabled = True
                    Panel121.Enabled = True
                End If
                If opt短期入所療養病院施設等区分3.Checked = True Then
                    Panel143.Enabled = True
                    Panel119.Enabled = True
                End If
                If opt短期入所療養病院施設等区分4.Checked = True Then
                    Panel135.Enabled = True
                End If
            End If

            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' The hospital, clinic and dementia groups are all preselected, whichever 区分
                ' button is chosen. Options inside panels that stay disabled can therefore still
                ' show a stored choice.
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型人員配置区分").ToString) = "1" Then
                    opt短期入所病院病院療養型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型人員配置区分").ToString) = "2" Then
                    opt短期入所病院病院療養型人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型人員配置区分").ToString) = "3" Then
                    opt短期入所病院病院療養型人員配置区分3.Checked = True
                End If
                ' 療養環境基準 has four buttons for codes 1 to 4, one more than 人員配置区分 above.
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型療養環境基準").ToString) = "1" Then
                    opt短期入所病院病院療養型療養環境基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型療養環境基準").ToString) = "2" Then
                    opt短期入所病院病院療養型療養環境基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型療養環境基準").ToString) = "3" Then
                    opt短期入所病院病院療養型療養環境基準3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型療養環境基準").ToString) = "4" Then
                    opt短期入所病院病院療養型療養環境基準4.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型医師の配置基準").ToString) = "1" Then
                    opt短期入所病院病院療養型医師の配置基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型医師の配置基準").ToString) = "2" Then
                    opt短期入所病院病院療養型医師の配置基準2.Checked = True
                End If
                ' 夜間勤務条件基準 is the largest group on this page, with six buttons for codes 1 to 6. A
                ' stored "6.0" still gives Val 6 and matches, while 7 or more selects none.
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "1" Then
                    opt短期入所病院病院療養型夜間勤務条件基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "2" Then
                    opt短期入所病院病院療養型夜間勤務条件基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "3" Then
                    opt短期入所病院病院療養型夜間勤務条件基準3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "4" Then
                    opt短期入所病院病院療養型夜間勤務条件基準4.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "5" Then
                    opt短期入所病院病院療養型夜間勤務条件基準5.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型夜間勤務条件基準").ToString) = "6" Then
                    opt短期入所病院病院療養型夜間勤務条件基準6.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型送迎体制").ToString) = "1" Then
                    opt短期入所病院病院療養型送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護病院療養型送迎体制").ToString) = "2" Then
                    opt短期入所病院病院療養型送迎体制対応可.Checked = True
                End If
                ' The 診療所療養型 groups read columns prefixed 短期入所療養介護診療所療養型 into buttons prefixed
                ' 短期入所病院診療所療養型. The pairing between them exists only in these lines.
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型人員配置区分").ToString) = "1" Then
                    opt短期入所病院診療所療養型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型人員配置区分").ToString) = "2" Then
                    opt短期入所病院診療所療養型人員配置区分2.Checked = True
                End If
                ' 診療所 療養環境基準 has three buttons, one fewer than the 病院療養型 group above, so a stored
                ' 4 selects nothing here.
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型療養環境基準").ToString) = "1" Then
                    opt短期入所病院診療所療養型療養環境基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型療養環境基準").ToString) = "2" Then
                    opt短期入所病院診療所療養型療養環境基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型療養環境基準").ToString) = "3" Then
                    opt短期入所病院診療所療養型療養環境基準3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型送迎体制").ToString) = "1" Then
                    opt短期入所病院診療所療養型送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護診療所療養型送迎体制").ToString) = "2" Then
                    opt短期入所病院診療所療養型送迎体制対応可.Checked = True
                End If
                ' The 痴呆疾患型 columns feed buttons named 認知症疾患型, and 人員配置区分 takes codes 1 to 4.
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString) = "1" Then
                    opt短期入所病院認知症疾患型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString) = "2" Then
                    opt短期入所病院認知症疾患型人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString) = "3" Then
                    opt短期入所病院認知症疾患型人員配置区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型人員配置区分").ToString) = "4" Then
                    opt短期入所病院認知症疾患型人員配置区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型送迎体制").ToString) = "1" Then
                    opt短期入所病院認知症疾患型送迎体制対応不可.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護痴呆疾患型送迎体制").ToString) = "2" Then
                    opt短期入所病院認知症疾患型送迎体制対応可.Checked = True
                End If
                ' This column is compared with 1 and 2 to pick the Ⅰ型 or Ⅱ型 button.
                If Val(jigyosyaDT(0)("短期入所療養介護ユニット型認知症疾患型人員配置区分").ToString) = 1 Then
                    opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Checked = True
                End If
                If Val(jigyosyaDT(0)("短期入所療養介護ユニット型認知症疾患型人員配置区分").ToString) = 2 Then
                    opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Checked = True
                End If
            End If
        End If

        ' Here each of chk33, chk51 and chk52 alone enables its own panel set; there are no paired
        ' columns on this page.
        If TabControl1.SelectedIndex = 5 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk33.Checked = True Then
                ' chk33 alone opens six panels: Panel124, 132, 134, 138, 140 and 170. chk51 below
                ' opens five and chk52 opens three.
                Panel140.Enabled = True
                Panel138.Enabled = True
                Panel134.Enabled = True
                Panel124.Enabled = True
                Panel132.Enabled = True
                Panel170.Enabled = True
            End If
            If chk51.Checked = True Then
                Panel154.Enabled = True
                Panel152.Enabled = True
                Panel150.Enabled = True
                Panel146.Enabled = True
                Panel148.Enabled = True
            End If
            If chk52.Checked = True Then
                Panel166.Enabled = True
                Panel162.Enabled = True
                Panel158.Enabled = True
            End If


            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' Codes 1 to 7 each select one 施設等の区分 button.
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 1 Then
                    opt特定施設施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 2 Then
                    opt特定施設施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 3 Then
                    opt特定施設施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 4 Then
                    opt特定施設施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 5 Then
                    opt特定施設施設等の区分5.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 6 Then
                    opt特定施設施設等の区分6.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入所者生活介護施設等の区分").ToString) = 7 Then
                    opt特定施設施設等の区分7.Checked = True
                End If
                ' Each home type keeps its own 人員配置区分 column, so several of these groups can be
                ' preselected at once, whatever 施設等の区分 is chosen.
                If Val(jigyosyaDT(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString) = "1" Then
                    opt特定施設有料老人ホーム人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護有料老人ホーム人員配置区分").ToString) = "2" Then
                    opt特定施設有料老人ホーム人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString) = "1" Then
                    opt特定施設軽費老人ホーム人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護軽費老人ホーム人員配置区分").ToString) = "2" Then
                    opt特定施設軽費老人ホーム人員配置区分2.Checked = True
                End If
                ' This group has a single button, selected only by code 1.
                If Val(jigyosyaDT(0)("特定施設入居者生活介護養護老人ホーム人員配置区分").ToString) = "1" Then
                    opt特定施設養護老人ホーム人員配置区分.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString) = "1" Then
                    opt特定施設高齢者専用賃貸住宅人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分").ToString) = "2" Then
                    opt特定施設高齢者専用賃貸住宅人員配置区分2.Checked = True
                End If
                ' This 機能訓練指導体制 group reads a 特定施設 column and is separate from the 介護老人福祉施設 group
                ' further down, so the two can hold different choices.
                If Val(jigyosyaDT(0)("特定施設入居者生活介護機能訓練指導体制").ToString) = "1" Then
                    opt特定施設機能訓練指導体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("特定施設入居者生活介護機能訓練指導体制").ToString) = "2" Then
                    opt特定施設機能訓練指導体制2.Checked = True
                End If
                ' The button for code 1 is named with a full-width digit, opt介護老人福祉施設施設等の区分１,
                ' while codes 2 to 4 use ASCII digits, so a search for the ASCII name misses it.
                If Val(jigyosyaDT(0)("介護老人福祉施設施設等の区分").ToString) = "1" Then
                    opt介護老人福祉施設施設等の区分１.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設施設等の区分").ToString) = "2" Then
                    opt介護老人福祉施設施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設施設等の区分").ToString) = "3" Then
                    opt介護老人福祉施設施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設施設等の区分").ToString) = "4" Then
                    opt介護老人福祉施設施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設機能訓練指導体制").ToString) = "1" Then
                    opt介護老人福祉機能訓練指導体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設機能訓練指導体制").ToString) = "2" Then
                    opt介護老人福祉機能訓練指導体制2.Checked = True
                End If
                ' 常勤専従医師配置, 精神科医師定期的療養指導 and 夜間勤務条件基準 are two-button groups whose buttons are
                ' named 1 and 2, matching the stored codes.
                If Val(jigyosyaDT(0)("介護老人福祉施設常勤専従医師配置").ToString) = "1" Then
                    opt介護老人福祉常勤専従医師配置1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設常勤専従医師配置").ToString) = "2" Then
                    opt介護老人福祉常勤専従医師配置2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設精神科医師定期的療養指導").ToString) = "1" Then
                    opt介護老人福祉精神科医師定期的療養指導1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設精神科医師定期的療養指導").ToString) = "2" Then
                    opt介護老人福祉精神科医師定期的療養指導2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設夜間勤務条件基準").ToString) = "1" Then
                    opt介護老人福祉夜間勤務条件基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人福祉施設夜間勤務条件基準").ToString) = "2" Then
                    opt介護老人福祉夜間勤務条件基準2.Checked = True
                End If
                ' 介護老人保健施設 区分 takes codes 1 to 6, two more than 介護老人福祉施設 above.
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "1" Then
                    opt介護老人保健施設施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "2" Then
                    opt介護老人保健施設施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "3" Then
                    opt介護老人保健施設施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "4" Then
                    opt介護老人保健施設施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "5" Then
                    opt介護老人保健施設施設等の区分5.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設施設等の区分").ToString) = "6" Then
                    opt介護老人保健施設施設等の区分6.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設リハビリの加算の状況").ToString) = "1" Then
                    opt介護老人保健施設リハビリ体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設リハビリの加算の状況").ToString) = "2" Then
                    opt介護老人保健施設リハビリ体制2.Checked = True
                End If
                ' As on page 3, the 痴呆専門棟 column drives buttons named 認知症専門棟, but here the buttons
                ' are named 1 and 2 instead of 無 and 有.
                If Val(jigyosyaDT(0)("介護老人保健施設痴呆専門棟").ToString) = "1" Then
                    opt介護老人保健施設認知症専門棟1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護老人保健施設痴呆専門棟").ToString) = "2" Then
                    opt介護老人保健施設認知症専門棟2.Checked = True
                End If
                ' 居宅介護支援特別地域加算 is preselected in this branch, while the panel guarded by chk43 or
                ' chk46 is enabled in the page 6 branch.
                If Val(jigyosyaDT(0)("居宅介護支援特別地域加算").ToString) = "1" Then
                    opt居宅介護支援特別地域加算1.Checked = True
                End If
                If Val(jigyosyaDT(0)("居宅介護支援特別地域加算").ToString) = "2" Then
                    opt居宅介護支援特別地域加算2.Checked = True
                End If
            End If
        End If

        ' Same pattern as page 4. Panels depend on chk53 and on the 介護療養型医療施設施設等の区分 buttons, which
        ' this method does not load. If none of those buttons is chosen, a ticked chk53 still
        ' enables nothing.
        If TabControl1.SelectedIndex = 6 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk53.Checked = True Then
                ' Example: with chk53 ticked and 区分1 chosen, Panel190, 196, 198 and 200 are
                ' enabled. With 区分3 chosen, only Panel192 is.
                If opt介護療養型医療施設施設等の区分1.Checked = True Then
                    Panel200.Enabled = True
                    Panel198.Enabled = True
                    Panel196.Enabled = True
                    Panel190.Enabled = True

                End If
                If opt介護療養型医療施設施設等の区分2.Checked = True Then
                    Panel186.Enabled = True
                    Panel184.Enabled = True
                End If
                If opt介護療養型医療施設施設等の区分3.Checked = True Then
                    Panel192.Enabled = True
                End If
                ' Codes 4 to 8 all share Panel178; any one of those five buttons enables it.
                If opt介護療養型医療施設施設等の区分4.Checked = True Or opt介護療養型医療施設施設等の区分5.Checked = True Or opt介護療養型医療施設施設等の区分6.Checked = True Or opt介護療養型医療施設施設等の区分7.Checked = True Or opt介護療養型医療施設施設等の区分8.Checked = True Then
                    Panel178.Enabled = True
                End If
            End If
            ' This test is independent of chk53, so Panel161 is enabled whenever chk43 or chk46 is
            ' ticked.
            If chk43.Checked = True Or chk46.Checked = True Then
                Panel161.Enabled = True

            End If

            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' As on page 4, the 療養型, 診療所型 and 認知症疾患型 groups are all loaded, whichever 施設等の区分
                ' button is chosen.
                If Val(jigyosyaDT(0)("介護療養型医療施設病院療養型人員配置区分").ToString) = "1" Then
                    opt介護療養型医療施設療養型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設病院療養型人員配置区分").ToString) = "2" Then
                    opt介護療養型医療施設療養型人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設病院療養型人員配置区分").ToString) = "3" Then
                    opt介護療養型医療施設療養型人員配置区分3.Checked = True
                End If
                ' The column is named 介護療養型医療施設療養型環境基準 while the buttons say 療養型療養環境基準. Codes 1 to
                ' 4 select them.
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型環境基準").ToString) = "1" Then
                    opt介護療養型医療施設療養型療養環境基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型環境基準").ToString) = "2" Then
                    opt介護療養型医療施設療養型療養環境基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型環境基準").ToString) = "3" Then
                    opt介護療養型医療施設療養型療養環境基準3.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型環境基準").ToString) = "4" Then
                    opt介護療養型医療施設療養型療養環境基準4.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型医師の配置基準").ToString) = "1" Then
                    opt介護療養型医療施設療養型医師の配置基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型医師の配置基準").ToString) = "2" Then
                    opt介護療養型医療施設療養型医師の配置基準2.Checked = True
                End If
                ' 夜間勤務条件基準 again has six buttons for codes 1 to 6, as on page 4.
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "1" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "2" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "3" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準3.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "4" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準4.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "5" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準5.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設療養型夜間勤務条件基準").ToString) = "6" Then
                    opt介護療養型医療施設療養型夜間勤務条件基準6.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設診療所型人員配置区分").ToString) = "1" Then
                    opt介護療養型医療施設診療所型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設診療所型人員配置区分").ToString) = "2" Then
                    opt介護療養型医療施設診療所型人員配置区分2.Checked = True
                End If
                ' This column's name starts with 介護療養型診療所施設 rather than 介護療養型医療施設 like its
                ' neighbours, so a rename in the table has to be matched here exactly.
                If Val(jigyosyaDT(0)("介護療養型診療所施設療養型環境基準").ToString) = "1" Then
                    opt介護療養型医療施設診療所型療養環境基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型診療所施設療養型環境基準").ToString) = "2" Then
                    opt介護療養型医療施設診療所型療養環境基準2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型診療所施設療養型環境基準").ToString) = "3" Then
                    opt介護療養型医療施設診療所型療養環境基準3.Checked = True
                End If
                ' 認知症疾患型 人員配置区分 accepts five codes here, one more than the four on page 4.
                If Val(jigyosyaDT(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString) = "1" Then
                    opt介護療養型医療施設認知症疾患型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString) = "2" Then
                    opt介護療養型医療施設認知症疾患型人員配置区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString) = "3" Then
                    opt介護療養型医療施設認知症疾患型人員配置区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString) = "4" Then
                    opt介護療養型医療施設認知症疾患型人員配置区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設認知症疾患型人員配置区分").ToString) = "5" Then
                    opt介護療養型医療施設認知症疾患型人員配置区分5.Checked = True
                End If
                ' The ユニット型 group uses codes 1 and 2 with buttons named 1 and 2, where page 4
                ' names its pair Ⅰ型 and Ⅱ型.
                If Val(jigyosyaDT(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString) = "1" Then
                    opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("介護療養型医療施設ユニット型認知症疾患型人員配置区分").ToString) = "2" Then
                    opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Checked = True
                End If
            End If
        End If

        ' Each of the four services here enables its own panels. chk71, chk72, chk54 and chk36
        ' receive stored values only in the page 1 branch.
        If TabControl1.SelectedIndex = 7 Then

            'ChckBoxの値によって、PanelのEnabledを変更
            If chk71.Checked = True Then
                ' chk71 opens one panel, chk72 two, chk54 six and chk36 two.
                Panel195.Enabled = True
            End If
            If chk72.Checked = True Then
                Panel174.Enabled = True
                Panel182.Enabled = True
            End If
            If chk54.Checked = True Then
                Panel230.Enabled = True
                Panel228.Enabled = True
                Panel226.Enabled = True
                Panel222.Enabled = True
                Panel224.Enabled = True
                Panel194.Enabled = True
            End If
            If chk36.Checked = True Then
                Panel242.Enabled = True
                Panel240.Enabled = True
            End If


            'DBから取得した値によって、各optボタンにチェックを自動で入れる
            If jigyosyaDT.Rows.Count > 0 Then
                ' Only codes 1 and 2 have buttons for 夜間対応型訪問介護.
                If Val(jigyosyaDT(0)("夜間対応型訪問介護施設等の区分").ToString) = 1 Then
                    opt夜間対応型訪問介護施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("夜間対応型訪問介護施設等の区分").ToString) = 2 Then
                    opt夜間対応型訪問介護施設等の区分2.Checked = True
                End If
                ' 認知症対応型通所介護 区分 takes codes 1 to 3, and its 入浴介助加算 below takes codes 1 and 2.
                If Val(jigyosyaDT(0)("認知症対応型通所介護施設等の区分").ToString) = 1 Then
                    opt認知症対応型通所介護施設等の区分1.Checked = True

                End If
                If Val(jigyosyaDT(0)("認知症対応型通所介護施設等の区分").ToString) = 2 Then
                    opt認知症対応型通所介護施設等の区分2.Checked = True

                End If
                If Val(jigyosyaDT(0)("認知症対応型通所介護施設等の区分").ToString) = 3 Then
                    opt認知症対応型通所介護施設等の区分3.Checked = True

                End If
                If Val(jigyosyaDT(0)("認知症対応型通所介護入浴介助加算").ToString) = 1 Then
                    opt認知症対応型通所介護入浴介助加算1.Checked = True

                End If
                If Val(jigyosyaDT(0)("認知症対応型通所介護入浴介助加算").ToString) = 2 Then
                    opt認知症対応型通所介護入浴介助加算2.Checked = True

                End If
                ' 地域密着型介護老人福祉施設 区分 takes codes 1 to 4, the same range as 介護老人福祉施設 on page 5, but
                ' it reads its own column.
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設施設等の区分").ToString) = 1 Then
                    opt地域密着型介護老人福祉施設等の区分1.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設施設等の区分").ToString) = 2 Then
                    opt地域密着型介護老人福祉施設等の区分2.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設施設等の区分").ToString) = 3 Then
                    opt地域密着型介護老人福祉施設等の区分3.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設施設等の区分").ToString) = 4 Then
                    opt地域密着型介護老人福祉施設等の区分4.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設人員配置区分").ToString) = 1 Then
                    opt地域密着型介護老人福祉人員配置区分1.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設人員配置区分").ToString) = 2 Then
                    opt地域密着型介護老人福祉人員配置区分2.Checked = True

                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設機能訓練体制").ToString) = "1" Then
                    opt地域密着型介護老人福祉機能訓練指導体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設機能訓練体制").ToString) = "2" Then
                    opt地域密着型介護老人福祉機能訓練指導体制2.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設常勤専従医師配置").ToString) = "1" Then
                    opt地域密着型介護老人福祉常勤専従医師配置1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設常勤専従医師配置").ToString) = "2" Then
                    opt地域密着型介護老人福祉常勤専従医師配置2.Checked = True
                End If
                ' The column ends in 診療指導 while the buttons end in 療養指導, so the stored code alone
                ' links them.
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設精神科医師定期的診療指導").ToString) = "1" Then
                    opt地域密着型介護老人福祉精神科医師定期的療養指導1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設精神科医師定期的診療指導").ToString) = "2" Then
                    opt地域密着型介護老人福祉精神科医師定期的療養指導2.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設夜間勤務条件基準").ToString) = "1" Then
                    opt地域密着型介護老人福祉夜間勤務条件基準1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型介護老人福祉施設夜間勤務条件基準").ToString) = "2" Then
                    opt地域密着型介護老人福祉夜間勤務条件基準2.Checked = True
                End If
                ' 地域密着型特定施設 区分 has eight buttons, for codes 1 to 8, one more than 特定施設 on page 5.
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "1" Then
                    opt地域密着型特定施設施設等の区分1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "2" Then
                    opt地域密着型特定施設施設等の区分2.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "3" Then
                    opt地域密着型特定施設施設等の区分3.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "4" Then
                    opt地域密着型特定施設施設等の区分4.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "5" Then
                    opt地域密着型特定施設施設等の区分5.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "6" Then
                    opt地域密着型特定施設施設等の区分6.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "7" Then
                    opt地域密着型特定施設施設等の区分7.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護施設等の区分").ToString) = "8" Then
                    opt地域密着型特定施設施設等の区分8.Checked = True
                End If
                ' This 機能訓練指導体制 group is separate from the 地域密着型介護老人福祉施設 group above and has its
                ' own codes 1 and 2.
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString) = "1" Then
                    opt地域密着型特定施設機能訓練指導体制1.Checked = True
                End If
                If Val(jigyosyaDT(0)("地域密着型特定施設入居者介護機能訓練指導体制").ToString) = "2" Then
                    opt地域密着型特定施設機能訓練指導体制2.Checked = True
                End If

            End If

        End If

        ' The care-support provider's details come from a second table. It is read only when this
        ' page is shown, through the same connection, which Fill again opens and closes.
        If TabControl1.SelectedIndex = 8 Then
            ' The list the ◀▶ buttons move over, read again so that offices added since Load are on it.
            Me.介護支援事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護支援事業者)
            ' The TableAdapter fill above refreshes the typed dataset's table, while this adapter
            ' builds a separate DataTable, and it is this second copy that the grid shows. SELECT
            ' * has no ORDER BY, so row 0, and with it every text box filled below, is whichever
            ' row the provider returns first.
            Dim kaigosienjigyosyaAdapter As New OleDbDataAdapter("SELECT * FROM " & "介護支援事業者", DBConnection)
            Dim kaigosienjigyosyaDT As New DataTable
            'データアダプタのFillメソッドを使って、DataTableにデータをセット
            kaigosienjigyosyaAdapter.Fill(kaigosienjigyosyaDT)
            'DBから取得した値によってテキストボックスに値を自動で入れる
            If kaigosienjigyosyaDT.Rows.Count > 0 Then
                ' The grid is bound before the text boxes are filled because the values below are
                ' read from its cells, not from the DataTable.
                Me.介護支援事業者DataGridView.DataSource = kaigosienjigyosyaDT
                ' Cells are read by grid column index 0 to 7 of row 0, so the grid's columns must
                ' keep this order: 整理番号, 事業所番号, 事業所名, 郵便番号, 住所, 連絡先, 担当, メールアドレス. A null cell
                ' comes back as DBNull, whose ToString leaves its box empty. Later rows appear only
                ' in the grid.
                txt介護支援事業者整理番号.Text = 介護支援事業者DataGridView(0, 0).Value.ToString
                ' Each visit binds the newly read table and replaces the grid's previous
                ' DataSource. Column indexes 0 to 7 must exist in the grid, because an index past
                ' its last column throws and nothing here catches it.
                txt介護支援事業所番号.Text = 介護支援事業者DataGridView(1, 0).Value.ToString
                txt介護支援事業所名.Text = 介護支援事業者DataGridView(2, 0).Value.ToString
                txt介護支援事業者郵便番号.Text = 介護支援事業者DataGridView(3, 0).Value.ToString
                txt介護支援事業者住所.Text = 介護支援事業者DataGridView(4, 0).Value.ToString
                txt介護支援事業者連絡先.Text = 介護支援事業者DataGridView(5, 0).Value.ToString
                txt介護支援事業所担当.Text = 介護支援事業者DataGridView(6, 0).Value.ToString
                txtメールアドレス.Text = 介護支援事業者DataGridView(7, 0).Value.ToString
            Else
                ' With no stored row, only 整理番号 is preset to 1; the integer becomes the text "1".
                ' The other boxes and the grid's DataSource keep whatever they held before.
                txt介護支援事業者整理番号.Text = 1
            End If
        End If
    End Sub
End Class
