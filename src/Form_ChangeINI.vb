''' <summary>
''' Acts as a modal confirm-or-cancel dialog. The OK and Esc buttons set DialogResult and close the
''' form, so the caller of ShowDialog gets the choice. The test button instead takes the text
''' selected in TextBox1 as a SQL Server connection string and, after a Yes/No prompt, tries to open
''' it.
''' </summary>
Public Class Form_ChangeINI

    Private Sub ButtonOK_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles ButtonOK.Click

        ' ShowDialog returns this value; closing without setting it would report Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonEsc_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles ButtonEsc.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        Dim result As DialogResult

        ' Only the selected text is shown, so with nothing selected the message body is empty.
        result = MessageBox.Show(TextBox1.SelectedText, "SQL Verbindung prüfen?", MessageBoxButtons.YesNo)
        If result = Windows.Forms.DialogResult.Yes Then
            Try
                ' The selected text is the connection string itself. A malformed string throws
                ' here and an unreachable server throws at Open; both are caught below.
                Using con As New SqlClient.SqlConnection(TextBox1.SelectedText)
                    con.Open()
                End Using
                ' Reached only if Open returned without throwing.
                MessageBox.Show("SQL Verbindung OK", "SQL Verbindung prüfen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' Only the message is shown, and the form stays open with its DialogResult
                ' untouched.
                MessageBox.Show(ex.Message, "SQL Verbindung prüfen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

End Class
