' Shows one table of the DataSet shared on Form1 in a grid and a navigator, both bound through one
' BindingSource. On load, Form1.OpenMode decides where the rows come from: a full read from SQL
' Server, XML data that is already loaded, or the default XML file. After that, the grid and the
' type list used by the filter buttons are built. In SQL mode each add, edit and delete is also
' written to the server at once; in XML mode changes stay in the DataSet until closing or export
' saves them to a file. All filter buttons build DataView filter expressions, usually joined to
' the current one with "and", and pass them through SetFilter.
Imports System.Data.SqlClient

Public Class Form_BDEDataTabelle

    Private Sub Form_BDEDataTabelle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _SQLConnectionString As String

        'update status des Arbeits-Fensters:
        Me.WindowState = Form1.WindowState

        ' OpenMode picks the data source; any other value skips all three cases and binds whatever
        ' the table already holds.
        Select Case Form1.OpenMode
            Case Form1.OpenSql 'SQL: Daten vollständig Lesen aus DB:
                ' Refills the shared table from the database on every opening, so the grid starts
                ' from the server's current rows.
                SQL_DatabaseReadComplete(Form1.DataSet1, Form1.SQLTabelleBDEData) 'nehme die DB selbst
                ' In SQL mode the status label holds the connection string, not a file path.
                ToolStripStatusLabel1.Text = Form1.SQLConnectionstringNeu
            Case Form1.OpenXml 'XML: Daten werden reingeladen und eigenständig weiter verarbeitet:
                ' XML data has no database behind it, so re-reading is switched off.
                ButtonItem_ReadNew.Enabled = False
                ' Closing saves to the path in the status label, so it names the data file here too.
                ToolStripStatusLabel1.Text = Form1._mySoftwarePfad & "\" & Form1._FileBDEDatenDemo
            Case Form1.OpenNoDatabase 'XML: Daten sind leer, default eintrag wird geladen:
                ' A non-empty return value is the path of the loaded file; an empty one means
                ' loading failed.
                _SQLConnectionString = OpenXMLDefaultFile(Form1._mySoftwarePfad & "\" & Form1._FileBDEDatenDemo, Form1.DataSet1, Form1.SQLTabelleBDEData)
                If String.IsNullOrEmpty(_SQLConnectionString) Then 'Fehler: gebe auf, schließe me!
                    ' OpenMode is still OpenNoDatabase at this point, so the FormClosing handler
                    ' does not ask to save data that never loaded.
                    Close()
                    Exit Sub
                End If
                ButtonItem_ReadNew.Enabled = False 'xml daten: reload disable
                ToolStripStatusLabel1.Text = _SQLConnectionString 'zeige xml path
                ' From now on, closing treats the window as XML data and offers to save it, and
                ' saving goes to the path just put in the status label.
                Form1.OpenMode = Form1.OpenXml 'set xml modus
        End Select

        ' Binding has to follow the Select, because the table is only filled in OpenNoDatabase or OpenSql above.
        BindingSourceBDEData.DataSource = Form1.DataSet1.Tables(Form1.SQLTabelleBDEData)
        BindingNavigatorEx1.BindingSource = BindingSourceBDEData 'bindingsource in BindingNavigator
        ' Starts on the last row of the view, usually the newest entry.
        BindingSourceBDEData.MoveLast()
        'binde data object an datagridview und lese spalten
        With DataGridViewX1
            .DataSource = BindingSourceBDEData
            .AutoResizeColumns()
        End With

        'update statusstrip und Filter Status:
        Me.ToolStripStatusLabelFilter.Text = BindingSourceBDEData.Filter

        '***Indexing
        Dim mydv As DataRowView
        Dim myTyp As String

        'erzeuge filter liste für dieses sub
        _TypFilter.Clear()
        ' Builds the distinct list of xType values that ButtonItem8 offers. It is filled only
        ' here, so rows added or edited later do not appear in it until the form is opened again.
        For Each mydv In BindingSourceBDEData
            myTyp = ParseValueDRV(mydv, "xType")
            ' Only spaces are trimmed. With "A ", "A" and "B" the list becomes "A", "B", but "a"
            ' and "A" both stay, because the Contains check is case-sensitive.
            myTyp = myTyp.Trim(" ")
            If Not _TypFilter.Contains(myTyp) Then
                _TypFilter.Add(myTyp)
            End If
        Next
    End Sub

    Private Sub Form_BDEDataTabelle_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The filter is removed before the question, so it is gone even when the user cancels and
        ' the form stays open.
        BindingSourceBDEData.RemoveFilter() 'entferne gesetzte filter

        If Form1.OpenMode = Form1.OpenXml Then 'XML Modus: Frage ob ich änderungen sichern soll:
            ' The second button (No) is the default, so pressing Enter closes without saving.
            Dim result As DialogResult = MessageBox.Show("Daten beim Beenden speichern?", "Exit", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Cancel Then
                ' Cancelling keeps the form open and leaves OpenMode as OpenXml, so the question
                ' comes again on the next close.
                e.Cancel = True
                Exit Sub
            ElseIf result = Windows.Forms.DialogResult.Yes Then
                ' Writes to whatever path the status label holds: either the demo file path set on
                ' load, or the path returned by OpenXMLDefaultFile.
                SaveFile2XML(Form1.DataSet1, Form1.SQLTabelleBDEData, ToolStripStatusLabel1.Text, True) 'Sichern nur mit sichtbaren Titeln
            End If
            ' OpenNoDatabase makes the next opening load the default file again.
            Form1.OpenMode = Form1.OpenNoDatabase 'reset
        End If
    End Sub

    ''' <summary>
    ''' Adds up xValue over the rows the BindingSource currently exposes, so an active filter limits
    ''' the total. Values are parsed in the current culture. Empty, DBNull or non-numeric cells
    ''' count as 0. For example, "10", "abc" and "2.5" under an English culture give 12.50.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dv As DataRowView
        Dim tempvalue As Decimal = 0
        Dim total As Decimal = 0

        For Each dv In BindingSourceBDEData
            Try
                tempvalue = Decimal.Parse(CStr(dv.Item("xValue")))
            Catch ex As Exception
                tempvalue = 0
            End Try
            total = Decimal.Add(total, tempvalue)
        Next
        TBValueTotal.Text = total.ToString("N2")
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only reachable in SQL mode, since the XML branches disable this button.
    ''' </summary>
    Private Sub ButtonItem_ReadNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_ReadNew.Click
        SQL_DatabaseReadComplete(Form1.DataSet1, Form1.SQLTabelleBDEData) 'nehme die DB selbst
        Me.BindingSourceBDEData.MoveLast()
    End Sub

    ''' <summary>
    ''' If no whole row is selected, the current row is selected so the delete has something to act
    ''' on.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem1.Click
        If DataGridViewX1.SelectedRows.Count <= 0 Then
            DataGridViewX1.CurrentRow.Selected = True
        End If
        Dim result As DialogResult = MessageBox.Show("Ausgewählte Datensätze dauerhaft entfernen?" & vbCrLf & "Achtung: der Vorgang kann nicht rückgängig gemacht werden!", "Datensatz löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        Dim myrow As DataGridViewRow
        Dim myDate As DateTime

        If result = Windows.Forms.DialogResult.Yes Then
            'lese  und entferne ausgewählte Zeile(n) und speichere id in SQL
            Me.Cursor = Cursors.WaitCursor
            For Each myrow In DataGridViewX1.SelectedRows
                ' The date is read before the row is removed, because once removed the row no
                ' longer gives access to its cells.
                myDate = CDate(myrow.Cells("xDatum").Value) 'lese date id des zu löschenden fields
                DataGridViewX1.Rows.Remove(myrow)
                ' The date is the only key sent to the server, so every database row with that
                ' exact xDate is deleted. In XML mode the call returns at once and only the grid
                ' row goes away.
                SQL_Delete_ItemBDEData(myDate) 'SQL und DataSet update
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub

    '************SQL
    Public Sub SQL_Update_DRV_BDEData(ByVal adv1 As DataRowView)
        ' In XML mode edits stay in the DataSet and reach the disk only through saving on close or
        ' export.
        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub

        'mySQL stuff:
        Using myconnection As New SqlConnection(Form1.SQLConnectionstringNeu)
            myconnection.Open()
            Dim myAdapter = New SqlDataAdapter 'Command füllt den Adapter
            ' xDate is the row key here: it appears only in WHERE and is never set. The table name
            ' is joined into the text; all values go in as parameters.
            Dim myCommand As SqlCommand = New SqlCommand("UPDATE " & Form1.SQLTabelleBDEData _
            & " SET xType = @Typ, xPersId = @PersId, xJobId = @JobId, xMachNo = @MachNo, xOrderNo = @OrderNo, xToDo = @ToDo, xValue = @Value, xInfo = @Info" _
            & " WHERE xDate = @Datum", myconnection) 'Syntax mit @Variable, einzulegende Werte
            'parameter add:
            myCommand.Parameters.AddWithValue("@Datum", adv1.Item("xDate"))
            myCommand.Parameters.AddWithValue("@Typ", adv1.Item("xType"))
            myCommand.Parameters.AddWithValue("@PersId", adv1.Item("xPersId"))
            myCommand.Parameters.AddWithValue("@JobId", adv1.Item("xJobId"))
            myCommand.Parameters.AddWithValue("@MachNo", adv1.Item("xMachNo"))
            myCommand.Parameters.AddWithValue("@OrderNo", adv1.Item("xOrderNo"))
            myCommand.Parameters.AddWithValue("@ToDo", adv1.Item("xToDo"))
            myCommand.Parameters.AddWithValue("@Value", adv1.Item("xValue"))
            myCommand.Parameters.AddWithValue("@Info", adv1.Item("xInfo"))
            ' reccount is the number of rows changed; 0 means no row had that xDate.
            Dim reccount As Integer = myCommand.ExecuteNonQuery 'einzige Funktion, weil nicht lesend nur schreibend!
            ' The count is only shown when that option is checked on Form1, which makes it a quick
            ' check that the date key matched.
            If Form1.ButtonItem_SqlResult.Checked Then MsgBox(reccount.ToString)
        End Using
    End Sub

    Public Sub SQL_Delete_ItemBDEData(ByVal myDatum As DateTime)
        ' Without a database there is nothing to delete on the server; the caller has already
        ' removed the row locally.
        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub 'xml modus

        'mySQL stuff:
        Using myconnection As New SqlConnection(Form1.SQLConnectionstringNeu)
            myconnection.Open()
            Dim myAdapter = New SqlDataAdapter
            Dim myCommand As SqlCommand = New SqlCommand("DELETE FROM " & Form1.SQLTabelleBDEData _
            & " WHERE (xDate = @Datum)", myconnection)
            myCommand.Parameters.AddWithValue("@Datum", myDatum) 'Datum
            myCommand.ExecuteNonQuery() 'einzige Funktion, weil nicht lesend nur schreibend!
        End Using

    End Sub

    ''' <summary>
    ''' Creates a row locally and, in SQL mode, inserts a server row that carries only its date key.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem1.Click
        Dim drv As DataRowView

        Try
            drv = BindingSourceBDEData.AddNew
            ' The current time becomes the row's key, which later updates and deletes use to find
            ' it on the server.
            drv.Item("xDate") = DateTime.Now

            ' EndEdit commits the new row to the table before the insert runs.
            drv.EndEdit()

            If Form1.OpenMode = Form1.OpenSql Then 'nur für mySQL
                Dim myAdapter As SqlDataAdapter
                Dim myCommand As SqlCommand

                Using myconnection As New SqlConnection(Form1.SQLConnectionstringNeu)
                    myconnection.Open()
                    myAdapter = New SqlDataAdapter
                    ' Only xDate is inserted. The other columns reach the server later, one cell
                    ' at a time, through CellEndEdit and the UPDATE matched on this same date.
                    myCommand = New SqlCommand("INSERT INTO " & Form1.SQLTabelleBDEData & "(xDate)VALUES (@Datum)", myconnection)
                    myCommand.Parameters.AddWithValue("@Datum", drv.Item("xDate")) 'datum
                    myCommand.ExecuteNonQuery()
                End Using 'bei using wird automatisch connection.close() aufgerufen, auch bei fehler!!!
            End If

        Catch ex As Exception
            ' A row the server did not take is removed again, so the grid shows only stored rows.
            If drv IsNot Nothing Then drv.Delete()
            ' Errors from AddNew, the connection or the insert all end up here and are shown in a
            ' message box instead of being raised.
            MessageBox.Show(ex.Message, "**ERROR**", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a date range filter and replaces any existing filter instead of adding to it.
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Dim dateDialog As New From_Datum()
        Dim dr As DialogResult
        Dim myString1, myString2, myFilter As String

        ' Pre-fills the dialog with the last range used, which starts as today for both ends.
        dateDialog.DateTimeInput1.Value = Filter_Date1
        dateDialog.DateTimeInput2.Value = Filter_Date2

        dr = dateDialog.ShowDialog 'öffne dialog und warte auf Ergebnis
        If dr = Windows.Forms.DialogResult.OK Then
            ' The date is turned into text in the current culture and a time is added, so the
            ' filter relies on DataView parsing that text in the same culture.
            myString1 = dateDialog.DateTimeInput1.Value.Date & " 00:00" 'lese filter wert selbst
            myString2 = dateDialog.DateTimeInput2.Value.Date & " 23:59" 'lese filter wert selbst
            ' Both comparisons are strict, so rows at exactly 00:00 on the first day and rows
            ' after 23:59:00 on the last day are left out.
            myFilter = " xDAte > '" & myString1 & "' AND xDate < '" & myString2 & "'"
            SetFilter(myFilter)
            ' The range is remembered only after OK, so a cancelled dialog keeps the previous
            ' values.
            Filter_Date1 = dateDialog.DateTimeInput1.Value
            Filter_Date2 = dateDialog.DateTimeInput2.Value
        End If
    End Sub

    'Filter Suchen:

    Private _TypFilter As New Specialized.StringCollection
    ''' <summary>
    ''' Both ends start at today; they change only through the date dialog.
    ''' </summary>
    Private Filter_Date1 As Date = Today()
    Private Filter_Date2 As Date = Today()

    ''' <summary>
    ''' Offers the xType values collected on load and adds a type condition to the current filter.
    ''' </summary>
    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        Dim inputBox As New Form_Input_Box
        Dim oneFilterString As String
        Dim myResultString As String
        Dim myNewFilter As String

        For Each oneFilterString In _TypFilter
            inputBox.ComboBox1.Items.Add(oneFilterString)
        Next

        ' The result is used only when the dialog returns OK and the text is not empty.
        myResultString = inputBox.start(ButtonItem8.Text, True)
        If inputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(myResultString) Then Exit Sub
            ' DataView LIKE takes * or % as wildcards, so "A*" matches every type starting with A,
            ' while text without a wildcard must match exactly.
            myNewFilter = "(xType like '" & myResultString & "')"
            ' Conditions are chained with "and". For example, "(xType like 'A')" followed by
            ' person "7" gives "(xType like 'A') and (xPersId like '7')".
            If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
            SetFilter(myNewFilter)
        End If
    End Sub

    ''' <summary>
    ''' The person list is built from the rows visible now, so under an active filter it only offers
    ''' values that are still reachable.
    ''' </summary>
    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        Dim inputBox As New Form_Input_Box
        Dim myStr1 As String = ""
        Dim myResultString As String
        Dim myDRV As DataRowView
        Dim myNewFilter As String

        For Each myDRV In BindingSourceBDEData
            myStr1 = ParseValueDRV(myDRV, "xPersId")
            myStr1 = myStr1.Trim(" ")
            ' ComboBox Items.Contains keeps each value once.
            If Not inputBox.ComboBox1.Items.Contains(myStr1) Then inputBox.ComboBox1.Items.Add(myStr1)
        Next

        myResultString = inputBox.start(ButtonItem9.Text, True)
        If inputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(myResultString) Then Exit Sub
            myNewFilter = "(xPersId like '" & myResultString & "')"
            If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
            SetFilter(myNewFilter)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for xJobId, but it uses "=" instead of LIKE, so wildcards have no effect and the
    ''' text must match the column value exactly.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        Dim inputBox As New Form_Input_Box
        Dim myStr1 As String = ""
        Dim myResultString As String
        Dim myDRV As DataRowView
        Dim myNewFilter As String

        For Each myDRV In BindingSourceBDEData
            myStr1 = ParseValueDRV(myDRV, "xJobId")
            myStr1 = myStr1.Trim(" ")
            If Not inputBox.ComboBox1.Items.Contains(myStr1) Then inputBox.ComboBox1.Items.Add(myStr1)
        Next

        myResultString = inputBox.start(ButtonItem10.Text, True)
        If inputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(myResultString) Then Exit Sub
            myNewFilter = "(xJobId = '" & myResultString & "')"
            If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
            SetFilter(myNewFilter)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for xMachNo, using LIKE with wildcards.
    ''' </summary>
    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        Dim inputBox As New Form_Input_Box
        Dim myStr1 As String = ""
        Dim myResultString As String
        Dim myDRV As DataRowView
        Dim myNewFilter As String

        For Each myDRV In BindingSourceBDEData
            myStr1 = ParseValueDRV(myDRV, "xMachNo")
            myStr1 = myStr1.Trim(" ")
            If Not inputBox.ComboBox1.Items.Contains(myStr1) Then inputBox.ComboBox1.Items.Add(myStr1)
        Next

        myResultString = inputBox.start(ButtonItem11.Text, True)
        If inputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(myResultString) Then Exit Sub
            myNewFilter = "(xMachNo LIKE '" & myResultString & "')"
            If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
            SetFilter(myNewFilter)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for xOrderNo, using LIKE with wildcards.
    ''' </summary>
    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        Dim inputBox As New Form_Input_Box
        Dim myStr1 As String = ""
        Dim myResultString As String
        Dim myDRV As DataRowView
        Dim myNewFilter As String

        For Each myDRV In BindingSourceBDEData
            myStr1 = ParseValueDRV(myDRV, "xOrderNo")
            myStr1 = myStr1.Trim(" ")
            If Not inputBox.ComboBox1.Items.Contains(myStr1) Then inputBox.ComboBox1.Items.Add(myStr1)
        Next

        myResultString = inputBox.start(ButtonItem12.Text, True)
        If inputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            If String.IsNullOrEmpty(myResultString) Then Exit Sub
            myNewFilter = "(xOrderNo LIKE '" & myResultString & "')"
            If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
            SetFilter(myNewFilter)
        End If
    End Sub

    ''' <summary>
    ''' The one place where filters are applied. A bad expression is shown in a message box instead
    ''' of being raised, and the status label and switch then follow whatever Filter holds
    ''' afterwards.
    ''' </summary>
    Private Sub SetFilter(ByVal myFilter)
        Try
            BindingSourceBDEData.Filter = CStr(myFilter)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "**ERROR Filter**", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
        ' The switch stays on and enabled only while a filter is active. Setting Value here raises
        ' ValueChanged, which does nothing when the value is True.
        If String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then
            Me.ToolStripStatusLabelFilter.Text = "OFF"
            SwitchButton_FilterOFF.Value = False
            SwitchButton_FilterOFF.Enabled = False
        Else
            Me.ToolStripStatusLabelFilter.Text = BindingSourceBDEData.Filter
            SwitchButton_FilterOFF.Value = True
            SwitchButton_FilterOFF.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Turning the switch off removes the whole chained filter at once, not only the last
    ''' condition. The switch is then disabled until SetFilter turns it on again.
    ''' </summary>
    Private Sub SwitchButton_FilterOFF_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwitchButton_FilterOFF.ValueChanged
        If Not SwitchButton_FilterOFF.Value Then
            BindingSourceBDEData.RemoveFilter()
            SwitchButton_FilterOFF.Enabled = False
            Me.ToolStripStatusLabelFilter.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Exports the shared table to a file the user chooses.
    ''' </summary>
    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click
        ' Count refers to the filtered view, so an export is also refused when a filter hides
        ' every row.
        If BindingSourceBDEData.Count <= 0 Then
            MessageBox.Show("Nichts zum Exportieren. Tabelle ist leer.", "XML Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim myXmlSaveFile As New SaveFileDialog()
        Dim result As DialogResult

        With myXmlSaveFile
            .DefaultExt = "xml"
            .OverwritePrompt = True
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .InitialDirectory = Form1._myDocuments
            .FileName = Form1._FileBDEDatenDemo
        End With
        result = myXmlSaveFile.ShowDialog() 'dialog öffnen und auf antwort warten

        If result = Windows.Forms.DialogResult.OK Then
            ' It receives the DataSet and the table name, not the BindingSource; the path comes
            ' from the dialog instead of the status label.
            SaveFile2XML(Form1.DataSet1, Form1.SQLTabelleBDEData, myXmlSaveFile.FileName, True) '.DataSet1 <- wiederverwendbar
        End If

    End Sub

    ''' <summary>
    ''' The button only shows a "not available" message.
    ''' </summary>
    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        MessageBox.Show("Aktuell nicht verfügbar!", "Sorry:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Uses the search box text as an xType pattern, with the same LIKE wildcards and "and"
    ''' chaining as the dialog buttons.
    ''' </summary>
    Private Sub BT_Typ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Typ.Click
        Dim myNewFilter As String

        If String.IsNullOrEmpty(TextBoxX_SearchId.Text) Then Exit Sub 'bei Leerzeichen exit
        myNewFilter = "(xType like '" & TextBoxX_SearchId.Text & "')"
        If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
        SetFilter(myNewFilter)
    End Sub

    ''' <summary>
    ''' Same as BT_Typ, but it matches xPersId.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim myNewFilter As String

        If String.IsNullOrEmpty(TextBoxX_SearchId.Text) Then Exit Sub
        myNewFilter = "(xPersId like '" & TextBoxX_SearchId.Text & "')"
        If Not String.IsNullOrEmpty(BindingSourceBDEData.Filter) Then myNewFilter = BindingSourceBDEData.Filter & " and " & myNewFilter
        SetFilter(myNewFilter)
    End Sub

    ''' <summary>
    ''' Copies a clicked cell's value into the search box for the two search buttons. Errors, such
    ''' as DBNull cells or clicks outside a data row, are ignored.
    ''' </summary>
    Private Sub DataGridViewX1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        Try
            TextBoxX_SearchId.Text = CStr(DataGridViewX1.Item(e.ColumnIndex, e.RowIndex).Value)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each finished cell edit sends the whole current row to the server, matched by its xDate. In
    ''' XML mode the update call returns without doing anything.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit
        Dim myDRV = CType(BindingSourceBDEData.Current, DataRowView)
        SQL_Update_DRV_BDEData(myDRV) 'Änderung sofort einpflegen -> autosave
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, so in XML mode the save question still appears.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub


End Class
