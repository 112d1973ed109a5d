' Switches a table of service-type limit labels and text boxes between two caption sets, chosen by
' the opt予防給付 and opt介護給付 radio buttons. Selecting the first sets eight preventive-benefit
' captions and hides rows 9 to 12. Selecting the second sets twelve care-benefit captions and
' shows every row again. Each handler also moves the labels to fixed coordinates for its captions.
' The remaining buttons close the form or open the help file named by helpFileName.
Partial Public Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path passed to Help.ShowHelp when the help button is clicked.
    ''' </summary>
    Private helpFileName As String
    Friend WithEvents opt介護給付 As System.Windows.Forms.RadioButton
    Friend WithEvents opt予防給付 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl単位12 As System.Windows.Forms.Label
    Friend WithEvents lbl単位11 As System.Windows.Forms.Label
    Friend WithEvents lbl単位10 As System.Windows.Forms.Label
    Friend WithEvents lbl単位9 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給7 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給6 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給5 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給12 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給11 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給4 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給10 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給3 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額12 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額11 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給9 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給2 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額10 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給8 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給1 As System.Windows.Forms.Label

    Private Sub cmd戻る_Click(sender As Object, e As EventArgs) Handles cmd戻る.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a radio button gains the check and when it loses it, so the
    ''' Checked test lets only the newly selected option rebuild the layout.
    ''' </summary>
    Private Sub opt予防給付_CheckedChanged(sender As Object, e As EventArgs) Handles opt予防給付.CheckedChanged
        If opt予防給付.Checked = True Then
            ' Captions 1 to 7 fill the left column and caption 8 heads the right column, so only
            ' eight of the twelve rows are labelled in this layout.
            Me.lbl種類支給1.Text = "介護予防訪問入浴介護:"
            Me.lbl種類支給2.Text = "介護予防訪問看護:"
            Me.lbl種類支給3.Text = "介護予防訪問リハビリテーション:"
            Me.lbl種類支給4.Text = "介護予防福祉用具貸与:"
            Me.lbl種類支給5.Text = "介護予防短期入所生活介護:"
            Me.lbl種類支給6.Text = "介護予防短期入所療養介護(老健):"
            Me.lbl種類支給7.Text = "介護予防短期入所療養介護(療養):"
            Me.lbl種類支給8.Text = "介護予防認知症対応型通所介護:"
            ' Preventive care uses only eight rows, so rows 9 to 12 are hidden along with their
            ' unit labels and boxes. Boxes 1 to 8 show the services of these captions and the hidden
            ' ones none (種類, 限度額表示).
            Me.lbl種類支給9.Visible = False
            Me.lbl種類支給10.Visible = False
            Me.lbl種類支給11.Visible = False
            Me.lbl種類支給12.Visible = False
            Me.lbl単位9.Visible = False
            Me.lbl単位10.Visible = False
            Me.lbl単位11.Visible = False
            Me.lbl単位12.Visible = False
            Me.種類支給限度額9.Visible = False
            Me.種類支給限度額10.Visible = False
            Me.種類支給限度額11.Visible = False
            Me.種類支給限度額12.Visible = False

            ' Rows 1 to 7 stay in the left column at y 102 to 284. Each x value is fixed per
            ' caption: the long caption of row 6 starts at x 14, while the shorter one of row 2
            ' starts at 114. Row 8 moves to the top of the right column at (445, 102).
            Me.lbl種類支給1.Location = New System.Drawing.Point(84, 102)
            Me.lbl種類支給2.Location = New System.Drawing.Point(114, 130)
            Me.lbl種類支給3.Location = New System.Drawing.Point(48, 161)
            Me.lbl種類支給4.Location = New System.Drawing.Point(84, 194)
            Me.lbl種類支給5.Location = New System.Drawing.Point(54, 225)
            Me.lbl種類支給6.Location = New System.Drawing.Point(14, 255)
            Me.lbl種類支給7.Location = New System.Drawing.Point(14, 284)
            Me.lbl種類支給8.Location = New System.Drawing.Point(445, 102)
        End If
    End Sub

    ''' <summary>
    ''' Builds the twelve-row layout: rows 1 to 7 in the left column and rows 8 to 12 in the right
    ''' column.
    ''' </summary>
    Private Sub opt介護給付_CheckedChanged(sender As Object, e As EventArgs) Handles opt介護給付.CheckedChanged
        ' Does nothing unless opt介護給付 is checked.
        If Me.opt介護給付.Checked = True Then
            Me.lbl種類支給1.Text = "訪問介護:"
            Me.lbl種類支給2.Text = "訪問入浴介護:"
            Me.lbl種類支給3.Text = "訪問看護:"
            Me.lbl種類支給4.Text = "訪問リハビリテーション:"
            Me.lbl種類支給5.Text = "通所介護:"
            Me.lbl種類支給6.Text = "通所リハビリテーション:"
            Me.lbl種類支給7.Text = "福祉用具貸与:"
            Me.lbl種類支給8.Text = "短期入所生活介護:"
            ' Rows 9 to 12 must be made visible again because the preventive layout hid them.
            ' Without this, switching back would leave their captions, unit labels and boxes
            ' hidden.
            Me.lbl種類支給9.Visible = True
            Me.lbl種類支給10.Visible = True
            Me.lbl種類支給11.Visible = True
            Me.lbl種類支給12.Visible = True
            Me.lbl単位9.Visible = True
            Me.lbl単位10.Visible = True
            Me.lbl単位11.Visible = True
            Me.lbl単位12.Visible = True
            Me.種類支給限度額9.Visible = True
            Me.種類支給限度額10.Visible = True
            Me.種類支給限度額11.Visible = True
            Me.種類支給限度額12.Visible = True
            Me.lbl種類支給9.Text = "短期入所療養介護(老健):"
            Me.lbl種類支給10.Text = "短期入所療養介護(療養):"
            Me.lbl種類支給11.Text = "夜間対応型訪問介護:"
            Me.lbl種類支給12.Text = "認知症対応型通所介護:"

            ' The x values differ from the preventive layout because the captions differ. For
            ' example, row 1 starts at x 174 here and at 84 there. The right column now runs from
            ' row 8 at y 102 down to row 12 at y 228.
            Me.lbl種類支給1.Location = New System.Drawing.Point(174, 102)
            Me.lbl種類支給2.Location = New System.Drawing.Point(144, 130)
            Me.lbl種類支給3.Location = New System.Drawing.Point(174, 161)
            Me.lbl種類支給4.Location = New System.Drawing.Point(108, 194)
            Me.lbl種類支給5.Location = New System.Drawing.Point(174, 225)
            Me.lbl種類支給6.Location = New System.Drawing.Point(108, 255)
            Me.lbl種類支給7.Location = New System.Drawing.Point(144, 284)
            Me.lbl種類支給8.Location = New System.Drawing.Point(535, 102)
            Me.lbl種類支給9.Location = New System.Drawing.Point(495, 130)
            Me.lbl種類支給10.Location = New System.Drawing.Point(495, 161)
            Me.lbl種類支給11.Location = New System.Drawing.Point(520, 194)
            Me.lbl種類支給12.Location = New System.Drawing.Point(505, 228)
        End If

    End Sub

    Private Sub cmdヘルプ_Click(sender As Object, e As EventArgs) Handles cmdヘルプ.Click
        Try
            ' Any exception from ShowHelp, not only a missing file, produces the same fixed
            ' message box, and the form stays open.
            Call Help.ShowHelp(Me, Me.helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub
End Class
