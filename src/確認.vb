''' <summary>
''' Each procedure checks one tab of 利用者登録 in a fixed order and stops at the first empty field. It
''' shows a warning, switches to that tab and focuses the field. A procedure whose tab passes calls
''' the next one (確認0 to 確認4), and 確認4 opens 提供サービス_実績フォロー, so an empty field stops the
''' chain before that screen opens; the next empty field is reported when the check is run again.
''' </summary>
Module 確認


    ''' <summary>
    ''' The checks run from top to bottom and the first empty field wins, so when every field is
    ''' blank the user sees only the 介護の種類 warning. The three 公費1 checks need opt公費給付有 to be
    ''' checked. When neither 公費給付 option is set, they are skipped, and the missing choice is
    ''' reported only at the 公費給付 check further down, after 被保険者番号 through 前月までの短期入所利用日数 have
    ''' passed.
    ''' </summary>
    Public Sub 確認0()

        ' Empty Text means nothing was chosen or typed. The warning moves focus to Panel1 rather
        ' than to the combo box itself.
        If 利用者登録.cbo介護の種類.Text = "" Then
            MsgBox("「介護の種類」を選択してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.Panel1.Select()
            Exit Sub

        Else

        End If

        ' These three checks apply only when 公費給付有 is chosen. With 公費給付無 checked, empty 公費1 fields
        ' are accepted. VB's And evaluates both operands, but both are plain property reads here,
        ' so nothing else happens.
        If 利用者登録.opt公費給付有.Checked = True And 利用者登録.txt公費1受給者番号.Text = "" Then
            MsgBox("「公費1受給者番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt公費1受給者番号.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.opt公費給付有.Checked = True And 利用者登録.txt公費日数の割合1.Text = "" Then
            MsgBox("「公費1日数の割合」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt公費日数の割合1.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.opt公費給付有.Checked = True And 利用者登録.txt公費1負担者番号.Text = "" Then
            MsgBox("「公費1負担者番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt公費1負担者番号.Select()
            Exit Sub

        Else

        End If

        ' 被保険者番号 is required for every kind of care, unlike the 公費1 fields above.
        If 利用者登録.txt被保険者番号.Text = "" Then
            MsgBox("「被保険者番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt被保険者番号.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.氏名.Text = "" Then
            MsgBox("「氏名」を入力してください。", , "入力漏れ")
            利用者登録.氏名.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.cbo性別.Text = "" Then
            MsgBox("「性別」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.cbo性別.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.txt生年月日.Text = "" Then
            MsgBox("「生年月日」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt生年月日.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.cbo介護区分.Text = "" Then
            MsgBox("「介護区分」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.cbo介護区分.Select()
            Exit Sub

        Else

        End If

        ' Only emptiness is tested, so any non-empty text passes even though the message names 認定
        ' and 申請中.
        If 利用者登録.cbo認定1.Text = "" Then
            MsgBox("「認定」、「申請中」の何れかを入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.cbo認定1.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.txt認定有効期間開始.Text = "" Then
            MsgBox("「認定有効期間開始」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt認定有効期間開始.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.txt認定有効期間終了.Text = "" Then
            MsgBox("「認定有効期間終了」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt認定有効期間終了.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.txt保険給付率.Text = "" Then
            MsgBox("「給付率」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt保険給付率.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.txt前月までの短期入所利用日数.Text = "" Then
            MsgBox("「前月までの短期入所利用日数」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.txt前月までの短期入所利用日数.Select()
            Exit Sub

        Else

        End If

        ' A blank here means neither option of the pair is checked. Checking either one passes,
        ' and the pair is never checked for consistency with the 公費1 fields above.
        If 利用者登録.opt公費給付有.Checked = False And 利用者登録.opt公費給付無.Checked = False Then
            MsgBox("「公費給付」有無を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.pnl公費給付.Select()
            Exit Sub

        Else

        End If

        ' Same two-option rule as 公費給付: the check fails only when both 特定診療有 and 特定診療無 are
        ' unchecked.
        If 利用者登録.opt特定診療有.Checked = False And 利用者登録.opt特定診療無.Checked = False Then
            MsgBox("「特定診療」有無を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 0
            利用者登録.pnl特定診療.Select()
            Exit Sub

        Else

        End If

        確認1()
    End Sub

    ''' <summary>
    ''' Only these three facility kinds, matched by exact text, get the tab 1 checks. Any other kind
    ''' goes straight to 確認2 with nothing on tab 1 checked.
    ''' </summary>
    Public Sub 確認1()
        If 利用者登録.cbo介護の種類.Text = "介護老人福祉施設" Or 利用者登録.cbo介護の種類.Text = "介護老人保健施設" Or 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then

            ' Each tab 1 check is gated on its control's Visible property, so hiding the panel or
            ' text box turns that check off. For example, a hidden 入所期間 panel lets an empty 入所日
            ' through.
            If 利用者登録.pnl入所期間.Visible = True Then
                If 利用者登録.txt入所日.Text = "" Then
                    MsgBox("「入所年月日」を入力してください。", , "入力漏れ")
                    利用者登録.TabControl1.SelectedIndex = 1
                    利用者登録.txt入所日.Select()
                    Exit Sub

                Else

                End If

            End If


            ' This fails only when the panel is visible and none of the eight listed options is
            ' checked. Any single checked option passes.
            If 利用者登録.pnl退所後の状況.Visible = True And 利用者登録.opt居宅.Checked = False And 利用者登録.opt介護施設2.Checked = False And 利用者登録.opt医療機関入院2.Checked = False And 利用者登録.opt死亡2.Checked = False And 利用者登録.optその他2.Checked = False And 利用者登録.opt介護福祉施設入所2.Checked = False And 利用者登録.opt介護保険施設入所2.Checked = False And 利用者登録.opt介護療養型医療施設入院2.Checked = False Then
                MsgBox("「退所後の状況」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 1
                利用者登録.pnl退所後の状況.Select()
                Exit Sub
            End If

            ' The gate is the text box's own visibility, not a panel's, so the 外泊日数 box can be
            ' hidden on its own to skip this check.
            If 利用者登録.txt外泊日数.Visible = True Then
                If 利用者登録.txt外泊日数.Text = "" Then
                    MsgBox("「外泊日数」を入力してください。", , "入力漏れ")
                    利用者登録.TabControl1.SelectedIndex = 1
                    利用者登録.txt外泊日数.Select()
                    Exit Sub
                Else

                End If

            Else

            End If

        Else

        End If
        確認2()
    End Sub

    ''' <summary>
    ''' All six tab 2 fields are required for every kind of care, with no condition. For example, an
    ''' empty 郵便番号 exits before the address, contact and サービス識別 checks run.
    ''' </summary>
    Public Sub 確認2()
        If 利用者登録.居宅サービス業者番号.Text = "" Then
            MsgBox("「居宅サービス業者番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.居宅サービス業者番号.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.居宅サービス業者事業所名.Text = "" Then
            MsgBox("「居宅サービス業者事業所名」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.居宅サービス業者事業所名.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.郵便番号.Text = "" Then
            MsgBox("「郵便番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.郵便番号.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.居宅サービス業者事業所所在地.Text = "" Then
            MsgBox("「居宅サービス業者事業所所在地」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.居宅サービス業者事業所所在地.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.居宅サービス業者事業所連絡先.Text = "" Then
            MsgBox("「居宅サービス業者事業所連絡先」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.居宅サービス業者事業所連絡先.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.cboサービス識別.Text = "" Then
            MsgBox("「サービス識別」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 2
            利用者登録.cboサービス識別.Select()
            Exit Sub

        Else

        End If
        確認3()
    End Sub

    ''' <summary>
    ''' Tab 3 needs both 保険者番号 and 保険者名. Passing both hands control to 確認4, the last step of the
    ''' chain.
    ''' </summary>
    Public Sub 確認3()
        If 利用者登録.保険者番号.Text = "" Then
            MsgBox("「保険者番号」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 3
            利用者登録.保険者番号.Select()
            Exit Sub

        Else

        End If

        If 利用者登録.保険者名.Text = "" Then
            MsgBox("「保険者名」を入力してください。", , "入力漏れ")
            利用者登録.TabControl1.SelectedIndex = 3
            利用者登録.保険者名.Select()
            Exit Sub

        Else

        End If

        確認4()
    End Sub

    ''' <summary>
    ''' The comparisons are exact text matches. A kind whose text differs in any character from the
    ''' listed strings counts as an unlisted kind and gets the tab 4 checks.
    ''' </summary>
    Public Sub 確認4()
        ' The plan checks run only when the kind of care is none of the listed residential or
        ' group-home types and 居宅介護支援事業所作成 or no creator option is checked. In every other case, including 自己作成, the
        ' service-record view opens at once without these checks.
        If 利用者登録.cbo介護の種類.Text <> "認知症対応型共同生活介護(短期利用以外)" And 利用者登録.cbo介護の種類.Text <> "特定施設入居者生活介護" And 利用者登録.cbo介護の種類.Text <> "地域密着型特定施設入居者生活介護" And 利用者登録.cbo介護の種類.Text <> "認知症対応型共同生活介護(短期利用)" And 利用者登録.cbo介護の種類.Text <> "介護老人福祉施設" And 利用者登録.cbo介護の種類.Text <> "地域密着型介護老人福祉施設" And 利用者登録.cbo介護の種類.Text <> "介護老人保健施設" And 利用者登録.cbo介護の種類.Text <> "介護老人療養施設" And (利用者登録.opt居宅介護支援事業所作成.Checked = True Or (利用者登録.opt自己作成.Checked = False And 利用者登録.opt介護予防支援事業所作成.Checked = False)) And 利用者登録.cbo介護の種類.Text <> "介護予防認知症対応型共同生活介護(短期利用以外)" And 利用者登録.cbo介護の種類.Text <> "介護予防特定施設入居者生活介護" And 利用者登録.cbo介護の種類.Text <> "介護予防認知症対応型共同生活介護(短期利用)" Then
            ' Inside the outer branch, this can fire only when no creator option is checked. The
            ' outer condition admits only two cases: 居宅介護支援事業所作成 checked, or both 自己作成 and
            ' 介護予防支援事業所作成 unchecked. With all three unchecked, the outer test passes and this
            ' warning is shown.
            If 利用者登録.opt居宅介護支援事業所作成.Checked = False And 利用者登録.opt自己作成.Checked = False And 利用者登録.opt介護予防支援事業所作成.Checked = False Then
                MsgBox("「居宅介護支援事業者作成」、「自己作成」の区別を入力してください", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.pnl居宅サービス計画.Select()
                Exit Sub

            Else

            End If

            If 利用者登録.介護支援事業所.Text = "" Then
                MsgBox("「居宅サービス事業所名称」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.介護支援事業所.Select()
                Exit Sub

            Else

            End If

            ' Like the other fields, the combo box is tested only for empty text, so a typed value
            ' that is not in its list passes.
            If 利用者登録.cbo介護支援事業所番号.Text = "" Then
                MsgBox("「介護支援事業所番号」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.cbo介護支援事業所番号.Select()
                Exit Sub

            Else

            End If

            If 利用者登録.居宅サービス計画作成依頼届出月日.Text = "" Then
                MsgBox("「サービス計画作成依頼届出月日」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.居宅サービス計画作成依頼届出月日.Select()
                Exit Sub

            Else

            End If

            If 利用者登録.介護支援事業所連絡先.Text = "" Then
                MsgBox("「介護支援事業所連絡先」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.介護支援事業所連絡先.Select()
                Exit Sub

            Else

            End If

            ' From this branch, the service-record view opens only after 担当者名, the last tab 4
            ' field, is non-empty. An empty field anywhere earlier in the chain exits before
            ' either call to 表示 is reached.
            If 利用者登録.担当者名.Text = "" Then
                MsgBox("「居宅サービス計画担当者」を入力してください。", , "入力漏れ")
                利用者登録.TabControl1.SelectedIndex = 4
                利用者登録.担当者名.Select()
                Exit Sub

            Else
                提供サービス実績フォロー表示.表示()

            End If

        Else

            提供サービス実績フォロー表示.表示()

        End If

    End Sub



End Module
