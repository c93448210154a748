Imports System.IO
Imports System.Reflection

Public Class DataMonitorTests

    ''' <summary>Opens the data monitor from its tile in demo mode, the sample's message answered, and hands it to the step.</summary>
    Private Shared Sub OpenDemoMonitor(body As Action(Of Form_BDEDataTabelle))
        ' Each answer is queued before the tile click at the end, because that click opens the
        ' sample message and the monitor form that the answers handle.
        Program.UseSampleCopies()
        Program.StartDemo()
        UI.AnswerMessage("BDE_DataSample.xml", DialogResult.OK)
        UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                              body(f)
                                              ' If the step closed the form itself, the save
                                              ' question never comes, so it is answered only while
                                              ' the form is still visible. Answering No declines
                                              ' saving, unlike the save test, which answers Yes.
                                              If f.Visible Then
                                                  UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.No)
                                                  f.Close()
                                              End If
                                          End Sub)
        Form1.MetroTileItem10.PerformClick()
    End Sub

    ''' <summary>
    ''' Gives the display text of the named grid column for every row, in grid order. Grid column
    ''' names such as xDatum and xTyp differ from the table columns xDate and xType.
    ''' </summary>
    Private Shared Function Column(f As Form_BDEDataTabelle, name As String) As List(Of String)
        Return f.DataGridViewX1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToList()
    End Function

    <Fact>
    Public Sub J7_DemoMonitor_ShowsSampleAndSavesItOnClose()
        ' The callbacks only capture values into these locals. The asserts run after UI.Run
        ' returns, outside the form handlers.
        Dim shown As String = "", rows As Integer, modeWhileOpen As Integer, sample As String = "", left As Integer
        UI.Run(Sub()
                   Dim folder = Program.UseSampleCopies()
                   sample = Path.Combine(folder, "BDE_DataSample.xml")
                   Program.StartDemo()
                   UI.AnswerMessage("BDE_DataSample.xml", DialogResult.OK, Sub(t) shown = t)
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         rows = f.DataGridViewX1.Rows.Count
                                                         modeWhileOpen = Form1.OpenMode
                                                         Program.EditCell(f.DataGridViewX1, 0, "xInfo", "geprüft")
                                                         f.DataGridViewX1.ClearSelection()
                                                         ' ClearSelection first leaves exactly one row
                                                         ' selected, so the delete removes one of the five
                                                         ' sample rows and 4 remain, as checked below.
                                                         f.DataGridViewX1.Rows.Cast(Of DataGridViewRow).First(Function(r) Equals(r.Cells("xTyp").Value, "Rüsten")).Selected = True
                                                         UI.AnswerMessage("Ausgewählte Datensätze dauerhaft entfernen?", DialogResult.Yes)
                                                         f.BindingNavigatorDeleteItem1.PerformClick()
                                                         left = Form1.DataSet1.Tables("BDEData").Select().Length
                                                         UI.AnswerMessage("Daten beim Beenden speichern?", DialogResult.Yes)
                                                         f.ButtonItem1.PerformClick()
                                                     End Sub)
                   Form1.MetroTileItem10.PerformClick()
                   ' After the monitor closes, the open mode is expected back at no database,
                   ' while inside the form it was the XML mode.
                   Assert.Equal(Form1.OpenNoDatabase, Form1.OpenMode)
               End Sub)
        Assert.Contains(Path.GetDirectoryName(sample), shown)
        Assert.Equal(5, rows)
        Assert.Equal(Form1.OpenXml, modeWhileOpen)
        Assert.Equal(4, left)
        ' The file is read as Windows-1252 so that ü in geprüft compares as written. The last
        ' check confirms that a date from an untouched row survived the save.
        Dim saved = File.ReadAllText(sample, Text.Encoding.GetEncoding(1252))
        Assert.Contains("<xInfo>geprüft</xInfo>", saved)
        Assert.DoesNotContain("Rüsten", saved)
        Assert.Contains("2026-12-04", saved)
    End Sub

    <Fact>
    Public Sub J7_SqlMonitor_ShowsTheTableAndReadsAgain()
        Dim first As Integer, again As Integer, status As String = ""
        UI.Run(Sub()
                   Sql.Execute("DELETE FROM BDEData")
                   Sql.Execute("INSERT INTO BDEData (xDate, xType, xValue) VALUES (@p0, @p1, @p2)", #12/1/2026 8:00:00 AM#, "Gut", "4")
                   Program.StartSql()
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         first = f.DataGridViewX1.Rows.Count
                                                         status = f.ToolStripStatusLabel1.Text
                                                         Sql.Execute("INSERT INTO BDEData (xDate, xType) VALUES (@p0, @p1)", #12/2/2026 9:00:00 AM#, "Gut")
                                                         f.ButtonItem_ReadNew.PerformClick()
                                                         again = f.DataGridViewX1.Rows.Count
                                                         f.Close()
                                                     End Sub)
                   Form1.MetroTileItem10.PerformClick()
               End Sub)
        Assert.Equal(1, first)
        Assert.Equal(2, again)
        Assert.Equal(Sql.ConnectionString, status)
    End Sub

    <Fact>
    Public Sub J7a_SqlRows_AddEditAndDeleteReachTheServer()
        ' The add, edit and delete made in the grid are checked afterwards against what the server
        ' holds. The failed add against an unreachable server must leave neither a grid row nor a
        ' table row.
        Dim added As Date, before As Date, left As Integer, overflow As New List(Of String), gridRows As Integer, refused As Integer
        UI.Run(Sub()
                   Sql.Execute("DELETE FROM BDEData")
                   Sql.Execute("INSERT INTO BDEData (xDate, xType) VALUES (@p0, @p1)", #12/1/2026 8:00:00 AM#, "Gut")
                   Program.StartSql()
                   UI.Answer(Of Form_BDEDataTabelle)(Sub(f)
                                                         before = DateTime.Now
                                                         f.BindingNavigatorAddNewItem1.PerformClick()
                                                         ' The table held one row before Add new, so the new
                                                         ' record is at index 1. Its xDate must fall between
                                                         ' the time taken just before the click and the time
                                                         ' after the form closes.
                                                         added = CDate(Form1.DataSet1.Tables("BDEData").Rows(1)("xDate"))
                                                         gridRows = f.DataGridViewX1.Rows.Count
                                                         ' The added row is located by its date rather than
                                                         ' by position before its type is edited.
                                                         Dim shown = f.DataGridViewX1.Rows.Cast(Of DataGridViewRow).First(Function(r) Equals(r.Cells("xDatum").Value, added)).Index
                                                         Program.EditCell(f.DataGridViewX1, shown, "xTyp", "Ausschuss")
                                                         f.DataGridViewX1.ClearSelection()
                                                         f.DataGridViewX1.Rows(0).Selected = True
                                                         UI.AnswerMessage("Ausgewählte Datensätze dauerhaft entfernen?", DialogResult.Yes)
                                                         f.BindingNavigatorDeleteItem1.PerformClick()
                                                         left = Form1.DataSet1.Tables("BDEData").Select().Length
                                                         ' With the server gone, Add new says so and leaves no row behind.
                                                         Dim reachable = Form1.SQLConnectionstringNeu
                                                         ' Port 1 on loopback with a 3 second timeout makes
                                                         ' the connection fail quickly. The reachable string
                                                         ' is restored right after the attempted add.
                                                         Form1.SQLConnectionstringNeu = "Data Source=127.0.0.1,1;Connect Timeout=3"
                                                         UI.AnswerMessage("**ERROR**", DialogResult.OK)
                                                         f.BindingNavigatorAddNewItem1.PerformClick()
                                                         Form1.SQLConnectionstringNeu = reachable
                                                         ' The original row was deleted and the added one
                                                         ' remains, so 1 grid row plus 1 table row gives 2.
                                                         ' Any row left behind by the failed add would raise
                                                         ' this sum.
                                                         refused = f.DataGridViewX1.Rows.Count + Form1.DataSet1.Tables("BDEData").Select().Length
                                                         ' Collects the text of navigator items that did not
                                                         ' fit on the main strip. The test expects none, so
                                                         ' every navigator button stays visible.
                                                         overflow.AddRange(DirectCast(f.BindingNavigatorEx1, ToolStrip).Items.Cast(Of ToolStripItem).Where(Function(i) i.Placement <> ToolStripItemPlacement.Main).Select(Function(i) i.Text))
                                                         f.Close()
                                                     End Sub)
                   Form1.MetroTileItem10.PerformClick()
               End Sub)
        Assert.InRange(added, before, DateTime.Now)
        Assert.Equal({2, 1, 2}, {gridRows, left, refused})
        Assert.Empty(overflow)
        Dim server = Sql.Query("SELECT xDate, xType FROM BDEData")
        Assert.Equal(1, server.Rows.Count)
        ' The server keeps datetimes on a grid of 1/300 s, about 3.33 ms per step, so the stored
        ' time can differ slightly from the local value. A 4 ms tolerance covers that.
        Assert.Equal(added, CDate(server.Rows(0)("xDate")), TimeSpan.FromMilliseconds(4))
        Assert.Equal("Ausschuss", server.Rows(0)("xType"))
    End Sub

    <Fact>
    Public Sub J7b_Filters_NarrowWithAndAndTheSwitchClearsThem()
        Dim offered As New List(Of String), narrowed As List(Of String) = Nothing, status As String = ""
        Dim cleared As Integer, statusCleared As String = ""
        UI.Run(Sub()
                   OpenDemoMonitor(Sub(f)
                                       ' The input box handler must be queued before ButtonItem8
                                       ' is clicked, since that click opens it. Choosing Gut from
                                       ' the offered types filters by type.
                                       UI.Answer(Of Form_Input_Box)(Sub(box)
                                                                        offered.AddRange(box.ComboBox1.Items.Cast(Of String))
                                                                        box.ComboBox1.Text = "Gut"
                                                                        box.Button1.PerformClick()
                                                                    End Sub)
                                       f.ButtonItem8.PerformClick()
                                       ' Searching for 1002 adds a second condition joined with
                                       ' "and". Of the sample rows, 2 match both conditions, and
                                       ' switching the filter off brings back all 5 with the
                                       ' status OFF.
                                       f.TextBoxX_SearchId.Text = "1002"
                                       f.ButtonX1.PerformClick()
                                       narrowed = Column(f, "xDatum")
                                       status = f.ToolStripStatusLabelFilter.Text
                                       f.SwitchButton_FilterOFF.Value = False
                                       cleared = f.DataGridViewX1.Rows.Count
                                       statusCleared = f.ToolStripStatusLabelFilter.Text
                                   End Sub)
               End Sub)
        ' The offered types are the distinct types of the sample, in sorted order.
        Assert.Equal({"Ausschuss", "Gut", "Rüsten"}, offered)
        Assert.Equal(2, narrowed.Count)
        Assert.Equal("(xType like 'Gut') and (xPersId like '1002')", status)
        Assert.Equal(5, cleared)
        Assert.Equal("OFF", statusCleared)
    End Sub

    <Fact>
    Public Sub J7b_DateFilter_KeepsTheDaysOfTheRange()
        Dim days As List(Of String) = Nothing
        UI.Run(Sub()
                   OpenDemoMonitor(Sub(f)
                                       UI.Answer(Of From_Datum)(Sub(d)
                                                                    ' Both ends of the range are kept as whole days, so
                                                                    ' the sample's rows on the 2nd and 3rd remain and no
                                                                    ' others.
                                                                    d.DateTimeInput1.Value = #12/2/2026#
                                                                    d.DateTimeInput2.Value = #12/3/2026#
                                                                    d.ButtonOK.PerformClick()
                                                                End Sub)
                                       f.ButtonItem3.PerformClick()
                                       days = f.DataGridViewX1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells("xDatum").Value).ToString("dd.MM.")).ToList()
                                   End Sub)
               End Sub)
        Assert.Equal({"02.12.", "03.12."}, days)
    End Sub

    <Fact>
    Public Sub J7b_SearchBox_EmptyDoesNothingAndACellClickFillsIt()
        Dim filterAfterEmpty As String = "", copied As String = ""
        UI.Run(Sub()
                   OpenDemoMonitor(Sub(f)
                                       ' An empty search text must leave the binding filter empty
                                       ' for both the type search and the ID search, rather than
                                       ' filtering on an empty value.
                                       f.TextBoxX_SearchId.Text = ""
                                       f.BT_Typ.PerformClick()
                                       f.ButtonX1.PerformClick()
                                       filterAfterEmpty = f.BindingSourceBDEData.Filter
                                       Dim cell = f.DataGridViewX1.Rows(3).Cells("xTyp")
                                       ' OnCellContentClick is protected, so it is called through
                                       ' reflection to simulate a click on row 3's type cell. That
                                       ' cell holds Rüsten, which is expected in the search box.
                                       GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DataGridViewX1, {New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex)})
                                       copied = f.TextBoxX_SearchId.Text
                                   End Sub)
               End Sub)
        Assert.True(String.IsNullOrEmpty(filterAfterEmpty))
        Assert.Equal("Rüsten", copied)
    End Sub

    <Fact>
    Public Sub J7c_Total_SumsTheShownRowsWithNonNumbersAsZero()
        Dim all As String = "", shown As String = ""
        UI.Run(Sub()
                   OpenDemoMonitor(Sub(f)
                                       ' The total sums the rows currently shown and counts
                                       ' non-numeric values as zero. All rows give 52.5 and the
                                       ' rows typed Gut give 50.
                                       f.Button1.PerformClick()
                                       all = f.TBValueTotal.Text
                                       f.TextBoxX_SearchId.Text = "Gut"
                                       f.BT_Typ.PerformClick()
                                       f.Button1.PerformClick()
                                       shown = f.TBValueTotal.Text
                                   End Sub)
               End Sub)
        ' The expected texts use the same N2 format under the current culture, so the test does
        ' not depend on the decimal separator.
        Assert.Equal(52.5D.ToString("N2"), all)
        Assert.Equal(50D.ToString("N2"), shown)
    End Sub

    <Fact>
    Public Sub J7d_ExportXml_WritesTheTableInTheProgramsFormat()
        ' A fresh file name in the temp folder keeps each run from reading an export left by
        ' another.
        Dim target = Path.Combine(Path.GetTempPath(), "bde-export-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim emptyAnswer As String = ""
        UI.Run(Sub()
                   OpenDemoMonitor(Sub(f)
                                       UI.AnswerFileDialog(target)
                                       f.ButtonItem14.PerformClick()
                                       ' Searching for a name that matches nothing empties the
                                       ' grid. The second export must then refuse with the
                                       ' empty-table message, whose caption should mention XML
                                       ' Export.
                                       f.TextBoxX_SearchId.Text = "nobody"
                                       f.ButtonX1.PerformClick()
                                       UI.AnswerMessage("Nichts zum Exportieren. Tabelle ist leer.", DialogResult.OK, Sub(t) emptyAnswer = t)
                                       f.ButtonItem14.PerformClick()
                                   End Sub)
               End Sub)
        Dim lines = File.ReadAllLines(target, Text.Encoding.GetEncoding(1252))
        ' The export must start with a Windows-1252 XML declaration and a "Created with" comment.
        ' It must read back as a DataSet with all 5 rows, and ß in Maßfehler must survive the
        ' encoding.
        Assert.Equal("<?xml version=""1.0"" encoding=""Windows-1252""?>", lines(0))
        Assert.StartsWith("<!--Created with ", lines(1))
        Dim back As New DataSet
        back.ReadXml(target)
        Assert.Equal(5, back.Tables("BDEData").Rows.Count)
        Assert.Equal("Maßfehler", back.Tables("BDEData").Rows(1)("xInfo"))
        Assert.Contains("XML Export", emptyAnswer)
    End Sub
End Class
