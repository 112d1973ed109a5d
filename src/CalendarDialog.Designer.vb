<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarDialog
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNextMonth = New System.Windows.Forms.Label()
        Me.lblPrevMonth = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbo月 = New System.Windows.Forms.ComboBox()
        Me.cbo年 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblNextMonth
        '
        Me.lblNextMonth.AutoSize = True
        Me.lblNextMonth.Location = New System.Drawing.Point(42, 13)
        Me.lblNextMonth.Name = "lblNextMonth"
        Me.lblNextMonth.Size = New System.Drawing.Size(17, 12)
        Me.lblNextMonth.TabIndex = 78
        Me.lblNextMonth.Text = ">>"
        '
        'lblPrevMonth
        '
        Me.lblPrevMonth.AutoSize = True
        Me.lblPrevMonth.Location = New System.Drawing.Point(15, 13)
        Me.lblPrevMonth.Name = "lblPrevMonth"
        Me.lblPrevMonth.Size = New System.Drawing.Size(17, 12)
        Me.lblPrevMonth.TabIndex = 79
        Me.lblPrevMonth.Text = "<<"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "年"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(130, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "月"
        '
        'cbo月
        '
        Me.cbo月.FormattingEnabled = True
        Me.cbo月.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cbo月.Location = New System.Drawing.Point(76, 8)
        Me.cbo月.Name = "cbo月"
        Me.cbo月.Size = New System.Drawing.Size(48, 20)
        Me.cbo月.TabIndex = 75
        '
        'cbo年
        '
        Me.cbo年.FormattingEnabled = True
        Me.cbo年.Items.AddRange(New Object() {"2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cbo年.Location = New System.Drawing.Point(149, 8)
        Me.cbo年.Name = "cbo年"
        Me.cbo年.Size = New System.Drawing.Size(55, 20)
        Me.cbo年.TabIndex = 74
        '
        'CalendarDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(243, 174)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNextMonth)
        Me.Controls.Add(Me.lblPrevMonth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbo月)
        Me.Controls.Add(Me.cbo年)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CalendarDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNextMonth As System.Windows.Forms.Label
    Friend WithEvents lblPrevMonth As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbo月 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo年 As System.Windows.Forms.ComboBox

End Class
