Imports System.IO
Imports System.Reflection

''' <summary>Starts and drives the program the way a user does.</summary>
Public Module Program

    ''' <summary>Shows the main window as the program does; its login dialog is answered by the given step.</summary>
    Public Sub StartMain(login As Action(Of FormLogin))
        UI.Answer(Of FormLogin)(login)
        Form1.Show()
        UI.Pump(Function() Not Application.OpenForms.OfType(Of FormLogin)().Any() AndAlso Form1.ToolStripStatusLabel1.Text <> "???")
    End Sub

    Public Sub StartDemo()
        StartMain(Sub(l)
                      l.ButtonX2.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Logs in with the connection line of the SQL Server stand-in.</summary>
    Public Sub StartSql()
        WriteConnectionFile(Sql.ConnectionString)
        StartMain(Sub(l)
                      l.ListBox1.SelectedIndex = 0
                      l.ButtonX1.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>The connection file in the user data folder, which the login dialog reads.</summary>
    Public Sub WriteConnectionFile(ParamArray lines() As String)
        File.WriteAllLines(Form1.gbConnectionFileName, lines)
    End Sub

    ''' <summary>Copies the shipped sample files to a fresh program folder, so that saving them leaves the shipped ones as they are.</summary>
    Public Function UseSampleCopies() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "bde-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each f In Directory.GetFiles(UI.ProgramFolder, "BDE_*Sample.xml")
            File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
        Next
        Form1._mySoftwarePfad = folder
        Return folder
    End Function

    ''' <summary>Ends a cell edit in a grid as a user does: the cell becomes current, is typed into and left.</summary>
    Public Sub EditCell(grid As DataGridView, row As Integer, column As String, text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ''' <summary>A control that its form's designer file declares Private.</summary>
    Public Function PrivateControl(Of T)(owner As Form, name As String) As T
        Return CType(owner.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), T)
    End Function

    ''' <summary>A double click on a grid's row header, as the grid gets it from the mouse.</summary>
    Public Sub DoubleClickRowHeader(grid As DataGridView, row As Integer)
        Dim header = grid.GetCellDisplayRectangle(-1, row, False)
        For Each clicks In {1, 2}
            Dim e As New MouseEventArgs(MouseButtons.Left, clicks, header.X + header.Width \ 2, header.Y + header.Height \ 2, 0)
            For Each name In If(clicks = 1, {"OnMouseDown", "OnMouseUp"}, {"OnMouseDown", "OnMouseDoubleClick", "OnMouseUp"})
                GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {e})
            Next
        Next
    End Sub

    ''' <summary>A double click on a control, which Windows Forms offers no public call for.</summary>
    Public Sub DoubleClick(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module
