Imports System.IO
Imports System.Reflection

Public Class JobListTests

    Private Shared Sub SeedJob()
        Sql.Execute("DELETE FROM BDEJobList")
        Sql.Execute("INSERT INTO BDEJobList (JobId, Typ, Date1, OrderNo, DatePlan) VALUES (@p0, @p1, @p2, @p3, @p4)", 5001L, "Produktionsauftrag", #12/1/2026#, "A-4711", #12/5/2026#)
        Sql.Execute("DELETE FROM BDEWorkRegister")
        Sql.Execute("INSERT INTO BDEWorkRegister (ActivityId, ActivityText, ActivityIndex) VALUES (@p0, @p1, @p2)", "10", "Drehen", 1L)
    End Sub

    ''' <summary>The job list's tile stays disabled, so it is opened directly, as the program's own code does.</summary>
    Private Shared Sub OpenJobList(body As Action(Of Form_BDEJobTabelle))
        ' The handler is registered before ShowDialog because ShowDialog blocks until the form
        ' closes. When the form appears, the handler runs the test's steps against it. If those
        ' steps left the form open, the handler closes it, which ends ShowDialog and returns to
        ' the caller.
        UI.Answer(Of Form_BDEJobTabelle)(Sub(f)
                                             body(f)
                                             If f.Visible Then f.Close()
                                         End Sub)
        Call New Form_BDEJobTabelle().ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the job from the server, not from the form's DataSet, so the assertions see what was
    ''' written. FirstOrDefault gives Nothing when no row has the id, which the deleted-job
    ''' assertion relies on.
    ''' </summary>
    Private Shared Function ServerJob(id As Long) As DataRow
        Return Sql.Query("SELECT * FROM BDEJobList WHERE JobId = @p0", id).Rows.Cast(Of DataRow).FirstOrDefault()
    End Function

    <Fact>
    Public Sub J10_SqlJobList_AddChecksTheIdEditsDeletesAndReadsAgain()
        ' These locals are filled inside the UI.Run lambda and checked only after UI.Run has
        ' returned.
        Dim afterDetails As DataRow = Nothing, afterEdit As DataRow = Nothing, reread As Integer, left As New List(Of Long), shown As Integer, refused As Integer
        UI.Run(Sub()
                   SeedJob()
                   Program.StartSql()
                   OpenJobList(Sub(f)
                                   ' The first Add answers the Job ID prompt with "abc". The
                                   ' non-numeric warning is queued before the click so it is
                                   ' answered when it appears, and no job is created.
                                   UI.AnswerInput("Job ID:", "abc")
                                   UI.AnswerMessage("Job ID wird als numerischer Wert benötigt!!!", DialogResult.OK)
                                   Program.PrivateControl(Of ButtonItem)(f, "BindingNavigatorAddNewItem").PerformClick()
                                   UI.AnswerInput("Job ID:", "6001")
                                   UI.Answer(Of Form_BDEJobDetails)(Sub(d)
                                                                        d.TextBoxX_OrderNo.Text = "A-6001"
                                                                        ' ValidateChildren pushes the typed order number
                                                                        ' into the binding before Close, so it reaches the
                                                                        ' server row read at 44.
                                                                        d.ValidateChildren()
                                                                        d.Close()
                                                                    End Sub)
                                   Program.PrivateControl(Of ButtonItem)(f, "BindingNavigatorAddNewItem").PerformClick()
                                   afterDetails = ServerJob(6001)
                                   ' Two rows are expected here: the seeded 5001 and the new 6001.
                                   shown = f.DataGridViewX1.Rows.Count
                                   ' An existing Job ID is refused by the server with its own message, and no row stays.
                                   UI.AnswerInput("Job ID:", "6001")
                                   UI.AnswerMessage("**ERROR**", DialogResult.OK)
                                   Program.PrivateControl(Of ButtonItem)(f, "BindingNavigatorAddNewItem").PerformClick()
                                   ' Grid rows and DataSet rows are added together. The expected 4
                                   ' is 2 + 2, so the refused duplicate left an extra row in
                                   ' neither place.
                                   refused = f.DataGridViewX1.Rows.Count + Form1.DataSet1.Tables("BDEJobList").Select().Length
                                   ' Edits CustNo in row 1, which holds job 6001 after the add.
                                   ' afterEdit then proves the cell edit was written through to
                                   ' the server.
                                   Program.EditCell(f.DataGridViewX1, 1, "CustNo", "K-9")
                                   afterEdit = ServerJob(6001)
                                   ' A details update that the server does not take is shown, not dropped.
                                   Dim reachable = Form1.SQLConnectionstringNeu
                                   UI.Answer(Of Form_BDEJobDetails)(Sub(d)
                                                                        Form1.SQLConnectionstringNeu = "Data Source=127.0.0.1,1;Connect Timeout=3"
                                                                        UI.AnswerMessage("**ERROR**", DialogResult.OK)
                                                                        d.Close()
                                                                    End Sub)
                                   Program.PrivateControl(Of ButtonX)(f, "ButtonX_Details").PerformClick()
                                   Form1.SQLConnectionstringNeu = reachable
                                   ' Only row 0 (job 5001) is selected, so the delete removes that
                                   ' job alone. The left list ends as {6001}, and the server no
                                   ' longer has 5001.
                                   f.DataGridViewX1.ClearSelection()
                                   f.DataGridViewX1.Rows(0).Selected = True
                                   UI.AnswerMessage("Ausgewählte Datensätze dauerhaft entfernen?", DialogResult.Yes)
                                   Program.PrivateControl(Of ButtonItem)(f, "BindingNavigatorDeleteItem").PerformClick()
                                   left.AddRange(Form1.DataSet1.Tables("BDEJobList").Select().Select(Function(r) CLng(r("JobId"))))
                                   ' Job 7001 is inserted on the server behind the form's back.
                                   ' The reread count of 2 (6001 and 7001) shows that ButtonItem8
                                   ' reloads from the server, not from the local DataSet.
                                   Sql.Execute("INSERT INTO BDEJobList (JobId) VALUES (@p0)", 7001L)
                                   Program.PrivateControl(Of ButtonItem)(f, "ButtonItem8").PerformClick()
                                   reread = f.DataGridViewX1.Rows.Count
                               End Sub)
               End Sub)
        ' Only the order number was typed, yet Typ must hold the seeded job's type.
        Assert.Equal({"Produktionsauftrag", "A-6001"}, {afterDetails("Typ"), afterDetails("OrderNo")})
        Assert.Equal("K-9", afterEdit("CustNo"))
        Assert.Null(ServerJob(5001))
        Assert.Equal({6001L}, left)
        Assert.Equal(2, shown)
        Assert.Equal(4, refused)
        Assert.Equal(2, reread)
    End Sub

    <Fact>
    Public Sub J10_DemoJobList_LoadsSampleExportsAndOpensTheActivities()
        ' The GUID keeps the export files unique per run. The CSV shares the XML's base name with
        ' another extension.
        Dim xml = Path.Combine(Path.GetTempPath(), "bde-jobs-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim csv = Path.ChangeExtension(xml, ".csv")
        Dim rows As Integer, activities As Integer
        UI.Run(Sub()
                   Program.UseSampleCopies()
                   Program.StartDemo()
                   ' Queued before the job list opens, since the demo load shows a message naming
                   ' the sample file as the form comes up.
                   UI.AnswerMessage("BDE_JobListSample.xml", DialogResult.OK)
                   OpenJobList(Sub(f)
                                   rows = f.DataGridViewX1.Rows.Count
                                   UI.AnswerFileDialog(xml)
                                   Program.PrivateControl(Of ButtonItem)(f, "ButtonItem5").PerformClick()
                                   UI.AnswerFileDialog(csv)
                                   UI.AnswerMessage("CSV Artikelexport gespeichert in", DialogResult.OK)
                                   Program.PrivateControl(Of ButtonItem)(f, "ButtonItem6").PerformClick()
                                   UI.AnswerMessage("BDE_WorkRegisterSample.xml", DialogResult.OK)
                                   UI.Answer(Of Form_BDEWorkRegisterTabelle)(Sub(w)
                                                                                 activities = w.DataGridViewX1.Rows.Count
                                                                                 ' Answering No to the save-on-close question leaves
                                                                                 ' the sample copy unchanged. The activities count of
                                                                                 ' 4 comes from the sample work register opened by
                                                                                 ' ButtonItem4.
                                                                                 UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.No)
                                                                                 w.Close()
                                                                             End Sub)
                                   Program.PrivateControl(Of ButtonItem)(f, "ButtonItem4").PerformClick()
                               End Sub)
               End Sub)
        Assert.Equal(3, rows)
        Dim back As New DataSet
        back.ReadXml(xml)
        Assert.Equal(3, back.Tables("BDEJobList").Rows.Count)
        Dim lines = File.ReadAllLines(csv, Text.Encoding.GetEncoding(1252))
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("5001;Produktionsauftrag;", lines(0))
        Assert.Contains(";Fräsen;", lines(1))
        Assert.Equal(4, activities)
    End Sub

    <Fact>
    Public Sub J10a_Details_ShowRowAndCalendarFillsDate1()
        Dim id As String = "", types As New List(Of String), todos As New List(Of String), date1 As String = ""
        Dim calendarShown As Boolean, picked As String = ""
        UI.Run(Sub()
                   SeedJob()
                   Program.StartSql()
                   OpenJobList(Sub(f)
                                   UI.Answer(Of Form_BDEJobDetails)(Sub(d)
                                                                        ' All values are read while the details form shows
                                                                        ' the first row, job 5001.
                                                                        id = d.TextBoxX_Id.Text
                                                                        types.AddRange(d.ComboBoxEx_Typ.Items.Cast(Of Object).Select(Function(o) o.ToString()))
                                                                        todos.AddRange(d.ComboBoxEx_ToDo.Items.Cast(Of Object).Select(Function(o) o.ToString()))
                                                                        ' The seeded date #12/1/2026# is expected as
                                                                        ' "01.12.2026", so the box shows day.month.year.
                                                                        date1 = d.TextBoxX_Date1.Text
                                                                        d.TextBoxX_Date1.PerformButtonCustomClick()
                                                                        calendarShown = d.MonthCalendar1.Visible
                                                                        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.MonthCalendar1, {New DateRangeEventArgs(#12/24/2026#, #12/24/2026#)})
                                                                        picked = d.TextBoxX_Date1.Text
                                                                        d.Close()
                                                                    End Sub)
                                   Program.PrivateControl(Of ButtonX)(f, "ButtonX_Details").PerformClick()
                               End Sub)
               End Sub)
        Assert.Equal("5001", id)
        Assert.Equal({"Produktionsauftrag"}, types)
        Assert.Equal({"10;Drehen"}, todos)
        Assert.Equal("01.12.2026", date1)
        Assert.True(calendarShown)
        Assert.Equal("24.12.2026", picked)
        Assert.Equal(#12/24/2026#, CDate(ServerJob(5001)("Date1")))
    End Sub

    <Fact>
    Public Sub J10a_Details_EmptyDate1AndClearedDatePlanBecomeEmpty()
        UI.Run(Sub()
                   SeedJob()
                   ' A second job, 5002, with both dates set gives a row whose dates can be
                   ' emptied. Job 5001 is the control row.
                   Sql.Execute("INSERT INTO BDEJobList (JobId, Date1, DatePlan) VALUES (@p0, @p1, @p2)", 5002L, #12/2/2026#, #12/6/2026#)
                   Program.StartSql()
                   OpenJobList(Sub(f)
                                   UI.Answer(Of Form_BDEJobDetails)(Sub(d)
                                                                        d.TextBoxX_Date1.Text = ""
                                                                        d.ValidateChildren()
                                                                        d.DateTimeInput_DatePlan.PerformButtonClearClick()
                                                                        d.Close()
                                                                    End Sub)
                                   ' A row-header double click on row index 1 opens the details
                                   ' for the job that the assertions expect to be 5002. Job 5001's
                                   ' unchanged Date1 at 167 shows that only the opened row was
                                   ' written.
                                   Program.DoubleClickRowHeader(f.DataGridViewX1, 1)
                               End Sub)
               End Sub)
        Dim job = ServerJob(5002)
        Assert.True(IsDBNull(job("Date1")))
        Assert.True(IsDBNull(job("DatePlan")))
        Assert.Equal(#12/1/2026#, CDate(ServerJob(5001)("Date1")))
    End Sub

    <Fact>
    Public Sub J10b_Setup_HeadersAndVisibilityComeBackOnTheNextOpen()
        Dim header As String = "", infoVisible As Boolean = True, width As Integer
        UI.Run(Sub()
                   ' Deleting the INI first makes the setup start from defaults, so what the
                   ' second open shows can only come from this run.
                   File.Delete(Form1._FileJobListINI)
                   Program.UseSampleCopies()
                   Program.StartDemo()
                   UI.AnswerMessage("BDE_JobListSample.xml", DialogResult.OK)
                   OpenJobList(Sub(f)
                                   UI.Answer(Of Form_BDEJobSetup)(Sub(s)
                                                                      For Each row As DataGridViewRow In s.dgvKonfig.Rows
                                                                          If CStr(row.Cells("ColFeldname").Value) = "OrderNo" Then row.Cells("ColHeadertext").Value = "Auftrag"
                                                                          If CStr(row.Cells("ColFeldname").Value) = "Info" Then row.Cells("ColVisible").Value = False
                                                                      Next
                                                                      s.Close()
                                                                  End Sub)
                                   f.ButtonItem9.PerformClick()
                                   f.DataGridViewX1.Columns("CustNo").Width = 123
                               End Sub)
                   ' Saving and reloading the settings between the two opens means the second open
                   ' sees only what was persisted. That covers the column width set directly on
                   ' the grid at 187.
                   My.Settings.Save()
                   My.Settings.Reload()
                   UI.AnswerMessage("BDE_JobListSample.xml", DialogResult.OK)
                   OpenJobList(Sub(f)
                                   header = f.DataGridViewX1.Columns("OrderNo").HeaderText
                                   infoVisible = f.DataGridViewX1.Columns("Info").Visible
                                   width = f.DataGridViewX1.Columns("CustNo").Width
                               End Sub)
               End Sub)
        Assert.Equal("Auftrag", header)
        Assert.False(infoVisible)
        Assert.Equal(123, width)
        Dim ini = File.ReadAllLines(Form1._FileJobListINI)
        ' The INI must hold the renamed header and the hidden column as separate lines, one
        ' prefixed "Spalte:" and one "Tabelle:".
        Assert.Contains("Spalte: OrderNo=Auftrag", ini)
        Assert.Contains("Tabelle: Info=False", ini)
    End Sub
End Class
