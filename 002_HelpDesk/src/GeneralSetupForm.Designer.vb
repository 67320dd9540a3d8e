<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneralSetupForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneralSetupForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.genSetButton = New System.Windows.Forms.Button
        Me.closeButton = New System.Windows.Forms.Button
        Me.dotLabel1 = New System.Windows.Forms.Label
        Me.trustSitesLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.popupLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.winFwLabel = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EncodeAutoButton = New System.Windows.Forms.Button
        Me.EncodeAutoLabel = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.browserLanguageButton = New System.Windows.Forms.Button
        Me.browserLanguageLabel = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.activeXFilterButton = New System.Windows.Forms.Button
        Me.activeXFilterLabel = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.BrowserAddonButton = New System.Windows.Forms.Button
        Me.browserAddonLabel = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.browserCompatButton = New System.Windows.Forms.Button
        Me.browserComptLabel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.winFwButton = New System.Windows.Forms.Button
        Me.popupButton = New System.Windows.Forms.Button
        Me.trustButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "１．Internet Explorer信頼済みサイト設定"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(234, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "２．Internet Explorerポップアップ許可設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "８．Windowsファイアウォール設定"
        '
        'genSetButton
        '
        Me.genSetButton.Location = New System.Drawing.Point(7, 363)
        Me.genSetButton.Name = "genSetButton"
        Me.genSetButton.Size = New System.Drawing.Size(194, 23)
        Me.genSetButton.TabIndex = 2
        Me.genSetButton.Text = "基本環境設定を一括で行う"
        Me.genSetButton.UseVisualStyleBackColor = True
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(348, 363)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(84, 23)
        Me.closeButton.TabIndex = 3
        Me.closeButton.Text = "閉じる"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'dotLabel1
        '
        Me.dotLabel1.AutoSize = True
        Me.dotLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dotLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dotLabel1.Location = New System.Drawing.Point(259, 22)
        Me.dotLabel1.Name = "dotLabel1"
        Me.dotLabel1.Size = New System.Drawing.Size(29, 12)
        Me.dotLabel1.TabIndex = 6
        Me.dotLabel1.Text = "・・・・"
        '
        'trustSitesLabel
        '
        Me.trustSitesLabel.AutoSize = True
        Me.trustSitesLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.trustSitesLabel.ForeColor = System.Drawing.Color.Red
        Me.trustSitesLabel.Location = New System.Drawing.Point(294, 18)
        Me.trustSitesLabel.Name = "trustSitesLabel"
        Me.trustSitesLabel.Size = New System.Drawing.Size(42, 16)
        Me.trustSitesLabel.TabIndex = 10
        Me.trustSitesLabel.Text = "未完"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(259, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "・・・・"
        '
        'popupLabel
        '
        Me.popupLabel.AutoSize = True
        Me.popupLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.popupLabel.ForeColor = System.Drawing.Color.Red
        Me.popupLabel.Location = New System.Drawing.Point(294, 48)
        Me.popupLabel.Name = "popupLabel"
        Me.popupLabel.Size = New System.Drawing.Size(42, 16)
        Me.popupLabel.TabIndex = 11
        Me.popupLabel.Text = "未完"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(259, 243)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "・・・・"
        '
        'winFwLabel
        '
        Me.winFwLabel.AutoSize = True
        Me.winFwLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.winFwLabel.ForeColor = System.Drawing.Color.Red
        Me.winFwLabel.Location = New System.Drawing.Point(294, 239)
        Me.winFwLabel.Name = "winFwLabel"
        Me.winFwLabel.Size = New System.Drawing.Size(42, 16)
        Me.winFwLabel.TabIndex = 12
        Me.winFwLabel.Text = "未完"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(310, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "未完がある場合は下のボタンから基本環境設定を行ってください。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(28, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "管理者権限が必要です。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EncodeAutoButton)
        Me.GroupBox1.Controls.Add(Me.EncodeAutoLabel)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.browserLanguageButton)
        Me.GroupBox1.Controls.Add(Me.browserLanguageLabel)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.activeXFilterButton)
        Me.GroupBox1.Controls.Add(Me.activeXFilterLabel)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.BrowserAddonButton)
        Me.GroupBox1.Controls.Add(Me.browserAddonLabel)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.browserCompatButton)
        Me.GroupBox1.Controls.Add(Me.browserComptLabel)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.winFwButton)
        Me.GroupBox1.Controls.Add(Me.popupButton)
        Me.GroupBox1.Controls.Add(Me.trustButton)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.trustSitesLabel)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dotLabel1)
        Me.GroupBox1.Controls.Add(Me.winFwLabel)
        Me.GroupBox1.Controls.Add(Me.popupLabel)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 330)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本環境設定項目"
        '
        'EncodeAutoButton
        '
        Me.EncodeAutoButton.Location = New System.Drawing.Point(341, 204)
        Me.EncodeAutoButton.Name = "EncodeAutoButton"
        Me.EncodeAutoButton.Size = New System.Drawing.Size(98, 23)
        Me.EncodeAutoButton.TabIndex = 41
        Me.EncodeAutoButton.Text = "処理起動"
        Me.EncodeAutoButton.UseVisualStyleBackColor = True
        '
        'EncodeAutoLabel
        '
        Me.EncodeAutoLabel.AutoSize = True
        Me.EncodeAutoLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EncodeAutoLabel.ForeColor = System.Drawing.Color.Red
        Me.EncodeAutoLabel.Location = New System.Drawing.Point(294, 207)
        Me.EncodeAutoLabel.Name = "EncodeAutoLabel"
        Me.EncodeAutoLabel.Size = New System.Drawing.Size(42, 16)
        Me.EncodeAutoLabel.TabIndex = 40
        Me.EncodeAutoLabel.Text = "未完"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(259, 211)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "・・・・"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(9, 211)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(201, 12)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "７．Internet Explorerエンコード設定"
        '
        'browserLanguageButton
        '
        Me.browserLanguageButton.Location = New System.Drawing.Point(341, 172)
        Me.browserLanguageButton.Name = "browserLanguageButton"
        Me.browserLanguageButton.Size = New System.Drawing.Size(98, 23)
        Me.browserLanguageButton.TabIndex = 33
        Me.browserLanguageButton.Text = "処理起動"
        Me.browserLanguageButton.UseVisualStyleBackColor = True
        '
        'browserLanguageLabel
        '
        Me.browserLanguageLabel.AutoSize = True
        Me.browserLanguageLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.browserLanguageLabel.ForeColor = System.Drawing.Color.Red
        Me.browserLanguageLabel.Location = New System.Drawing.Point(294, 175)
        Me.browserLanguageLabel.Name = "browserLanguageLabel"
        Me.browserLanguageLabel.Size = New System.Drawing.Size(42, 16)
        Me.browserLanguageLabel.TabIndex = 32
        Me.browserLanguageLabel.Text = "未完"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(259, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "・・・・"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 179)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(177, 12)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "６．Internet Explorer言語設定"
        '
        'activeXFilterButton
        '
        Me.activeXFilterButton.Location = New System.Drawing.Point(341, 140)
        Me.activeXFilterButton.Name = "activeXFilterButton"
        Me.activeXFilterButton.Size = New System.Drawing.Size(98, 23)
        Me.activeXFilterButton.TabIndex = 29
        Me.activeXFilterButton.Text = "処理起動"
        Me.activeXFilterButton.UseVisualStyleBackColor = True
        '
        'activeXFilterLabel
        '
        Me.activeXFilterLabel.AutoSize = True
        Me.activeXFilterLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.activeXFilterLabel.ForeColor = System.Drawing.Color.Red
        Me.activeXFilterLabel.Location = New System.Drawing.Point(294, 143)
        Me.activeXFilterLabel.Name = "activeXFilterLabel"
        Me.activeXFilterLabel.Size = New System.Drawing.Size(42, 16)
        Me.activeXFilterLabel.TabIndex = 28
        Me.activeXFilterLabel.Text = "未完"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(259, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "・・・・"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(246, 12)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "５．Internet ExplorerActiveXフィルター解除"
        '
        'BrowserAddonButton
        '
        Me.BrowserAddonButton.Location = New System.Drawing.Point(341, 108)
        Me.BrowserAddonButton.Name = "BrowserAddonButton"
        Me.BrowserAddonButton.Size = New System.Drawing.Size(98, 23)
        Me.BrowserAddonButton.TabIndex = 25
        Me.BrowserAddonButton.Text = "処理起動"
        Me.BrowserAddonButton.UseVisualStyleBackColor = True
        '
        'browserAddonLabel
        '
        Me.browserAddonLabel.AutoSize = True
        Me.browserAddonLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.browserAddonLabel.ForeColor = System.Drawing.Color.Red
        Me.browserAddonLabel.Location = New System.Drawing.Point(294, 111)
        Me.browserAddonLabel.Name = "browserAddonLabel"
        Me.browserAddonLabel.Size = New System.Drawing.Size(42, 16)
        Me.browserAddonLabel.TabIndex = 24
        Me.browserAddonLabel.Text = "未完"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(259, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "・・・・"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(204, 12)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "４．Internet Explorerアドオン有効化"
        '
        'browserCompatButton
        '
        Me.browserCompatButton.Location = New System.Drawing.Point(341, 76)
        Me.browserCompatButton.Name = "browserCompatButton"
        Me.browserCompatButton.Size = New System.Drawing.Size(98, 23)
        Me.browserCompatButton.TabIndex = 21
        Me.browserCompatButton.Text = "処理起動"
        Me.browserCompatButton.UseVisualStyleBackColor = True
        '
        'browserComptLabel
        '
        Me.browserComptLabel.AutoSize = True
        Me.browserComptLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.browserComptLabel.ForeColor = System.Drawing.Color.Red
        Me.browserComptLabel.Location = New System.Drawing.Point(294, 79)
        Me.browserComptLabel.Name = "browserComptLabel"
        Me.browserComptLabel.Size = New System.Drawing.Size(42, 16)
        Me.browserComptLabel.TabIndex = 20
        Me.browserComptLabel.Text = "未完"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(259, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "・・・・"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(203, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "３．Internet Explorer互換表示設定"
        '
        'winFwButton
        '
        Me.winFwButton.Location = New System.Drawing.Point(341, 236)
        Me.winFwButton.Name = "winFwButton"
        Me.winFwButton.Size = New System.Drawing.Size(98, 23)
        Me.winFwButton.TabIndex = 16
        Me.winFwButton.Text = "処理起動"
        Me.winFwButton.UseVisualStyleBackColor = True
        '
        'popupButton
        '
        Me.popupButton.Location = New System.Drawing.Point(341, 45)
        Me.popupButton.Name = "popupButton"
        Me.popupButton.Size = New System.Drawing.Size(98, 23)
        Me.popupButton.TabIndex = 15
        Me.popupButton.Text = "処理起動"
        Me.popupButton.UseVisualStyleBackColor = True
        '
        'trustButton
        '
        Me.trustButton.Location = New System.Drawing.Point(341, 14)
        Me.trustButton.Name = "trustButton"
        Me.trustButton.Size = New System.Drawing.Size(98, 23)
        Me.trustButton.TabIndex = 14
        Me.trustButton.Text = "処理起動"
        Me.trustButton.UseVisualStyleBackColor = True
        '
        'GeneralSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 392)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.genSetButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GeneralSetupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "基本環境設定状況 詳細"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents genSetButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents dotLabel1 As System.Windows.Forms.Label
    Friend WithEvents trustSitesLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents popupLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents winFwLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents winFwButton As System.Windows.Forms.Button
    Friend WithEvents popupButton As System.Windows.Forms.Button
    Friend WithEvents trustButton As System.Windows.Forms.Button
    Friend WithEvents browserComptLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents browserCompatButton As System.Windows.Forms.Button
    Friend WithEvents BrowserAddonButton As System.Windows.Forms.Button
    Friend WithEvents browserAddonLabel As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents activeXFilterButton As System.Windows.Forms.Button
    Friend WithEvents activeXFilterLabel As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents browserLanguageButton As System.Windows.Forms.Button
    Friend WithEvents browserLanguageLabel As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents EncodeAutoButton As System.Windows.Forms.Button
    Friend WithEvents EncodeAutoLabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
