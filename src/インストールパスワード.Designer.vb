<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class インストールパスワード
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(インストールパスワード))
        Me.cmdok = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.ZstblPreloadFormsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZstblPreloadFormsTableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.zstblPreloadFormsTableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZstblPreloadFormsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdok
        '
        Me.cmdok.Location = New System.Drawing.Point(89, 87)
        Me.cmdok.Name = "cmdok"
        Me.cmdok.Size = New System.Drawing.Size(92, 34)
        Me.cmdok.TabIndex = 8
        Me.cmdok.Text = "OK"
        Me.cmdok.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(117, 57)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(102, 19)
        Me.txtPassword.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "送金確認番号："
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ZstblPreloadFormsBindingSource
        '
        Me.ZstblPreloadFormsBindingSource.DataMember = "zstblPreloadForms"
        Me.ZstblPreloadFormsBindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'ZstblPreloadFormsTableAdapter
        '
        Me.ZstblPreloadFormsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.LoginTableAdapter = Nothing
        Me.TableAdapterManager.Switchboard_ItemsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ZIPJISTableAdapter = Nothing
        Me.TableAdapterManager.zstblDeleteOrderTableAdapter = Nothing
        Me.TableAdapterManager.zstblPreloadFormsTableAdapter = Me.ZstblPreloadFormsTableAdapter
        Me.TableAdapterManager.サービス提供事業者TableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票11TableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票OldTableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票TableAdapter = Nothing
        Me.TableAdapterManager.データの競合TableAdapter = Nothing
        Me.TableAdapterManager.ヘルプTableAdapter = Nothing
        Me.TableAdapterManager.ヘルプ検索TableAdapter = Nothing
        Me.TableAdapterManager.メールアドレスTableAdapter = Nothing
        Me.TableAdapterManager.事業者登録TableAdapter = Nothing
        Me.TableAdapterManager.人名簿TableAdapter = Nothing
        Me.TableAdapterManager.介護サービスマスタTableAdapter = Nothing
        Me.TableAdapterManager.介護の種類OriginalTableAdapter = Nothing
        Me.TableAdapterManager.介護の種類TableAdapter = Nothing
        Me.TableAdapterManager.介護区分TableAdapter = Nothing
        Me.TableAdapterManager.介護報酬割引率TableAdapter = Nothing
        Me.TableAdapterManager.介護支援事業者TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護記録サブTableAdapter = Nothing
        Me.TableAdapterManager.介護記録マスタTableAdapter = Nothing
        Me.TableAdapterManager.公費給付TableAdapter = Nothing
        Me.TableAdapterManager.共通項目TableAdapter = Nothing
        Me.TableAdapterManager.利用者負担段階区分TableAdapter = Nothing
        Me.TableAdapterManager.刻み数TableAdapter = Nothing
        Me.TableAdapterManager.区分支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.基本情報TableAdapter = Nothing
        Me.TableAdapterManager.大正年号TableAdapter = Nothing
        Me.TableAdapterManager.実施年月TableAdapter = Nothing
        Me.TableAdapterManager.居住環境TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧1TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧TableAdapter = Nothing
        Me.TableAdapterManager.性別TableAdapter = Nothing
        Me.TableAdapterManager.明治年号TableAdapter = Nothing
        Me.TableAdapterManager.明細情報TableAdapter = Nothing
        Me.TableAdapterManager.昭和年号TableAdapter = Nothing
        Me.TableAdapterManager.時間帯TableAdapter = Nothing
        Me.TableAdapterManager.様式第一TableAdapter = Nothing
        Me.TableAdapterManager.様式第七TableAdapter = Nothing
        Me.TableAdapterManager.様式第七の二TableAdapter = Nothing
        Me.TableAdapterManager.様式第三TableAdapter = Nothing
        Me.TableAdapterManager.様式第九TableAdapter = Nothing
        Me.TableAdapterManager.様式第二TableAdapter = Nothing
        Me.TableAdapterManager.様式第五TableAdapter = Nothing
        Me.TableAdapterManager.様式第八TableAdapter = Nothing
        Me.TableAdapterManager.様式第六TableAdapter = Nothing
        Me.TableAdapterManager.様式第十TableAdapter = Nothing
        Me.TableAdapterManager.様式第四TableAdapter = Nothing
        Me.TableAdapterManager.特定入所者介護サービス費用情報TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費_特別療養費情報TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費1TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費情報TableAdapter = Nothing
        Me.TableAdapterManager.社会福祉法人軽減額情報TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度額TableAdapter = Nothing
        Me.TableAdapterManager.級地区分1TableAdapter = Nothing
        Me.TableAdapterManager.級地区分TableAdapter = Nothing
        Me.TableAdapterManager.級地区分別単位単価TableAdapter = Nothing
        Me.TableAdapterManager.緊急時施設療養情報TableAdapter = Nothing
        Me.TableAdapterManager.編集対象TableAdapter = Nothing
        Me.TableAdapterManager.自費支出記録TableAdapter = Nothing
        Me.TableAdapterManager.請求書TableAdapter = Nothing
        Me.TableAdapterManager.貼り付けエラーTableAdapter = Nothing
        Me.TableAdapterManager.郵便番号TableAdapter = Nothing
        Me.TableAdapterManager.集計情報TableAdapter = Nothing
        Me.TableAdapterManager.食事費用TableAdapter = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(19, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "(入力後、「Enter」キーを押して下さい。)"
        '
        'インストールパスワード
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 138)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdok)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "インストールパスワード"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "送金確認番号"
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZstblPreloadFormsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdok As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents ZstblPreloadFormsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ZstblPreloadFormsTableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.zstblPreloadFormsTableAdapter
    Friend WithEvents TableAdapterManager As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
