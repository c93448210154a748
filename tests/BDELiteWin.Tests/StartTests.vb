Imports System.IO
Imports DevComponents.DotNetBar.Metro

Public Class StartTests

    <Fact>
    Public Sub J1_Start_ShowsMainWindowAndOpensLoginOverIt()
        ' The login handler runs while the login is shown over the main window, so its readings
        ' show the main window's state at that moment.
        Dim mainVisible As Boolean, version As String = "", copied As String = ""
        Dim tiles As New List(Of String), extras As New List(Of String)
        UI.Run(Sub()
                   ' The connection file is deleted first. It must exist again once the login
                   ' shows, with the same text as the program folder's SQLConnection.ini.
                   File.Delete(Form1.gbConnectionFileName)
                   UI.Answer(Of FormLogin)(Sub(l)
                                               mainVisible = Form1.Visible
                                               version = Form1.LabelVersion.Text
                                               copied = File.ReadAllText(Form1.gbConnectionFileName)
                                               For Each tile In Form1.ItemContainer1.SubItems.OfType(Of MetroTileItem)()
                                                   ' Only enabled tiles with a title are collected, in
                                                   ' their menu order, which the assertion at 446
                                                   ' expects.
                                                   If tile.Enabled AndAlso tile.TitleText <> "" Then tiles.Add(tile.TitleText)
                                               Next
                                               For Each item As BaseItem In Form1.ButtonItem2.SubItems
                                                   extras.Add(item.Text)
                                               Next
                                               ' Clicking ButtonX3 must end the login so that
                                               ' My.Application.Run returns.
                                               l.ButtonX3.PerformClick()
                                           End Sub)
                   My.Application.Run(New String() {})
               End Sub)
        Assert.True(mainVisible)
        Assert.Equal("1.1.2", version)
        Assert.Equal(File.ReadAllText(Path.Combine(UI.ProgramFolder, "SQLConnection.ini")), copied)
        Assert.Equal({"BDEData", "Exit", "WorkRegister", "Dateneingabe"}, tiles)
        Assert.Equal({"Service", "Show SQL Result"}, extras)
    End Sub

    <Fact>
    Public Sub J2_SqlLogin_NothingPickedWarns_ThenDoubleClickedLineLogsIn()
        Dim warned As String = ""
        UI.Run(Sub()
                   ' Two connection lines are written with none preselected, so both the button
                   ' and the double click first meet the warning.
                   Program.WriteConnectionFile("Data Source=first", "Data Source=second")
                   Program.StartMain(Sub(l)
                                         UI.AnswerMessage("Bitte Anmeldeformat auswählen!", DialogResult.OK, Sub(t) warned = t)
                                         l.ButtonX1.PerformClick()
                                         ' The login must stay open after each warning. Only once
                                         ' index 1 is picked does the double click log in, with
                                         ' "Data Source=second" then shown in the status bar.
                                         Assert.True(l.Visible)
                                         UI.AnswerMessage("Bitte Anmeldeformat auswählen!", DialogResult.OK)
                                         Program.DoubleClick(l.ListBox1)
                                         Assert.True(l.Visible)
                                         l.ListBox1.SelectedIndex = 1
                                         Program.DoubleClick(l.ListBox1)
                                     End Sub)
                   Assert.Equal("SQL Mode", Form1.ToolStripStatusLabel1.Text)
                   Assert.Equal("Data Source=second", Form1.ToolStripStatusLabel_Connection.Text)
                   Assert.Equal(Form1.OpenSql, Form1.OpenMode)
               End Sub)
        Assert.Contains("SQL Anmeldung", warned)
    End Sub

    <Fact>
    Public Sub J3_DemoLogin_ShowsNoDatabase()
        UI.Run(Sub()
                   Program.StartDemo()
                   Assert.Equal("NO DATABASE", Form1.ToolStripStatusLabel1.Text)
                   Assert.Equal("Nothing", Form1.ToolStripStatusLabel_Connection.Text)
                   Assert.Equal(Form1.OpenNoDatabase, Form1.OpenMode)
               End Sub)
    End Sub

    <Fact>
    Public Sub J4_ClosingTheLogin_EndsTheProgram()
        UI.Run(Sub()
                   ' Closing the login window instead of choosing a mode must end the whole
                   ' program.
                   UI.Answer(Of FormLogin)(Sub(l) l.Close())
                   My.Application.Run(New String() {})
                   Assert.True(Form1.IsDisposed OrElse Not Form1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub J5_WrongSerial_StaysInDemo()
        Dim answer As String = "", serialBoxShown As Boolean
        UI.Run(Sub()
                   Program.StartMain(Sub(l)
                                         serialBoxShown = l.GroupBoxSNr.Visible
                                         ' The digits 123457 sum to 22, and part three repeats 22.
                                         ' But 22 is not a multiple of 7, which the licence check
                                         ' at 518 refuses.
                                         l.TBS1.Text = "N5AB" : l.TBS2.Text = "123457" : l.TBS3.Text = "AB22CDEFG" : l.TBS4.Text = "1234567"
                                         UI.AnswerMessage("License ERROR!", DialogResult.OK, Sub(t) answer = t)
                                         l.ButtonSave.PerformClick()
                                         l.ButtonX2.PerformClick()
                                     End Sub)
                   Assert.True(Form1.TBDemo.Visible)
                   Assert.Equal("Limited Demo Version!", Form1.TBDemo.Text)
                   Assert.True(Form1.DemoVersion)
               End Sub)
        Assert.True(serialBoxShown)
        Assert.Contains("Software in Demo Mode", answer)
        Assert.False(File.Exists(Form1.FileSerialNo))
    End Sub

    <Fact>
    Public Sub J5_LicenceCheck_RefusesEachMalformedPart()
        ' The valid pattern varied below is 111112, whose digits sum to 7, a multiple of 7, with
        ' AB07 repeating that sum as two digits. Each call breaks the rule named in its comment.
        Dim check As New ClassLicense
        Assert.False(check.CheckLicense("N5A", "111112", "AB07CDEFG", "")) ' part one too short
        Assert.False(check.CheckLicense("XYAB", "111112", "AB07CDEFG", "")) ' part one does not start with the program's digits
        Assert.False(check.CheckLicense("N5AB", "11111A", "AB07CDEFG", "")) ' a non-digit in part two
        Assert.False(check.CheckLicense("N5AB", "000000", "AB00CDEFG", "")) ' digit sum zero
        Assert.False(check.CheckLicense("N5AB", "111111", "AB06CDEFG", "")) ' digit sum not divisible by 7
        Assert.False(check.CheckLicense("N5AB", "111112", "AB08CDEFG", "")) ' part three does not repeat the sum
        Assert.False(check.CheckLicenseFile())
    End Sub

    <Fact>
    Public Sub J6_EditConnectionList_DropsBlankLinesAndSavesTheFile()
        Dim shown As String = "", listed As New List(Of String)
        UI.Run(Sub()
                   Program.WriteConnectionFile("Data Source=old")
                   Program.StartMain(Sub(l)
                                         UI.Answer(Of Form_ChangeINI)(Sub(ed)
                                                                          shown = ed.TextBox1.Text
                                                                          ' The new text holds a blank line and a trailing
                                                                          ' line break. The saved file and the next login list
                                                                          ' must both keep only the two connection lines.
                                                                          ed.TextBox1.Text = "Data Source=a" & vbCrLf & vbCrLf & "Data Source=b" & vbCrLf
                                                                          ' CheckBox1 is ticked before OK so the save
                                                                          ' confirmation appears and is answered.
                                                                          ed.CheckBox1.Checked = True
                                                                          UI.AnswerMessage("SQL Connection File gespeichert", DialogResult.OK)
                                                                          ed.ButtonOK.PerformClick()
                                                                      End Sub)
                                         l.ButtonEdit.PerformClick()
                                         l.ButtonX2.PerformClick()
                                     End Sub)
                   ' Disposing the main window's default instance makes the next StartMain build a
                   ' fresh one. That login reads the file saved above.
                   Form1.Dispose()
                   ' The next start lists what was saved.
                   Program.StartMain(Sub(l)
                                         listed.AddRange(l.ListBox1.Items.Cast(Of String))
                                         l.ButtonX2.PerformClick()
                                     End Sub)
               End Sub)
        ' The editor shows the file's single line followed by a line break.
        Assert.Equal("Data Source=old" & vbCrLf, shown)
        Assert.Equal({"Data Source=a", "Data Source=b"}, File.ReadAllLines(Form1.gbConnectionFileName))
        Assert.Equal({"Data Source=a", "Data Source=b"}, listed)
    End Sub

    <Fact>
    Public Sub J6_TestButton_SaysWhetherTheSelectedConnectionOpens()
        Dim answers As New List(Of String)
        UI.Run(Sub()
                   ' Port 1 on loopback with a 3 s timeout gives a connection line that fails
                   ' quickly.
                   Dim closedPort = "Data Source=127.0.0.1,1;Connect Timeout=3"
                   Dim editor As New Form_ChangeINI
                   editor.TextBox1.Text = Sql.ConnectionString & vbCrLf & closedPort
                   UI.Answer(Of Form_ChangeINI)(Sub(ed)
                                                    For Each line In {Sql.ConnectionString, closedPort}
                                                        ' Each line is selected in the text box before
                                                        ' ButtonTest. A Yes answers the prompt naming that
                                                        ' line, and the result message is captured.
                                                        ed.TextBox1.Select(ed.TextBox1.Text.IndexOf(line), line.Length)
                                                        UI.AnswerMessage(line, DialogResult.Yes)
                                                        UI.AnswerMessage("SQL Verbindung prüfen" & vbLf, DialogResult.OK, Sub(t) answers.Add(t))
                                                        ed.ButtonTest.PerformClick()
                                                    Next
                                                    ed.ButtonEsc.PerformClick()
                                                End Sub)
                   editor.ShowDialog()
               End Sub)
        Assert.Equal(2, answers.Count)
        Assert.EndsWith("SQL Verbindung OK", answers(0))
        ' Only the reachable line may report OK. The closed port's message must not contain the OK
        ' text.
        Assert.DoesNotContain("SQL Verbindung OK", answers(1))
    End Sub
End Class
