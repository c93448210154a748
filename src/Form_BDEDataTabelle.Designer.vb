<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BDEDataTabelle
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_BDEDataTabelle))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabelFilter = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TBValueTotal = New System.Windows.Forms.TextBox
        Me.BindingSourceBDEData = New System.Windows.Forms.BindingSource(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_ReadNew = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorEx1 = New DevComponents.DotNetBar.Controls.BindingNavigatorEx(Me.components)
        Me.BindingNavigatorCountItem1 = New DevComponents.DotNetBar.LabelItem
        Me.BindingNavigatorMoveFirstItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMovePreviousItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorPositionItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.BindingNavigatorMoveNextItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMoveLastItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorAddNewItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorDeleteItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.SwitchButton_FilterOFF = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.BT_Typ = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX_SearchId = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.xDatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xTyp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xMitarbeiter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xJobId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xMaschine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xAuftrag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xToDo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xInfo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BindingSourceBDEData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripSeparator1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabelFilter, Me.ToolStripSeparator23})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 667)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1365, 25)
        Me.StatusStrip1.TabIndex = 23
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(84, 20)
        Me.ToolStripStatusLabel1.Text = "Connection"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripStatusLabel2.Text = "FILTER:"
        '
        'ToolStripStatusLabelFilter
        '
        Me.ToolStripStatusLabelFilter.Name = "ToolStripStatusLabelFilter"
        Me.ToolStripStatusLabelFilter.Size = New System.Drawing.Size(42, 20)
        Me.ToolStripStatusLabelFilter.Text = "Filter"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TBValueTotal)
        Me.GroupBox1.Location = New System.Drawing.Point(671, 34)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(264, 53)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stückzahl Gesamt:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(149, 18)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Berechnen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TBValueTotal
        '
        Me.TBValueTotal.Location = New System.Drawing.Point(8, 21)
        Me.TBValueTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.TBValueTotal.Name = "TBValueTotal"
        Me.TBValueTotal.ReadOnly = True
        Me.TBValueTotal.Size = New System.Drawing.Size(132, 22)
        Me.TBValueTotal.TabIndex = 0
        Me.TBValueTotal.TabStop = False
        Me.TBValueTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem13})
        Me.Bar1.ItemSpacing = 20
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1365, 29)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar1.TabIndex = 25
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "-Exit-"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.ShowSubItems = False
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem_ReadNew})
        Me.ButtonItem2.Text = "Daten"
        '
        'ButtonItem_ReadNew
        '
        Me.ButtonItem_ReadNew.Name = "ButtonItem_ReadNew"
        Me.ButtonItem_ReadNew.Text = "Neu Lesen"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.AutoExpandOnClick = True
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.ShowSubItems = False
        Me.ButtonItem13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem14, Me.ButtonItem15})
        Me.ButtonItem13.Text = "Export"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "Export XML"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Enabled = False
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "Export XLS CSV"
        '
        'BindingNavigatorEx1
        '
        Me.BindingNavigatorEx1.AntiAlias = True
        Me.BindingNavigatorEx1.CountLabel = Me.BindingNavigatorCountItem1
        Me.BindingNavigatorEx1.CountLabelFormat = "of {0}"
        Me.BindingNavigatorEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigatorEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorEx1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorAddNewItem1, Me.BindingNavigatorDeleteItem1, Me.ButtonItem7})
        Me.BindingNavigatorEx1.Location = New System.Drawing.Point(0, 42)
        Me.BindingNavigatorEx1.MoveFirstButton = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigatorEx1.MoveLastButton = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigatorEx1.MoveNextButton = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigatorEx1.MovePreviousButton = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigatorEx1.Name = "BindingNavigatorEx1"
        Me.BindingNavigatorEx1.PositionTextBox = Me.BindingNavigatorPositionItem1
        Me.BindingNavigatorEx1.Size = New System.Drawing.Size(577, 29)
        Me.BindingNavigatorEx1.Stretch = True
        Me.BindingNavigatorEx1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BindingNavigatorEx1.TabIndex = 26
        Me.BindingNavigatorEx1.TabStop = False
        Me.BindingNavigatorEx1.Text = "BindingNavigatorEx1"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.BeginGroup = True
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BindingNavigatorPositionItem1.TextBoxWidth = 54
        Me.BindingNavigatorPositionItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.BeginGroup = True
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        '
        'BindingNavigatorAddNewItem1
        '
        Me.BindingNavigatorAddNewItem1.Image = CType(resources.GetObject("BindingNavigatorAddNewItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem1.Name = "BindingNavigatorAddNewItem1"
        Me.BindingNavigatorAddNewItem1.Text = "Add new"
        '
        'BindingNavigatorDeleteItem1
        '
        Me.BindingNavigatorDeleteItem1.Image = CType(resources.GetObject("BindingNavigatorDeleteItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem1.Name = "BindingNavigatorDeleteItem1"
        Me.BindingNavigatorDeleteItem1.Text = "Delete"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.AutoExpandOnClick = True
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.ShowSubItems = False
        Me.ButtonItem7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.ButtonItem8, Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11, Me.ButtonItem12})
        Me.ButtonItem7.Text = "Filter..."
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Buchungs-Typ"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Mitarbeiter"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "JobId"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Maschine"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Auftrag"
        '
        'SwitchButton_FilterOFF
        '
        '
        '
        '
        Me.SwitchButton_FilterOFF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton_FilterOFF.Enabled = False
        Me.SwitchButton_FilterOFF.Location = New System.Drawing.Point(460, 3)
        Me.SwitchButton_FilterOFF.Name = "SwitchButton_FilterOFF"
        Me.SwitchButton_FilterOFF.OffText = "Filter OFF"
        Me.SwitchButton_FilterOFF.OnText = "Filter ON"
        Me.SwitchButton_FilterOFF.Size = New System.Drawing.Size(114, 28)
        Me.SwitchButton_FilterOFF.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.SwitchButton_FilterOFF.TabIndex = 85
        Me.SwitchButton_FilterOFF.TabStop = False
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ButtonX1)
        Me.GroupPanel2.Controls.Add(Me.SwitchButton_FilterOFF)
        Me.GroupPanel2.Controls.Add(Me.BT_Typ)
        Me.GroupPanel2.Controls.Add(Me.TextBoxX_SearchId)
        Me.GroupPanel2.Controls.Add(Me.BindingNavigatorEx1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(16, 35)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(583, 77)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 61
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(253, 3)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(90, 27)
        Me.ButtonX1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX1.TabIndex = 86
        Me.ButtonX1.Text = "Mitarbeiter"
        Me.ButtonX1.TextColor = System.Drawing.Color.Black
        '
        'BT_Typ
        '
        Me.BT_Typ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_Typ.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BT_Typ.Location = New System.Drawing.Point(157, 3)
        Me.BT_Typ.Name = "BT_Typ"
        Me.BT_Typ.Size = New System.Drawing.Size(90, 27)
        Me.BT_Typ.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BT_Typ.TabIndex = 73
        Me.BT_Typ.Text = "Typ"
        Me.BT_Typ.TextColor = System.Drawing.Color.Black
        '
        'TextBoxX_SearchId
        '
        '
        '
        '
        Me.TextBoxX_SearchId.Border.Class = "TextBoxBorder"
        Me.TextBoxX_SearchId.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_SearchId.FocusHighlightEnabled = True
        Me.TextBoxX_SearchId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_SearchId.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxX_SearchId.Name = "TextBoxX_SearchId"
        Me.TextBoxX_SearchId.Size = New System.Drawing.Size(148, 27)
        Me.TextBoxX_SearchId.TabIndex = 72
        Me.TextBoxX_SearchId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX_SearchId.WatermarkText = "Schnellsuche"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDatum, Me.xTyp, Me.xMitarbeiter, Me.xJobId, Me.xMaschine, Me.xAuftrag, Me.xToDo, Me.xValue, Me.xInfo})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(12, 118)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowTemplate.Height = 24
        Me.DataGridViewX1.Size = New System.Drawing.Size(1317, 528)
        Me.DataGridViewX1.TabIndex = 62
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(1200, 35)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(129, 39)
        Me.ButtonX2.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ButtonX2.TabIndex = 63
        Me.ButtonX2.Text = "Exit"
        '
        'xDatum
        '
        Me.xDatum.DataPropertyName = "xDate"
        Me.xDatum.HeaderText = "Datum"
        Me.xDatum.Name = "xDatum"
        '
        'xTyp
        '
        Me.xTyp.DataPropertyName = "xType"
        Me.xTyp.HeaderText = "Typ"
        Me.xTyp.Name = "xTyp"
        '
        'xMitarbeiter
        '
        Me.xMitarbeiter.DataPropertyName = "xPersId"
        Me.xMitarbeiter.HeaderText = "Mitarbeiter"
        Me.xMitarbeiter.Name = "xMitarbeiter"
        '
        'xJobId
        '
        Me.xJobId.DataPropertyName = "xJobId"
        Me.xJobId.HeaderText = "JobId"
        Me.xJobId.Name = "xJobId"
        '
        'xMaschine
        '
        Me.xMaschine.DataPropertyName = "xMachNo"
        Me.xMaschine.HeaderText = "Maschine"
        Me.xMaschine.Name = "xMaschine"
        '
        'xAuftrag
        '
        Me.xAuftrag.DataPropertyName = "xOrderNo"
        Me.xAuftrag.HeaderText = "Auftrag"
        Me.xAuftrag.Name = "xAuftrag"
        '
        'xToDo
        '
        Me.xToDo.DataPropertyName = "xToDo"
        Me.xToDo.HeaderText = "ToDo"
        Me.xToDo.Name = "xToDo"
        '
        'xValue
        '
        Me.xValue.DataPropertyName = "xValue"
        Me.xValue.HeaderText = "Stückzahl"
        Me.xValue.Name = "xValue"
        '
        'xInfo
        '
        Me.xInfo.DataPropertyName = "xInfo"
        Me.xInfo.HeaderText = "Info"
        Me.xInfo.Name = "xInfo"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Datum"
        '
        'Form_BDEDataTabelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1365, 692)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "Form_BDEDataTabelle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BDETabelle"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BindingSourceBDEData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelFilter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TBValueTotal As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BindingSourceBDEData As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem_ReadNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorEx1 As DevComponents.DotNetBar.Controls.BindingNavigatorEx
    Friend WithEvents BindingNavigatorCountItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BindingNavigatorMoveFirstItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMovePreviousItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorPositionItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents BindingNavigatorMoveNextItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorMoveLastItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorAddNewItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BindingNavigatorDeleteItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SwitchButton_FilterOFF As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BT_Typ As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX_SearchId As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xTyp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xMitarbeiter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xJobId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xMaschine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xAuftrag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xToDo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem

End Class
