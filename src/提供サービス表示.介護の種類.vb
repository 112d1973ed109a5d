' Sets up the 提供サービス_実績フォロー form to match the care type chosen on the 利用者登録 form. 介護の種類 first
' loads the サービス提供事業者 rows whose 整理番号 equals the form's text box, reading them from a Jet database
' through OLE DB into a DataTable. It then compares 利用者登録.cbo介護の種類.Text against a long chain of
' independent If tests. Each matching branch makes one of four panels (介護給付, 介護予防, 地域密着型,
' 日常生活支援総合事業) visible, hides the other three, checks one toggle and tints it LightCyan. Both forms
' are read and written directly rather than passed in, so they must already exist and hold their
' current values when the method is called.
Partial Module 提供サービス表示

    ''' <summary>
    ''' Call this after the 利用者登録 combo box holds its final selection. If the text matches none of
    ''' the strings below, every panel and toggle keeps the state a previous call or the designer
    ''' left it in. No branch sets Checked to False or restores a BackColor, so a toggle lit by an
    ''' earlier call stays lit beside the newly chosen one.
    ''' </summary>
    Public Sub 介護の種類()

        ' The Jet 4.0 OLE DB provider loads only in a 32-bit process, so the application must run
        ' as x86 for this connection to open. The database file must also exist at exactly the
        ' absolute path given here.
        Dim Connection As OleDb.OleDbConnection = New OleDb.OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;" & _
             "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Because the connection is opened here rather than by Fill, Fill leaves it open
        ' afterwards, and it is closed only by the Dispose call further down. If Open throws, for
        ' example because the file or the provider is missing, the exception leaves the method
        ' before any control on either form is changed.
        Connection.Open()

        ' Only an exactly empty box is defaulted. Assigning the integer 1 converts it implicitly
        ' to "1" and writes it back to the visible text box, so the user sees the default too. A
        ' box holding only spaces is not replaced, and Val of such text gives 0.
        If 提供サービス_実績フォロー.txt整理番号.Text = "" Then
            提供サービス_実績フォロー.txt整理番号.Text = 1
        End If

        ' Val reads leading numeric characters and ignores the rest, so the query compares 整理番号
        ' with a number. For example, "3" gives WHERE 整理番号 =3, "12番" gives 12, "2.5" gives 2.5,
        ' and "abc" gives 0, which matches only a row numbered 0 if one exists.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM サービス提供事業者 " & _
                                             "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Connection)

        ' Fill adds one DataRow for each matching record. When nothing matches, the table is
        ' simply left empty and no exception is raised.
        Dim Table As New DataTable
        da.Fill(Table)
        ' Disposing the adapter does not close the connection. Both objects are released here,
        ' before any control is touched, and nothing after this point uses the database.
        da.Dispose()
        Connection.Dispose()

        ' Every branch from here through 特定入所者介護 shows pnl介護給付. Each If runs on its own, so the
        ' text is compared against every string even after a match. Only whole-string equality
        ' counts: "訪問介護" here does not fire for "介護予防訪問介護".
        If 利用者登録.cbo介護の種類.Text = "訪問介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl訪問介護.Checked = True
            提供サービス_実績フォロー.tgl訪問介護.BackColor = Color.LightCyan
        End If
        ' The pattern repeats in every branch: set all four panel visibilities, then check the one
        ' toggle and tint it LightCyan. A new service type needs the same six assignments, or a
        ' panel left over from an earlier selection may stay visible.
        If 利用者登録.cbo介護の種類.Text = "訪問入浴介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl訪問入浴介護.Checked = True
            提供サービス_実績フォロー.tgl訪問入浴介護.BackColor = Color.LightCyan
        End If
        ' The label "訪問看護" is compared as a whole, so it does not fire for "介護予防訪問看護" or for the
        ' 定期巡回 label that also contains 訪問看護.
        If 利用者登録.cbo介護の種類.Text = "訪問看護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl訪問看護.Checked = True
            提供サービス_実績フォロー.tgl訪問看護.BackColor = Color.LightCyan
        End If
        ' The combo label is spelled out in full, but the toggle name is shortened (tgl訪問リハ).
        ' Searching the form for the label text will not find the control.
        If 利用者登録.cbo介護の種類.Text = "訪問リハビリテーション" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl訪問リハ.Checked = True
            提供サービス_実績フォロー.tgl訪問リハ.BackColor = Color.LightCyan
        End If
        ' The label "居宅療養管理指導" selects tgl居宅療養管理指導 inside the 介護給付 panel.
        If 利用者登録.cbo介護の種類.Text = "居宅療養管理指導" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl居宅療養管理指導.Checked = True
            提供サービス_実績フォロー.tgl居宅療養管理指導.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "居宅療養管理指導" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl居宅療養管理指導.Checked = True
            提供サービス_実績フォロー.tgl居宅療養管理指導.BackColor = Color.LightCyan
        End If
        ' The plain label, with no short-term qualifier, selects the 短期利用以外 toggle.
        If 利用者登録.cbo介護の種類.Text = "特定施設入居者生活介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl特定施設入居者生活介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl特定施設入居者生活介護短期利用以外.BackColor = Color.LightCyan
        End If
        ' "通所介護" is matched as a whole and does not fire for "介護予防通所介護" or "認知症対応型通所介護".
        If 利用者登録.cbo介護の種類.Text = "通所介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl通所介護.Checked = True
            提供サービス_実績フォロー.tgl通所介護.BackColor = Color.LightCyan
        End If
        ' As with the visiting version, the label ends in リハビリテーション while the toggle name ends in
        ' リハ.
        If 利用者登録.cbo介護の種類.Text = "通所リハビリテーション" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl通所リハ.Checked = True
            提供サービス_実績フォロー.tgl通所リハ.BackColor = Color.LightCyan
        End If
        ' "短期入所生活介護" selects tgl短期入所生活 in the 介護給付 panel. The preventive label of the same service
        ' is handled in the 介護予防 group below.
        If 利用者登録.cbo介護の種類.Text = "短期入所生活介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl短期入所生活.Checked = True
            提供サービス_実績フォロー.tgl短期入所生活.BackColor = Color.LightCyan
        End If
        ' This label and the (医療施設等) label in the next branch both set tgl短期入所療養医療, so these two
        ' combo choices leave the form in the same state.
        If 利用者登録.cbo介護の種類.Text = "短期入所療養介護(介護老人保健施設)" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl短期入所療養医療.Checked = True
            提供サービス_実績フォロー.tgl短期入所療養医療.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl短期入所療養医療.Checked = True
            提供サービス_実績フォロー.tgl短期入所療養医療.BackColor = Color.LightCyan
        End If
        ' "福祉用具貸与" selects tgl福祉用具貸与 in the 介護給付 panel, and the 介護予防 version is matched separately
        ' below.
        If 利用者登録.cbo介護の種類.Text = "福祉用具貸与" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl福祉用具貸与.Checked = True
            提供サービス_実績フォロー.tgl福祉用具貸与.BackColor = Color.LightCyan
        End If
        ' "居宅介護支援" selects tgl居宅介護支援, the last home-based service in the 介護給付 group before the
        ' facility types.
        If 利用者登録.cbo介護の種類.Text = "居宅介護支援" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl居宅介護支援.Checked = True
            提供サービス_実績フォロー.tgl居宅介護支援.BackColor = Color.LightCyan
        End If
        ' The facility types 介護老人福祉施設, 介護老人保健施設 and 介護老人療養施設 each map to a toggle of the same name
        ' in the 介護給付 panel.
        If 利用者登録.cbo介護の種類.Text = "介護老人福祉施設" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護老人福祉施設.Checked = True
            提供サービス_実績フォロー.tgl介護老人福祉施設.BackColor = Color.LightCyan
        End If

        If 利用者登録.cbo介護の種類.Text = "介護老人保健施設" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護老人保健施設.Checked = True
            提供サービス_実績フォロー.tgl介護老人保健施設.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護老人療養施設.Checked = True
            提供サービス_実績フォロー.tgl介護老人療養施設.BackColor = Color.LightCyan
        End If
        ' The bare label "特定入所者介護" stays in the 介護給付 panel. The "特定入所者介護予防" and "特定入所者介護(地域密着型)"
        ' labels further down select different toggles in different panels.
        If 利用者登録.cbo介護の種類.Text = "特定入所者介護" Then
            提供サービス_実績フォロー.pnl介護給付.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl特定入所者介護.Checked = True
            提供サービス_実績フォロー.tgl特定入所者介護.BackColor = Color.LightCyan
        End If
        ' From here through 特定入所者介護予防, each branch shows pnl介護予防 and hides the other three panels.
        ' Only labels starting with 介護予防 that are listed in this group land in this panel.
        If 利用者登録.cbo介護の種類.Text = "介護予防訪問介護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防訪問介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防訪問介護.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防訪問入浴介護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防訪問入浴介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防訪問入浴介護.BackColor = Color.LightCyan
        End If
        ' "介護予防訪問看護" selects tgl介護予防訪問看護, the preventive counterpart of the 介護給付 visiting-nursing
        ' toggle.
        If 利用者登録.cbo介護の種類.Text = "介護予防訪問看護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防訪問看護.Checked = True
            提供サービス_実績フォロー.tgl介護予防訪問看護.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防訪問リハビリテーション" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防訪問リハ.Checked = True
            提供サービス_実績フォロー.tgl介護予防訪問リハ.BackColor = Color.LightCyan
        End If
        ' The toggle name drops 居宅, so the label "介護予防居宅療養管理指導" maps to tgl介護予防療養管理指導.
        If 利用者登録.cbo介護の種類.Text = "介護予防居宅療養管理指導" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防療養管理指導.Checked = True
            提供サービス_実績フォロー.tgl介護予防療養管理指導.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防通所介護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防通所介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防通所介護.BackColor = Color.LightCyan
        End If

        ' The label ends in リハビリテーション, but the toggle is tgl介護予防通所リハ.
        If 利用者登録.cbo介護の種類.Text = "介護予防通所リハビリテーション" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防通所リハ.Checked = True
            提供サービス_実績フォロー.tgl介護予防通所リハ.BackColor = Color.LightCyan
        End If
        ' "介護予防短期入所生活介護" selects tgl介護予防短期入所生活介護 in the 介護予防 panel.
        If 利用者登録.cbo介護の種類.Text = "介護予防短期入所生活介護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防短期入所生活介護.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防短期入所療養介護(介護老人保健施設)" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防短期入所生活介護.BackColor = Color.LightCyan
        End If
        ' The (医療施設等) label selects tgl介護予防短期入所療養医療施設, whose name drops the parentheses.
        If 利用者登録.cbo介護の種類.Text = "介護予防短期入所療養介護(医療施設等)" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防短期入所療養医療施設.Checked = True
            提供サービス_実績フォロー.tgl介護予防短期入所療養医療施設.BackColor = Color.LightCyan
        End If
        ' "介護予防福祉用具貸与" selects tgl介護予防福祉用具貸与.
        If 利用者登録.cbo介護の種類.Text = "介護予防福祉用具貸与" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防福祉用具貸与.Checked = True
            提供サービス_実績フォロー.tgl介護予防福祉用具貸与.BackColor = Color.LightCyan
        End If
        ' "介護予防支援" selects tgl介護予防支援. The similar label "介護予防ケアマネジメント" goes to the 日常生活支援総合事業
        ' panel instead.
        If 利用者登録.cbo介護の種類.Text = "介護予防支援" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防支援.Checked = True
            提供サービス_実績フォロー.tgl介護予防支援.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防特定施設入居者生活介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防特定施設入居者生活介護.BackColor = Color.LightCyan

        End If
        ' The label puts 予防 after 特定入所者介護, and the toggle name follows that order (tgl特定入所者介護予防).
        If 利用者登録.cbo介護の種類.Text = "特定入所者介護予防" Then
            提供サービス_実績フォロー.pnl介護予防.Visible = True
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl特定入所者介護予防.Checked = True
            提供サービス_実績フォロー.tgl特定入所者介護予防.BackColor = Color.LightCyan

        End If

        ' From here through 特定入所者介護(地域密着型), each branch shows pnl地域密着型. This label contains a "・"
        ' and a space between the two service names, and the combo text must contain exactly these
        ' characters to match.
        If 利用者登録.cbo介護の種類.Text = "定期巡回・随時対応型訪問介護 訪問看護" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl定期巡回随時対応訪問介護訪問看護.Checked = True
            提供サービス_実績フォロー.tgl定期巡回随時対応訪問介護訪問看護.BackColor = Color.LightCyan
        End If

        ' "夜間対応型訪問介護" selects tgl夜間対応型訪問介護 in the 地域密着型 panel.
        If 利用者登録.cbo介護の種類.Text = "夜間対応型訪問介護" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl夜間対応型訪問介護.Checked = True
            提供サービス_実績フォロー.tgl夜間対応型訪問介護.BackColor = Color.LightCyan
        End If

        ' "認知症対応型通所介護" selects tgl認知症対応型通所介護, and its 介護予防 counterpart follows in the next branch.
        If 利用者登録.cbo介護の種類.Text = "認知症対応型通所介護" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl認知症対応型通所介護.Checked = True
            提供サービス_実績フォロー.tgl認知症対応型通所介護.BackColor = Color.LightCyan
        End If

        ' Although this label starts with 介護予防, it shows pnl地域密着型 rather than pnl介護予防. The same
        ' holds for the preventive small-scale multifunction and group-living labels below, so
        ' their toggles sit in the community-based panel.
        If 利用者登録.cbo介護の種類.Text = "介護予防認知症対応型通所介護" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防認知症対応型通所介護.Checked = True
            提供サービス_実績フォロー.tgl介護予防認知症対応型通所介護.BackColor = Color.LightCyan
        End If

        ' The 短期利用以外 and 短期利用 labels are both tested as whole strings. Neither fires for the
        ' other, even though one is a prefix of the other up to the parenthesis.
        If 利用者登録.cbo介護の種類.Text = "小規模多機能型居宅介護(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用以外.BackColor = Color.LightCyan
        End If
        ' The short-term label selects tgl小規模多機能型居宅介護短期利用, a separate toggle from the 短期利用以外 one.
        If 利用者登録.cbo介護の種類.Text = "小規模多機能型居宅介護(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用.Checked = True
            提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用.BackColor = Color.LightCyan
        End If
        ' The preventive small-scale labels keep the parenthesised 短期利用以外 and 短期利用 qualifiers, and
        ' these are folded into the toggle names without parentheses.
        If 利用者登録.cbo介護の種類.Text = "介護予防小規模多機能型居宅介護(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用以外.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "介護予防小規模多機能型居宅介護(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用.Checked = True
            提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用.BackColor = Color.LightCyan
        End If

        ' The group-living labels follow the same pairing: each short-term qualifier has its own
        ' toggle, and the 介護予防 pair after them also shows pnl地域密着型.
        If 利用者登録.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用以外.BackColor = Color.LightCyan
        End If
        If 利用者登録.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用.Checked = True
            提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用.BackColor = Color.LightCyan
        End If
        ' "介護予防認知症対応型共同生活介護(短期利用以外)" selects tgl介護予防認知症対応型共同生活介護短期利用以外.
        If 利用者登録.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用以外.BackColor = Color.LightCyan
        End If
        ' "介護予防認知症対応型共同生活介護(短期利用)" selects the short-term toggle of the preventive group-living
        ' pair.
        If 利用者登録.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用.Checked = True
            提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用.BackColor = Color.LightCyan
        End If
        ' The community-based specified-facility labels keep the 地域密着型 prefix. They are distinct
        ' from the plain "特定施設入居者生活介護" handled in the 介護給付 group.
        If 利用者登録.cbo介護の種類.Text = "地域密着型特定施設入居者生活介護(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用以外.BackColor = Color.LightCyan
        End If
        ' "地域密着型特定施設入居者生活介護(短期利用)" selects tgl地域密着型特定施設入居者生活介護短期利用.
        If 利用者登録.cbo介護の種類.Text = "地域密着型特定施設入居者生活介護(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用.Checked = True
            提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用.BackColor = Color.LightCyan
        End If
        ' "地域密着型介護老人福祉施設入所者生活介護" selects a toggle of the same name in the 地域密着型 panel.
        If 利用者登録.cbo介護の種類.Text = "地域密着型介護老人福祉施設入所者生活介護" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True
            提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.BackColor = Color.LightCyan
        End If
        ' "複合型サービス(短期利用以外)" selects tgl複合型サービス短期利用以外, the long-term half of the pair.
        If 利用者登録.cbo介護の種類.Text = "複合型サービス(短期利用以外)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl複合型サービス短期利用以外.Checked = True
            提供サービス_実績フォロー.tgl複合型サービス短期利用以外.BackColor = Color.LightCyan
        End If
        ' "複合型サービス(短期利用)" selects tgl複合型サービス短期利用, the short-term half of the pair.
        If 利用者登録.cbo介護の種類.Text = "複合型サービス(短期利用)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl複合型サービス短期利用.Checked = True
            提供サービス_実績フォロー.tgl複合型サービス短期利用.BackColor = Color.LightCyan
        End If
        ' The parenthesised (地域密着型) suffix is what routes this label here instead of to the 介護給付
        ' panel.
        If 利用者登録.cbo介護の種類.Text = "特定入所者介護(地域密着型)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = True
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = False
            提供サービス_実績フォロー.tgl特定入所者介護地域密着型.Checked = True
            提供サービス_実績フォロー.tgl特定入所者介護地域密着型.BackColor = Color.LightCyan
        End If

        ' From here to the end, each branch shows pnl日常生活支援総合事業, and it sets the three other
        ' panels hidden first. The plain "訪問型サービス" label selects tgl訪問型.
        If 利用者登録.cbo介護の種類.Text = "訪問型サービス" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl訪問型.Checked = True
            提供サービス_実績フォロー.tgl訪問型.BackColor = Color.LightCyan
        End If
        ' The (独自) variant selects tgl訪問型独自, and the toggle name drops the parentheses.
        If 利用者登録.cbo介護の種類.Text = "訪問型サービス(独自)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl訪問型独自.Checked = True
            提供サービス_実績フォロー.tgl訪問型独自.BackColor = Color.LightCyan
        End If
        ' The "／" in this and later labels is the full-width slash. A combo item written with an
        ' ASCII "/" would match no branch and leave the form unchanged.
        If 利用者登録.cbo介護の種類.Text = "訪問型サービス(独自／定率)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl訪問型独自定率.Checked = True
            提供サービス_実績フォロー.tgl訪問型独自定率.BackColor = Color.LightCyan
        End If
        ' "訪問型サービス(独自／定額)" selects tgl訪問型独自定額. The 定率 and 定額 variants differ only in their last
        ' character.
        If 利用者登録.cbo介護の種類.Text = "訪問型サービス(独自／定額)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl訪問型独自定額.Checked = True
            提供サービス_実績フォロー.tgl訪問型独自定額.BackColor = Color.LightCyan
        End If
        ' The 通所型 labels repeat the 訪問型 pattern: plain, 独自, 独自／定率 and 独自／定額, each with its own
        ' toggle.
        If 利用者登録.cbo介護の種類.Text = "通所型サービス" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl通所型.Checked = True
            提供サービス_実績フォロー.tgl通所型.BackColor = Color.LightCyan
        End If
        ' "通所型サービス(独自)" selects tgl通所型独自.
        If 利用者登録.cbo介護の種類.Text = "通所型サービス(独自)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl通所型独自.Checked = True
            提供サービス_実績フォロー.tgl通所型独自.BackColor = Color.LightCyan
        End If
        ' "通所型サービス(独自／定率)" selects tgl通所型独自定率.
        If 利用者登録.cbo介護の種類.Text = "通所型サービス(独自／定率)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl通所型独自定率.Checked = True
            提供サービス_実績フォロー.tgl通所型独自定率.BackColor = Color.LightCyan
        End If
        ' "通所型サービス(独自／定額)" selects tgl通所型独自定額.
        If 利用者登録.cbo介護の種類.Text = "通所型サービス(独自／定額)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl通所型独自定額.Checked = True
            提供サービス_実績フォロー.tgl通所型独自定額.BackColor = Color.LightCyan
        End If
        ' Toggle names here drop the shared prefix's tail, the parentheses and the slash. For
        ' example, "その他の生活支援サービス(配食／定率)" maps to tglその他配食定率.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(配食／定率)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他配食定率.Checked = True
            提供サービス_実績フォロー.tglその他配食定率.BackColor = Color.LightCyan
        End If
        ' "その他の生活支援サービス(配食／定額)" maps to tglその他配食定額.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(配食／定額)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他配食定額.Checked = True
            提供サービス_実績フォロー.tglその他配食定額.BackColor = Color.LightCyan
        End If
        ' The 見守り pair follows the same naming: "(見守り／定率)" maps to tglその他見守り定率.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(見守り／定率)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他見守り定率.Checked = True
            提供サービス_実績フォロー.tglその他見守り定率.BackColor = Color.LightCyan
        End If
        ' "その他の生活支援サービス(見守り／定額)" maps to tglその他見守り定額.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(見守り／定額)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他見守り定額.Checked = True
            提供サービス_実績フォロー.tglその他見守り定額.BackColor = Color.LightCyan
        End If
        ' Here the inner category is itself その他, which gives toggle names such as tglその他その他定率.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(その他／定率)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他その他定率.Checked = True
            提供サービス_実績フォロー.tglその他その他定率.BackColor = Color.LightCyan
        End If
        ' "その他の生活支援サービス(その他／定額)" maps to tglその他その他定額.
        If 利用者登録.cbo介護の種類.Text = "その他の生活支援サービス(その他／定額)" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tglその他その他定額.Checked = True
            提供サービス_実績フォロー.tglその他その他定額.BackColor = Color.LightCyan
        End If
        ' This is the last comparison, and no fallback follows it. If the combo text matched
        ' nothing, the method returns with every panel and toggle as they were.
        If 利用者登録.cbo介護の種類.Text = "介護予防ケアマネジメント" Then
            提供サービス_実績フォロー.pnl地域密着型.Visible = False
            提供サービス_実績フォロー.pnl介護予防.Visible = False
            提供サービス_実績フォロー.pnl介護給付.Visible = False
            提供サービス_実績フォロー.pnl日常生活支援総合事業.Visible = True
            提供サービス_実績フォロー.tgl介護予防ケアマネ.Checked = True
            提供サービス_実績フォロー.tgl介護予防ケアマネ.BackColor = Color.LightCyan
        End If

    End Sub

End Module
