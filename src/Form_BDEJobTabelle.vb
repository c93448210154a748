' Shows the shared job table from Form1.DataSet1 in a bound grid and lets the user add, edit,
' delete and export its rows. Form1.OpenMode picks the source at load. In OpenSql the table is
' read from SQL Server, and every add, edit and delete is written back at once by parameterized
' commands. Column visibility and header texts are kept in an INI-style text file written by
' SaveINIValues and read by KonfigurationLaden. Font, JobId colour, column order and widths are
' kept in My.Settings and saved when the form closes. Edits made in the grid cells and edits made
' on the modal details form both end in the same UPDATE of the whole current row.
Imports System.Data.SqlClient
Imports System.IO

Public Class Form_BDEJobTabelle


    ''' <summary>
    ''' The INI and My.Settings steps look up grid columns by name, so they run only after the grid
    ''' has been bound to the loaded table.
    ''' </summary>
    Private Sub Form_BDEJobTabelle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = Form1.WindowState

        Select Case Form1.OpenMode
            Case Form1.OpenSql
                'Komplette Datenbank(Werte) lesen
                SQL_DatabaseReadComplete(Form1.DataSet1, Form1.SQLTabelleJobList)
                Me.ToolStripStatusLabel1.Text = Form1.SQLConnectionstringNeu
            Case Form1.OpenXml
                ' OpenNoDatabase and OpenXml disable the Data menu, whose only entry rereads from SQL Server.
                ButtonItemData.Enabled = False
            ' OpenNoDatabase loads the demo XML file from the software folder into DataSet1. An
            ' empty or Nothing file name from OpenXMLDefaultFile closes the form and stops the
            ' load before anything is bound.
            Case Form1.OpenNoDatabase
                Dim myFile As String = OpenXMLDefaultFile(Form1._mySoftwarePfad & "\" & Form1._FileJobListDemo,
                                             Form1.DataSet1,
                                             Form1.SQLTabelleJobList)
                If String.IsNullOrEmpty(myFile) Then
                    Me.Close()
                    Exit Sub
                End If
                ButtonItemData.Enabled = False
                Me.ToolStripStatusLabel1.Text = myFile
        End Select

        ' One BindingSource feeds both the navigator and the grid, so they share position, AddNew
        ' and Current. Details_Start and the CellEndEdit handler rely on Current being the row the
        ' user works on.
        Me.BindingSourceJobList.DataSource = Form1.DataSet1.Tables(Form1.SQLTabelleJobList)
        Me.BindingNavigatorEx1.BindingSource = Me.BindingSourceJobList
        Me.DataGridViewX1.DataSource = Me.BindingSourceJobList

        ' The INI file sets only Visible and HeaderText for each column, and order and width come
        ' from My.Settings below, so the two stores never overwrite each other.
        KonfigurationLaden(Form1._FileJobListINI)


        'Fontauswahl uns Frabauswahl verwenden
        With Me.DataGridViewX1
            .DefaultCellStyle.Font = My.Settings.TableFont
            .Columns.Item("JobId").DefaultCellStyle.BackColor = My.Settings.FarbeColIdNr
        End With

        ' meine ini Datei Spaltenformatierung Breite Reihenfolge auswerten
        Try
            ' Each entry has the form "DisplayIndex,Name,Width,Index" as written in FormClosed.
            ' For example, "03,OrderNo,120,2" gives OrderNo display position 3 and width 120, and
            ' the fourth field is not read. The entries are stored sorted by display index, so
            ' applying them in order puts each column into its final slot. The first entry that
            ' fails ends the loop silently and the remaining entries are not applied. An entry
            ' fails on an unknown name, missing fields or non-numeric text, and the loop also
            ' fails if GridSetting1 is Nothing.
            Dim mySettingsOrder As Specialized.StringCollection = My.Settings.GridSetting1
            Dim myValueOrder() As String

            For i As Integer = 0 To mySettingsOrder.Count - 1
                myValueOrder = mySettingsOrder.Item(i).Split(",")
                'CType DisplayIndex, ColName (Breite,Index im Grid)
                Me.DataGridViewX1.Columns.Item(myValueOrder(1)).DisplayIndex = CType(myValueOrder(0), Integer)
                Me.DataGridViewX1.Columns.Item(myValueOrder(1)).Width = CType(myValueOrder(2), Integer)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_BDEJobTabelle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' meine ini Datei Spaltenformatierung Breite Reihenfolge auswerten
        Try
            My.Settings.TableFont = Me.DataGridViewX1.DefaultCellStyle.Font
            My.Settings.FarbeColIdNr = Me.DataGridViewX1.Columns.Item("JobId").DefaultCellStyle.BackColor

            Dim myColumnEnumerator As IEnumerator
            Dim mySettings As New Specialized.StringCollection
            Dim myDGV As DataGridViewColumn

            myColumnEnumerator = Me.DataGridViewX1.Columns.GetEnumerator()
            While myColumnEnumerator.MoveNext = True
                myDGV = DirectCast(myColumnEnumerator.Current, DataGridViewColumn)
                ' D2 pads the display index to two digits so that the string sort below matches
                ' numeric order. "02" sorts before "10", while an unpadded "2" would sort after
                ' it. This holds for display indexes up to 99.
                mySettings.Add(String.Concat(New String() {myDGV.DisplayIndex.ToString("D2"), _
                                                            ",", _
                                                            myDGV.Name, _
                                                            ",", _
                                                            myDGV.Width, _
                                                            ",", _
                                                            myDGV.Index}))
            End While

            'Sortieren festlegen
            Dim mySorted As ArrayList = ArrayList.Adapter(mySettings)
            ' ArrayList.Adapter wraps mySettings without copying it, so Sort reorders mySettings
            ' itself, and that collection is what gets stored next.
            mySorted.Sort()

            'Sortat Wert in ini speichern
            My.Settings.GridSetting1 = mySettings

        Catch ex As Exception
            ' A missing JobId column or any other failure skips the rest of the saving and is
            ' reported here. Settings already assigned before the failure stay assigned.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonX_Details_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX_Details.Click
        'Details starten
        Details_Start()
    End Sub

    ''' <summary>
    ''' The details form receives the BindingSource and the current DataRowView, so its editors work
    ''' on the same row the grid shows.
    ''' </summary>
    Private Sub Details_Start()
        ' CurrentRow is Nothing when the grid is empty. That exception ends this method without a
        ' message; a failed UPDATE is shown.
        Try
            'Ausgewählte Zeile unterlegen
            DataGridViewX1.CurrentRow.Selected = True

            Dim myForm2_Details As Form_BDEJobDetails = New Form_BDEJobDetails
            myForm2_Details.Text = ButtonX_Details.Text
            myForm2_Details.MyBindingSource = BindingSourceJobList
            myForm2_Details.MainAdv = CType(BindingSourceJobList.Current, DataRowView)

            'Übergabe der Werte aus dem DataGridView als Master an die Detailanzeige   
            LayoutControlOnOff(Me.DataGridViewX1, "JobId", myForm2_Details.Label1, myForm2_Details.TextBoxX_Id)
            LayoutControlOnOff(Me.DataGridViewX1, "Typ", myForm2_Details.Label11, myForm2_Details.ComboBoxEx_Typ)
            LayoutControlOnOff(Me.DataGridViewX1, "Date1", myForm2_Details.Label2, myForm2_Details.TextBoxX_Date1)
            LayoutControlOnOff(Me.DataGridViewX1, "OrderNo", myForm2_Details.Label3, myForm2_Details.TextBoxX_OrderNo)
            LayoutControlOnOff(Me.DataGridViewX1, "CustNo", myForm2_Details.Label4, myForm2_Details.TextBoxX_CustNo)
            LayoutControlOnOff(Me.DataGridViewX1, "ToDo", myForm2_Details.Label5, myForm2_Details.ComboBoxEx_ToDo)
            LayoutControlOnOff(Me.DataGridViewX1, "Val1", myForm2_Details.Label6, myForm2_Details.TextBoxX_Val1)
            LayoutControlOnOff(Me.DataGridViewX1, "Unit1", myForm2_Details.Label7, myForm2_Details.TextBoxX_Unit)
            LayoutControlOnOff(Me.DataGridViewX1, "ToDoText", myForm2_Details.Label8, myForm2_Details.TextBoxX_ToDoText)
            LayoutControlOnOff(Me.DataGridViewX1, "Kennz1", myForm2_Details.Label9, myForm2_Details.TextBoxX_Status)
            LayoutControlOnOff(Me.DataGridViewX1, "DatePlan", myForm2_Details.Label12, myForm2_Details.DateTimeInput_DatePlan)
            LayoutControlOnOff(Me.DataGridViewX1, "PersNoPlan", myForm2_Details.Label13, myForm2_Details.TextBoxX_PersNoPlan)
            LayoutControlOnOff(Me.DataGridViewX1, "Loc1", myForm2_Details.Label14, myForm2_Details.TextBoxX_Loc1)
            LayoutControlOnOff(Me.DataGridViewX1, "Info", myForm2_Details.Label10, myForm2_Details.TextBoxX_Info)

            ' ShowDialog blocks until the details form closes, so EndEdit and the UPDATE run only
            ' afterwards, however the form was closed.
            myForm2_Details.ShowDialog()
            ' after Edit Dataset.EndEdit and Update Database
            'ABER nur wenn Detail über Master Listing aufgerufen wurde!!
            BindingSourceJobList.EndEdit()
            Dim myadv As DataRowView = CType(BindingSourceJobList.Current, DataRowView)
            ' The UPDATE also writes PersNo, DateStart, Val2, DateEnd and LockState, which have no
            ' editor on the details form; they go back with the values the row already holds.
            SQL_Update_DRV_ItemJoblist(myadv)

        Catch ex As SqlException
            MessageBox.Show(ex.Message, "**ERROR**", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes every listed column of one row to the server row with the same JobId, so the server
    ''' values are replaced by whatever the local row holds. Values are passed as parameters, and
    ''' only the table name is concatenated into the SQL text. AddWithValue infers each parameter's
    ''' type from the row value, and a DBNull value is sent as NULL. Exceptions are not caught here:
    ''' Using closes the connection and the exception reaches the caller.
    ''' </summary>
    Private Sub SQL_Update_DRV_ItemJoblist(ByVal adv1 As DataRowView)
        ' Outside OpenSql, edits stay only in the DataSet and nothing is written to the server.
        If Not Form1.OpenMode = Form1.OpenSql Then Exit Sub
        Using cn As New SqlConnection(Form1.SQLConnectionstringNeu)
            cn.Open()
            Dim da As New SqlDataAdapter
            Dim cmd As SqlCommand = New SqlCommand("UPDATE " & Form1.SQLTabelleJobList & " SET" _
                                           & " Typ = @Typ," _
                                           & " Date1 = @Date1," _
                                           & " OrderNo = @OrderNo," _
                                           & " CustNo = @CustNo," _
                                           & " ToDo = @ToDo," _
                                           & " ToDoText = @ToDoText," _
                                           & " Val1 = @Val1," _
                                           & " Unit1 = @Unit1," _
                                           & " DatePlan = @DatePlan," _
                                           & " PersNoPlan = @PersNoPlan," _
                                           & " Loc1 = @Loc1," _
                                           & " Info = @Info," _
                                           & " PersNo = @PersNo," _
                                           & " DateStart = @DateStart," _
                                           & " Val2 = @Val2," _
                                           & " DateEnd = @DateEnd," _
                                           & " Kennz1 = @Kennz1," _
                                           & " LockState = @LockState" _
                                           & " WHERE JobId = @JobId", _
                                           cn)
            cmd.Parameters.AddWithValue("@JobId", adv1("JobId"))
            cmd.Parameters.AddWithValue("@Typ", adv1("Typ"))
            cmd.Parameters.AddWithValue("@Date1", adv1("Date1"))
            cmd.Parameters.AddWithValue("@OrderNo", adv1("OrderNo"))
            cmd.Parameters.AddWithValue("@CustNo", adv1("CustNo"))
            cmd.Parameters.AddWithValue("@ToDo", adv1("ToDo"))
            cmd.Parameters.AddWithValue("@ToDoText", adv1("ToDoText"))
            cmd.Parameters.AddWithValue("@Val1", adv1("Val1"))
            cmd.Parameters.AddWithValue("@Unit1", adv1("Unit1"))
            cmd.Parameters.AddWithValue("@DatePlan", adv1("DatePlan"))
            cmd.Parameters.AddWithValue("@PersNoPlan", adv1("PersNoPlan"))
            cmd.Parameters.AddWithValue("@Loc1", adv1("Loc1"))
            cmd.Parameters.AddWithValue("@Info", adv1("Info"))

            cmd.Parameters.AddWithValue("@PersNo", adv1("PersNo"))
            cmd.Parameters.AddWithValue("@DateStart", adv1("DateStart"))
            cmd.Parameters.AddWithValue("@Val2", adv1("Val2"))
            cmd.Parameters.AddWithValue("@DateEnd", adv1("DateEnd"))
            cmd.Parameters.AddWithValue("@Kennz1", adv1("Kennz1"))
            cmd.Parameters.AddWithValue("@LockState", adv1("LockState"))

            ' ExecuteNonQuery returns the number of affected rows, which is 0 when no server row
            ' has this JobId. The count is shown only when the SqlResult option on Form1 is
            ' checked.
            Dim result As Integer = cmd.ExecuteNonQuery
            If Form1.ButtonItem_SqlResult.Checked = True Then MsgBox(result.ToString)
        End Using
    End Sub

    ''' <summary>
    ''' In modes other than OpenSql this returns at once. Failures are not caught here and reach the
    ''' delete handler.
    ''' </summary>
    Private Sub SQL_Delete_ItemJobList(ByVal myId As Integer)
        If Not Form1.OpenMode = Form1.OpenSql Then Exit Sub
        Using cn As New SqlConnection(Form1.SQLConnectionstringNeu)
            cn.Open()
            Dim da As New SqlDataAdapter
            Dim cmd As SqlCommand = New SqlCommand("DELETE FROM " & Form1.SQLTabelleJobList _
                                                   & " WHERE (JobId = @JobId)", cn)
            cmd.Parameters.AddWithValue("@JobId", myId)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Creates a job with a numeric JobId entered by the user and opens the details form on it.
    ''' InputBox returns an empty string on Cancel, and then nothing happens. Text such as "12a"
    ''' makes Integer.Parse throw a FormatException, and "99999999999" throws an OverflowException.
    ''' Both land in the general handler with the numeric-ID message before any row is added.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Dim txt As String = InputBox("Job ID:")
        Dim myId As Integer
        Dim myDRV As DataRowView
        If Not String.IsNullOrEmpty(txt) Then
            Try
                myId = Integer.Parse(txt)
                ' AddNew also makes the new row Current, which Details_Start relies on below.
                ' EndEdit commits the row to the DataTable with Typ preset.
                myDRV = CType(Me.BindingSourceJobList.AddNew(), DataRowView)
                myDRV("JobId") = myId
                myDRV("Typ") = "Produktionsauftrag"
                myDRV.EndEdit()

                'Wenn SQL-Server
                If Form1.OpenMode = Form1.OpenSql Then
                    Using cn As New SqlConnection(Form1.SQLConnectionstringNeu)
                        cn.Open()
                        Dim da As New SqlDataAdapter
                        ' Only JobId is inserted, so every other server column starts with its
                        ' default or NULL. Typ and the values entered on the details form reach
                        ' the server through the UPDATE that Details_Start runs afterwards.
                        Dim cmd As SqlCommand = New SqlCommand("INSERT INTO " & Form1.SQLTabelleJobList _
                                                               & "(JobId)VALUES (@JobId)", cn)
                        cmd.Parameters.AddWithValue("@JobId", myDRV("JobId"))
                        cmd.ExecuteNonQuery()
                    End Using
                End If

                ' Details_Start handles all of its own exceptions, so the SqlException handler
                ' below sees only failures of opening the connection or of the INSERT.
                Details_Start()
            Catch ex As SqlException
                ' The server refused the row, e.g. an existing Job ID, so it leaves the local table
                ' again.
                myDRV.Delete()
                MessageBox.Show(ex.Message, "**ERROR**", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                MessageBox.Show("Job ID wird als numerischer Wert benötigt!!!")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected grid row after a single confirmation. When no row is selected, the
    ''' current row is selected first so that the delete has a row to act on. The dialog defaults to
    ''' No (Button2), so pressing Enter keeps the data.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        If Me.BindingSourceJobList.Count > 0 Then
            'Multiselect Möglichkeit
            Dim myId As Integer 'Int32
            If Me.DataGridViewX1.SelectedRows.Count <= 0 Then
                Me.DataGridViewX1.CurrentRow.Selected = True
            End If

            Dim auswahl As DialogResult = MessageBox.Show(
                  "Ausgewählte Datensätze dauerhaft entfernen?" & vbNewLine &
                  "Achtung: der Vorgang kann nicht rückgängig gemacht werden!",
                  "Datensatz löschen",
                  MessageBoxButtons.YesNo,
                  MessageBoxIcon.Question,
                  MessageBoxDefaultButton.Button2)
            If auswahl = Windows.Forms.DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                ' Outside OpenSql, only the local rows are removed. In OpenSql, each row is
                ' deleted on the server separately.
                For Each datarow As DataGridViewRow In DataGridViewX1.SelectedRows
                    ' JobId is read before the row leaves the grid. Removing a bound grid row also
                    ' removes its row from the bound table.
                    myId = CType(datarow.Cells("JobId").Value, Integer)
                    Me.DataGridViewX1.Rows.Remove(datarow)
                    'lokal gelöscht, also auch physikalisch löschen
                    '   muss immer nur Server sein
                    SQL_Delete_ItemJobList(myId)
                Next
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rereads the table from SQL Server into the shared DataSet1, which the grid shows through the
    ''' BindingSource.
    ''' </summary>
    Private Sub ButtonItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        'neu Lesen
        SQL_DatabaseReadComplete(Form1.DataSet1, Form1.SQLTabelleJobList)
    End Sub

    ''' <summary>
    ''' Hands the shared DataSet1 and the job table name to SaveFile2XML, so the export works from
    ''' the data set rather than from the grid's view. The dialog suggests the demo file name in the
    ''' user's documents folder and asks before replacing an existing file.
    ''' </summary>
    Private Sub ButtonItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        'XML
        If Me.BindingSourceJobList.Count <= 0 Then
            MessageBox.Show("Nichts zum Exportieren. Tabelle ist leer.", "XML Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim saveFileDialog1 As New SaveFileDialog()
        With saveFileDialog1
            .DefaultExt = "xml"
            .OverwritePrompt = True
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .InitialDirectory = Form1._myDocuments
            .FileName = Form1._FileJobListDemo
        End With

        Dim myResult As DialogResult = saveFileDialog1.ShowDialog
        If myResult = DialogResult.OK Then
            SaveFile2XML(Form1.DataSet1, Form1.SQLTabelleJobList, saveFileDialog1.FileName, True)
        End If
    End Sub

    ''' <summary>
    ''' Writes one line for each row of the BindingSource, in its current sort and filter order.
    ''' Each line has one field per DataTable column, including columns hidden in the grid, and no
    ''' header line is written. The content is the same semicolon-separated text whichever extension
    ''' is chosen.
    ''' </summary>
    Private Sub ButtonItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        'CSV Exporrt

        'Trennzeicehn für Export vorbereiten
        If Me.BindingSourceJobList.Count <= 0 Then Exit Sub

        Dim auswahl As DialogResult
        Dim myTrenner As Char = ";"

        'Dateiname abfragen und Export durchführen...
        Dim saveFileDialog1 As New SaveFileDialog()
        With saveFileDialog1
            .Filter = "XLS Format (*.xls)|*.xls|CSV Format (*.csv)|*.csv"
            .DefaultExt = "XLS"
            .Title = "XLS / CSV Export"
        End With

        'Speicherort abfragen
        auswahl = saveFileDialog1.ShowDialog()
        If auswahl = Windows.Forms.DialogResult.OK Then

            Me.Cursor = Cursors.WaitCursor

            Dim myString As String = ""

            'Tabelle öffnen
            Me.Cursor = Cursors.WaitCursor

            'Inhalt Paramter für das Schreiben der csv Datei festlegen
            ' keine Systemstandard denn ISO-8859-1 (Latin 1) also auf 1252 gestellt...
            Dim myStream
            ' False replaces an existing file instead of appending to it.
            myStream = New System.IO.StreamWriter(saveFileDialog1.FileName, _
                                                  False, _
                                                  System.Text.Encoding.GetEncoding(1252))

            'CSV zeilenweise schreiben
            Dim oneRowAdv As DataRowView
            ' TABELLEN ROW BEZOGEN
            For Each oneRowAdv In Me.BindingSourceJobList
                'Hier STRING bilden für das CSV schreiben
                For i As Integer = 0 To oneRowAdv.Row.ItemArray.Length - 1
                    'Wert in Spalte
                    'ParsevalueDRV(DataRowView, Feldname)
                    myString = myString & ParseValueDRV(oneRowAdv, oneRowAdv.Row.Table.Columns(i).ColumnName) & myTrenner
                Next
                'letzten Delemeter Trennzeichen entfernen
                myString = myString.TrimEnd(myTrenner)
                'Stream laden
                myStream.WriteLine(myString)
                'Inhaltsvariable für neue Zeile leeren
                myString = ""
            Next

            'Stream schließen
            myStream.Close()

            Me.Cursor = Cursors.Default
            MessageBox.Show("CSV Artikelexport gespeichert in " & vbNewLine & saveFileDialog1.FileName, Me.ButtonItem6.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        'Go to Arbeitsregister
        Dim myWorkRegister As Form_BDEWorkRegisterTabelle = New Form_BDEWorkRegisterTabelle
        myWorkRegister.Text = ButtonItem4.Text
        ' The work register form is modal, so this form waits until it closes.
        myWorkRegister.ShowDialog()
    End Sub

    Private Sub DataGridViewX1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.RowHeaderMouseDoubleClick
        'Details Doppelklick abfangen
        Details_Start()
    End Sub

    ''' <summary>
    ''' Exceptions from the UPDATE, such as a SqlException, are not caught in this handler.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit
        ' In OpenSql, each finished cell edit sends the whole current row to the server at once.
        ' Current is taken to be the edited row.
        Dim oneRowAdv As DataRowView = CType(Me.BindingSourceJobList.Current, DataRowView)
        SQL_Update_DRV_ItemJoblist(oneRowAdv)
    End Sub

    ''' <summary>
    ''' Copies the name, header text and visibility of every grid column into the setup dialog's
    ''' grid and shows the dialog. Afterwards it reads every row back and applies header text and
    ''' visibility by column name. The result is applied and written to the INI file however the
    ''' dialog was closed.
    ''' </summary>
    Private Sub ButtonItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        'EXTRAS - SETUP TABELLEN FELDER
        '-first Load datagridview existing columns
        '-evaluate new layuot
        Dim myFormSetup As New Form_BDEJobSetup
        myFormSetup.Text = ButtonItem9.Text
        Dim myDGVCol As DataGridViewColumn
        For Each myDGVCol In Me.DataGridViewX1.Columns
            myFormSetup.dgvKonfig.Rows.Add(myDGVCol.Name, _
                                           myDGVCol.HeaderText, _
                                           myDGVCol.Visible)
        Next

        'Click Setup
        myFormSetup.ShowDialog()

        'New Layout for Table
        '- save new Layout in INI File
        '- - evaluate new datatabel layout
        ' save values Griid and INI
        Dim newFeldname As String
        Dim newHeaderText As String

        For Each TableRow1 As DataGridViewRow In myFormSetup.dgvKonfig.Rows

            newFeldname = TableRow1.Cells("ColFeldname").Value.ToString
            Try
                ' An empty header cell holds Nothing, so ToString throws, and the header becomes
                ' an empty string.
                newHeaderText = TableRow1.Cells("ColHeadertext").Value.ToString
            Catch ex As Exception
                newHeaderText = ""
            End Try

            Me.DataGridViewX1.Columns.Item(newFeldname).HeaderText = newHeaderText
            Me.DataGridViewX1.Columns.Item(newFeldname).Visible = TableRow1.Cells("ColVisible").Value
        Next

        'Speichern
        SaveINIValues(Form1._FileJobListINI)
    End Sub

    ''' <summary>
    ''' Opens Explorer on the application's per-user data folder, but only when that folder exists.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        'Service Verzeichnis öffnen
        If Directory.Exists(Application.UserAppDataPath) Then Process.Start("explorer.exe", Application.UserAppDataPath)
    End Sub

    ''' <summary>
    ''' Rewrites the whole file, because a StreamWriter without the append flag replaces existing
    ''' content. The file has two sections, "[01 Tabellenfelder]" with lines such as "Tabelle:
    ''' JobId=True" and "[02 Spaltennamen]" with lines such as "Spalte: JobId=Job Nr". The section
    ''' lines contain no colon, so KonfigurationLaden skips them.
    ''' </summary>
    Private Sub SaveINIValues(ByVal myFile As String)
        'Daten speichern
        'Jeder Eintrag ist wie folgend auf einer Zeile:
        '[Gruppe]
        'Eigenschaft: gespeicherterWert
        'Eigenschaft: gespeicherterWert

        'File anlegen oder öffnen wenn bereits vorhanden...
        Dim swDatei As StreamWriter
        Dim myString As String

        Try
            ' If the file cannot be created, the error is shown and nothing is written.
            swDatei = New StreamWriter(myFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR**", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '------------------------------
        ' Die Einzelnen Gruppen werden nun geschrieben
        '------------------------------

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '------------------------------
        ' Gruppe "01 Tabellenfeldbezeichnungen and kennzeicahen"
        '------------------------------
        swDatei.WriteLine(vbNewLine & "[01 Tabellenfelder]")
        Dim myColumn As DataGridViewColumn
        For Each myColumn In DataGridViewX1.Columns
            myString = "Tabelle: " & myColumn.Name & "=" & myColumn.Visible
            swDatei.WriteLine(myString)
        Next

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '------------------------------
        ' Gruppe "02 Spaltennamen"
        '------------------------------
        swDatei.WriteLine(vbNewLine & "[02 Spaltennamen]")
        For Each myColumn In DataGridViewX1.Columns
            myString = "Spalte: " & myColumn.Name & "=" & myColumn.HeaderText
            swDatei.WriteLine(myString)
        Next

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        swDatei.Close()
    End Sub

    ''' <summary>
    ''' Reads the file written by SaveINIValues line by line and applies its Tabelle and Spalte
    ''' entries to the grid columns. A missing or unreadable file leaves the grid unchanged.
    ''' </summary>
    Private Sub KonfigurationLaden(ByVal myFile As String)
        '------------------------------
        ' Hier die Verzeichnisse laden
        ' aus Optionsdialog für interne Funktionen
        '------------------------------
        Dim value() As String

        If Not File.Exists(myFile) Then Exit Sub   'RETURN

        'Daten laden
        'Jeder Eintrag ist wie folgend auf einer Zeile:
        'Eigenschaft: gespeicherterWert

        Dim aktLine As String
        Dim myName As String
        Dim myValue As String
        Dim foundIndex As Int16
        Dim swDatei As StreamReader

        Try
            swDatei = New StreamReader(myFile)
        Catch ex As Exception
            Exit Sub
        End Try

        'Lese Routine für Einzeilig getrennte Schreibweise
        While swDatei.Peek > -1

            'Zeile einlesen
            aktLine = swDatei.ReadLine()

            'trennposition ":" suchen
            foundIndex = aktLine.IndexOf(":")

            'Werte aufteilen
            If foundIndex > 0 Then

                'Wert auslesen
                myName = aktLine.Substring(0, foundIndex)
                ' For "Tabelle: JobId=True", foundIndex is 7, so myName is "Tabelle" and myValue
                ' is " JobId=True". Splitting at "=" and trimming then give "JobId" and "True".
                ' Lines without a colon, such as blank lines and section headers, give -1. A colon
                ' in the first position gives 0. Both cases are skipped.
                myValue = aktLine.Substring(foundIndex + 1)

                ' Lines whose name is neither Tabelle nor Spalte are ignored.
                Select Case myName
                    Case "Tabelle"
                        Try
                            value = myValue.Split("=")
                            value(0) = value(0).Trim(" ")
                            value(1) = value(1).Trim(" ")
                            ' An unknown column name or a value that is not a Boolean raises an
                            ' exception. It is reported for that line, and reading continues with
                            ' the next line.
                            DataGridViewX1.Columns.Item(value(0)).Visible = CType(value(1), Boolean)

                        Catch ex As Exception
                            MessageBox.Show("Case Tabelle " & vbNewLine & ex.Message, "ERROR in KonfigurationLaden Z599", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try

                    Case "Spalte"
                        Try
                            value = myValue.Split("=")
                            value(0) = value(0).Trim(" ")
                            value(1) = value(1).Trim(" ")
                            ' Only the text between the first and second "=" becomes the header.
                            DataGridViewX1.Columns.Item(value(0)).HeaderText = value(1)

                        Catch ex As Exception
                            MessageBox.Show("Case Spalte " & ex.Message, "ERROR in KonfigurationLaden Z617", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                End Select
            End If
        End While

        'Stream schließen
        swDatei.Close()
    End Sub


End Class
