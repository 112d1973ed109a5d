' A data-entry form that copies the grid's currently selected code into the first free of five
' entry slots when 入力 is clicked. Each slot takes the code, description and unit value from grid
' columns 0 to 2, plus the count from NumericUpDown1. Each slot then gets an insurance unit total
' and, when its 公費 fields are enabled, a public-funding count and unit total. Both use the ratio
' typed on the open 利用者登録 form. A bottom-up pass then removes adjacent duplicate codes, the two
' grand totals are recomputed, and 利用者登録's opt特定診療有 option is ticked.
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every grid read uses the row of CurrentCell, so a cell must be current when the button is
    ''' clicked. Numbers are taken with Val, which keeps only the leading numeric part of the text
    ''' and gives 0 when there is none. Slots are filled and checked strictly in order 1 to 5.
    ''' </summary>
    Private Sub btn入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn入力.Click

        ' A zero count would make every unit total zero, so the click is refused and focus returns
        ' to the count control.
        If NumericUpDown1.Value = 0 Then
            MsgBox("0以外の「回数」を選択してください。").ToString()
            NumericUpDown1.Select()
            Exit Sub
        End If

        ' Slots are written only while the 利用者登録 form is open, because the public-funding ratio is
        ' read from its txt公費日数の割合1 box.
        If 利用者登録.Visible = True Then

            ' Slot 1 is filled only when its code is blank. The slot-2 test below then sees slot 1
            ' filled, so the same code flows on into every later blank slot.
            If 識別番号1.Text = "" Then
                識別番号1.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                内容1.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                ' The length test reads whatever 摘要1 already holds, since this handler never
                ' writes it. From 50 characters up, the font drops to 8 points and is not restored
                ' here.
                If Len(摘要1.Text) >= 50 Then
                    摘要1.Font = New Font("MS UI Gothic", 8)
                End If

                単位数1.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                回数1.Text = NumericUpDown1.Value
                保険分単位数1.Text = Val(単位数1.Text) * Val(回数1.Text)

                ' Worked example: unit 500, count 3, ratio 0.5 gives insurance 1500, public count
                ' 1.5 and public units 750. A blank ratio box makes Val return 0, so both public
                ' values become 0.
                If 公費回数1.Enabled = True Then
                    公費回数1.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                    公費分単位数1.Text = Val(単位数1.Text) * Val(回数1.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                End If
            End If

            ' Worked example: slot 1 holds A and B is selected. Slot 2 gets B, and because each
            ' test sees the slot before it now filled, slots 3, 4 and 5 also get B.
            If 識別番号1.Text <> "" And 識別番号2.Text = "" Then
                識別番号2.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                内容2.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                If Len(摘要2.Text) >= 50 Then
                    摘要2.Font = New Font("MS UI Gothic", 8)
                End If

                単位数2.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                回数2.Text = NumericUpDown1.Value
                保険分単位数2.Text = Val(単位数2.Text) * Val(回数2.Text)

                If 公費回数2.Enabled = True Then
                    公費回数2.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                    公費分単位数2.Text = Val(単位数2.Text) * Val(回数2.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                End If

            End If

            ' Same copy as the slot above; filling slot 2 makes this condition true within the
            ' same click.
            If 識別番号2.Text <> "" And 識別番号3.Text = "" Then
                識別番号3.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                内容3.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                If Len(摘要3.Text) >= 50 Then
                    摘要3.Font = New Font("MS UI Gothic", 8)
                End If

                単位数3.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                回数3.Text = NumericUpDown1.Value
                保険分単位数3.Text = Val(単位数3.Text) * Val(回数3.Text)

                If 公費回数3.Enabled = True Then
                    公費回数3.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                    公費分単位数3.Text = Val(単位数3.Text) * Val(回数3.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                End If

            End If

            If 識別番号3.Text <> "" And 識別番号4.Text = "" Then
                識別番号4.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                内容4.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                If Len(摘要4.Text) >= 50 Then
                    摘要4.Font = New Font("MS UI Gothic", 8)
                End If

                単位数4.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                回数4.Text = NumericUpDown1.Value
                保険分単位数4.Text = Val(単位数4.Text) * Val(回数4.Text)

                If 公費回数4.Enabled = True Then
                    公費回数4.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                    公費分単位数4.Text = Val(単位数4.Text) * Val(回数4.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                End If
            End If

            ' The last slot. When all five codes are already filled, none of the five blocks runs
            ' and the selection is ignored apart from the totals being recomputed.
            If 識別番号4.Text <> "" And 識別番号5.Text = "" Then
                識別番号5.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                内容5.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                If Len(摘要5.Text) >= 50 Then
                    摘要5.Font = New Font("MS UI Gothic", 8)
                End If

                単位数5.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                回数5.Text = NumericUpDown1.Value
                保険分単位数5.Text = Val(単位数5.Text) * Val(回数5.Text)

                If 公費回数5.Enabled = True Then
                    公費回数5.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                    公費分単位数5.Text = Val(単位数5.Text) * Val(回数5.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                End If

            End If

            ' Duplicates are cleared from slot 5 upward so the cascade collapses back to one
            ' entry. In the A,B,B,B,B example, slots 5, 4 and 3 are cleared in turn, leaving A,B.
            ' Going top-down instead would leave A,B,blank,B, because slot 4 would be compared
            ' with an already cleared slot 3.
            If 識別番号5.Text = 識別番号4.Text Then
                識別番号5.Text = ""
                内容5.Text = ""
                摘要5.Text = ""
                単位数5.Text = ""
                回数5.Text = ""
                保険分単位数5.Text = ""
                ' The public fields are cleared only when enabled, matching the condition under
                ' which they were written.
                If 公費回数5.Enabled = True Then
                    公費回数5.Text = ""
                    公費分単位数5.Text = ""
                End If
            End If

            ' Only neighbouring slots are compared. Selecting A when the slots hold A,B therefore
            ' yields A,B,A. Two blank neighbours also count as equal, which just clears the lower
            ' slot's fields again, including 摘要.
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

            ' Re-selecting the code already in the last filled slot ends here with nothing added.
            ' Its existing count and totals are left as they were, even if NumericUpDown1 now
            ' shows another number.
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

            ' The check always passes inside this block; the option on the other form is set after
            ' the totals, which treat a blank slot as 0.
            If 利用者登録.Visible = True Then
                利用者登録.opt特定診療有.Checked = True
            End If
        End If

        ' This second block runs whether or not the first one did. It only writes anything when
        ' 利用者登録 is open as well, so with just 提供サービス_実績フォロー open the click changes nothing.
        If 提供サービス_実績フォロー.Visible = True Then

            ' Same zero-count guard as at the start of the handler, applied before repeating the
            ' slot sequence.
            If NumericUpDown1.Value = 0 Then
                MsgBox("0以外の「回数」を選択してください。").ToString()
                NumericUpDown1.Select()
                Exit Sub
            End If

            ' When both forms are open, this runs straight after the first block with the same
            ' grid row and count. Its cascade refills the slots after the entry just placed with
            ' the same code, and the bottom-up pass clears them again.
            If 利用者登録.Visible = True Then

                If 識別番号1.Text = "" Then
                    識別番号1.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                    内容1.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                    If Len(摘要1.Text) >= 50 Then
                        摘要1.Font = New Font("MS UI Gothic", 8)
                    End If

                    単位数1.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                    回数1.Text = NumericUpDown1.Value
                    保険分単位数1.Text = Val(単位数1.Text) * Val(回数1.Text)

                    If 公費回数1.Enabled = True Then
                        公費回数1.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数1.Text = Val(単位数1.Text) * Val(回数1.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If

                ' Same cascade rule as in the first block: a freshly filled slot 1 makes this and
                ' every following blank slot take the same code.
                If 識別番号1.Text <> "" And 識別番号2.Text = "" Then
                    識別番号2.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                    内容2.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                    If Len(摘要2.Text) >= 50 Then
                        摘要2.Font = New Font("MS UI Gothic", 8)
                    End If

                    単位数2.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                    回数2.Text = NumericUpDown1.Value
                    保険分単位数2.Text = Val(単位数2.Text) * Val(回数2.Text)

                    If 公費回数2.Enabled = True Then
                        公費回数2.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数2.Text = Val(単位数2.Text) * Val(回数2.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If

                End If

                If 識別番号2.Text <> "" And 識別番号3.Text = "" Then
                    識別番号3.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                    内容3.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                    If Len(摘要3.Text) >= 50 Then
                        摘要3.Font = New Font("MS UI Gothic", 8)
                    End If

                    単位数3.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                    回数3.Text = NumericUpDown1.Value
                    保険分単位数3.Text = Val(単位数3.Text) * Val(回数3.Text)

                    If 公費回数3.Enabled = True Then
                        公費回数3.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数3.Text = Val(単位数3.Text) * Val(回数3.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If

                End If

                If 識別番号3.Text <> "" And 識別番号4.Text = "" Then
                    識別番号4.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                    内容4.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                    If Len(摘要4.Text) >= 50 Then
                        摘要4.Font = New Font("MS UI Gothic", 8)
                    End If

                    単位数4.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                    回数4.Text = NumericUpDown1.Value
                    保険分単位数4.Text = Val(単位数4.Text) * Val(回数4.Text)

                    If 公費回数4.Enabled = True Then
                        公費回数4.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数4.Text = Val(単位数4.Text) * Val(回数4.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If
                End If

                ' When all five codes are filled, none of these blocks writes anything and only
                ' the totals below are refreshed.
                If 識別番号4.Text <> "" And 識別番号5.Text = "" Then
                    識別番号5.Text = 特定診療費DataGridView.Item(0, 特定診療費DataGridView.CurrentCell.RowIndex).Value
                    内容5.Text = 特定診療費DataGridView.Item(1, 特定診療費DataGridView.CurrentCell.RowIndex).Value

                    If Len(摘要5.Text) >= 50 Then
                        摘要5.Font = New Font("MS UI Gothic", 8)
                    End If

                    単位数5.Text = Val(特定診療費DataGridView.Item(2, 特定診療費DataGridView.CurrentCell.RowIndex).Value)
                    回数5.Text = NumericUpDown1.Value
                    保険分単位数5.Text = Val(単位数5.Text) * Val(回数5.Text)

                    If 公費回数5.Enabled = True Then
                        公費回数5.Text = Convert.ToDouble(NumericUpDown1.Value) * Val(利用者登録.txt公費日数の割合1.Text)
                        公費分単位数5.Text = Val(単位数5.Text) * Val(回数5.Text) * Val(利用者登録.txt公費日数の割合1.Text)
                    End If

                End If

                ' Bottom-up duplicate removal as before; its order is what reduces the cascaded
                ' copies to one entry.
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

                ' After this, the totals again sum the five slots, with a blank value counting as
                ' 0.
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

                ' Ticks the option on 利用者登録 once the slots and totals have been updated by this
                ' second pass.
                If 利用者登録.Visible = True Then
                    利用者登録.opt特定診療有.Checked = True
                End If

            End If

        End If

    End Sub


End Class
