Imports System.IO

Public Class MenuTests

    <Fact>
    Public Sub J11_ServiceFolder_StartsExplorerOnTheUserDataFolder()
        ' An explorer.exe of the test's own, first on PATH, notes the folders it was started on.
        Dim folder = Path.Combine(Path.GetTempPath(), "bde-explorer-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim noted = Path.Combine(folder, "started")
        File.WriteAllText(Path.Combine(folder, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & noted & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(folder, "explorer.exe") & """").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' The script's folder is put in front of PATH so it is found before any other explorer.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        Try
            UI.Run(Sub()
                       Program.UseSampleCopies()
                       Program.StartDemo()
                       Form1.ButtonItem5.PerformClick()
                       UI.AnswerMessage("BDE_JobListSample.xml", DialogResult.OK)
                       UI.Answer(Of Form_BDEJobTabelle)(Sub(f)
                                                            f.ButtonItem10.PerformClick()
                                                            f.Close()
                                                        End Sub)
                       Call New Form_BDEJobTabelle().ShowDialog()
                       ' Launched processes run on their own, so the UI pumps until the file holds
                       ' two lines: one from the main window's ButtonItem5 and one from the job
                       ' list's ButtonItem10.
                       UI.Pump(Function() File.Exists(noted) AndAlso File.ReadAllLines(noted).Length = 2)
                   End Sub)
        Finally
            ' PATH is restored in Finally so a failed run does not leave the fake explorer in
            ' front for later tests.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        Assert.Equal({Application.UserAppDataPath, Application.UserAppDataPath}, File.ReadAllLines(noted))
    End Sub

    <Fact>
    Public Sub J12_ShowSqlResult_WhileTickedEachUpdateShowsItsRowCount()
        Dim ticked As Boolean, shown As String = ""
        UI.Run(Sub()
                   Sql.Execute("DELETE FROM BDEData")
                   ' Exactly one BDEData row exists, so each update touches one row and the shown
                   ' text must end with a line feed and "1".
                   Sql.Execute("INSERT INTO BDEData (xDate, xType) VALUES (@p0, @p1)", #12/1/2026 8:00:00 AM#, "Gut")
                   Program.StartSql()
                   Form1.ButtonItem_SqlResult.PerformClick()
                   ticked = Form1.ButtonItem_SqlResult.Checked
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         ' The third argument captures the message text for
                                                         ' the assertion at 261.
                                                         UI.AnswerMessage(vbLf & "1", DialogResult.OK, Sub(t) shown = t)
                                                         Program.EditCell(f.DataGridViewX1, 0, "xInfo", "eins")
                                                         Form1.ButtonItem_SqlResult.PerformClick()
                                                         ' Unticked, the next update shows nothing (an unexpected message would fail the test).
                                                         Program.EditCell(f.DataGridViewX1, 0, "xInfo", "zwei")
                                                         f.Close()
                                                     End Sub)
                   ' MetroTileItem10 opens the data table that the handler above works on. The
                   ' handler unticks the option inside, so it must read unticked once the table
                   ' closes.
                   Form1.MetroTileItem10.PerformClick()
                   Assert.False(Form1.ButtonItem_SqlResult.Checked)
               End Sub)
        Assert.True(ticked)
        Assert.EndsWith(vbLf & "1", shown)
        ' The second edit, made while unticked, must still be saved even though nothing was shown.
        Assert.Equal("zwei", Sql.Query("SELECT xInfo FROM BDEData").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub J13_Exit_EndsTheProgramAndSavesTheSettings()
        Dim ended As New List(Of Boolean)
        UI.Run(Sub()
                   ' A changed setting lets the reload at 278 prove that exiting saved the
                   ' settings.
                   My.Settings.FarbeColIdNr = Color.Orange
                   For Each leave As Action In {Sub() Form1.ButtonItem1.PerformClick(), Sub() Form1.MetroTileItem8.PerformClick()}
                       UI.Answer(Of FormLogin)(Sub(l)
                                                   l.ButtonX2.PerformClick()
                                                   ' UI.Later defers the exit action until after the
                                                   ' login closes. The main window is therefore running
                                                   ' when ButtonItem1, and then MetroTileItem8, is
                                                   ' clicked, and each must end My.Application.Run.
                                                   UI.Later(leave)
                                               End Sub)
                       My.Application.Run(New String() {})
                       ended.Add(Form1.IsDisposed OrElse Not Form1.Visible)
                   Next
                   My.Settings.Reload()
               End Sub)
        Assert.Equal({True, True}, ended)
        Assert.Equal(Color.Orange, My.Settings.FarbeColIdNr)
        ' Puts the settings back to their defaults so the orange colour does not carry into other
        ' tests.
        My.Settings.Reset()
    End Sub
End Class
