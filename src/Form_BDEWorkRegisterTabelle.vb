' Edits a list of activities held in one DataSet table and shown through a BindingSource in a grid
' and a navigator. On load, the shared Form1.OpenMode decides where the rows come from: SQL
' Server, a demo XML file, or nothing. In SQL mode, each cell edit, added row and deletion is
' written to the database at once by a parameterized command that finds the row by ActivityIndex.
' In offline mode, changes stay in memory until closing offers to save them as XML, and closing
' then sets the shared mode to no database.
Imports System.Data.SqlClient

Public Class Form_BDEWorkRegisterTabelle
    Dim DS_Taetigkeiten As New DataSet
    ''' <summary>
    ''' The table is named after Form1.SQLTabelleAcitivityList, and the load helpers, the save
    ''' helper and the binding source all find it by that same name.
    ''' </summary>
    Dim DT_Taetigkeiten As DataTable = DS_Taetigkeiten.Tables.Add(Form1.SQLTabelleAcitivityList)

    Private Sub Form_BDEWorkRegisterTabelle_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Me.WindowState = Form1.WindowState

        ' The columns are defined here, before any data is read, so every later step depends on
        ' Load having run.
        Dim DaC1 As DataColumn = DT_Taetigkeiten.Columns.Add("ActivityId", System.Type.GetType("System.String"))
        DaC1 = DT_Taetigkeiten.Columns.Add("ActivityText", System.Type.GetType("System.String"))
        ' ActivityIndex is the key: it auto-increments and cannot be null, so rows added through
        ' the binding source get the next index, and the update, insert and delete statements all
        ' find rows by it.
        DaC1 = DT_Taetigkeiten.Columns.Add("ActivityIndex", System.Type.GetType("System.Int64"))
        DaC1.AllowDBNull = False
        DaC1.AutoIncrement = True

        Select Case Form1.OpenMode
            Case Form1.OpenSql  'SQL Server Verbindung

                SQL_DatabaseReadComplete(DS_Taetigkeiten, Form1.SQLTabelleAcitivityList)
                ToolStripStatusLabel1.Text = Form1.SQLConnectionstringNeu

            Case Form1.OpenXml  'Offline Mode 

                ButtonItemData.Enabled = False
                ' Closing saves to the path in the status label, so it names the data file here too.
                ToolStripStatusLabel1.Text = Form1._mySoftwarePfad & "\" & Form1._FileWorkRegisterDemo

            Case Form1.OpenNoDatabase  'Demo Modus

                ' An empty result closes the form at once, so the binding below is never set up.
                Dim _Text As String = OpenXMLDefaultFile(Form1._mySoftwarePfad & "\" & Form1._FileWorkRegisterDemo, DS_Taetigkeiten, Form1.SQLTabelleAcitivityList)
                If String.IsNullOrEmpty(_Text) Then
                    Me.Close()
                    Exit Sub
                End If
                ButtonItemData.Enabled = False

                ToolStripStatusLabel1.Text = _Text
                ' Switching to offline mode makes the SQL write methods return early and makes
                ' closing ask whether to save.
                Form1.OpenMode = Form1.OpenXml   'Offline Mode

        End Select


        BindingSourceActivity.DataSource = DS_Taetigkeiten.Tables(Form1.SQLTabelleAcitivityList)
        BindingNavigatorEx1.BindingSource = BindingSourceActivity
        DataGridViewX1.DataSource = BindingSourceActivity

    End Sub

    Private Sub Form_BDEWorkRegisterTabelle_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Ends an open cell edit first, so a value still being typed reaches the row before it may
        ' be saved.
        If DataGridViewX1.CurrentCell IsNot Nothing AndAlso DataGridViewX1.CurrentCell.IsInEditMode Then DataGridViewX1.EndEdit()
        BindingSourceActivity.RemoveFilter()

        If Form1.OpenMode = Form1.OpenXml Then 'Offline Modus

            ' The default button is the second one (No), so pressing Enter closes the form without
            ' saving.
            Dim _Result As DialogResult = MessageBox.Show("Daten beim Beenden speichern?", "Exit", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If _Result = DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf _Result = DialogResult.Yes Then
                ' The status label holds the data file's path, in demo mode the one the load returned.
                SaveFile2XML(DS_Taetigkeiten, Form1.SQLTabelleAcitivityList, ToolStripStatusLabel1.Text, True)
            End If

            ' The mode is reset only after the user chooses Yes or No; Cancel leaves both the form
            ' and the mode unchanged.
            Form1.OpenMode = Form1.OpenNoDatabase

        End If


    End Sub

    Private Sub ButtonItem3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem3.Click
        Me.Close()
    End Sub

    Private Sub ButtonItem4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem4.Click
        ' Reads the table again with the same helper Load uses in SQL mode.
        SQL_DatabaseReadComplete(DS_Taetigkeiten, Form1.SQLTabelleAcitivityList)
    End Sub

    Private Sub ButtonItem2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem2.Click

        ' With no rows there is nothing to export, so the user is told and no dialog opens.
        If BindingSourceActivity.Count <= 0 Then
            MessageBox.Show("Nichts zum Exportieren. Tabelle ist leer.", "XML Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim _Result As DialogResult

        Dim dialog As New SaveFileDialog

        With dialog
            .DefaultExt = "xml"
            .OverwritePrompt = True
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .InitialDirectory = Form1._myDocuments
            .FileName = Form1._FileWorkRegisterDemo
        End With

        _Result = dialog.ShowDialog()

        If _Result = DialogResult.OK Then SaveFile2XML(DS_Taetigkeiten, Form1.SQLTabelleAcitivityList, dialog.FileName, True)

    End Sub


    Private Sub ButtonItem5_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem5.Click

        ' Unlike the XML export, an empty table ends here without any message.
        If BindingSourceActivity.Count <= 0 Then Exit Sub

        Dim _Result As DialogResult
        Dim c As Char = ";"
        Dim dialog As New SaveFileDialog


        With dialog
            .Filter = "XLS Format (*.xls)|*.xls|CSV Format (*.csv)|*.csv"
            .DefaultExt = "XLS"
            .Title = "XLS / CSV Export"
        End With

        _Result = dialog.ShowDialog()

        If _Result = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Dim txt As String = ""
            Cursor = Cursors.WaitCursor

            ' Passing False replaces any existing file instead of appending, and code page 1252
            ' sets the bytes written for non-ASCII text.
            Dim myStreamWriter As Object = New System.IO.StreamWriter(dialog.FileName, False, System.Text.Encoding.GetEncoding(1252))
            ' Goes through the binding source rather than the table, so rows come out in the order
            ' the view shows.
            For Each Datenzeile As DataRowView In BindingSourceActivity
                For i As Integer = 0 To Datenzeile.Row.ItemArray.Length - 1
                    ' Each value is followed by a semicolon; for values A1, Pack and 3 the line is
                    ' first "A1;Pack;3;" and becomes "A1;Pack;3" after the trim.
                    txt &= ParseValueDRV(Datenzeile, Datenzeile.Row.Table.Columns(i).ColumnName) & c
                Next
                ' TrimEnd removes every trailing separator, so empty values at the end of a row
                ' are dropped too.
                txt = txt.TrimEnd(c)
                myStreamWriter.WriteLine(txt)
                txt = ""
            Next
            myStreamWriter.Close()
            Cursor = Cursors.Default

            MessageBox.Show("CSV Artikelexport gespeichert in " & vbCrLf & dialog.FileName, ButtonItem5.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' After any cell edit, the whole current row is written, not just the cell that changed.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit

        Dim drwform As DataRowView
        drwform = CType(BindingSourceActivity.Current, DataRowView)

        SQL_Update_DRV_ItemActivityList(drwform)

    End Sub

    ''' <summary>
    ''' Only ActivityId and ActivityText are written; ActivityIndex is the lookup key and is never
    ''' changed here.
    ''' </summary>
    Private Sub SQL_Update_DRV_ItemActivityList(ByVal adv1 As DataRowView)

        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub

        Using conn As New SqlConnection(Form1.SQLConnectionstringNeu)
            conn.Open()
            Dim sqlAdapterNeu As New SqlDataAdapter
            Dim sqlCmdNeu As New SqlCommand("UPDATE " & Form1.SQLTabelleAcitivityList & " " _
                             & "SET ActivityId = @ActivityId, " _
                             & "ActivityText = @ActivityText " _
                             & "WHERE ActivityIndex = @ActivityIndex" _
                             , conn)
            With sqlCmdNeu.Parameters
                .AddWithValue("@ActivityIndex", adv1("ActivityIndex"))
                .AddWithValue("@ActivityId", adv1("ActivityId"))
                .AddWithValue("@ActivityText", adv1("ActivityText"))
            End With
            Dim RowsAffected As Integer = sqlCmdNeu.ExecuteNonQuery()
            ' When the option on Form1 is checked, the number of updated rows is shown, which
            ' shows whether the key matched.
            If Form1.ButtonItem_SqlResult.Checked Then MsgBox(RowsAffected.ToString)

        End Using


    End Sub

    Private Sub SQL_Delete_ItemActivity(ByVal myIdx As Integer)

        ' Outside SQL mode this returns at once, so deletions only affect the rows in memory.
        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub

        Using conn As New SqlConnection(Form1.SQLConnectionstringNeu)
            conn.Open()
            Dim sqlAdapterNeu As New SqlDataAdapter
            Dim sqlCmdNeu As New SqlCommand("DELETE FROM " & Form1.SQLTabelleAcitivityList & " " _
                             & "WHERE (ActivityIndex = @ActivityIndex)" _
                             , conn)
            With sqlCmdNeu.Parameters
                .AddWithValue("@ActivityIndex", myIdx)
            End With
            sqlCmdNeu.ExecuteNonQuery()

        End Using

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' AddNew creates the row with its auto-incremented index, and EndEdit commits it to the
        ' table before that index is read.
        Dim adv1 As DataRowView = CType(BindingSourceActivity.AddNew, DataRowView)
        adv1.EndEdit()

        If Form1.OpenMode = Form1.OpenSql Then 'SQL Server 
            Using conn As New SqlConnection(Form1.SQLConnectionstringNeu)
                conn.Open()
                Dim sqlAdapterNeu As New SqlDataAdapter
                ' Only the index is inserted; the id and text reach the database later through the
                ' update that runs after each cell edit.
                Dim sqlCmdNeu As New SqlCommand("INSERT INTO " & Form1.SQLTabelleAcitivityList & "(ActivityIndex)" _
                     & "VALUES (@ActivityIndex)" _
                     , conn)
                sqlCmdNeu.Parameters.AddWithValue("@ActivityIndex", adv1("ActivityIndex"))
                sqlCmdNeu.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        If BindingSourceActivity.Count <= 0 Then Exit Sub

        ' If no row is selected, the current row is selected so that the delete acts on it.
        If DataGridViewX1.SelectedRows.Count <= 0 Then DataGridViewX1.CurrentRow.Selected = True

        Dim _aktIDX As Integer

        Dim _Result As DialogResult = MessageBox.Show("Ausgewählte Datensätze dauerhaft entfernen?" & vbCrLf & _
                                                      "Achtung: der Vorgang kann nicht rückgängig gemacht werden!", _
                                  "Datensatz löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If _Result = DialogResult.Yes Then
            Cursor = Cursors.WaitCursor

            For Each dgr2 As DataGridViewRow In DataGridViewX1.SelectedRows
                ' The index is read before the row is removed from the grid, because the delete
                ' command needs it afterwards.
                _aktIDX = CInt(dgr2.Cells("ActivityIndex").Value)
                DataGridViewX1.Rows.Remove(dgr2)
                SQL_Delete_ItemActivity(_aktIDX)
            Next


            Cursor = Cursors.Default
        End If

    End Sub

End Class
