' Shows a login dialog that lists connection strings, read line by line from Form1's connection
' file, and hands the chosen one to Form1 along with an open mode. The dialog closes with OK for
' an SQL connection or for "no database", and with Cancel for neither. The same dialog loads,
' checks and saves a four-part license. On every close, Form1's demo flag is recomputed from the
' license file.
Imports System.IO

Public Class FormLogin

    Private Sub FormLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ": " & Form1.Text & " " & Form1.LabelVersion.Text

        ' If the file is missing the list stays empty, and the selection buttons can then only
        ' warn.
        If File.Exists(Form1.gbConnectionFileName) Then
            Dim sr As StreamReader
            Dim con As String
            Try
                ' A failed open exits the whole Load handler, so the license check below is
                ' skipped and the serial-number group stays visible.
                sr = New StreamReader(Form1.gbConnectionFileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Kein Zugriff auf SQLConnection.ini" & vbCrLf & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' Peek returns -1 at end of file; every line, blank ones included, becomes a list
            ' item.
            Do While sr.Peek() > -1
                con = sr.ReadLine()
                ListBox1.Items.Add(con)
            Loop
            sr.Close()
        End If

        Dim oL As New ClassLicense
        ' Only a valid stored license fills the four boxes and hides the serial entry group.
        If oL.CheckLicenseFile() Then
            TBS1.Text = oL.L1
            TBS2.Text = oL.L2
            TBS3.Text = oL.L3
            TBS4.Text = oL.L4

            GroupBoxSNr.Visible = False
        End If
    End Sub
    Private Sub FormLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim NoSerialNo As Boolean
        Dim oLT As New ClassLicense
        ' This runs whatever the DialogResult, so the file, not ButtonSave's in-memory flag,
        ' decides demo mode.
        If Not oLT.CheckLicenseFile() Then
            NoSerialNo = True
        Else
            NoSerialNo = False
        End If
        Form1.DemoVersion = NoSerialNo
        Form1.TBDemo.Visible = NoSerialNo
    End Sub
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick

        GetSQLAnmeldung()
        ' With nothing selected GetSQLAnmeldung only warned, so the dialog stays open.
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Callers decide whether to close; this only sets OpenSql and copies the selected line
    ''' verbatim as the new connection string.
    ''' </summary>
    Public Sub GetSQLAnmeldung()
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Bitte Anmeldeformat auswählen!", "SQL Anmeldung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Form1.OpenMode = Form1.OpenSql
        Form1.SQLConnectionstringNeu = CType(ListBox1.SelectedItem, String)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim oL As New ClassLicense
        ' The parts are written only after they pass the check; on failure nothing is stored.
        If oL.CheckLicense(TBS1.Text, TBS2.Text, TBS3.Text, TBS4.Text) Then
            oL.WriteLicense(TBS1.Text, TBS2.Text, TBS3.Text, TBS4.Text)
            MessageBox.Show("License OK!", "ProductID")
            Form1.DemoVersion = False
            GroupBoxSNr.Visible = False
        Else
            MessageBox.Show("License ERROR!" & vbCrLf & "Software in Demo Mode", "ProductID")
        End If
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        If ListBox1.Items.Count = 0 Then Exit Sub


        Dim oView As New Form_ChangeINI

        For Each str As String In ListBox1.Items
            ' Items are joined with CRLF, leaving a trailing newline that the empty-line filter
            ' below drops.
            oView.TextBox1.Text += str & vbCrLf

        Next
        oView.ShowDialog()
        If oView.DialogResult = Windows.Forms.DialogResult.OK Then
            ListBox1.Items.Clear()
            For i = 0 To oView.TextBox1.Lines.Length - 1
                ' Empty lines are skipped, so the list ends up with only non-empty lines.
                If Not String.IsNullOrEmpty(oView.TextBox1.Lines(i)) Then
                    ListBox1.Items.Add(oView.TextBox1.Lines(i))
                End If
            Next
            ' Unchecked, the edited list lasts only for this dialog session.
            If oView.CheckBox1.Checked Then

                ' An emptied list never overwrites the file.
                If ListBox1.Items.Count > 0 Then
                    Dim strArray(ListBox1.Items.Count - 1) As String
                    ListBox1.Items.CopyTo(strArray, 0)
                    File.WriteAllLines(Form1.gbConnectionFileName, strArray)

                    MessageBox.Show("SQL Connection File gespeichert", "")
                End If
            End If
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' This repeats GetSQLAnmeldung's check so the dialog cannot close with OK without a
        ' selection.
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Bitte Anmeldeformat auswählen!", "SQL Anmeldung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        GetSQLAnmeldung()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' OK is returned here too; Form1 tells this case apart by OpenMode.
        Form1.OpenMode = Form1.OpenNoDatabase
        Form1.ToolStripStatusLabel_Connection.Text = "Nothing"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Clearing the string with Cancel leaves Form1 with no new connection to apply.
        Form1.SQLConnectionstringNeu = ""

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
