Imports BDE_Lite_Win.Form1


Public Class Form_BDEJobDetails
    ''' <summary>
    ''' The bindings are built against whatever MyBindingSource holds when Load runs, so the caller
    ''' assigns it before showing the form.
    ''' </summary>
    Public MainAdv As DataRowView, MyBindingSource As BindingSource
    Private Sub Form_BDEJobDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Opens in the same window state as the main form, for example maximized.
        Me.WindowState = Form1.WindowState

        ' Füllen des Main Form


        Me.TextBoxX_Id.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "JobId"))
        Me.ComboBoxEx_Typ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Typ"))

        ' With formatting on, the date shows as dd.MM.yyyy and a DBNull value shows as empty text.
        ' OnPropertyChanged pushes every text change into the row, not only on leaving the field.
        Me.TextBoxX_Date1.DataBindings.Add(New Binding("Text", Me.MyBindingSource, "Date1", True, DataSourceUpdateMode.OnPropertyChanged, DBNull.Value, "dd.MM.yyyy"))
        Me.TextBoxX_OrderNo.DataBindings.Add(New Binding("Text", Me.MyBindingSource, "OrderNo"))
        Me.TextBoxX_CustNo.DataBindings.Add(New Binding("Text", Me.MyBindingSource, "CustNo"))
        Me.ComboBoxEx_ToDo.DataBindings.Add(New Binding("Text", Me.MyBindingSource, "ToDo"))
        Me.TextBoxX_ToDoText.DataBindings.Add(New Binding("Text", Me.MyBindingSource, "ToDoText"))

        Me.TextBoxX_Val1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Val1"))
        Me.TextBoxX_Unit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Unit1"))
        Me.TextBoxX_Status.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Kennz1"))

        Me.DateTimeInput_DatePlan.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "DatePlan"))
        Me.TextBoxX_PersNoPlan.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "PersNoPlan"))
        Me.TextBoxX_Loc1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Loc1"))
        Me.TextBoxX_Info.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Info"))

        Me.TextBoxX_PersNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "PersNo"))
        Me.DateTimeInput_Start.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "DateStart"))
        Me.TextBoxX_Val2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "Val2"))
        Me.DateTimeInput_End.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MyBindingSource, "DateEnd"))


        'Füllen des ComboBoxes  Typ
        Me.ComboBoxEx_Typ.Items.Add("Produktionsauftrag")

        ' Füllen des ComboBoxes ToDo
        'hier werden die Aktiviäten ausgelesen um in die ComboBox zu kommen
        SQL_DatabaseReadComplete(Form1.DataSet1, SQLTabelleAcitivityList)

        Dim test As String
        ' Each activity row becomes one "Id;Text" item. An ActivityId of 7 with the text Drill
        ' gives "7;Drill".
        For Each s1 As DataRow In Form1.DataSet1.Tables(SQLTabelleAcitivityList).Rows

            test = s1("ActivityId").ToString & ";" & s1("ActivityText").ToString
            Me.ComboBoxEx_ToDo.Items.Add(test)
        Next

    End Sub

    '*********************
    'Klick auf den Button im Datumsfeld blendet den Kalender ein oder aus
    Private Sub TextBoxX_Date1_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX_Date1.ButtonCustomClick

        ' Each button click flips the calendar between shown and hidden.
        Select Case MonthCalendar1.Visible
            Case True
                MonthCalendar1.Visible = False
            Case False
                MonthCalendar1.Visible = True
        End Select

    End Sub


    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles _
        MonthCalendar1.DateSelected
        ' Setting Text reaches Date1 through the OnPropertyChanged binding. The calendar then
        ' hides itself.
        Me.TextBoxX_Date1.Text = e.Start.Date.ToString("dd.MM.yyyy")
        Me.TextBoxX_Date1.Update()
        MonthCalendar1.Visible = False
    End Sub

    Private Sub TextBoxX_Date1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBoxX_Date1.Validating
        ' Empty text writes DBNull straight into the current row, so the date is cleared rather
        ' than kept.
        If String.IsNullOrEmpty(Me.TextBoxX_Date1.Text) Then
            Dim drv As DataRowView = CType(Me.MyBindingSource.Current, DataRowView)
            drv("Date1") = DBNull.Value
        End If
    End Sub

    Private Sub DateTimeInput_DatePlan_ButtonClearClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DateTimeInput_DatePlan.ButtonClearClick
        Dim drv As DataRowView = CType(Me.MyBindingSource.Current, DataRowView)
        ' EndEdit commits the cleared DatePlan to the row right away.
        drv("DatePlan") = DBNull.Value
        drv.EndEdit()
    End Sub


End Class
