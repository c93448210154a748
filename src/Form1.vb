''' <summary>
''' Main window that connects the app's shared settings to its dialogs. On load it shows
''' Class1.t_Version and, for each of the connection and job-list ini paths, copies a same-named
''' file from the startup folder when the target is missing; the name is cut at its last backslash,
''' keeping that backslash, and any copy error is ignored. When shown it runs FormLogin modally and
''' closes on any result but OK. Otherwise it sets the status text from the shared OpenMode, adding
''' SQLConnectionstringNeu in SQL mode. Tiles open modal forms titled with the tile's text, each
''' checkbox enables one tile, and two items close the form.
''' </summary>
Public Class Form1
    Public Shared _myDocuments As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AE-BDELite"
    Public Shared _myRoaming As String = Application.UserAppDataPath
    'For Demo 
    Public Const DemoMax = 12
    Public Shared _mySoftwarePfad As String = Application.StartupPath
    Public Shared gbConnectionFileName As String = Application.UserAppDataPath & "\" & "SQLConnection.ini"

    Public Shared FileSerialNo As String = Application.UserAppDataPath & "\" & "AES8435.dat"
    Public Shared FileSerialNoDigits As String = "N5"

    Public Shared gbDebugMode As Boolean = False
    Public Shared OpenMode As Integer
    Public Const OpenNoDatabase As Integer = 0
    Public Const OpenSql As Integer = 1
    Public Const OpenXml As Integer = 2

    Public Shared DemoVersion As Boolean = True
    Public Shared _FileJobListINI As String = Application.UserAppDataPath & "\" & "bde_lite_joblist.ini"
    Public Shared _FileJobListDemo As String = "BDE_JobListSample.xml"
    Public Shared _FileWorkRegisterDemo As String = "BDE_WorkRegisterSample.xml"
    Public Shared _FileBDEDatenDemo As String = "BDE_DataSample.xml"

    Public Shared SQLTabelleBDEData As String = "BDEData"
    Public Shared SQLTabelleAcitivityList As String = "BDEWorkRegister"
    Public Shared SQLTabelleJobList As String = "BDEJobList"


    Public Const _Prod_Typ As String = "Produktionsauftrag"
    Public Shared SQLConnectionstringNeu As String


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelVersion.Text = Class1.t_Version
        CopyStartFile(gbConnectionFileName)
        CopyStartFile(_FileJobListINI)
    End Sub
    Private Sub CopyStartFile(myFile As String)
        If Not IO.File.Exists(myFile) Then
            Try
                Dim datei As String = myFile.Substring(myFile.LastIndexOf("\"c))
                IO.File.Copy(Application.StartupPath + datei, myFile)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim _dlg As New FormLogin()
        _dlg.ShowDialog()

        If _dlg.DialogResult <> Windows.Forms.DialogResult.OK Then
            Me.Close()
            Return
        End If

        Select Case OpenMode
            Case OpenNoDatabase
                Me.ToolStripStatusLabel1.Text = "NO DATABASE"
            Case OpenSql
                Me.ToolStripStatusLabel1.Text = "SQL Mode"
                Me.ToolStripStatusLabel_Connection.Text = SQLConnectionstringNeu
            Case OpenXml
                Me.ToolStripStatusLabel1.Text = "XML File Mode"
        End Select
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub MetroTileItem14_Click(sender As Object, e As EventArgs) Handles MetroTileItem14.Click
        Dim _dlg As New Form_BDEWorkRegisterDataInput
        _dlg.Text = MetroTileItem14.Text
        _dlg.ShowDialog()
    End Sub

    Private Sub MetroTileItem13_Click(sender As Object, e As EventArgs) Handles MetroTileItem13.Click
        Dim _dlg As New Form_BDEJobTabelle()
        _dlg.Text = MetroTileItem13.Text
        _dlg.ShowDialog()
    End Sub

    Private Sub MetroTileItem10_Click(sender As Object, e As EventArgs) Handles MetroTileItem10.Click
        Dim _dlg As New Form_BDEDataTabelle()
        _dlg.Text = MetroTileItem10.Text
        _dlg.ShowDialog()
    End Sub

    Private Sub MetroTileItem3_Click(sender As Object, e As EventArgs) Handles MetroTileItem3.Click
        Dim _dlg As New Form_BDEWorkRegisterTabelle()
        _dlg.Text = MetroTileItem3.Text
        _dlg.ShowDialog()
    End Sub

    Private Sub MetroTileItem8_Click(sender As Object, e As EventArgs) Handles MetroTileItem8.Click
        Me.Close()
    End Sub

    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        Me.Close()
    End Sub

    Private Sub ButtonItem5_Click(sender As Object, e As EventArgs) Handles ButtonItem5.Click
        If IO.Directory.Exists(Application.UserAppDataPath) Then
            Process.Start("explorer.exe", Application.UserAppDataPath)
        End If
    End Sub

    Private Sub CheckBoxX_DataMon_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX_DataMon.CheckedChanged
        MetroTileItem10.Enabled = CheckBoxX_DataMon.Checked
    End Sub

    Private Sub CheckBoxX_WorkRegister_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX_WorkRegister.CheckedChanged
        MetroTileItem3.Enabled = CheckBoxX_WorkRegister.Checked
    End Sub

    Private Sub CheckBoxX_WorkInput_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX_WorkInput.CheckedChanged
        MetroTileItem14.Enabled = CheckBoxX_WorkInput.Checked
    End Sub

    Private Sub CheckBoxX_JobList_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX_JobList.CheckedChanged
        MetroTileItem13.Enabled = CheckBoxX_JobList.Checked
    End Sub
End Class
