' Handles a click on a row of the fee grid. It copies that row's code, content and unit value into
' the next free slot of five numbered entry slots on this form, together with the count chosen in
' NumericUpDown1. Each slot's insured units are the unit value times the count. When the slot's
' 公費回数 box is enabled, its public count and public units are also scaled by the ratio read from
' 利用者登録.txt公費日数の割合1. After filling, any slot whose code equals the slot above it is cleared, and
' both unit totals are rebuilt from all five slots. This sequence runs once for each of 利用者登録 and
' 提供サービス_実績フォロー that is visible; while 利用者登録 is visible, its opt特定診療有 option is also checked.
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------
    '  メソッド名：特定診療費グリッドクリック
    '  機能     　：特定診療費データグリッドのクリックイベント
    '  返り値   　：なし
    ' -------------------------------------------------
    Private Sub 特定診療費DataGridView_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 特定診療費DataGridView.CellClick
        '回数が0以外を選択してから行選択を指示する（0だと計算してしまうエラーになるため）
        If NumericUpDown1.Value = 0 Then
            ' The spinner is checked before the row index, so even a header click while it reads 0
            ' shows this message. Focus goes back to the spinner and no slot or total is touched.
            MsgBox("0以外の「回数」を選択してください。").ToString()
            NumericUpDown1.Select()
        Else
            ' Header clicks arrive with RowIndex -1, which would fail when indexing Rows below, so
            ' they are ignored.
            If e.RowIndex < 0 Then Exit Sub
            ' Every write in this branch goes to this form's own slot controls. The visibility of
            ' 利用者登録 only decides whether this pass runs and whether opt特定診療有 is checked at its
            ' end.
            If 利用者登録.Visible = True Then
                ' Slot 1 is filled only while its code is empty. Cells 0, 1 and 2 of the clicked
                ' row supply the code, content and unit value, and Val turns unit text that does
                ' not start with a number into 0.
                If 識別番号1.Text = "" Then
                    識別番号1.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容1.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    ' The click never writes the slot's 摘要 text. If that text is already 50
                    ' characters or longer, its font is set to MS UI Gothic 8 point.
                    If Len(摘要1.Text) >= 50 Then
                        摘要1.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数1.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数1.Text = NumericUpDown1.Value   '回数
                    保険分単位数1.Text = Val(単位数1.Text) * (Val(回数1.Text))  '保険分単位数
                    ' Public values are written only while the slot's 公費回数 box is enabled;
                    ' otherwise they keep what they held. Example: unit value 100, count 3 and
                    ' ratio 0.5 give insured units 300, public count 1.5 and public units 150.
                    If 公費回数1.Enabled = True Then
                        公費回数1.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数1.Text = Val(単位数1.Text) * (Val(回数1.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' These checks are not exclusive. Once slot 1 holds a code and slot 2 is empty,
                ' slot 2 gets the same row, and the copy ripples through every empty slot down to
                ' slot 5. The clean-up further down removes these copies, leaving only the first
                ' newly filled slot.
                If Not 識別番号1.Text = "" And 識別番号2.Text = "" Then
                    識別番号2.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容2.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要2.Text) >= 50 Then
                        摘要2.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数2.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数2.Text = NumericUpDown1.Value   '回数
                    保険分単位数2.Text = Val(単位数2.Text) * (Val(回数2.Text))  '保険分単位数
                    If 公費回数2.Enabled = True Then
                        公費回数2.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数2.Text = Val(単位数2.Text) * (Val(回数2.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                If Not 識別番号2.Text = "" And 識別番号3.Text = "" Then
                    識別番号3.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容3.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要3.Text) >= 50 Then
                        摘要3.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数3.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数3.Text = NumericUpDown1.Value   '回数
                    保険分単位数3.Text = Val(単位数3.Text) * (Val(回数3.Text))  '保険分単位数
                    If 公費回数3.Enabled = True Then
                        公費回数3.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数3.Text = Val(単位数3.Text) * (Val(回数3.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                If Not 識別番号3.Text = "" And 識別番号4.Text = "" Then
                    識別番号4.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容4.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要4.Text) >= 50 Then
                        摘要4.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数4.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数4.Text = NumericUpDown1.Value   '回数
                    保険分単位数4.Text = Val(単位数4.Text) * (Val(回数4.Text))  '保険分単位数
                    If 公費回数4.Enabled = True Then
                        公費回数4.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数4.Text = Val(単位数4.Text) * (Val(回数4.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' When all five slots already hold codes, none of these branches runs, so the
                ' click adds nothing and only the clean-up and totals below take effect.
                If Not 識別番号4.Text = "" And 識別番号5.Text = "" Then
                    識別番号5.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容5.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要5.Text) >= 50 Then
                        摘要5.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数5.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数5.Text = NumericUpDown1.Value   '回数
                    保険分単位数5.Text = Val(単位数5.Text) * (Val(回数5.Text))  '保険分単位数
                    If 公費回数5.Enabled = True Then
                        公費回数5.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数5.Text = Val(単位数5.Text) * (Val(回数5.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' The clean-up must run from slot 5 upward. Clicking row A with all slots empty
                ' puts A in slots 1 to 5; then 5, 4, 3 and 2 are cleared in turn, leaving A only
                ' in slot 1. Run top down instead, it would clear 2, keep 3 (A differs from the
                ' now empty 2), clear 4 and keep 5, leaving A in slots 1, 3 and 5.
                If 識別番号5.Text = 識別番号4.Text Then
                    識別番号5.Text = ""
                    内容5.Text = ""
                    摘要5.Text = ""
                    単位数5.Text = ""
                    回数5.Text = ""
                    保険分単位数5.Text = ""
                    ' The public fields of a cleared slot are blanked only while its 公費回数 box is
                    ' enabled. A disabled slot keeps whatever public units it held, and those
                    ' still count in 公費分単位数合計.
                    If 公費回数5.Enabled = True Then
                        公費回数5.Text = ""
                        公費分単位数5.Text = ""
                    End If
                End If
                ' Only neighbouring slots are compared. A code may appear twice when another code
                ' sits between them, but clicking the code already in the last filled slot adds
                ' nothing, because every copy of it matches the slot above.
                If 識別番号4.Text = 識別番号3.Text Then
                    識別番号4.Text = ""
                    内容4.Text = ""
                    摘要4.Text = ""
                    単位数4.Text = ""
                    回数4.Text = ""
                    保険分単位数4.Text = ""
                    If 公費回数4.Enabled = True Then
                        公費回数4.Text = ""
                        公費分単位数4.Text = ""
                    End If
                End If
                If 識別番号3.Text = 識別番号2.Text Then
                    識別番号3.Text = ""
                    内容3.Text = ""
                    摘要3.Text = ""
                    単位数3.Text = ""
                    回数3.Text = ""
                    保険分単位数3.Text = ""
                    If 公費回数3.Enabled = True Then
                        公費回数3.Text = ""
                        公費分単位数3.Text = ""
                    End If
                End If
                ' Clearing slot 2 here means the clicked code equals slot 1's. Afterwards both
                ' totals are rebuilt from all five slots, counting empty ones as 0. For example,
                ' insured units of 300 and 150 in slots 1 and 2 give 保険分単位数合計 450.
                If 識別番号2.Text = 識別番号1.Text Then
                    識別番号2.Text = ""
                    内容2.Text = ""
                    摘要2.Text = ""
                    単位数2.Text = ""
                    回数2.Text = ""
                    保険分単位数2.Text = ""
                    If 公費回数2.Enabled = True Then
                        公費回数2.Text = ""
                        公費分単位数2.Text = ""
                    End If
                End If
                保険分単位数合計.Text = IIf(保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                公費分単位数合計.Text = IIf(公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                'オプションボタン切替
                If 利用者登録.Visible Then 利用者登録.opt特定診療有.Checked = True
            End If
            ' This second pass repeats the same steps when 提供サービス_実績フォロー is visible. It still
            ' takes the ratio from 利用者登録 and touches opt特定診療有 only if 利用者登録 is visible. When both
            ' forms are visible, one click runs both passes; the second adds nothing, because its
            ' copies all match the slot the first pass filled and are cleared.
            If 提供サービス_実績フォロー.Visible = True Then
                ' Filling follows the first pass: cells 0 to 2 give the code, content and unit
                ' value, and the count comes from NumericUpDown1.
                If 識別番号1.Text = "" Then
                    識別番号1.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容1.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要1.Text) >= 50 Then
                        摘要1.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数1.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数1.Text = NumericUpDown1.Value   '回数
                    保険分単位数1.Text = Val(単位数1.Text) * (Val(回数1.Text))  '保険分単位数
                    ' The ratio is read from 利用者登録 even in this pass. Val gives 0 for an empty
                    ' ratio box, which makes both public values 0.
                    If 公費回数1.Enabled = True Then
                        公費回数1.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数1.Text = Val(単位数1.Text) * (Val(回数1.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' As in the first pass, a filled slot followed by an empty one triggers a copy of
                ' the same row, so the clicked row spreads to every empty slot below.
                If Not 識別番号1.Text = "" And 識別番号2.Text = "" Then
                    識別番号2.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容2.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要2.Text) >= 50 Then
                        摘要2.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数2.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数2.Text = NumericUpDown1.Value   '回数
                    保険分単位数2.Text = Val(単位数2.Text) * (Val(回数2.Text))  '保険分単位数
                    If 公費回数2.Enabled = True Then
                        公費回数2.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数2.Text = Val(単位数2.Text) * (Val(回数2.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                If Not 識別番号2.Text = "" And 識別番号3.Text = "" Then
                    識別番号3.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容3.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要3.Text) >= 50 Then
                        摘要3.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数3.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数3.Text = NumericUpDown1.Value   '回数
                    保険分単位数3.Text = Val(単位数3.Text) * (Val(回数3.Text))  '保険分単位数
                    If 公費回数3.Enabled = True Then
                        公費回数3.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数3.Text = Val(単位数3.Text) * (Val(回数3.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                If Not 識別番号3.Text = "" And 識別番号4.Text = "" Then
                    識別番号4.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容4.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要4.Text) >= 50 Then
                        摘要4.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数4.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数4.Text = NumericUpDown1.Value   '回数
                    保険分単位数4.Text = Val(単位数4.Text) * (Val(回数4.Text))  '保険分単位数
                    If 公費回数4.Enabled = True Then
                        公費回数4.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数4.Text = Val(単位数4.Text) * (Val(回数4.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' Slot 5 is the last slot; a click when slots 1 to 5 are all filled places nothing
                ' new.
                If Not 識別番号4.Text = "" And 識別番号5.Text = "" Then
                    識別番号5.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(0).FormattedValue  '識別番号
                    内容5.Text = 特定診療費DataGridView.Rows(e.RowIndex).Cells(1).FormattedValue  '内容
                    If Len(摘要5.Text) >= 50 Then
                        摘要5.Font = New System.Drawing.Font("MS UI Gothic", 8)
                    End If
                    単位数5.Text = Val(特定診療費DataGridView.Rows(e.RowIndex).Cells(2).FormattedValue)  '単位
                    回数5.Text = NumericUpDown1.Value   '回数
                    保険分単位数5.Text = Val(単位数5.Text) * (Val(回数5.Text))  '保険分単位数
                    If 公費回数5.Enabled = True Then
                        公費回数5.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数5.Text = Val(単位数5.Text) * (Val(回数5.Text)) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If
                ' The upward adjacent-equality clean-up collapses the chain of copies made just
                ' above, leaving the clicked row in the first slot that was empty.
                If 識別番号5.Text = 識別番号4.Text Then
                    識別番号5.Text = ""
                    内容5.Text = ""
                    摘要5.Text = ""
                    単位数5.Text = ""
                    回数5.Text = ""
                    保険分単位数5.Text = ""
                    If 公費回数5.Enabled = True Then
                        公費回数5.Text = ""
                        公費分単位数5.Text = ""
                    End If
                End If
                If 識別番号4.Text = 識別番号3.Text Then
                    識別番号4.Text = ""
                    内容4.Text = ""
                    摘要4.Text = ""
                    単位数4.Text = ""
                    回数4.Text = ""
                    保険分単位数4.Text = ""
                    If 公費回数4.Enabled = True Then
                        公費回数4.Text = ""
                        公費分単位数4.Text = ""
                    End If
                End If
                If 識別番号3.Text = 識別番号2.Text Then
                    識別番号3.Text = ""
                    内容3.Text = ""
                    摘要3.Text = ""
                    単位数3.Text = ""
                    回数3.Text = ""
                    保険分単位数3.Text = ""
                    If 公費回数3.Enabled = True Then
                        公費回数3.Text = ""
                        公費分単位数3.Text = ""
                    End If
                End If
                ' Slot 2 is cleared when the clicked code matches slot 1. The totals that follow
                ' are then recomputed the same way as in the first pass.
                If 識別番号2.Text = 識別番号1.Text Then
                    識別番号2.Text = ""
                    内容2.Text = ""
                    摘要2.Text = ""
                    単位数2.Text = ""
                    回数2.Text = ""
                    保険分単位数2.Text = ""
                    If 公費回数2.Enabled = True Then
                        公費回数2.Text = ""
                        公費分単位数2.Text = ""
                    End If
                End If
                保険分単位数合計.Text = IIf(保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                公費分単位数合計.Text = IIf(公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                'オプションボタン切替
                If 利用者登録.Visible Then 利用者登録.opt特定診療有.Checked = True
            End If
        End If

    End Sub
End Class
