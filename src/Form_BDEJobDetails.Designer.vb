<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BDEJobDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_BDEJobDetails))
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.TextBoxX_Date1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX_Status = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX_Unit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBoxX_Loc1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX_PersNoPlan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DateTimeInput_DatePlan = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.TextBoxX_Val1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ComboBoxEx_ToDo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBoxX_ToDoText = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX_CustNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX_OrderNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Stammdaten = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.DateTimeInput_End = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX_PersNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DateTimeInput_Start = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX_Val2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Fertigungswerte = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TextBoxX_Info = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Info = New DevComponents.DotNetBar.SuperTabItem()
        Me.ComboBoxEx_Typ = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBoxX_Id = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DateTimeInput_DatePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.DateTimeInput_End, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Location = New System.Drawing.Point(13, 70)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(995, 535)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabHorizontalSpacing = 10
        Me.SuperTabControl1.TabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Stammdaten, Me.Info, Me.Fertigungswerte})
        Me.SuperTabControl1.TabVerticalSpacing = 10
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.MonthCalendar1)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label9)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label8)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label7)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label6)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label5)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label4)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label3)
        Me.SuperTabControlPanel1.Controls.Add(Me.Label2)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_Date1)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_Status)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_Unit)
        Me.SuperTabControlPanel1.Controls.Add(Me.GroupPanel1)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_Val1)
        Me.SuperTabControlPanel1.Controls.Add(Me.ComboBoxEx_ToDo)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_ToDoText)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_CustNo)
        Me.SuperTabControlPanel1.Controls.Add(Me.TextBoxX_OrderNo)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(995, 496)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.Stammdaten
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(177, 67)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 40
        Me.MonthCalendar1.Visible = False
        '
        'TextBoxX_Date1
        '
        '
        '
        '
        Me.TextBoxX_Date1.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Date1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Date1.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_Date1.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_Date1.ButtonCustom.Visible = True
        Me.TextBoxX_Date1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Date1.Location = New System.Drawing.Point(156, 24)
        Me.TextBoxX_Date1.Name = "TextBoxX_Date1"
        Me.TextBoxX_Date1.Size = New System.Drawing.Size(146, 27)
        Me.TextBoxX_Date1.TabIndex = 0
        '
        'TextBoxX_Status
        '
        '
        '
        '
        Me.TextBoxX_Status.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Status.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Status.Location = New System.Drawing.Point(156, 450)
        Me.TextBoxX_Status.Name = "TextBoxX_Status"
        Me.TextBoxX_Status.Size = New System.Drawing.Size(294, 27)
        Me.TextBoxX_Status.TabIndex = 7
        '
        'TextBoxX_Unit
        '
        '
        '
        '
        Me.TextBoxX_Unit.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Unit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Unit.Location = New System.Drawing.Point(444, 260)
        Me.TextBoxX_Unit.Name = "TextBoxX_Unit"
        Me.TextBoxX_Unit.Size = New System.Drawing.Size(99, 27)
        Me.TextBoxX_Unit.TabIndex = 5
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label14)
        Me.GroupPanel1.Controls.Add(Me.Label13)
        Me.GroupPanel1.Controls.Add(Me.Label12)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_Loc1)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_PersNoPlan)
        Me.GroupPanel1.Controls.Add(Me.DateTimeInput_DatePlan)
        Me.GroupPanel1.Location = New System.Drawing.Point(536, 16)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(418, 164)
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
        Me.GroupPanel1.TabIndex = 31
        Me.GroupPanel1.Text = "Plan"
        '
        'TextBoxX_Loc1
        '
        '
        '
        '
        Me.TextBoxX_Loc1.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Loc1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Loc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Loc1.Location = New System.Drawing.Point(165, 93)
        Me.TextBoxX_Loc1.Name = "TextBoxX_Loc1"
        Me.TextBoxX_Loc1.Size = New System.Drawing.Size(244, 27)
        Me.TextBoxX_Loc1.TabIndex = 2
        '
        'TextBoxX_PersNoPlan
        '
        '
        '
        '
        Me.TextBoxX_PersNoPlan.Border.Class = "TextBoxBorder"
        Me.TextBoxX_PersNoPlan.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_PersNoPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_PersNoPlan.Location = New System.Drawing.Point(165, 43)
        Me.TextBoxX_PersNoPlan.Name = "TextBoxX_PersNoPlan"
        Me.TextBoxX_PersNoPlan.Size = New System.Drawing.Size(244, 27)
        Me.TextBoxX_PersNoPlan.TabIndex = 1
        '
        'DateTimeInput_DatePlan
        '
        '
        '
        '
        Me.DateTimeInput_DatePlan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput_DatePlan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DatePlan.ButtonClear.Visible = True
        Me.DateTimeInput_DatePlan.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateTimeInput_DatePlan.ButtonDropDown.Visible = True
        Me.DateTimeInput_DatePlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeInput_DatePlan.IsPopupCalendarOpen = False
        Me.DateTimeInput_DatePlan.Location = New System.Drawing.Point(165, 3)
        '
        '
        '
        '
        '
        '
        Me.DateTimeInput_DatePlan.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_DatePlan.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DatePlan.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput_DatePlan.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DatePlan.MonthCalendar.DisplayMonth = New Date(2013, 7, 1, 0, 0, 0, 0)
        Me.DateTimeInput_DatePlan.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateTimeInput_DatePlan.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput_DatePlan.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_DatePlan.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput_DatePlan.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_DatePlan.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput_DatePlan.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_DatePlan.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput_DatePlan.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DateTimeInput_DatePlan.Name = "DateTimeInput_DatePlan"
        Me.DateTimeInput_DatePlan.Size = New System.Drawing.Size(140, 27)
        Me.DateTimeInput_DatePlan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateTimeInput_DatePlan.TabIndex = 0
        '
        'TextBoxX_Val1
        '
        '
        '
        '
        Me.TextBoxX_Val1.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Val1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Val1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Val1.Location = New System.Drawing.Point(156, 260)
        Me.TextBoxX_Val1.Name = "TextBoxX_Val1"
        Me.TextBoxX_Val1.Size = New System.Drawing.Size(101, 27)
        Me.TextBoxX_Val1.TabIndex = 4
        '
        'ComboBoxEx_ToDo
        '
        Me.ComboBoxEx_ToDo.DisplayMember = "Text"
        Me.ComboBoxEx_ToDo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx_ToDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEx_ToDo.FormattingEnabled = True
        Me.ComboBoxEx_ToDo.ItemHeight = 21
        Me.ComboBoxEx_ToDo.Location = New System.Drawing.Point(156, 209)
        Me.ComboBoxEx_ToDo.Name = "ComboBoxEx_ToDo"
        Me.ComboBoxEx_ToDo.Size = New System.Drawing.Size(387, 27)
        Me.ComboBoxEx_ToDo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboBoxEx_ToDo.TabIndex = 3
        '
        'TextBoxX_ToDoText
        '
        '
        '
        '
        Me.TextBoxX_ToDoText.Border.Class = "TextBoxBorder"
        Me.TextBoxX_ToDoText.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_ToDoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_ToDoText.Location = New System.Drawing.Point(156, 309)
        Me.TextBoxX_ToDoText.Multiline = True
        Me.TextBoxX_ToDoText.Name = "TextBoxX_ToDoText"
        Me.TextBoxX_ToDoText.Size = New System.Drawing.Size(792, 111)
        Me.TextBoxX_ToDoText.TabIndex = 6
        '
        'TextBoxX_CustNo
        '
        '
        '
        '
        Me.TextBoxX_CustNo.Border.Class = "TextBoxBorder"
        Me.TextBoxX_CustNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_CustNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_CustNo.Location = New System.Drawing.Point(156, 107)
        Me.TextBoxX_CustNo.Name = "TextBoxX_CustNo"
        Me.TextBoxX_CustNo.Size = New System.Drawing.Size(294, 27)
        Me.TextBoxX_CustNo.TabIndex = 2
        '
        'TextBoxX_OrderNo
        '
        '
        '
        '
        Me.TextBoxX_OrderNo.Border.Class = "TextBoxBorder"
        Me.TextBoxX_OrderNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_OrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_OrderNo.Location = New System.Drawing.Point(156, 67)
        Me.TextBoxX_OrderNo.Name = "TextBoxX_OrderNo"
        Me.TextBoxX_OrderNo.Size = New System.Drawing.Size(294, 27)
        Me.TextBoxX_OrderNo.TabIndex = 1
        '
        'Stammdaten
        '
        Me.Stammdaten.AttachedControl = Me.SuperTabControlPanel1
        Me.Stammdaten.GlobalItem = False
        Me.Stammdaten.Name = "Stammdaten"
        Me.Stammdaten.Text = "Stammdaten"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel2)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(995, 496)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.Fertigungswerte
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX12)
        Me.GroupPanel2.Controls.Add(Me.DateTimeInput_End)
        Me.GroupPanel2.Controls.Add(Me.LabelX16)
        Me.GroupPanel2.Controls.Add(Me.TextBoxX_PersNo)
        Me.GroupPanel2.Controls.Add(Me.LabelX13)
        Me.GroupPanel2.Controls.Add(Me.TextBoxX10)
        Me.GroupPanel2.Controls.Add(Me.DateTimeInput_Start)
        Me.GroupPanel2.Controls.Add(Me.LabelX15)
        Me.GroupPanel2.Controls.Add(Me.LabelX14)
        Me.GroupPanel2.Controls.Add(Me.TextBoxX_Val2)
        Me.GroupPanel2.Location = New System.Drawing.Point(17, 15)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(485, 327)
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
        Me.GroupPanel2.TabIndex = 0
        Me.GroupPanel2.Text = "Werte vom BDE / Maschinen Terminal"
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(3, 17)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(148, 23)
        Me.LabelX12.TabIndex = 39
        Me.LabelX12.Text = "Personal No:"
        '
        'DateTimeInput_End
        '
        '
        '
        '
        Me.DateTimeInput_End.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput_End.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_End.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateTimeInput_End.ButtonDropDown.Visible = True
        Me.DateTimeInput_End.IsPopupCalendarOpen = False
        Me.DateTimeInput_End.Location = New System.Drawing.Point(157, 180)
        '
        '
        '
        Me.DateTimeInput_End.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_End.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_End.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateTimeInput_End.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput_End.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_End.MonthCalendar.DisplayMonth = New Date(2013, 7, 1, 0, 0, 0, 0)
        Me.DateTimeInput_End.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateTimeInput_End.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput_End.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_End.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput_End.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_End.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput_End.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_End.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput_End.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DateTimeInput_End.Name = "DateTimeInput_End"
        Me.DateTimeInput_End.Size = New System.Drawing.Size(196, 22)
        Me.DateTimeInput_End.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateTimeInput_End.TabIndex = 44
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(3, 180)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(148, 23)
        Me.LabelX16.TabIndex = 45
        Me.LabelX16.Text = "Datum END:"
        '
        'TextBoxX_PersNo
        '
        '
        '
        '
        Me.TextBoxX_PersNo.Border.Class = "TextBoxBorder"
        Me.TextBoxX_PersNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_PersNo.Location = New System.Drawing.Point(157, 17)
        Me.TextBoxX_PersNo.Name = "TextBoxX_PersNo"
        Me.TextBoxX_PersNo.Size = New System.Drawing.Size(153, 22)
        Me.TextBoxX_PersNo.TabIndex = 38
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(3, 58)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(148, 23)
        Me.LabelX13.TabIndex = 37
        Me.LabelX13.Text = "Datum START:"
        '
        'TextBoxX10
        '
        '
        '
        '
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX10.Location = New System.Drawing.Point(157, 128)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.ReadOnly = True
        Me.TextBoxX10.Size = New System.Drawing.Size(84, 22)
        Me.TextBoxX10.TabIndex = 43
        '
        'DateTimeInput_Start
        '
        '
        '
        '
        Me.DateTimeInput_Start.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput_Start.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_Start.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateTimeInput_Start.ButtonDropDown.Visible = True
        Me.DateTimeInput_Start.IsPopupCalendarOpen = False
        Me.DateTimeInput_Start.Location = New System.Drawing.Point(157, 59)
        '
        '
        '
        Me.DateTimeInput_Start.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_Start.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_Start.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateTimeInput_Start.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput_Start.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_Start.MonthCalendar.DisplayMonth = New Date(2013, 7, 1, 0, 0, 0, 0)
        Me.DateTimeInput_Start.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateTimeInput_Start.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput_Start.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput_Start.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput_Start.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput_Start.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput_Start.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateTimeInput_Start.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput_Start.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DateTimeInput_Start.Name = "DateTimeInput_Start"
        Me.DateTimeInput_Start.Size = New System.Drawing.Size(196, 22)
        Me.DateTimeInput_Start.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateTimeInput_Start.TabIndex = 36
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(97, 127)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(54, 23)
        Me.LabelX15.TabIndex = 42
        Me.LabelX15.Text = "(SOLL)"
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(3, 98)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(148, 23)
        Me.LabelX14.TabIndex = 40
        Me.LabelX14.Text = "Anzahl:"
        '
        'TextBoxX_Val2
        '
        '
        '
        '
        Me.TextBoxX_Val2.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Val2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Val2.Location = New System.Drawing.Point(157, 99)
        Me.TextBoxX_Val2.Name = "TextBoxX_Val2"
        Me.TextBoxX_Val2.Size = New System.Drawing.Size(153, 22)
        Me.TextBoxX_Val2.TabIndex = 41
        '
        'Fertigungswerte
        '
        Me.Fertigungswerte.AttachedControl = Me.SuperTabControlPanel2
        Me.Fertigungswerte.GlobalItem = False
        Me.Fertigungswerte.Name = "Fertigungswerte"
        Me.Fertigungswerte.Text = "Fertigungswerte"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.Label10)
        Me.SuperTabControlPanel3.Controls.Add(Me.TextBoxX_Info)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(995, 496)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.Info
        '
        'TextBoxX_Info
        '
        '
        '
        '
        Me.TextBoxX_Info.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Info.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Info.Location = New System.Drawing.Point(6, 29)
        Me.TextBoxX_Info.Multiline = True
        Me.TextBoxX_Info.Name = "TextBoxX_Info"
        Me.TextBoxX_Info.Size = New System.Drawing.Size(975, 417)
        Me.TextBoxX_Info.TabIndex = 23
        '
        'Info
        '
        Me.Info.AttachedControl = Me.SuperTabControlPanel3
        Me.Info.GlobalItem = False
        Me.Info.Name = "Info"
        Me.Info.Text = "Info"
        '
        'ComboBoxEx_Typ
        '
        Me.ComboBoxEx_Typ.DisplayMember = "Text"
        Me.ComboBoxEx_Typ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx_Typ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEx_Typ.FormattingEnabled = True
        Me.ComboBoxEx_Typ.ItemHeight = 21
        Me.ComboBoxEx_Typ.Location = New System.Drawing.Point(549, 21)
        Me.ComboBoxEx_Typ.Name = "ComboBoxEx_Typ"
        Me.ComboBoxEx_Typ.Size = New System.Drawing.Size(263, 27)
        Me.ComboBoxEx_Typ.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboBoxEx_Typ.TabIndex = 1
        '
        'TextBoxX_Id
        '
        '
        '
        '
        Me.TextBoxX_Id.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Id.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_Id.Location = New System.Drawing.Point(169, 21)
        Me.TextBoxX_Id.Name = "TextBoxX_Id"
        Me.TextBoxX_Id.ReadOnly = True
        Me.TextBoxX_Id.Size = New System.Drawing.Size(263, 27)
        Me.TextBoxX_Id.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Job ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Datum1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "OrderNo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "CustNo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 16)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "ToDo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 16)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Val1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(358, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Unit"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "ToDoText"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 455)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 16)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Kennz1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 16)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Info"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(477, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 17)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Typ"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "DatePlan"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 16)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "PersNoPlan"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 16)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Loc1"
        '
        'Form_JobDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 645)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxX_Id)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.ComboBoxEx_Typ)
        Me.Name = "Form_JobDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Details1"
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.DateTimeInput_DatePlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.DateTimeInput_End, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput_Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.SuperTabControlPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Stammdaten As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Fertigungswerte As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TextBoxX_Val1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ComboBoxEx_ToDo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBoxX_ToDoText As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_CustNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_OrderNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ComboBoxEx_Typ As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Info As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBoxX_Loc1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_PersNoPlan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DateTimeInput_DatePlan As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DateTimeInput_End As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX_Val2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX_PersNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DateTimeInput_Start As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents TextBoxX_Info As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBoxX_Unit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_Status As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_Id As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX_Date1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
