<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TroubleShootListForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TroubleShootListForm))
        Me.closeButton = New System.Windows.Forms.Button
        Me.scnDataGridView = New System.Windows.Forms.DataGridView
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.runColumn = New System.Windows.Forms.DataGridViewButtonColumn
        Me.scenarioDS = New HelpDesk.Scenarios
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AboutAdmin1 = New HelpDesk.AboutAdmin
        CType(Me.scnDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scenarioDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.Location = New System.Drawing.Point(473, 266)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 23)
        Me.closeButton.TabIndex = 0
        Me.closeButton.Text = "閉じる"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'scnDataGridView
        '
        Me.scnDataGridView.AllowUserToAddRows = False
        Me.scnDataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.scnDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.scnDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.scnDataGridView.AutoGenerateColumns = False
        Me.scnDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.scnDataGridView.CausesValidation = False
        Me.scnDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.scnDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.scnDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.runColumn})
        Me.scnDataGridView.DataMember = "ItemsTable"
        Me.scnDataGridView.DataSource = Me.scenarioDS
        Me.scnDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.scnDataGridView.Location = New System.Drawing.Point(6, 27)
        Me.scnDataGridView.MultiSelect = False
        Me.scnDataGridView.Name = "scnDataGridView"
        Me.scnDataGridView.RowHeadersVisible = False
        Me.scnDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.scnDataGridView.RowTemplate.Height = 21
        Me.scnDataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.scnDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.scnDataGridView.ShowCellErrors = False
        Me.scnDataGridView.ShowCellToolTips = False
        Me.scnDataGridView.ShowRowErrors = False
        Me.scnDataGridView.Size = New System.Drawing.Size(543, 235)
        Me.scnDataGridView.StandardTab = True
        Me.scnDataGridView.TabIndex = 1
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.Frozen = True
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDDataGridViewTextBoxColumn.Width = 30
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Frozen = True
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "現象"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Width = 470
        '
        'runColumn
        '
        Me.runColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.runColumn.Frozen = True
        Me.runColumn.HeaderText = "処理"
        Me.runColumn.Name = "runColumn"
        Me.runColumn.Text = "実行"
        Me.runColumn.UseColumnTextForButtonValue = True
        Me.runColumn.Width = 35
        '
        'scenarioDS
        '
        Me.scenarioDS.DataSetName = "Scenarios"
        Me.scenarioDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(427, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "※ 「管理者権限」以外でログオンしている場合、一部の機能が使えません。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(7, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(385, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "※トラブルシューティングは「管理者権限ユーザ」で実行してください。"
        '
        'AboutAdmin1
        '
        Me.AboutAdmin1.AutoSize = True
        Me.AboutAdmin1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutAdmin1.Location = New System.Drawing.Point(435, 8)
        Me.AboutAdmin1.Name = "AboutAdmin1"
        Me.AboutAdmin1.Size = New System.Drawing.Size(121, 12)
        Me.AboutAdmin1.TabIndex = 4
        '
        'TroubleShootListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 294)
        Me.Controls.Add(Me.AboutAdmin1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.scnDataGridView)
        Me.Controls.Add(Me.closeButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TroubleShootListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "トラブルシューティング一覧"
        CType(Me.scnDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scenarioDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents scenarioDS As HelpDesk.Scenarios
    Friend WithEvents scnDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents runColumn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AboutAdmin1 As HelpDesk.AboutAdmin
End Class
