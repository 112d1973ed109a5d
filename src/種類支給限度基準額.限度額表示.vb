' Shows the per-service limit amounts of one care level, read from an Access table, in twelve text
' boxes. Load fills the typed dataset, sets SW so painting draws the title, checks the
' care-benefit option and calls 限度額表示. 限度額表示 also runs on each ComboBox1 selection change and each
' change of opt予防給付. Every run reads the table afresh, blanks the boxes and, row by row, copies
' the column named by ComboBox1.Text into the box whose service matches サービス種類. 種類 gives each box
' its service for the chosen benefit kind by pairing 介護給付の種類 and 予防給付の種類 by index, and 限度額の箱 lists
' the boxes in order.
Partial Public Class 種類支給限度基準額
    Inherits Form

    ''' <summary>
    ''' On opening, this fills the dataset, checks the care-benefit option and shows the limits
    ''' (限度額表示).
    ''' </summary>
    Private Sub 種類支給限度基準額_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This fills the typed dataset. The limit fields below are filled from a second, separate
        ' read of the same table into dt, not from this dataset.
        Me.種類支給限度基準額TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額)
        ' SW has to be True before Refresh, which repaints at once. With it False the Paint
        ' handler would only clear the form, and the shadowed title drawn by 作成 would not appear.
        SW = True

        'ラジオボタン　介護をデフォルトに設定
        Me.Refresh()
        ' Setting Checked raises CheckedChanged, and auto-check clears the other option buttons in
        ' the same container.
        Me.opt介護給付.Checked = True


        ' 限度額表示 sets this same path itself before SetShowHelp, so help is set up on each of its
        ' runs, also when a ComboBox1 or option change starts it rather than this Load.
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        限度額表示()
    End Sub

    ''' <summary>
    ''' Loads the limit table into the boxes: each box shows the amount of the level chosen in
    ''' ComboBox1 for the service it stands for (種類), and turns on help for the form.
    ''' </summary>
    Private Sub 限度額表示() Handles ComboBox1.SelectedIndexChanged, opt予防給付.CheckedChanged
        ' The Jet 4.0 provider only loads in a 32-bit process. The database is at a fixed absolute
        ' path, the same folder as the help file.
        Dim cn As New OleDb.OleDbConnection(
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Every grade column named below must exist, or Item throws when it is read.
        Dim da As New OleDb.OleDbDataAdapter(
            "SELECT * FROM 種類支給限度基準額", cn) 'SQL文
        ' dt is local and new on each call, so the rows the loop removes come from this copy only
        ' and never from the typed dataset filled in Load. The next call reads the table again.
        Dim dt As New DataTable()
        ' Fill opens the closed connection and closes it again afterwards. A missing file or
        ' provider throws here, before any limit field is set, and the rest of Load does not run.
        da.Fill(dt)

        ' Each row in turn is dt(0): the row read is removed at the end of the loop. A row changes
        ' the field whose service-type name equals its サービス種類. A box with no row stays blank.
        For Each 箱 As TextBox In 限度額の箱()
            箱.Text = ""
        Next
        ' Each pass handles the first row and ends by removing it, so the loop stops once every
        ' row is used. An empty table skips the loop and leaves all twelve boxes blank. Within a
        ' pass all twelve groups test the same row, and And evaluates both sides, so 種類 runs for
        ' every test.
        Do While dt.Rows.Count > 0
            '種類支給限度額1
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額1.Text = dt(0).Item("要支援1").ToString
            End If
            ' ComboBox1.Text equals at most one of the eight grade strings, so in each group at
            ' most one test is true and a row gives a box at most one value. If the text is none
            ' of them, no test passes and every box stays blank.
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額1.Text = dt(0).Item("要支援2").ToString
            End If
            ' Only the column of the selected grade is read, inside the passing branch. A DBNull
            ' cell becomes an empty string through ToString, so a missing amount shows as a blank
            ' box.
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額1.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額1.Text = dt(0).Item("要介護1").ToString
            End If
            ' Two rows with the same サービス種類 both match the same group, and because rows are
            ' handled in table order the later row's value overwrites the earlier one.
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額1.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額1.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額1.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額1.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額2
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額2.Text = dt(0).Item("要支援1").ToString
            End If
            ' The match is an exact string comparison with the name in this program. A stored name
            ' with an extra space or a different spelling matches no group, and no field changes.
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額2.Text = dt(0).Item("要支援2").ToString
            End If
            ' With 予防給付 checked, 種類("訪問入浴介護") returns 訪問看護 (index 1 in both lists), so this group
            ' fills box 2 from the 訪問看護 row, under the caption 介護予防訪問看護. The 訪問入浴介護 row fills box
            ' 1 through group 1 instead.
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額2.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額2.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額2.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額2.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額2.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問入浴介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額2.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額3
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額3.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額3.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額3.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額3.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額3.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額3.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額3.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問看護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額3.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額4
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要支援1" Then
                種類支給限度額4.Text = dt(0).Item("要支援1").ToString
            End If
            ' This short name has to equal the stored サービス種類 text exactly as written here.
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要支援2" Then
                種類支給限度額4.Text = dt(0).Item("要支援2").ToString
            End If
            ' With 予防給付 checked, 訪問リハ is index 3 of 介護給付の種類 and index 3 of 予防給付の種類 is 福祉用具貸与, so
            ' box 4 shows that row under the caption 介護予防福祉用具貸与. The 訪問リハ row moves to box 3
            ' through group 3.
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額4.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要介護1" Then
                種類支給限度額4.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要介護2" Then
                種類支給限度額4.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要介護3" Then
                種類支給限度額4.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要介護4" Then
                種類支給限度額4.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("訪問リハ") And ComboBox1.Text = "要介護5" Then
                種類支給限度額4.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額5
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額5.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額5.Text = dt(0).Item("要支援2").ToString
            End If
            ' Under 予防給付 this group compares with 種類("通所介護"), which is 短期入所生活介護. No group then
            ' returns 通所介護, so a row with that name fills no box.
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額5.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額5.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額5.Text = dt(0).Item("要介護2").ToString
            End If
            ' Example: with 要介護3 in ComboBox1 and 介護給付 checked, a row whose サービス種類 is 通所介護 and
            ' whose 要介護3 cell holds 16000 passes only this test of all 96, and box 5 shows 16000.
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額5.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額5.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額5.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額6
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要支援1" Then
                種類支給限度額6.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要支援2" Then
                種類支給限度額6.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額6.Text = dt(0).Item("経過的要介護").ToString
            End If
            ' With 予防給付 checked, 通所リハ is index 5, so box 6 is fed by the 短期入所療養介護(老健) row,
            ' matching the caption ending in (老健).
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要介護1" Then
                種類支給限度額6.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要介護2" Then
                種類支給限度額6.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要介護3" Then
                種類支給限度額6.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要介護4" Then
                種類支給限度額6.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("通所リハ") And ComboBox1.Text = "要介護5" Then
                種類支給限度額6.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額7
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要支援1" Then
                種類支給限度額7.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要支援2" Then
                種類支給限度額7.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額7.Text = dt(0).Item("経過的要介護").ToString
            End If
            ' With 予防給付 checked, 福祉用具貸与 is index 6, so box 7 is fed by the 短期入所療養介護(療養) row under
            ' the caption ending in (療養), and the 福祉用具貸与 row goes to box 4.
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要介護1" Then
                種類支給限度額7.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要介護2" Then
                種類支給限度額7.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要介護3" Then
                種類支給限度額7.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要介護4" Then
                種類支給限度額7.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("福祉用具貸与") And ComboBox1.Text = "要介護5" Then
                種類支給限度額7.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額8
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額8.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額8.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額8.Text = dt(0).Item("経過的要介護").ToString
            End If
            ' With 予防給付 checked, box 8 is fed by the 認知症対応型通所介護 row (index 7 of both lists), the
            ' last preventive service, under the caption moved to the top of the second column.
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額8.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額8.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額8.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額8.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所生活介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額8.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額9
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要支援1" Then
                種類支給限度額9.Text = dt(0).Item("要支援1").ToString
            End If
            ' This name and the one in group 10 differ only in the bracketed suffix. The suffix
            ' has to match exactly, or this field stays unchanged.
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要支援2" Then
                種類支給限度額9.Text = dt(0).Item("要支援2").ToString
            End If
            ' Under 予防給付, 種類 returns "" for groups 9 to 12, whose boxes opt予防給付_CheckedChanged
            ' hides. The rows these names stand for with 介護給付 are read there by groups 6, 7 and 8
            ' instead, except 夜間対応型訪問介護.
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額9.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要介護1" Then
                種類支給限度額9.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要介護2" Then
                種類支給限度額9.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要介護3" Then
                種類支給限度額9.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要介護4" Then
                種類支給限度額9.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(老健)") And ComboBox1.Text = "要介護5" Then
                種類支給限度額9.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額10
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要支援1" Then
                種類支給限度額10.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要支援2" Then
                種類支給限度額10.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額10.Text = dt(0).Item("経過的要介護").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要介護1" Then
                種類支給限度額10.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要介護2" Then
                種類支給限度額10.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要介護3" Then
                種類支給限度額10.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要介護4" Then
                種類支給限度額10.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("短期入所療養介護(療養)") And ComboBox1.Text = "要介護5" Then
                種類支給限度額10.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額11
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額11.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額11.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額11.Text = dt(0).Item("経過的要介護").ToString
            End If
            ' 夜間対応型訪問介護 has no entry in 予防給付の種類, so with 予防給付 checked its row fills no box. With
            ' 介護給付 it fills box 11.
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額11.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額11.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額11.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額11.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("夜間対応型訪問介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額11.Text = dt(0).Item("要介護5").ToString
            End If

            '種類支給限度額12
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要支援1" Then
                種類支給限度額12.Text = dt(0).Item("要支援1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要支援2" Then
                種類支給限度額12.Text = dt(0).Item("要支援2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "経過的要介護" Then
                種類支給限度額12.Text = dt(0).Item("経過的要介護").ToString
            End If
            ' With 介護給付 the 認知症対応型通所介護 row fills box 12. With 予防給付 the same row fills box 8
            ' through group 8 instead.
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要介護1" Then
                種類支給限度額12.Text = dt(0).Item("要介護1").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要介護2" Then
                種類支給限度額12.Text = dt(0).Item("要介護2").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要介護3" Then
                種類支給限度額12.Text = dt(0).Item("要介護3").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要介護4" Then
                種類支給限度額12.Text = dt(0).Item("要介護4").ToString
            End If
            If dt(0).Item("サービス種類").ToString = 種類("認知症対応型通所介護") And ComboBox1.Text = "要介護5" Then
                種類支給限度額12.Text = dt(0).Item("要介護5").ToString
            End If
            ' Without this removal dt(0) would stay the same row and the loop would never end.
            ' RemoveAt takes the row out of dt at once, so the next pass sees the following row at
            ' index 0.
            dt.Rows.RemoveAt(0)
        Loop

        'ヘルプの設定
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        ' Help is turned on for the form only after HelpNamespace has been set on the line above.
        HelpProvider1.SetShowHelp(Me, True)
    End Sub

    ''' <summary>The boxes 1 to 12.</summary>
    Private Function 限度額の箱() As TextBox()
        ' A new array is built on each call from the current fields. Position i holds box i+1, the
        ' same numbering as the groups in 限度額表示. In the code here it only blanks the boxes before
        ' the loop.
        Return {種類支給限度額1, 種類支給限度額2, 種類支給限度額3, 種類支給限度額4, 種類支給限度額5, 種類支給限度額6, 種類支給限度額7, 種類支給限度額8, 種類支給限度額9, 種類支給限度額10, 種類支給限度額11, 種類支給限度額12}
    End Function

    ' The services of boxes 1 to 12 with 介護給付, and of boxes 1 to 8 with 予防給付 (their captions).
    Private ReadOnly 介護給付の種類() As String = {"訪問介護", "訪問入浴介護", "訪問看護", "訪問リハ", "通所介護", "通所リハ", "福祉用具貸与", "短期入所生活介護", "短期入所療養介護(老健)", "短期入所療養介護(療養)", "夜間対応型訪問介護", "認知症対応型通所介護"}
    ''' <summary>
    ''' Index k here pairs with index k of 介護給付の種類. The eight entries give the services of boxes 1
    ''' to 8 under 予防給付, in the order of the preventive captions. The length 8 is the cut-off in 種類
    ''' from which a box gets "". A new preventive row needs an entry here plus its caption and
    ''' location in opt予防給付_CheckedChanged, all at the same position.
    ''' </summary>
    Private ReadOnly 予防給付の種類() As String = {"訪問入浴介護", "訪問看護", "訪問リハ", "福祉用具貸与", "短期入所生活介護", "短期入所療養介護(老健)", "短期入所療養介護(療養)", "認知症対応型通所介護"}

    ''' <summary>
    ''' The service shown by the box that stands for the 介護給付 service 介護: that one with 介護給付;
    ''' with 予防給付 the one its caption names, and none ("") for the hidden boxes 9 to 12.
    ''' </summary>
    Private Function 種類(ByVal 介護 As String) As String
        ' k is the box's position, 0 to 11. Every call in 限度額表示 passes one of the twelve names
        ' listed in 介護給付の種類.
        Dim k = Array.IndexOf(介護給付の種類, 介護)
        ' With 介護給付 the given name is returned unchanged, so each group compares against its own
        ' literal and k is not used.
        If Not opt予防給付.Checked Then Return 介護
        ' Example: 種類("訪問介護") gives k 0 and returns 訪問入浴介護, the service of box 1's preventive
        ' caption. 種類("夜間対応型訪問介護") gives k 10, which is not below 8, and returns "".
        Return If(k < 予防給付の種類.Length, 予防給付の種類(k), "")
    End Function

End Class
