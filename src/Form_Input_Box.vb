''' <summary>
''' Shows a modal prompt and returns what the user typed or picked. Each start overload sets the
''' title, shows one input control and hides the other, then blocks on ShowDialog and returns that
''' control's text once the dialog closes. The digit buttons append to the text box and the clear
''' button empties it. OK sets DialogResult before closing, while the other button only closes, but
''' start returns the control's text whichever button was used.
''' </summary>
Public Class Form_Input_Box
    Function start(ByVal myheader As String) As String
        Me.Text = myheader
        TextBox1.Visible = True : ComboBox1.Visible = False : ComboBox1.BackColor = Color.Yellow
        Me.ShowDialog()
        Return TextBox1.Text
    End Function
    ''' <summary>
    ''' The ComboFlag value is never read, so calling this overload with either True or False
    ''' selects combo-box mode.
    ''' </summary>
    Function start(ByVal myheader As String, ByVal ComboFlag As Boolean) As String
        Me.Text = myheader
        TextBox1.Visible = False : ComboBox1.Visible = True
        ComboBox1.Focus()
        ComboBox1.BackColor = Color.Yellow
        Me.ShowDialog()
        ' Read after ShowDialog returns, so this is the text left in the combo box when the dialog
        ' closed.
        Return ComboBox1.Text
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog returns this value to anyone who checks it; the text is returned by start
        ' either way.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no DialogResult set, closing reports Cancel from ShowDialog.
        Me.Close()
    End Sub

    Private Sub ButtonNr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr1.Click
        ' The keypad buttons only append to TextBox1, so they affect the result only in text-box
        ' mode. For example, pressing 4 then 2 returns "42".
        TextBox1.Text &= "1"
    End Sub

    Private Sub ButtonNr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr2.Click
        TextBox1.Text &= "2"
    End Sub

    Private Sub ButtonNr3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr3.Click
        TextBox1.Text &= "3"
    End Sub

    Private Sub ButtonNr4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr4.Click
        TextBox1.Text &= "4"
    End Sub

    Private Sub ButtonNr5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr5.Click
        TextBox1.Text &= "5"
    End Sub

    Private Sub ButtonNr6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr6.Click
        TextBox1.Text &= "6"
    End Sub

    Private Sub ButtonNr7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr7.Click
        TextBox1.Text &= "7"
    End Sub

    Private Sub ButtonNr8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr8.Click
        TextBox1.Text &= "8"
    End Sub

    Private Sub ButtonNr9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr9.Click
        TextBox1.Text &= "9"
    End Sub

    Private Sub ButtonNr0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNr0.Click
        TextBox1.Text &= "0"
    End Sub

    Private Sub ButtonNrClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNrClr.Click
        ' Empties the text box, so start returns an empty string unless more digits are pressed
        ' before closing.
        TextBox1.Text = ""
    End Sub

    Private Sub Form_Input_Box_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
