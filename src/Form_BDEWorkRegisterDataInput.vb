' A dialog that loads activities into a local DataSet, shows each one as an "id;text" entry in a
' list, and on confirm inserts one record into a SQL table. The record holds the current time and
' the form's field values, including the activity the user double-clicked. Load runs before Shown,
' so the columns are defined before the read fills the table. The insert only happens in OpenSql
' mode.
Imports System.Data.SqlClient
Public Class Form_BDEWorkRegisterDataInput

    Private DS_WorkRegisterInput As New DataSet
    ''' <summary>
    ''' The table takes the activity-list table's name, so the read in Shown and the loop over
    ''' Tables(...) address this same table by that name.
    ''' </summary>
    Private DT_WorkRegisterInput As DataTable = DS_WorkRegisterInput.Tables.Add(Form1.SQLTabelleAcitivityList)

    Private Sub Form_BDEWorkRegisterDataInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTime(LabelDate, LabelTime)

        Dim Column As DataColumn = Nothing
        Column = DT_WorkRegisterInput.Columns.Add("ActivityId", Type.GetType("System.String"))

        Column = DT_WorkRegisterInput.Columns.Add("ActivityText", Type.GetType("System.String"))

        ' ActivityIndex auto-increments and rejects nulls, so each row gets its own index without
        ' the source supplying one. With the default seed and step, rows are numbered 0, 1, 2 and
        ' so on.
        Column = DT_WorkRegisterInput.Columns.Add("ActivityIndex", Type.GetType("System.Int64"))
        Column.AllowDBNull = False
        Column.AutoIncrement = True

    End Sub

    Private Sub Form_BDEWorkRegisterDataInput_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Form1.OpenMode <> Form1.OpenSql Then
            MessageBox.Show("Im Demo Modus / ohne SQL Datenbank stehen die Tätigkeiten nicht zur Verfügung!", "Eingabe Tätigkeiten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        SQL_DatabaseReadComplete(DS_WorkRegisterInput, Form1.SQLTabelleAcitivityList)
        Dim Element As String
        For Each RowItem As DataRow In DS_WorkRegisterInput.Tables(Form1.SQLTabelleAcitivityList).Rows
            ' Id and text are joined with a semicolon, so id "A1" and text "Drill" give
            ' "A1;Drill". This whole string is what a double-click copies into TextBoxX1 and what
            ' is later stored as xToDo.
            Element = RowItem.Item("ActivityId").ToString & ";" & RowItem.Item("ActivityText").ToString
            ListBox1.Items.Add(Element)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        UpdateTime(LabelDate, LabelTime)
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' A double-click with nothing selected leaves SelectedIndex at -1, so nothing is copied.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        TextBoxX1.Text = ListBox1.SelectedItem
        TextBoxX_Value.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The insert runs before Close, so an exception from it skips Close and the dialog stays
        ' open; outside OpenSql nothing is saved and the dialog still closes.
        InsertSQLValue_WorkRegisterDataInputItem()
        Close()
    End Sub


    Public Sub InsertSQLValue_WorkRegisterDataInputItem()

        If Form1.OpenMode <> Form1.OpenSql Then Exit Sub

        Using DbConnection As New SqlClient.SqlConnection(Form1.SQLConnectionstringNeu)
            Dim DbCommand As SqlClient.SqlCommand
            ' Only the table name is concatenated into the statement; every value goes in through
            ' a parameter.
            Dim SQLTemplate As String = "INSERT INTO " & Form1.SQLTabelleBDEData & " (xDate, xType, xPersId, xOrderNo, xToDo, xValue) VALUES (@Datum, @Typ, @PersId, @OrderNo, @ToDo, @Value)"

            DbConnection.Open()

            ' Create new DataAdapter
            Dim DiskDataAdapter As New SqlClient.SqlDataAdapter

            DbCommand = New SqlClient.SqlCommand(SQLTemplate, DbConnection)
            ' xDate comes from the clock at the moment of saving, not from the date and time shown
            ' in the labels.
            DbCommand.Parameters.AddWithValue("@Datum", DateTime.Now)
            DbCommand.Parameters.AddWithValue("@Typ", ComboBoxEx1.Text)
            DbCommand.Parameters.AddWithValue("@PersId", TextBoxX_Mitarbeiter.Text)
            DbCommand.Parameters.AddWithValue("@OrderNo", TextBoxX_OrderNo.Text)
            DbCommand.Parameters.AddWithValue("@ToDo", TextBoxX1.Text)
            DbCommand.Parameters.AddWithValue("@Value", TextBoxX_Value.Text)

            ' Exactly one row is inserted per call. Using closes the connection even if the insert
            ' throws.
            DbCommand.ExecuteNonQuery()
        End Using

    End Sub



End Class
