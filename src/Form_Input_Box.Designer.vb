<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Input_Box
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Input_Box))
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.ButtonNrClr = New System.Windows.Forms.Button
        Me.ButtonNr0 = New System.Windows.Forms.Button
        Me.ButtonNr9 = New System.Windows.Forms.Button
        Me.ButtonNr8 = New System.Windows.Forms.Button
        Me.ButtonNr7 = New System.Windows.Forms.Button
        Me.ButtonNr6 = New System.Windows.Forms.Button
        Me.ButtonNr5 = New System.Windows.Forms.Button
        Me.ButtonNr4 = New System.Windows.Forms.Button
        Me.ButtonNr3 = New System.Windows.Forms.Button
        Me.ButtonNr2 = New System.Windows.Forms.Button
        Me.ButtonNr1 = New System.Windows.Forms.Button
        Me.TbInfo = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(263, 242)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 39)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Yellow
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(16, 46)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(396, 34)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox1.BackColor = System.Drawing.Color.Yellow
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(17, 101)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(396, 37)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(209, 242)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 39)
        Me.Button2.TabIndex = 3
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.ButtonNrClr)
        Me.GroupBox1.Controls.Add(Me.ButtonNr0)
        Me.GroupBox1.Controls.Add(Me.ButtonNr9)
        Me.GroupBox1.Controls.Add(Me.ButtonNr8)
        Me.GroupBox1.Controls.Add(Me.ButtonNr7)
        Me.GroupBox1.Controls.Add(Me.ButtonNr6)
        Me.GroupBox1.Controls.Add(Me.ButtonNr5)
        Me.GroupBox1.Controls.Add(Me.ButtonNr4)
        Me.GroupBox1.Controls.Add(Me.ButtonNr3)
        Me.GroupBox1.Controls.Add(Me.ButtonNr2)
        Me.GroupBox1.Controls.Add(Me.ButtonNr1)
        Me.GroupBox1.Location = New System.Drawing.Point(421, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(215, 276)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(144, 213)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 55)
        Me.Button3.TabIndex = 11
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonNrClr
        '
        Me.ButtonNrClr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNrClr.Location = New System.Drawing.Point(8, 212)
        Me.ButtonNrClr.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNrClr.Name = "ButtonNrClr"
        Me.ButtonNrClr.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNrClr.TabIndex = 10
        Me.ButtonNrClr.TabStop = False
        Me.ButtonNrClr.Text = "CLR"
        Me.ButtonNrClr.UseVisualStyleBackColor = True
        '
        'ButtonNr0
        '
        Me.ButtonNr0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr0.Location = New System.Drawing.Point(76, 212)
        Me.ButtonNr0.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr0.Name = "ButtonNr0"
        Me.ButtonNr0.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr0.TabIndex = 9
        Me.ButtonNr0.TabStop = False
        Me.ButtonNr0.Text = "0"
        Me.ButtonNr0.UseVisualStyleBackColor = True
        '
        'ButtonNr9
        '
        Me.ButtonNr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr9.Location = New System.Drawing.Point(144, 149)
        Me.ButtonNr9.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr9.Name = "ButtonNr9"
        Me.ButtonNr9.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr9.TabIndex = 8
        Me.ButtonNr9.TabStop = False
        Me.ButtonNr9.Text = "9"
        Me.ButtonNr9.UseVisualStyleBackColor = True
        '
        'ButtonNr8
        '
        Me.ButtonNr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr8.Location = New System.Drawing.Point(76, 149)
        Me.ButtonNr8.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr8.Name = "ButtonNr8"
        Me.ButtonNr8.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr8.TabIndex = 7
        Me.ButtonNr8.TabStop = False
        Me.ButtonNr8.Text = "8"
        Me.ButtonNr8.UseVisualStyleBackColor = True
        '
        'ButtonNr7
        '
        Me.ButtonNr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr7.Location = New System.Drawing.Point(8, 149)
        Me.ButtonNr7.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr7.Name = "ButtonNr7"
        Me.ButtonNr7.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr7.TabIndex = 6
        Me.ButtonNr7.TabStop = False
        Me.ButtonNr7.Text = "7"
        Me.ButtonNr7.UseVisualStyleBackColor = True
        '
        'ButtonNr6
        '
        Me.ButtonNr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr6.Location = New System.Drawing.Point(144, 86)
        Me.ButtonNr6.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr6.Name = "ButtonNr6"
        Me.ButtonNr6.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr6.TabIndex = 5
        Me.ButtonNr6.TabStop = False
        Me.ButtonNr6.Text = "6"
        Me.ButtonNr6.UseVisualStyleBackColor = True
        '
        'ButtonNr5
        '
        Me.ButtonNr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr5.Location = New System.Drawing.Point(76, 86)
        Me.ButtonNr5.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr5.Name = "ButtonNr5"
        Me.ButtonNr5.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr5.TabIndex = 4
        Me.ButtonNr5.TabStop = False
        Me.ButtonNr5.Text = "5"
        Me.ButtonNr5.UseVisualStyleBackColor = True
        '
        'ButtonNr4
        '
        Me.ButtonNr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr4.Location = New System.Drawing.Point(8, 86)
        Me.ButtonNr4.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr4.Name = "ButtonNr4"
        Me.ButtonNr4.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr4.TabIndex = 3
        Me.ButtonNr4.TabStop = False
        Me.ButtonNr4.Text = "4"
        Me.ButtonNr4.UseVisualStyleBackColor = True
        '
        'ButtonNr3
        '
        Me.ButtonNr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr3.Location = New System.Drawing.Point(144, 23)
        Me.ButtonNr3.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr3.Name = "ButtonNr3"
        Me.ButtonNr3.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr3.TabIndex = 2
        Me.ButtonNr3.TabStop = False
        Me.ButtonNr3.Text = "3"
        Me.ButtonNr3.UseVisualStyleBackColor = True
        '
        'ButtonNr2
        '
        Me.ButtonNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr2.Location = New System.Drawing.Point(76, 23)
        Me.ButtonNr2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr2.Name = "ButtonNr2"
        Me.ButtonNr2.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr2.TabIndex = 1
        Me.ButtonNr2.TabStop = False
        Me.ButtonNr2.Text = "2"
        Me.ButtonNr2.UseVisualStyleBackColor = True
        '
        'ButtonNr1
        '
        Me.ButtonNr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNr1.Location = New System.Drawing.Point(8, 23)
        Me.ButtonNr1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonNr1.Name = "ButtonNr1"
        Me.ButtonNr1.Size = New System.Drawing.Size(60, 55)
        Me.ButtonNr1.TabIndex = 0
        Me.ButtonNr1.TabStop = False
        Me.ButtonNr1.Text = "1"
        Me.ButtonNr1.UseVisualStyleBackColor = True
        '
        'TbInfo
        '
        Me.TbInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TbInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbInfo.Location = New System.Drawing.Point(19, 164)
        Me.TbInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.TbInfo.Multiline = True
        Me.TbInfo.Name = "TbInfo"
        Me.TbInfo.ReadOnly = True
        Me.TbInfo.Size = New System.Drawing.Size(396, 42)
        Me.TbInfo.TabIndex = 6
        Me.TbInfo.Text = "Info"
        Me.TbInfo.Visible = False
        '
        'Form_Input_Box
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(652, 297)
        Me.Controls.Add(Me.TbInfo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Input_Box"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Input_Box"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonNrClr As System.Windows.Forms.Button
    Friend WithEvents ButtonNr0 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr9 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr8 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr7 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr6 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr5 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr4 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr3 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr2 As System.Windows.Forms.Button
    Friend WithEvents ButtonNr1 As System.Windows.Forms.Button
    Friend WithEvents TbInfo As System.Windows.Forms.TextBox
End Class
