<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.resultGroupBox = New System.Windows.Forms.GroupBox
        Me.dotLabel4 = New System.Windows.Forms.Label
        Me.checkTitleLabel6 = New System.Windows.Forms.Label
        Me.cpuInfoLabel = New System.Windows.Forms.Label
        Me.dotLabel3 = New System.Windows.Forms.Label
        Me.dotLabel2 = New System.Windows.Forms.Label
        Me.dotLabel1 = New System.Windows.Forms.Label
        Me.ieVerOkNgLabel = New System.Windows.Forms.Label
        Me.memOkNgLabel = New System.Windows.Forms.Label
        Me.hddSpaceOkNgLabel = New System.Windows.Forms.Label
        Me.osVerOkNgLabel = New System.Windows.Forms.Label
        Me.ieVerLabel = New System.Windows.Forms.Label
        Me.memLabel = New System.Windows.Forms.Label
        Me.hddSpaceLabel = New System.Windows.Forms.Label
        Me.osVerLabel = New System.Windows.Forms.Label
        Me.checkTitleLabel4 = New System.Windows.Forms.Label
        Me.checkTitleLabel3 = New System.Windows.Forms.Label
        Me.checkTitleLabel2 = New System.Windows.Forms.Label
        Me.checkTitleLabel1 = New System.Windows.Forms.Label
        Me.sumOkNgLabel = New System.Windows.Forms.Label
        Me.sumDescLabel = New System.Windows.Forms.Label
        Me.summaryGroupBox = New System.Windows.Forms.GroupBox
        Me.sumDescNgPanel = New System.Windows.Forms.Panel
        Me.sumDescNgLabel3 = New System.Windows.Forms.Label
        Me.sumDescNgLabel4 = New System.Windows.Forms.Label
        Me.dataViewButton = New System.Windows.Forms.Button
        Me.closeButton = New System.Windows.Forms.Button
        Me.introLabel = New System.Windows.Forms.Label
        Me.runWUButton = New System.Windows.Forms.Button
        Me.detailGroupBox = New System.Windows.Forms.GroupBox
        Me.detailTab = New System.Windows.Forms.TabControl
        Me.recomEnvPage = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.osPage = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.osDetailLabel = New System.Windows.Forms.Label
        Me.hddPage = New System.Windows.Forms.TabPage
        Me.runDiskClnButton = New System.Windows.Forms.Button
        Me.hddDetailLabel = New System.Windows.Forms.Label
        Me.memoryPage = New System.Windows.Forms.TabPage
        Me.memDetailLabel = New System.Windows.Forms.Label
        Me.cpuPage = New System.Windows.Forms.TabPage
        Me.cpuDetailLabel = New System.Windows.Forms.Label
        Me.recheckButton = New System.Windows.Forms.Button
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.functionMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.genSetMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.normalFuncsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.adminFuncsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.troubleShootMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tShootListLinkLabel = New System.Windows.Forms.LinkLabel
        Me.tFAQLinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.tFAQLinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.tFAQLinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.tFAQLinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.recheckMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.closeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.aboutProgramMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.versionMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.genSetStatusLabel = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.genSetDetailButton = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.resultGroupBox.SuspendLayout()
        Me.summaryGroupBox.SuspendLayout()
        Me.sumDescNgPanel.SuspendLayout()
        Me.detailGroupBox.SuspendLayout()
        Me.detailTab.SuspendLayout()
        Me.recomEnvPage.SuspendLayout()
        Me.osPage.SuspendLayout()
        Me.hddPage.SuspendLayout()
        Me.memoryPage.SuspendLayout()
        Me.cpuPage.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'resultGroupBox
        '
        Me.resultGroupBox.Controls.Add(Me.dotLabel4)
        Me.resultGroupBox.Controls.Add(Me.checkTitleLabel6)
        Me.resultGroupBox.Controls.Add(Me.cpuInfoLabel)
        Me.resultGroupBox.Controls.Add(Me.dotLabel3)
        Me.resultGroupBox.Controls.Add(Me.dotLabel2)
        Me.resultGroupBox.Controls.Add(Me.dotLabel1)
        Me.resultGroupBox.Controls.Add(Me.ieVerOkNgLabel)
        Me.resultGroupBox.Controls.Add(Me.memOkNgLabel)
        Me.resultGroupBox.Controls.Add(Me.hddSpaceOkNgLabel)
        Me.resultGroupBox.Controls.Add(Me.osVerOkNgLabel)
        Me.resultGroupBox.Controls.Add(Me.ieVerLabel)
        Me.resultGroupBox.Controls.Add(Me.memLabel)
        Me.resultGroupBox.Controls.Add(Me.hddSpaceLabel)
        Me.resultGroupBox.Controls.Add(Me.osVerLabel)
        Me.resultGroupBox.Controls.Add(Me.checkTitleLabel4)
        Me.resultGroupBox.Controls.Add(Me.checkTitleLabel3)
        Me.resultGroupBox.Controls.Add(Me.checkTitleLabel2)
        Me.resultGroupBox.Controls.Add(Me.checkTitleLabel1)
        Me.resultGroupBox.Location = New System.Drawing.Point(9, 69)
        Me.resultGroupBox.Name = "resultGroupBox"
        Me.resultGroupBox.Size = New System.Drawing.Size(362, 210)
        Me.resultGroupBox.TabIndex = 3
        Me.resultGroupBox.TabStop = False
        Me.resultGroupBox.Text = "PC環境の状態"
        '
        'dotLabel4
        '
        Me.dotLabel4.AutoSize = True
        Me.dotLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dotLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dotLabel4.Location = New System.Drawing.Point(244, 126)
        Me.dotLabel4.Name = "dotLabel4"
        Me.dotLabel4.Size = New System.Drawing.Size(29, 12)
        Me.dotLabel4.TabIndex = 13
        Me.dotLabel4.Text = "・・・・"
        '
        'checkTitleLabel6
        '
        Me.checkTitleLabel6.AutoSize = True
        Me.checkTitleLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkTitleLabel6.Location = New System.Drawing.Point(11, 161)
        Me.checkTitleLabel6.Name = "checkTitleLabel6"
        Me.checkTitleLabel6.Size = New System.Drawing.Size(111, 12)
        Me.checkTitleLabel6.TabIndex = 20
        Me.checkTitleLabel6.Text = "５．CPU情報(参考)"
        '
        'cpuInfoLabel
        '
        Me.cpuInfoLabel.AutoSize = True
        Me.cpuInfoLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cpuInfoLabel.Location = New System.Drawing.Point(28, 176)
        Me.cpuInfoLabel.Name = "cpuInfoLabel"
        Me.cpuInfoLabel.Size = New System.Drawing.Size(77, 12)
        Me.cpuInfoLabel.TabIndex = 23
        Me.cpuInfoLabel.Text = "XXXXX XXGhz"
        '
        'dotLabel3
        '
        Me.dotLabel3.AutoSize = True
        Me.dotLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dotLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dotLabel3.Location = New System.Drawing.Point(244, 92)
        Me.dotLabel3.Name = "dotLabel3"
        Me.dotLabel3.Size = New System.Drawing.Size(29, 12)
        Me.dotLabel3.TabIndex = 9
        Me.dotLabel3.Text = "・・・・"
        '
        'dotLabel2
        '
        Me.dotLabel2.AutoSize = True
        Me.dotLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dotLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dotLabel2.Location = New System.Drawing.Point(244, 58)
        Me.dotLabel2.Name = "dotLabel2"
        Me.dotLabel2.Size = New System.Drawing.Size(29, 12)
        Me.dotLabel2.TabIndex = 5
        Me.dotLabel2.Text = "・・・・"
        '
        'dotLabel1
        '
        Me.dotLabel1.AutoSize = True
        Me.dotLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dotLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dotLabel1.Location = New System.Drawing.Point(244, 24)
        Me.dotLabel1.Name = "dotLabel1"
        Me.dotLabel1.Size = New System.Drawing.Size(29, 12)
        Me.dotLabel1.TabIndex = 1
        Me.dotLabel1.Text = "・・・・"
        '
        'ieVerOkNgLabel
        '
        Me.ieVerOkNgLabel.AutoSize = True
        Me.ieVerOkNgLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ieVerOkNgLabel.ForeColor = System.Drawing.Color.Blue
        Me.ieVerOkNgLabel.Location = New System.Drawing.Point(279, 122)
        Me.ieVerOkNgLabel.Name = "ieVerOkNgLabel"
        Me.ieVerOkNgLabel.Size = New System.Drawing.Size(31, 16)
        Me.ieVerOkNgLabel.TabIndex = 14
        Me.ieVerOkNgLabel.Text = "OK"
        '
        'memOkNgLabel
        '
        Me.memOkNgLabel.AutoSize = True
        Me.memOkNgLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.memOkNgLabel.ForeColor = System.Drawing.Color.Blue
        Me.memOkNgLabel.Location = New System.Drawing.Point(279, 88)
        Me.memOkNgLabel.Name = "memOkNgLabel"
        Me.memOkNgLabel.Size = New System.Drawing.Size(31, 16)
        Me.memOkNgLabel.TabIndex = 10
        Me.memOkNgLabel.Text = "OK"
        '
        'hddSpaceOkNgLabel
        '
        Me.hddSpaceOkNgLabel.AutoSize = True
        Me.hddSpaceOkNgLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hddSpaceOkNgLabel.ForeColor = System.Drawing.Color.Blue
        Me.hddSpaceOkNgLabel.Location = New System.Drawing.Point(279, 54)
        Me.hddSpaceOkNgLabel.Name = "hddSpaceOkNgLabel"
        Me.hddSpaceOkNgLabel.Size = New System.Drawing.Size(31, 16)
        Me.hddSpaceOkNgLabel.TabIndex = 6
        Me.hddSpaceOkNgLabel.Text = "OK"
        '
        'osVerOkNgLabel
        '
        Me.osVerOkNgLabel.AutoSize = True
        Me.osVerOkNgLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.osVerOkNgLabel.ForeColor = System.Drawing.Color.Red
        Me.osVerOkNgLabel.Location = New System.Drawing.Point(279, 20)
        Me.osVerOkNgLabel.Name = "osVerOkNgLabel"
        Me.osVerOkNgLabel.Size = New System.Drawing.Size(31, 16)
        Me.osVerOkNgLabel.TabIndex = 2
        Me.osVerOkNgLabel.Text = "NG"
        '
        'ieVerLabel
        '
        Me.ieVerLabel.AutoSize = True
        Me.ieVerLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ieVerLabel.Location = New System.Drawing.Point(28, 138)
        Me.ieVerLabel.Name = "ieVerLabel"
        Me.ieVerLabel.Size = New System.Drawing.Size(66, 12)
        Me.ieVerLabel.TabIndex = 15
        Me.ieVerLabel.Text = "バージョン 10"
        '
        'memLabel
        '
        Me.memLabel.AutoSize = True
        Me.memLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.memLabel.Location = New System.Drawing.Point(28, 105)
        Me.memLabel.Name = "memLabel"
        Me.memLabel.Size = New System.Drawing.Size(27, 12)
        Me.memLabel.TabIndex = 11
        Me.memLabel.Text = "2GB"
        '
        'hddSpaceLabel
        '
        Me.hddSpaceLabel.AutoSize = True
        Me.hddSpaceLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hddSpaceLabel.Location = New System.Drawing.Point(28, 70)
        Me.hddSpaceLabel.Name = "hddSpaceLabel"
        Me.hddSpaceLabel.Size = New System.Drawing.Size(35, 12)
        Me.hddSpaceLabel.TabIndex = 7
        Me.hddSpaceLabel.Text = "2.4GB"
        '
        'osVerLabel
        '
        Me.osVerLabel.AutoSize = True
        Me.osVerLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.osVerLabel.Location = New System.Drawing.Point(28, 35)
        Me.osVerLabel.Name = "osVerLabel"
        Me.osVerLabel.Size = New System.Drawing.Size(87, 12)
        Me.osVerLabel.TabIndex = 3
        Me.osVerLabel.Text = "WindowsXP SP1"
        '
        'checkTitleLabel4
        '
        Me.checkTitleLabel4.AutoSize = True
        Me.checkTitleLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkTitleLabel4.Location = New System.Drawing.Point(11, 124)
        Me.checkTitleLabel4.Name = "checkTitleLabel4"
        Me.checkTitleLabel4.Size = New System.Drawing.Size(186, 12)
        Me.checkTitleLabel4.TabIndex = 12
        Me.checkTitleLabel4.Text = "４．Internet Explorerのバージョン"
        '
        'checkTitleLabel3
        '
        Me.checkTitleLabel3.AutoSize = True
        Me.checkTitleLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkTitleLabel3.Location = New System.Drawing.Point(11, 90)
        Me.checkTitleLabel3.Name = "checkTitleLabel3"
        Me.checkTitleLabel3.Size = New System.Drawing.Size(113, 12)
        Me.checkTitleLabel3.TabIndex = 8
        Me.checkTitleLabel3.Text = "３．メモリー搭載容量"
        '
        'checkTitleLabel2
        '
        Me.checkTitleLabel2.AutoSize = True
        Me.checkTitleLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkTitleLabel2.Location = New System.Drawing.Point(11, 56)
        Me.checkTitleLabel2.Name = "checkTitleLabel2"
        Me.checkTitleLabel2.Size = New System.Drawing.Size(131, 12)
        Me.checkTitleLabel2.TabIndex = 4
        Me.checkTitleLabel2.Text = "２．Cドライブの空き容量"
        '
        'checkTitleLabel1
        '
        Me.checkTitleLabel1.AutoSize = True
        Me.checkTitleLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkTitleLabel1.Location = New System.Drawing.Point(11, 21)
        Me.checkTitleLabel1.Name = "checkTitleLabel1"
        Me.checkTitleLabel1.Size = New System.Drawing.Size(87, 12)
        Me.checkTitleLabel1.TabIndex = 0
        Me.checkTitleLabel1.Text = "１．ご使用のOS"
        '
        'sumOkNgLabel
        '
        Me.sumOkNgLabel.BackColor = System.Drawing.Color.White
        Me.sumOkNgLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sumOkNgLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sumOkNgLabel.ForeColor = System.Drawing.Color.Red
        Me.sumOkNgLabel.Location = New System.Drawing.Point(6, 15)
        Me.sumOkNgLabel.Name = "sumOkNgLabel"
        Me.sumOkNgLabel.Size = New System.Drawing.Size(350, 40)
        Me.sumOkNgLabel.TabIndex = 0
        Me.sumOkNgLabel.Text = "診断結果：NG"
        Me.sumOkNgLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sumDescLabel
        '
        Me.sumDescLabel.AutoEllipsis = True
        Me.sumDescLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sumDescLabel.Location = New System.Drawing.Point(6, 61)
        Me.sumDescLabel.Name = "sumDescLabel"
        Me.sumDescLabel.Size = New System.Drawing.Size(354, 175)
        Me.sumDescLabel.TabIndex = 1
        Me.sumDescLabel.Text = "診断結果の概要がここに表示されます。XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NGの項目がありますので、下の「診断結果詳細」タブで内容を確認してください。"
        '
        'summaryGroupBox
        '
        Me.summaryGroupBox.Controls.Add(Me.sumDescNgPanel)
        Me.summaryGroupBox.Controls.Add(Me.dataViewButton)
        Me.summaryGroupBox.Controls.Add(Me.sumDescLabel)
        Me.summaryGroupBox.Controls.Add(Me.sumOkNgLabel)
        Me.summaryGroupBox.Location = New System.Drawing.Point(377, 69)
        Me.summaryGroupBox.Name = "summaryGroupBox"
        Me.summaryGroupBox.Size = New System.Drawing.Size(364, 278)
        Me.summaryGroupBox.TabIndex = 5
        Me.summaryGroupBox.TabStop = False
        Me.summaryGroupBox.Text = "診断結果概要"
        '
        'sumDescNgPanel
        '
        Me.sumDescNgPanel.Controls.Add(Me.sumDescNgLabel3)
        Me.sumDescNgPanel.Controls.Add(Me.sumDescNgLabel4)
        Me.sumDescNgPanel.Location = New System.Drawing.Point(6, 144)
        Me.sumDescNgPanel.Name = "sumDescNgPanel"
        Me.sumDescNgPanel.Size = New System.Drawing.Size(354, 93)
        Me.sumDescNgPanel.TabIndex = 3
        '
        'sumDescNgLabel3
        '
        Me.sumDescNgLabel3.AutoSize = True
        Me.sumDescNgLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sumDescNgLabel3.ForeColor = System.Drawing.Color.Red
        Me.sumDescNgLabel3.Location = New System.Drawing.Point(0, 16)
        Me.sumDescNgLabel3.Name = "sumDescNgLabel3"
        Me.sumDescNgLabel3.Size = New System.Drawing.Size(109, 13)
        Me.sumDescNgLabel3.TabIndex = 3
        Me.sumDescNgLabel3.Text = "互換性表示の場合"
        '
        'sumDescNgLabel4
        '
        Me.sumDescNgLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sumDescNgLabel4.Location = New System.Drawing.Point(0, 17)
        Me.sumDescNgLabel4.Name = "sumDescNgLabel4"
        Me.sumDescNgLabel4.Size = New System.Drawing.Size(352, 32)
        Me.sumDescNgLabel4.TabIndex = 4
        Me.sumDescNgLabel4.Text = "　　　　　　　　　　　　、履歴の自動削除設定が原因であることが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "多い為自動削除設定を解除してから再度診断してください。"
        '
        'dataViewButton
        '
        Me.dataViewButton.BackColor = System.Drawing.SystemColors.Control
        Me.dataViewButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dataViewButton.ForeColor = System.Drawing.Color.Green
        Me.dataViewButton.Location = New System.Drawing.Point(169, 239)
        Me.dataViewButton.Name = "dataViewButton"
        Me.dataViewButton.Size = New System.Drawing.Size(190, 33)
        Me.dataViewButton.TabIndex = 2
        Me.dataViewButton.Text = "診断結果をコピーする"
        Me.dataViewButton.UseVisualStyleBackColor = False
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(635, 586)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(97, 25)
        Me.closeButton.TabIndex = 8
        Me.closeButton.Text = "終了"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'introLabel
        '
        Me.introLabel.AutoSize = True
        Me.introLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.introLabel.Location = New System.Drawing.Point(6, 29)
        Me.introLabel.Name = "introLabel"
        Me.introLabel.Size = New System.Drawing.Size(302, 15)
        Me.introLabel.TabIndex = 1
        Me.introLabel.Text = "お客様のPC環境の診断結果は次の通りです。"
        '
        'runWUButton
        '
        Me.runWUButton.Location = New System.Drawing.Point(28, 531)
        Me.runWUButton.Name = "runWUButton"
        Me.runWUButton.Size = New System.Drawing.Size(149, 23)
        Me.runWUButton.TabIndex = 6
        Me.runWUButton.Text = "Windows Updateを行う"
        Me.runWUButton.UseVisualStyleBackColor = True
        '
        'detailGroupBox
        '
        Me.detailGroupBox.Controls.Add(Me.detailTab)
        Me.detailGroupBox.Location = New System.Drawing.Point(9, 352)
        Me.detailGroupBox.Name = "detailGroupBox"
        Me.detailGroupBox.Size = New System.Drawing.Size(732, 217)
        Me.detailGroupBox.TabIndex = 6
        Me.detailGroupBox.TabStop = False
        Me.detailGroupBox.Text = "診断結果詳細"
        '
        'detailTab
        '
        Me.detailTab.Controls.Add(Me.recomEnvPage)
        Me.detailTab.Controls.Add(Me.osPage)
        Me.detailTab.Controls.Add(Me.hddPage)
        Me.detailTab.Controls.Add(Me.memoryPage)
        Me.detailTab.Controls.Add(Me.cpuPage)
        Me.detailTab.Location = New System.Drawing.Point(7, 18)
        Me.detailTab.Name = "detailTab"
        Me.detailTab.SelectedIndex = 0
        Me.detailTab.Size = New System.Drawing.Size(720, 194)
        Me.detailTab.TabIndex = 0
        '
        'recomEnvPage
        '
        Me.recomEnvPage.Controls.Add(Me.Label9)
        Me.recomEnvPage.Controls.Add(Me.LinkLabel1)
        Me.recomEnvPage.Controls.Add(Me.Label4)
        Me.recomEnvPage.Controls.Add(Me.Label5)
        Me.recomEnvPage.Location = New System.Drawing.Point(4, 22)
        Me.recomEnvPage.Name = "recomEnvPage"
        Me.recomEnvPage.Size = New System.Drawing.Size(712, 168)
        Me.recomEnvPage.TabIndex = 6
        Me.recomEnvPage.Text = "ご利用推奨環境"
        Me.recomEnvPage.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.Location = New System.Drawing.Point(49, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(563, 25)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "http://pos.example/info/requirements/pos_pc_spec.htm"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(47, 74)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(397, 12)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = ""
        Me.LinkLabel1.Text = "[東進学力POSシステム/四谷大塚NET共通　PC(パソコン)推奨動作環境について]"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(48, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(563, 31)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "以下のサイトでパソコンの推奨動作環境のご案内しております。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お使いの環境が推奨動作環境を満たしているか" & _
            "ご確認下さい。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(37, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ご利用推奨環境について"
        '
        'osPage
        '
        Me.osPage.Controls.Add(Me.Label8)
        Me.osPage.Controls.Add(Me.LinkLabel2)
        Me.osPage.Controls.Add(Me.osDetailLabel)
        Me.osPage.Location = New System.Drawing.Point(4, 22)
        Me.osPage.Name = "osPage"
        Me.osPage.Padding = New System.Windows.Forms.Padding(3)
        Me.osPage.Size = New System.Drawing.Size(712, 168)
        Me.osPage.TabIndex = 0
        Me.osPage.Text = "ご使用のOS"
        Me.osPage.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.Location = New System.Drawing.Point(36, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(563, 25)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "http://pos.example/info/requirements/pos_pc_spec.htm"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(36, 66)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(397, 12)
        Me.LinkLabel2.TabIndex = 5
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Tag = ""
        Me.LinkLabel2.Text = "[東進学力POSシステム/四谷大塚NET共通　PC(パソコン)推奨動作環境について]"
        '
        'osDetailLabel
        '
        Me.osDetailLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.osDetailLabel.Location = New System.Drawing.Point(36, 13)
        Me.osDetailLabel.Name = "osDetailLabel"
        Me.osDetailLabel.Size = New System.Drawing.Size(557, 109)
        Me.osDetailLabel.TabIndex = 0
        Me.osDetailLabel.Text = "WindowsXP SP1はVOD学習の必要基準を満たしていません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windo" & _
            "ws Updateを行ってOSのバージョンを「Windows XP SP2」以降にアップデートす" & _
            "る必要があります。"
        '
        'hddPage
        '
        Me.hddPage.Controls.Add(Me.runDiskClnButton)
        Me.hddPage.Controls.Add(Me.hddDetailLabel)
        Me.hddPage.Location = New System.Drawing.Point(4, 22)
        Me.hddPage.Name = "hddPage"
        Me.hddPage.Size = New System.Drawing.Size(712, 168)
        Me.hddPage.TabIndex = 2
        Me.hddPage.Text = "ドライブ空き容量"
        Me.hddPage.UseVisualStyleBackColor = True
        '
        'runDiskClnButton
        '
        Me.runDiskClnButton.Location = New System.Drawing.Point(7, 138)
        Me.runDiskClnButton.Name = "runDiskClnButton"
        Me.runDiskClnButton.Size = New System.Drawing.Size(181, 23)
        Me.runDiskClnButton.TabIndex = 6
        Me.runDiskClnButton.Text = "ディスククリーンアップツール起動"
        Me.runDiskClnButton.UseVisualStyleBackColor = True
        '
        'hddDetailLabel
        '
        Me.hddDetailLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hddDetailLabel.Location = New System.Drawing.Point(9, 9)
        Me.hddDetailLabel.Name = "hddDetailLabel"
        Me.hddDetailLabel.Size = New System.Drawing.Size(557, 106)
        Me.hddDetailLabel.TabIndex = 5
        Me.hddDetailLabel.Text = "WindowsXP SP2"
        '
        'memoryPage
        '
        Me.memoryPage.Controls.Add(Me.memDetailLabel)
        Me.memoryPage.Location = New System.Drawing.Point(4, 22)
        Me.memoryPage.Name = "memoryPage"
        Me.memoryPage.Size = New System.Drawing.Size(712, 168)
        Me.memoryPage.TabIndex = 3
        Me.memoryPage.Text = "メモリー搭載容量"
        Me.memoryPage.UseVisualStyleBackColor = True
        '
        'memDetailLabel
        '
        Me.memDetailLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.memDetailLabel.Location = New System.Drawing.Point(9, 9)
        Me.memDetailLabel.Name = "memDetailLabel"
        Me.memDetailLabel.Size = New System.Drawing.Size(557, 130)
        Me.memDetailLabel.TabIndex = 5
        Me.memDetailLabel.Text = "WindowsXP SP2"
        '
        'cpuPage
        '
        Me.cpuPage.Controls.Add(Me.cpuDetailLabel)
        Me.cpuPage.Location = New System.Drawing.Point(4, 22)
        Me.cpuPage.Name = "cpuPage"
        Me.cpuPage.Padding = New System.Windows.Forms.Padding(3)
        Me.cpuPage.Size = New System.Drawing.Size(712, 168)
        Me.cpuPage.TabIndex = 1
        Me.cpuPage.Text = "CPU情報(参考)"
        Me.cpuPage.UseVisualStyleBackColor = True
        '
        'cpuDetailLabel
        '
        Me.cpuDetailLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cpuDetailLabel.Location = New System.Drawing.Point(9, 9)
        Me.cpuDetailLabel.Name = "cpuDetailLabel"
        Me.cpuDetailLabel.Size = New System.Drawing.Size(557, 130)
        Me.cpuDetailLabel.TabIndex = 5
        Me.cpuDetailLabel.Text = "WindowsXP SP2"
        '
        'recheckButton
        '
        Me.recheckButton.BackColor = System.Drawing.SystemColors.Control
        Me.recheckButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.recheckButton.ForeColor = System.Drawing.Color.Green
        Me.recheckButton.Location = New System.Drawing.Point(544, 30)
        Me.recheckButton.Name = "recheckButton"
        Me.recheckButton.Size = New System.Drawing.Size(190, 33)
        Me.recheckButton.TabIndex = 2
        Me.recheckButton.TabStop = False
        Me.recheckButton.Text = "再診断を行う"
        Me.recheckButton.UseVisualStyleBackColor = False
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Gainsboro
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.functionMenuItem, Me.aboutProgramMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(750, 26)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'functionMenuItem
        '
        Me.functionMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.genSetMenuItem, Me.normalFuncsMenuItem, Me.adminFuncsMenuItem, Me.troubleShootMenuItem, Me.ToolStripMenuItem1, Me.recheckMenuItem, Me.ToolStripMenuItem2, Me.closeMenuItem})
        Me.functionMenuItem.Name = "functionMenuItem"
        Me.functionMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.functionMenuItem.Text = "機能(&F)"
        '
        'genSetMenuItem
        '
        Me.genSetMenuItem.Name = "genSetMenuItem"
        Me.genSetMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.genSetMenuItem.Text = "基本環境設定を行う(&I)"
        '
        'normalFuncsMenuItem
        '
        Me.normalFuncsMenuItem.Name = "normalFuncsMenuItem"
        Me.normalFuncsMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.normalFuncsMenuItem.Text = "標準ユーザが使える機能(&R)"
        '
        'adminFuncsMenuItem
        '
        Me.adminFuncsMenuItem.Name = "adminFuncsMenuItem"
        Me.adminFuncsMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.adminFuncsMenuItem.Text = "管理者ユーザだけが使える機能(&A)"
        '
        'troubleShootMenuItem
        '
        Me.troubleShootMenuItem.Name = "troubleShootMenuItem"
        Me.troubleShootMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.troubleShootMenuItem.Text = "トラブルシューティング(&T)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(259, 6)
        '
        'recheckMenuItem
        '
        Me.recheckMenuItem.Name = "recheckMenuItem"
        Me.recheckMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.recheckMenuItem.Text = "再診断を行う(&C)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(259, 6)
        '
        'closeMenuItem
        '
        Me.closeMenuItem.Name = "closeMenuItem"
        Me.closeMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.closeMenuItem.Text = "終了(&X)"
        '
        'aboutProgramMenuItem
        '
        Me.aboutProgramMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.versionMenuItem})
        Me.aboutProgramMenuItem.Name = "aboutProgramMenuItem"
        Me.aboutProgramMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.aboutProgramMenuItem.Text = "プログラムについて(&P)"
        '
        'versionMenuItem
        '
        Me.versionMenuItem.Name = "versionMenuItem"
        Me.versionMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.versionMenuItem.Text = "バージョン情報(&V)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "診断結果に"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(70, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "NG"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(90, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(402, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "が出た場合は、下に表示されている「診断結果詳細」より対処方法をご確認ください。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.genSetStatusLabel)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.genSetDetailButton)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 62)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本環境設定"
        '
        'genSetStatusLabel
        '
        Me.genSetStatusLabel.AutoSize = True
        Me.genSetStatusLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.genSetStatusLabel.ForeColor = System.Drawing.Color.Blue
        Me.genSetStatusLabel.Location = New System.Drawing.Point(46, 21)
        Me.genSetStatusLabel.Name = "genSetStatusLabel"
        Me.genSetStatusLabel.Size = New System.Drawing.Size(91, 13)
        Me.genSetStatusLabel.TabIndex = 1
        Me.genSetStatusLabel.Text = "完了しています"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "状況："
        '
        'genSetDetailButton
        '
        Me.genSetDetailButton.Location = New System.Drawing.Point(250, 13)
        Me.genSetDetailButton.Name = "genSetDetailButton"
        Me.genSetDetailButton.Size = New System.Drawing.Size(105, 23)
        Me.genSetDetailButton.TabIndex = 2
        Me.genSetDetailButton.Text = "設定状況詳細"
        Me.genSetDetailButton.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(339, 12)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "「機能(F)」→「基本環境設定を行う(I)」から基本環境設定が行えます。"
        '
        'tShootListLinkLabel
        '
        Me.tShootListLinkLabel.AutoSize = True
        Me.tShootListLinkLabel.Location = New System.Drawing.Point(12, 578)
        Me.tShootListLinkLabel.Name = "tShootListLinkLabel"
        Me.tShootListLinkLabel.TabIndex = 9
        Me.tShootListLinkLabel.TabStop = True
        Me.tShootListLinkLabel.Text = "トラブルシューティング一覧"
        '
        'tFAQLinkLabel1
        '
        Me.tFAQLinkLabel1.AutoSize = True
        Me.tFAQLinkLabel1.Location = New System.Drawing.Point(12, 596)
        Me.tFAQLinkLabel1.Name = "tFAQLinkLabel1"
        Me.tFAQLinkLabel1.TabIndex = 10
        Me.tFAQLinkLabel1.TabStop = True
        Me.tFAQLinkLabel1.Text = "画面が反応しない"
        '
        'tFAQLinkLabel4
        '
        Me.tFAQLinkLabel4.AutoSize = True
        Me.tFAQLinkLabel4.Location = New System.Drawing.Point(12, 614)
        Me.tFAQLinkLabel4.Name = "tFAQLinkLabel4"
        Me.tFAQLinkLabel4.TabIndex = 11
        Me.tFAQLinkLabel4.TabStop = True
        Me.tFAQLinkLabel4.Text = "画面が真っ白になり、授業を開始できない"
        '
        'tFAQLinkLabel5
        '
        Me.tFAQLinkLabel5.AutoSize = True
        Me.tFAQLinkLabel5.Location = New System.Drawing.Point(300, 596)
        Me.tFAQLinkLabel5.Name = "tFAQLinkLabel5"
        Me.tFAQLinkLabel5.TabIndex = 12
        Me.tFAQLinkLabel5.TabStop = True
        Me.tFAQLinkLabel5.Text = "エラーコードが表示されて、再生できない"
        '
        'tFAQLinkLabel6
        '
        Me.tFAQLinkLabel6.AutoSize = True
        Me.tFAQLinkLabel6.Location = New System.Drawing.Point(300, 614)
        Me.tFAQLinkLabel6.Name = "tFAQLinkLabel6"
        Me.tFAQLinkLabel6.TabIndex = 13
        Me.tFAQLinkLabel6.TabStop = True
        Me.tFAQLinkLabel6.Text = "サンプル動画は視聴できるが、実際の受講ができない"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 633)
        Me.Controls.Add(Me.tFAQLinkLabel6)
        Me.Controls.Add(Me.tFAQLinkLabel5)
        Me.Controls.Add(Me.tFAQLinkLabel4)
        Me.Controls.Add(Me.tFAQLinkLabel1)
        Me.Controls.Add(Me.tShootListLinkLabel)
        Me.Controls.Add(Me.runWUButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.recheckButton)
        Me.Controls.Add(Me.introLabel)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.summaryGroupBox)
        Me.Controls.Add(Me.resultGroupBox)
        Me.Controls.Add(Me.detailGroupBox)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザサポートツール ver1.9"
        Me.resultGroupBox.ResumeLayout(False)
        Me.resultGroupBox.PerformLayout()
        Me.summaryGroupBox.ResumeLayout(False)
        Me.sumDescNgPanel.ResumeLayout(False)
        Me.sumDescNgPanel.PerformLayout()
        Me.detailGroupBox.ResumeLayout(False)
        Me.detailTab.ResumeLayout(False)
        Me.recomEnvPage.ResumeLayout(False)
        Me.recomEnvPage.PerformLayout()
        Me.osPage.ResumeLayout(False)
        Me.osPage.PerformLayout()
        Me.hddPage.ResumeLayout(False)
        Me.memoryPage.ResumeLayout(False)
        Me.cpuPage.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents resultGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents checkTitleLabel4 As System.Windows.Forms.Label
    Friend WithEvents checkTitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents checkTitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents checkTitleLabel1 As System.Windows.Forms.Label
    Friend WithEvents sumOkNgLabel As System.Windows.Forms.Label
    Friend WithEvents sumDescLabel As System.Windows.Forms.Label
    Friend WithEvents summaryGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ieVerLabel As System.Windows.Forms.Label
    Friend WithEvents memLabel As System.Windows.Forms.Label
    Friend WithEvents hddSpaceLabel As System.Windows.Forms.Label
    Friend WithEvents osVerLabel As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents ieVerOkNgLabel As System.Windows.Forms.Label
    Friend WithEvents memOkNgLabel As System.Windows.Forms.Label
    Friend WithEvents hddSpaceOkNgLabel As System.Windows.Forms.Label
    Friend WithEvents osVerOkNgLabel As System.Windows.Forms.Label
    Friend WithEvents dotLabel4 As System.Windows.Forms.Label
    Friend WithEvents dotLabel3 As System.Windows.Forms.Label
    Friend WithEvents dotLabel2 As System.Windows.Forms.Label
    Friend WithEvents dotLabel1 As System.Windows.Forms.Label
    Friend WithEvents introLabel As System.Windows.Forms.Label
    Friend WithEvents detailGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents cpuInfoLabel As System.Windows.Forms.Label
    Friend WithEvents checkTitleLabel6 As System.Windows.Forms.Label
    Friend WithEvents runWUButton As System.Windows.Forms.Button
    Friend WithEvents recheckButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents functionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutProgramMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents versionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents normalFuncsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents recheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents closeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents genSetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents adminFuncsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents troubleShootMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tShootListLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents tFAQLinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents tFAQLinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents tFAQLinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents tFAQLinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dataViewButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents genSetDetailButton As System.Windows.Forms.Button
    Friend WithEvents genSetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents sumDescNgPanel As System.Windows.Forms.Panel
    Friend WithEvents sumDescNgLabel3 As System.Windows.Forms.Label
    Friend WithEvents sumDescNgLabel4 As System.Windows.Forms.Label
    Friend WithEvents detailTab As System.Windows.Forms.TabControl
    Friend WithEvents recomEnvPage As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents osPage As System.Windows.Forms.TabPage
    Friend WithEvents osDetailLabel As System.Windows.Forms.Label
    Friend WithEvents hddPage As System.Windows.Forms.TabPage
    Friend WithEvents runDiskClnButton As System.Windows.Forms.Button
    Friend WithEvents hddDetailLabel As System.Windows.Forms.Label
    Friend WithEvents memoryPage As System.Windows.Forms.TabPage
    Friend WithEvents memDetailLabel As System.Windows.Forms.Label
    Friend WithEvents cpuPage As System.Windows.Forms.TabPage
    Friend WithEvents cpuDetailLabel As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
