<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BDEWorkRegisterTabelle
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_BDEWorkRegisterTabelle))
		Me.Bar1 = New DevComponents.DotNetBar.Bar()
		Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
		Me.ButtonItemData = New DevComponents.DotNetBar.ButtonItem()
		Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
		Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
		Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
		Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.BindingSourceActivity = New System.Windows.Forms.BindingSource(Me.components)
		Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
		Me.ActivityIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ActivityId = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ActivityText = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.BindingNavigatorEx1 = New DevComponents.DotNetBar.Controls.BindingNavigatorEx(Me.components)
		Me.BindingNavigatorCountItem = New DevComponents.DotNetBar.LabelItem()
		Me.BindingNavigatorMoveFirstItem = New DevComponents.DotNetBar.ButtonItem()
		Me.BindingNavigatorMovePreviousItem = New DevComponents.DotNetBar.ButtonItem()
		Me.BindingNavigatorPositionItem = New DevComponents.DotNetBar.TextBoxItem()
		Me.BindingNavigatorMoveNextItem = New DevComponents.DotNetBar.ButtonItem()
		Me.BindingNavigatorMoveLastItem = New DevComponents.DotNetBar.ButtonItem()
		Me.BindingNavigatorAddNewItem = New DevComponents.DotNetBar.ButtonItem()
		Me.BindingNavigatorDeleteItem = New DevComponents.DotNetBar.ButtonItem()
		CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StatusStrip1.SuspendLayout()
		CType(Me.BindingSourceActivity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Bar1
		'
		Me.Bar1.AntiAlias = True
		Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.ButtonItemData, Me.ButtonItem1})
		Me.Bar1.ItemSpacing = 10
		Me.Bar1.Location = New System.Drawing.Point(0, 0)
		Me.Bar1.Name = "Bar1"
		Me.Bar1.Size = New System.Drawing.Size(704, 29)
		Me.Bar1.Stretch = True
		Me.Bar1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
		Me.Bar1.TabIndex = 3
		Me.Bar1.TabStop = False
		Me.Bar1.Text = "Bar1"
		'
		'ButtonItem3
		'
		Me.ButtonItem3.Name = "ButtonItem3"
		Me.ButtonItem3.Text = "-Exit-"
		'
		'ButtonItemData
		'
		Me.ButtonItemData.AutoExpandOnClick = True
		Me.ButtonItemData.Name = "ButtonItemData"
		Me.ButtonItemData.ShowSubItems = False
		Me.ButtonItemData.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4})
		Me.ButtonItemData.Text = "Daten"
		'
		'ButtonItem4
		'
		Me.ButtonItem4.Name = "ButtonItem4"
		Me.ButtonItem4.Text = "Neu Lesen"
		'
		'ButtonItem1
		'
		Me.ButtonItem1.AutoExpandOnClick = True
		Me.ButtonItem1.Name = "ButtonItem1"
		Me.ButtonItem1.ShowSubItems = False
		Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem5})
		Me.ButtonItem1.Text = "Export"
		'
		'ButtonItem2
		'
		Me.ButtonItem2.Name = "ButtonItem2"
		Me.ButtonItem2.Text = "Export XML"
		'
		'ButtonItem5
		'
		Me.ButtonItem5.Name = "ButtonItem5"
		Me.ButtonItem5.Text = "Export XLS / CSV"
		'
		'StatusStrip1
		'
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 478)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(704, 25)
		Me.StatusStrip1.TabIndex = 6
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'ToolStripStatusLabel1
		'
		Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
		Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(154, 20)
		Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
		'
		'DataGridViewX1
		'
		Me.DataGridViewX1.AllowUserToAddRows = False
		Me.DataGridViewX1.AllowUserToDeleteRows = False
		Me.DataGridViewX1.AllowUserToOrderColumns = True
		Me.DataGridViewX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActivityIndex, Me.ActivityId, Me.ActivityText})
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle10
		Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
		Me.DataGridViewX1.Location = New System.Drawing.Point(12, 71)
		Me.DataGridViewX1.Name = "DataGridViewX1"
		Me.DataGridViewX1.RowTemplate.Height = 24
		Me.DataGridViewX1.Size = New System.Drawing.Size(680, 404)
		Me.DataGridViewX1.TabIndex = 7
		'
		'ActivityIndex
		'
		Me.ActivityIndex.DataPropertyName = "ActivityIndex"
		Me.ActivityIndex.HeaderText = "Index"
		Me.ActivityIndex.Name = "ActivityIndex"
		Me.ActivityIndex.ReadOnly = True
		Me.ActivityIndex.Width = 50
		'
		'ActivityId
		'
		Me.ActivityId.DataPropertyName = "ActivityId"
		Me.ActivityId.HeaderText = "Id No"
		Me.ActivityId.Name = "ActivityId"
		'
		'ActivityText
		'
		Me.ActivityText.DataPropertyName = "ActivityText"
		Me.ActivityText.HeaderText = "Text"
		Me.ActivityText.Name = "ActivityText"
		Me.ActivityText.Width = 400
		'
		'BindingNavigatorEx1
		'
		Me.BindingNavigatorEx1.AntiAlias = True
		Me.BindingNavigatorEx1.CountLabel = Me.BindingNavigatorCountItem
		Me.BindingNavigatorEx1.CountLabelFormat = "of {0}"
		Me.BindingNavigatorEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.BindingNavigatorEx1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
		Me.BindingNavigatorEx1.Location = New System.Drawing.Point(13, 36)
		Me.BindingNavigatorEx1.MoveFirstButton = Me.BindingNavigatorMoveFirstItem
		Me.BindingNavigatorEx1.MoveLastButton = Me.BindingNavigatorMoveLastItem
		Me.BindingNavigatorEx1.MoveNextButton = Me.BindingNavigatorMoveNextItem
		Me.BindingNavigatorEx1.MovePreviousButton = Me.BindingNavigatorMovePreviousItem
		Me.BindingNavigatorEx1.Name = "BindingNavigatorEx1"
		Me.BindingNavigatorEx1.PositionTextBox = Me.BindingNavigatorPositionItem
		Me.BindingNavigatorEx1.Size = New System.Drawing.Size(279, 25)
		Me.BindingNavigatorEx1.Stretch = True
		Me.BindingNavigatorEx1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
		Me.BindingNavigatorEx1.TabIndex = 8
		Me.BindingNavigatorEx1.TabStop = False
		Me.BindingNavigatorEx1.Text = "BindingNavigatorEx1"
		'
		'BindingNavigatorCountItem
		'
		Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
		Me.BindingNavigatorCountItem.Text = "of {0}"
		'
		'BindingNavigatorMoveFirstItem
		'
		Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
		Me.BindingNavigatorMoveFirstItem.Text = "Move first"
		'
		'BindingNavigatorMovePreviousItem
		'
		Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
		Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
		'
		'BindingNavigatorPositionItem
		'
		Me.BindingNavigatorPositionItem.AccessibleName = "Position"
		Me.BindingNavigatorPositionItem.BeginGroup = True
		Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
		Me.BindingNavigatorPositionItem.Text = "0"
		Me.BindingNavigatorPositionItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.BindingNavigatorPositionItem.TextBoxWidth = 54
		Me.BindingNavigatorPositionItem.WatermarkColor = System.Drawing.SystemColors.GrayText
		'
		'BindingNavigatorMoveNextItem
		'
		Me.BindingNavigatorMoveNextItem.BeginGroup = True
		Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
		Me.BindingNavigatorMoveNextItem.Text = "Move next"
		'
		'BindingNavigatorMoveLastItem
		'
		Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
		Me.BindingNavigatorMoveLastItem.Text = "Move last"
		'
		'BindingNavigatorAddNewItem
		'
		Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
		Me.BindingNavigatorAddNewItem.Text = "Add new"
		'
		'BindingNavigatorDeleteItem
		'
		Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
		Me.BindingNavigatorDeleteItem.Text = "Delete"
		'
		'Form_BDEWorkRegisterTabelle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(704, 503)
		Me.Controls.Add(Me.BindingNavigatorEx1)
		Me.Controls.Add(Me.DataGridViewX1)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.Bar1)
		Me.MinimizeBox = False
		Me.Name = "Form_BDEWorkRegisterTabelle"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Form_ToDo"
		CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		CType(Me.BindingSourceActivity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
	Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
	Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItemData As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingSourceActivity As System.Windows.Forms.BindingSource
	Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ActivityIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActivityId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActivityText As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents BindingNavigatorEx1 As DevComponents.DotNetBar.Controls.BindingNavigatorEx
	Friend WithEvents BindingNavigatorAddNewItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingNavigatorCountItem As DevComponents.DotNetBar.LabelItem
	Friend WithEvents BindingNavigatorDeleteItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingNavigatorMoveFirstItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingNavigatorMovePreviousItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingNavigatorPositionItem As DevComponents.DotNetBar.TextBoxItem
	Friend WithEvents BindingNavigatorMoveNextItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents BindingNavigatorMoveLastItem As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
	Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
End Class
