''' <summary>
''' Form whose closing commits any unfinished cell edit in the dgvKonfig grid; its load handler does
''' nothing.
''' </summary>
Public Class Form_BDEJobSetup

    Private Sub Form_BDEJobSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Form_BDEJobSetup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        dgvKonfig.EndEdit()

    End Sub
End Class
