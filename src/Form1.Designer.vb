<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MetroTilePanel1 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroTileItem10 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem4 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem6 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem8 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem3 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem14 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem13 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem5 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TBDemo = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Connection = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.DataColumn31 = New System.Data.DataColumn()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataTable3 = New System.Data.DataTable()
        Me.DataColumn27 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_SqlResult = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelVersion = New DevComponents.DotNetBar.LabelItem()
        Me.MetroTileItem2 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CheckBoxX_JobList = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX_WorkInput = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX_WorkRegister = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX_DataMon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroTilePanel1
        '
        Me.MetroTilePanel1.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel1.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel1.DragDropSupport = True
        Me.MetroTilePanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.MetroTilePanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.MetroTilePanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.MetroTilePanel1.Location = New System.Drawing.Point(12, 49)
        Me.MetroTilePanel1.Name = "MetroTilePanel1"
        Me.MetroTilePanel1.Size = New System.Drawing.Size(825, 309)
        Me.MetroTilePanel1.TabIndex = 0
        Me.MetroTilePanel1.Text = "MetroTilePanel1"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.MultiLine = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTileItem10, Me.MetroTileItem4, Me.MetroTileItem6, Me.MetroTileItem8, Me.MetroTileItem3, Me.MetroTileItem14, Me.MetroTileItem13, Me.MetroTileItem5})
        Me.ItemContainer1.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.TitleText = "BDE-Lite-Win"
        '
        'MetroTileItem10
        '
        Me.MetroTileItem10.Enabled = False
        Me.MetroTileItem10.Name = "MetroTileItem10"
        Me.MetroTileItem10.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem10.Text = "Monitor für Produktionsdaten aus BDE u. Terminals"
        Me.MetroTileItem10.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Green
        Me.MetroTileItem10.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem10.TitleText = "BDEData"
        Me.MetroTileItem10.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem4
        '
        Me.MetroTileItem4.Name = "MetroTileItem4"
        Me.MetroTileItem4.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem4.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.MetroTileItem4.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem4.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem6
        '
        Me.MetroTileItem6.Name = "MetroTileItem6"
        Me.MetroTileItem6.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem6.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.MetroTileItem6.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem6.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem8
        '
        Me.MetroTileItem8.Name = "MetroTileItem8"
        Me.MetroTileItem8.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem8.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Black
        Me.MetroTileItem8.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem8.TitleText = "Exit"
        Me.MetroTileItem8.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem3
        '
        Me.MetroTileItem3.Enabled = False
        Me.MetroTileItem3.Name = "MetroTileItem3"
        Me.MetroTileItem3.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem3.Text = "Verwalten und Anlegen von Tätigkeiten"
        Me.MetroTileItem3.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.MetroTileItem3.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem3.TitleText = "WorkRegister"
        Me.MetroTileItem3.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem14
        '
        Me.MetroTileItem14.Enabled = False
        Me.MetroTileItem14.Name = "MetroTileItem14"
        Me.MetroTileItem14.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem14.Text = "Tätigkeiten erfassen"
        Me.MetroTileItem14.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Purple
        Me.MetroTileItem14.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem14.TitleText = "Dateneingabe"
        Me.MetroTileItem14.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem13
        '
        Me.MetroTileItem13.Enabled = False
        Me.MetroTileItem13.Name = "MetroTileItem13"
        Me.MetroTileItem13.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem13.Text = "Verwalten und Anlegen von Arbeitsaufträgen"
        Me.MetroTileItem13.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.DarkPurple
        Me.MetroTileItem13.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem13.TitleText = "JobList"
        Me.MetroTileItem13.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'MetroTileItem5
        '
        Me.MetroTileItem5.Name = "MetroTileItem5"
        Me.MetroTileItem5.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem5.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.MetroTileItem5.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem5.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'TBDemo
        '
        Me.TBDemo.BackColor = System.Drawing.SystemColors.WindowText
        Me.TBDemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDemo.ForeColor = System.Drawing.Color.Red
        Me.TBDemo.Location = New System.Drawing.Point(351, 538)
        Me.TBDemo.Margin = New System.Windows.Forms.Padding(4)
        Me.TBDemo.Multiline = True
        Me.TBDemo.Name = "TBDemo"
        Me.TBDemo.ReadOnly = True
        Me.TBDemo.Size = New System.Drawing.Size(289, 32)
        Me.TBDemo.TabIndex = 67
        Me.TBDemo.TabStop = False
        Me.TBDemo.Text = "Limited Demo Version!"
        Me.TBDemo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBDemo.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Connection, Me.ToolStripSeparator1, Me.ToolStripStatusLabel1, Me.ToolStripSeparator23})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 620)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1089, 25)
        Me.StatusStrip1.TabIndex = 68
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel_Connection
        '
        Me.ToolStripStatusLabel_Connection.Name = "ToolStripStatusLabel_Connection"
        Me.ToolStripStatusLabel_Connection.Size = New System.Drawing.Size(84, 20)
        Me.ToolStripStatusLabel_Connection.Text = "Connection"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(30, 20)
        Me.ToolStripStatusLabel1.Text = "???"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1, Me.DataTable2, Me.DataTable3})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn30, Me.DataColumn31})
        Me.DataTable1.TableName = "BDEData"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "Datum"
        Me.DataColumn1.ColumnName = "xDate"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Typ"
        Me.DataColumn2.ColumnName = "xType"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "PersId"
        Me.DataColumn3.ColumnName = "xPersId"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "MachNo"
        Me.DataColumn4.ColumnName = "xMachNo"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "OrderNo"
        Me.DataColumn5.ColumnName = "xOrderNo"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Value"
        Me.DataColumn6.ColumnName = "xValue"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Info"
        Me.DataColumn7.ColumnName = "xInfo"
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "JobId"
        Me.DataColumn30.ColumnName = "xJobId"
        Me.DataColumn30.DataType = GetType(Long)
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "ToDo"
        Me.DataColumn31.ColumnName = "xToDo"
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26})
        Me.DataTable2.TableName = "BDEJobList"
        '
        'DataColumn8
        '
        Me.DataColumn8.AllowDBNull = False
        Me.DataColumn8.Caption = "JobId"
        Me.DataColumn8.ColumnName = "JobId"
        Me.DataColumn8.DataType = GetType(Long)
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Typ"
        Me.DataColumn9.ColumnName = "Typ"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Date1"
        Me.DataColumn10.ColumnName = "Date1"
        Me.DataColumn10.DataType = GetType(Date)
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "OrderNo"
        Me.DataColumn11.ColumnName = "OrderNo"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "CustNo"
        Me.DataColumn12.ColumnName = "CustNo"
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "ToDo"
        Me.DataColumn13.ColumnName = "ToDo"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Val1"
        Me.DataColumn14.ColumnName = "Val1"
        Me.DataColumn14.DataType = GetType(Decimal)
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Unit1"
        Me.DataColumn15.ColumnName = "Unit1"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "DatePlan"
        Me.DataColumn16.ColumnName = "DatePlan"
        Me.DataColumn16.DataType = GetType(Date)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "PersNoPlan"
        Me.DataColumn17.ColumnName = "PersNoPlan"
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Loc1"
        Me.DataColumn18.ColumnName = "Loc1"
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Info"
        Me.DataColumn19.ColumnName = "Info"
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "PersNo"
        Me.DataColumn20.ColumnName = "PersNo"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "DateStart"
        Me.DataColumn21.ColumnName = "DateStart"
        Me.DataColumn21.DataType = GetType(Date)
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Val2"
        Me.DataColumn22.ColumnName = "Val2"
        Me.DataColumn22.DataType = GetType(Decimal)
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "DateEnd"
        Me.DataColumn23.ColumnName = "DateEnd"
        Me.DataColumn23.DataType = GetType(Date)
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Kennz1"
        Me.DataColumn24.ColumnName = "Kennz1"
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "ToDoText"
        Me.DataColumn25.ColumnName = "ToDoText"
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "LockState"
        Me.DataColumn26.ColumnName = "LockState"
        '
        'DataTable3
        '
        Me.DataTable3.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn27, Me.DataColumn28, Me.DataColumn29})
        Me.DataTable3.TableName = "BDEWorkRegister"
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "ActivityId"
        Me.DataColumn27.ColumnName = "ActivityId"
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "ActivityText"
        Me.DataColumn28.ColumnName = "ActivityText"
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "ActivityIndex"
        Me.DataColumn29.ColumnName = "ActivityIndex"
        Me.DataColumn29.DataType = GetType(Long)
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.LabelVersion})
        Me.Bar1.ItemSpacing = 20
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1089, 29)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 69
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
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4, Me.ButtonItem_SqlResult})
        Me.ButtonItem2.Text = "Extras"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem5})
        Me.ButtonItem4.Text = "Service"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "INI Folder"
        '
        'ButtonItem_SqlResult
        '
        Me.ButtonItem_SqlResult.AutoCheckOnClick = True
        Me.ButtonItem_SqlResult.Name = "ButtonItem_SqlResult"
        Me.ButtonItem_SqlResult.Text = "Show SQL Result"
        '
        'LabelVersion
        '
        Me.LabelVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Text = "t_Version"
        '
        'MetroTileItem2
        '
        Me.MetroTileItem2.Name = "MetroTileItem2"
        Me.MetroTileItem2.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem2.Text = "Tätigkeiten erfassen"
        Me.MetroTileItem2.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.MetroTileItem2.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem2.TitleText = "Dateneingabe"
        Me.MetroTileItem2.TitleTextFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX_JobList)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX_WorkInput)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX_WorkRegister)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX_DataMon)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(855, 49)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(200, 309)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 70
        Me.GroupPanel1.Text = "Functions"
        '
        'CheckBoxX_JobList
        '
        Me.CheckBoxX_JobList.AutoCheck = False
        Me.CheckBoxX_JobList.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX_JobList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_JobList.Location = New System.Drawing.Point(4, 103)
        Me.CheckBoxX_JobList.Name = "CheckBoxX_JobList"
        Me.CheckBoxX_JobList.Size = New System.Drawing.Size(187, 23)
        Me.CheckBoxX_JobList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_JobList.TabIndex = 3
        Me.CheckBoxX_JobList.TabStop = False
        Me.CheckBoxX_JobList.Text = "Arbeitsaufträge Verwalten"
        '
        'CheckBoxX_WorkInput
        '
        Me.CheckBoxX_WorkInput.AutoCheck = False
        Me.CheckBoxX_WorkInput.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX_WorkInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_WorkInput.Checked = True
        Me.CheckBoxX_WorkInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX_WorkInput.CheckValue = "Y"
        Me.CheckBoxX_WorkInput.Location = New System.Drawing.Point(4, 74)
        Me.CheckBoxX_WorkInput.Name = "CheckBoxX_WorkInput"
        Me.CheckBoxX_WorkInput.Size = New System.Drawing.Size(187, 23)
        Me.CheckBoxX_WorkInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_WorkInput.TabIndex = 2
        Me.CheckBoxX_WorkInput.TabStop = False
        Me.CheckBoxX_WorkInput.Text = "Tätigkeiten Datenerfassung"
        '
        'CheckBoxX_WorkRegister
        '
        Me.CheckBoxX_WorkRegister.AutoCheck = False
        Me.CheckBoxX_WorkRegister.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX_WorkRegister.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_WorkRegister.Checked = True
        Me.CheckBoxX_WorkRegister.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX_WorkRegister.CheckValue = "Y"
        Me.CheckBoxX_WorkRegister.Location = New System.Drawing.Point(4, 45)
        Me.CheckBoxX_WorkRegister.Name = "CheckBoxX_WorkRegister"
        Me.CheckBoxX_WorkRegister.Size = New System.Drawing.Size(169, 23)
        Me.CheckBoxX_WorkRegister.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_WorkRegister.TabIndex = 1
        Me.CheckBoxX_WorkRegister.TabStop = False
        Me.CheckBoxX_WorkRegister.Text = "Tätigkeiten Verwalten"
        '
        'CheckBoxX_DataMon
        '
        Me.CheckBoxX_DataMon.AutoCheck = False
        Me.CheckBoxX_DataMon.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX_DataMon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_DataMon.Checked = True
        Me.CheckBoxX_DataMon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX_DataMon.CheckValue = "Y"
        Me.CheckBoxX_DataMon.Location = New System.Drawing.Point(4, 16)
        Me.CheckBoxX_DataMon.Name = "CheckBoxX_DataMon"
        Me.CheckBoxX_DataMon.Size = New System.Drawing.Size(169, 23)
        Me.CheckBoxX_DataMon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_DataMon.TabIndex = 0
        Me.CheckBoxX_DataMon.TabStop = False
        Me.CheckBoxX_DataMon.Text = "BDE Daten Monitor"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.MultiLine = True
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TBDemo)
        Me.Controls.Add(Me.MetroTilePanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "BDE_Lite-Win"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroTilePanel1 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MetroTileItem3 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem4 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem5 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem6 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem8 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents TBDemo As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Connection As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataTable3 As System.Data.DataTable
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelVersion As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonItem_SqlResult As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MetroTileItem14 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem13 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem10 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem2 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CheckBoxX_JobList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX_WorkInput As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX_WorkRegister As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX_DataMon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer

End Class
