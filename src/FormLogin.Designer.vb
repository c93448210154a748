Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLogin
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLogin))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonEdit = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GroupBoxSNr = New System.Windows.Forms.GroupBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.TBS4 = New System.Windows.Forms.TextBox
        Me.TBS3 = New System.Windows.Forms.TextBox
        Me.TBS2 = New System.Windows.Forms.TextBox
        Me.TBS1 = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxSNr.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonEdit)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(949, 162)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Anmeldung über SQLConnection INI File"
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(877, -4)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(44, 23)
        Me.ButtonEdit.TabIndex = 14
        Me.ButtonEdit.TabStop = False
        Me.ButtonEdit.Text = "Edit"
        Me.ButtonEdit.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(8, 25)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(932, 124)
        Me.ListBox1.TabIndex = 0
        '
        'GroupBoxSNr
        '
        Me.GroupBoxSNr.Controls.Add(Me.ButtonSave)
        Me.GroupBoxSNr.Controls.Add(Me.TBS4)
        Me.GroupBoxSNr.Controls.Add(Me.TBS3)
        Me.GroupBoxSNr.Controls.Add(Me.TBS2)
        Me.GroupBoxSNr.Controls.Add(Me.TBS1)
        Me.GroupBoxSNr.Location = New System.Drawing.Point(181, 252)
        Me.GroupBoxSNr.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSNr.Name = "GroupBoxSNr"
        Me.GroupBoxSNr.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSNr.Size = New System.Drawing.Size(588, 66)
        Me.GroupBoxSNr.TabIndex = 3
        Me.GroupBoxSNr.TabStop = False
        Me.GroupBoxSNr.Text = "SerialNo"
        '
        'ButtonSave
        '
        Me.ButtonSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSave.Location = New System.Drawing.Point(447, 16)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(120, 39)
        Me.ButtonSave.TabIndex = 4
        Me.ButtonSave.TabStop = False
        Me.ButtonSave.Text = "Speichern"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TBS4
        '
        Me.TBS4.Location = New System.Drawing.Point(331, 25)
        Me.TBS4.Margin = New System.Windows.Forms.Padding(4)
        Me.TBS4.Name = "TBS4"
        Me.TBS4.Size = New System.Drawing.Size(101, 22)
        Me.TBS4.TabIndex = 3
        '
        'TBS3
        '
        Me.TBS3.Location = New System.Drawing.Point(217, 25)
        Me.TBS3.Margin = New System.Windows.Forms.Padding(4)
        Me.TBS3.Name = "TBS3"
        Me.TBS3.Size = New System.Drawing.Size(101, 22)
        Me.TBS3.TabIndex = 2
        '
        'TBS2
        '
        Me.TBS2.Location = New System.Drawing.Point(107, 25)
        Me.TBS2.Margin = New System.Windows.Forms.Padding(4)
        Me.TBS2.Name = "TBS2"
        Me.TBS2.Size = New System.Drawing.Size(101, 22)
        Me.TBS2.TabIndex = 1
        '
        'TBS1
        '
        Me.TBS1.Location = New System.Drawing.Point(9, 25)
        Me.TBS1.Margin = New System.Windows.Forms.Padding(4)
        Me.TBS1.Name = "TBS1"
        Me.TBS1.Size = New System.Drawing.Size(88, 22)
        Me.TBS1.TabIndex = 0
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(748, 182)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(211, 49)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "SQL Anmelden"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.Location = New System.Drawing.Point(599, 182)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(143, 49)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 2
        Me.ButtonX2.Text = "Offline / DEMO"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(530, 182)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(63, 49)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 72
        '
        'FormLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(981, 340)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.GroupBoxSNr)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SQL Server Login"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxSNr.ResumeLayout(False)
        Me.GroupBoxSNr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxSNr As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TBS4 As System.Windows.Forms.TextBox
    Friend WithEvents TBS3 As System.Windows.Forms.TextBox
    Friend WithEvents TBS2 As System.Windows.Forms.TextBox
    Friend WithEvents TBS1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonX1 As ButtonX
    Friend WithEvents ButtonX2 As ButtonX
    Friend WithEvents ButtonX3 As ButtonX

End Class
