Imports System.IO

Public Class WorkRegisterTests

    ''' <summary>
    ''' Empties the register table and inserts two activities, 10/Drehen at index 1 and 20/Fräsen at
    ''' index 2, so the SQL tests start from a known pair of rows.
    ''' </summary>
    Private Shared Sub SeedActivities()
        Sql.Execute("DELETE FROM BDEWorkRegister")
        Sql.Execute("INSERT INTO BDEWorkRegister (ActivityId, ActivityText, ActivityIndex) VALUES (@p0, @p1, @p2)", "10", "Drehen", 1L)
        Sql.Execute("INSERT INTO BDEWorkRegister (ActivityId, ActivityText, ActivityIndex) VALUES (@p0, @p1, @p2)", "20", "Fräsen", 2L)
    End Sub

    ''' <summary>
    ''' The answers are queued before the tile click that opens the form, because the watch only
    ''' compares each open form with the front of the queue. The message box naming the sample file
    ''' must therefore open before the register form.
    ''' </summary>
    <Fact>
    Public Sub J8_DemoRegister_LoadsSampleInXmlModeAndSavesOnClose()
        ' These locals are set by the answer handler on the UI thread and are checked only after
        ' UI.Run has returned.
        Dim rows As Integer, modeWhileOpen As Integer, sample As String = ""
        UI.Run(Sub()
                   sample = Path.Combine(Program.UseSampleCopies(), "BDE_WorkRegisterSample.xml")
                   Program.StartDemo()
                   UI.AnswerMessage("BDE_WorkRegisterSample.xml", DialogResult.OK)
                   UI.Answer(Of Form_BDEWorkRegisterTabelle)(Sub(f)
                                                                 rows = f.DataGridViewX1.Rows.Count
                                                                 modeWhileOpen = Form1.OpenMode
                                                                 ' The edit is made while the form is open, and the
                                                                 ' click below closes it. The save prompt is queued
                                                                 ' first so that the watch finds it waiting when it
                                                                 ' opens.
                                                                 Program.EditCell(f.DataGridViewX1, 1, "ActivityText", "Fräsen CNC")
                                                                 UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.Yes)
                                                                 f.ButtonItem3.PerformClick()
                                                             End Sub)
                   Form1.MetroTileItem3.PerformClick()
                   ' Closing the register puts Form1 back into the no-database mode. That is why
                   ' the next test sets OpenXml again before each tile click.
                   Assert.Equal(Form1.OpenNoDatabase, Form1.OpenMode)
               End Sub)
        Assert.Equal(4, rows)
        Assert.Equal(Form1.OpenXml, modeWhileOpen)
        ' The file is read as code page 1252 so that the umlaut in the edited text compares equal.
        Assert.Contains("<ActivityText>Fräsen CNC</ActivityText>", File.ReadAllText(sample, Text.Encoding.GetEncoding(1252)))
    End Sub

    <Fact>
    Public Sub J8_OpenedInXmlMode_TheRegisterAndTheMonitorSaveToTheirDataFiles()
        Dim register As String = "", monitor As String = "", folder As String = "", started As Date
        UI.Run(Sub()
                   folder = Program.UseSampleCopies()
                   Program.StartDemo()
                   ' The start time is taken a second early so that a write made in the same
                   ' second still counts as not older.
                   started = DateTime.Now.AddSeconds(-1)
                   Form1.OpenMode = Form1.OpenXml
                   UI.Answer(Of Form_BDEWorkRegisterTabelle)(Sub(f)
                                                                 register = f.ToolStripStatusLabel1.Text
                                                                 UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.Yes)
                                                                 f.Close()
                                                             End Sub)
                   Form1.MetroTileItem3.PerformClick()
                   ' This line sets the mode again because closing the register reset it.
                   Form1.OpenMode = Form1.OpenXml
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         monitor = f.ToolStripStatusLabel1.Text
                                                         ' Answering No closes the monitor without saving.
                                                         ' Only the file path in its status label is checked.
                                                         UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.No)
                                                         f.Close()
                                                     End Sub)
                   Form1.MetroTileItem10.PerformClick()
               End Sub)
        Assert.Equal(folder & "\BDE_WorkRegisterSample.xml", register)
        Assert.True(File.GetLastWriteTime(Path.Combine(folder, "BDE_WorkRegisterSample.xml")) >= started)
        Assert.Equal(folder & "\BDE_DataSample.xml", monitor)
    End Sub

    ''' <summary>
    ''' Two seeded rows plus two added rows make 4 shown. Deleting grid row 0, which has index 1,
    ''' leaves indexes 2, 3 and 4, so the added rows got 3 and 4. The row inserted behind the form's
    ''' back has index 9, and reloading shows 4 rows again.
    ''' </summary>
    <Fact>
    Public Sub J8_SqlRegister_AddEditDeleteAndReadAgain()
        Dim reread As Integer, left As New List(Of Long), shown As Integer
        UI.Run(Sub()
                   SeedActivities()
                   Program.StartSql()
                   UI.Answer(Of Form_BDEWorkRegisterTabelle)(Sub(f)
                                                                 f.BindingNavigatorAddNewItem.PerformClick()
                                                                 f.BindingNavigatorAddNewItem.PerformClick()
                                                                 shown = f.DataGridViewX1.Rows.Count
                                                                 ' Grid row 2 is the first added row, which has index
                                                                 ' 3. The server check below finds it as row 1 once
                                                                 ' the rows are ordered by index.
                                                                 Program.EditCell(f.DataGridViewX1, 2, "ActivityText", "Entgraten")
                                                                 f.DataGridViewX1.ClearSelection()
                                                                 f.DataGridViewX1.Rows(0).Selected = True
                                                                 UI.AnswerMessage("Ausgewählte Datensätze dauerhaft entfernen?", DialogResult.Yes)
                                                                 f.BindingNavigatorDeleteItem.PerformClick()
                                                                 ' The indexes are taken from the binding source
                                                                 ' right after the delete, before the reload below
                                                                 ' replaces them.
                                                                 left.AddRange(f.BindingSourceActivity.Cast(Of DataRowView).Select(Function(r) CLng(r("ActivityIndex"))))
                                                                 Sql.Execute("INSERT INTO BDEWorkRegister (ActivityId, ActivityText, ActivityIndex) VALUES (@p0, @p1, @p2)", "50", "Lackieren", 9L)
                                                                 ' Reloading must pick up the index 9 row that was
                                                                 ' inserted straight into the table while the form
                                                                 ' was open.
                                                                 f.ButtonItem4.PerformClick()
                                                                 reread = f.DataGridViewX1.Rows.Count
                                                                 f.Close()
                                                             End Sub)
                   Form1.MetroTileItem3.PerformClick()
               End Sub)
        Dim server = Sql.Query("SELECT ActivityIndex, ActivityText FROM BDEWorkRegister ORDER BY ActivityIndex")
        Assert.Equal({2L, 3L, 4L, 9L}, server.Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        Assert.Equal({2L, 3L, 4L}, left)
        ' Rows ordered by index are 2, 3, 4 and 9, so row 1 is index 3, the row that was edited to
        ' Entgraten.
        Assert.Equal("Entgraten", server.Rows(1)(1))
        Assert.Equal(4, shown)
        Assert.Equal(4, reread)
    End Sub

    <Fact>
    Public Sub J8_Exports_WriteXmlAndSemicolonCsv()
        ' A GUID in "N" format makes the temp name unique. The CSV file shares the name and
        ' differs only in its extension.
        Dim xml = Path.Combine(Path.GetTempPath(), "bde-wr-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim csv = Path.ChangeExtension(xml, ".csv")
        UI.Run(Sub()
                   Program.UseSampleCopies()
                   Program.StartDemo()
                   UI.AnswerMessage("BDE_WorkRegisterSample.xml", DialogResult.OK)
                   UI.Answer(Of Form_BDEWorkRegisterTabelle)(Sub(f)
                                                                 ' Each file dialog answer is queued before the click
                                                                 ' that opens it. The CSV export also shows a
                                                                 ' confirmation, which is queued after its file
                                                                 ' dialog.
                                                                 UI.AnswerFileDialog(xml)
                                                                 f.ButtonItem2.PerformClick()
                                                                 UI.AnswerFileDialog(csv)
                                                                 UI.AnswerMessage("CSV Artikelexport gespeichert in", DialogResult.OK)
                                                                 f.ButtonItem5.PerformClick()
                                                                 UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.No)
                                                                 f.Close()
                                                             End Sub)
                   Form1.MetroTileItem3.PerformClick()
               End Sub)
        Dim back As New DataSet
        back.ReadXml(xml)
        Assert.Equal(4, back.Tables("BDEWorkRegister").Rows.Count)
        ' Each CSV line is id;text;index with no header line. The file is written in code page
        ' 1252, so it is read back the same way.
        Assert.Equal({"10;Drehen;1", "20;Fräsen;2", "30;Rüsten;3", "40;Prüfen;4"}, File.ReadAllLines(csv, Text.Encoding.GetEncoding(1252)))
    End Sub

    <Fact>
    Public Sub J9_DataInput_InsertsABookingThatTheMonitorShows()
        Dim listed As New List(Of String), today As String = "", monitorTodo As String = ""
        Dim before As Date
        UI.Run(Sub()
                   SeedActivities()
                   ' Clearing the bookings makes Rows(0) below the one booking that this test
                   ' inserts.
                   Sql.Execute("DELETE FROM BDEData")
                   Program.StartSql()
                   UI.Answer(Of Form_BDEWorkRegisterDataInput)(Sub(f)
                                                                   listed.AddRange(f.ListBox1.Items.Cast(Of String))
                                                                   today = f.LabelDate.Text
                                                                   ' Index 1 is "20;Fräsen". Double-clicking it makes
                                                                   ' that text the booking's activity, stored in xToDo.
                                                                   f.ListBox1.SelectedIndex = 1
                                                                   Program.DoubleClick(f.ListBox1)
                                                                   f.TextBoxX_Mitarbeiter.Text = "1001"
                                                                   f.TextBoxX_OrderNo.Text = "A-9"
                                                                   f.TextBoxX_Value.Text = "7"
                                                                   ' The time is taken just before saving. The check
                                                                   ' below allows one second before it and anything up
                                                                   ' to the end of the test.
                                                                   before = DateTime.Now
                                                                   f.ButtonX2.PerformClick()
                                                               End Sub)
                   ' The input form runs to its end before the monitor is opened, so the monitor
                   ' reads the booking that was already stored.
                   Form1.MetroTileItem14.PerformClick()
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         ' With only one booking, the monitor's first row is
                                                         ' the one just saved.
                                                         monitorTodo = CStr(f.DataGridViewX1.Rows(0).Cells("xToDo").Value)
                                                         f.Close()
                                                     End Sub)
                   Form1.MetroTileItem10.PerformClick()
               End Sub)
        Assert.Equal({"10;Drehen", "20;Fräsen"}, listed)
        ' The form shows today's date in German day.month.year form.
        Assert.Equal(DateTime.Now.ToString("dd.MM.yyyy"), today)
        Dim row = Sql.Query("SELECT * FROM BDEData").Rows(0)
        Assert.InRange(CDate(row("xDate")), before.AddSeconds(-1), DateTime.Now)
        Assert.Equal({"Work", "1001", "A-9", "20;Fräsen", "7"}, {row("xType"), row("xPersId"), row("xOrderNo"), row("xToDo"), row("xValue")})
        Assert.Equal("20;Fräsen", monitorTodo)
    End Sub

    <Fact>
    Public Sub J9_DataInput_OutsideSqlWarnsThatActivitiesAreMissing()
        ' The count starts at -1 so that the check fails if the input form never opened.
        Dim listed As Integer = -1
        UI.Run(Sub()
                   Program.StartDemo()
                   ' In demo mode a warning opens before the input form. Its answer is queued
                   ' first for that reason.
                   UI.AnswerMessage("stehen die Tätigkeiten nicht zur Verfügung!", DialogResult.OK)
                   UI.Answer(Of Form_BDEWorkRegisterDataInput)(Sub(f)
                                                                   listed = f.ListBox1.Items.Count
                                                                   ' ButtonX2 is pressed with no activity listed. The
                                                                   ' test checks only that the list stayed empty.
                                                                   f.ButtonX2.PerformClick()
                                                               End Sub)
                   Form1.MetroTileItem14.PerformClick()
               End Sub)
        Assert.Equal(0, listed)
    End Sub
End Class
