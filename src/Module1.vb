' Shared helpers for the Windows Forms screens: they show the current date and time in labels,
' hide editors whose grid column is hidden, read cell values as strings without throwing, save and
' load a DataSet table as XML, remove selected list box items, fill a table from a SQL Server
' table, and convert between strings and byte arrays. Both XML loaders clear the target table
' before reading, so it ends up holding only the file's rows. OpenXMLDefaultFile falls back to the
' file dialog in OpenXMLFile when its path does not exist. Several routines read values held on
' Form1: the version label, the software folder, the open mode and the connection string.
Imports System.IO
Imports System.Xml

Module Module1
    Public Sub UpdateTime(ByVal xDate As Label, ByVal xTime As Label)
        ' The date has a two-digit day and month and a four-digit year, separated by dots, and
        ' TimeString supplies the current time of day as text.
        xDate.Text = System.DateTime.Now.Date.ToString("dd.MM.yyyy")
        xTime.Text = TimeString
    End Sub

    ''' <summary>
    ''' A visible column makes the label show the column's header text, so captions follow the grid.
    ''' A hidden column hides both label and editor. Nothing here makes a control visible again, so
    ''' a control stays hidden once it has been hidden.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal myDGV As DataGridView, ByVal ColString As String, ByVal LokLabel As Label, ByVal LokTb As TextBox)
        If myDGV.Columns(ColString).Visible = True Then
            LokLabel.Text = myDGV.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' This is the same rule as the TextBox overload, applied to a ComboBox editor.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal myDGV As DataGridView, ByVal ColString As String, ByVal LokLabel As Label, ByVal LokTb As ComboBox)
        If myDGV.Columns(ColString).Visible = True Then
            LokLabel.Text = myDGV.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' This is the same rule again, applied to a date input editor.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal myDGV As DataGridView, ByVal ColString As String, ByVal LokLabel As Label, ByVal LokTb As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        If myDGV.Columns(ColString).Visible = True Then
            LokLabel.Text = myDGV.Columns(ColString).HeaderText
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any failure turns into an empty string instead of an exception, such as an unknown column
    ''' name or a DBNull value that cannot convert to String.
    ''' </summary>
    Public Function ParseValueDRV(ByVal myAdv As DataRowView, ByVal xIndex As String) As String
        Try
            Return myAdv.Item(xIndex)
        Catch ex As Exception

        End Try
        Return ("")
    End Function

    ''' <summary>
    ''' An index out of range, or a cell whose Value is Nothing so that ToString throws, gives an
    ''' empty string.
    ''' </summary>
    Public Function ParseValueDRV(ByVal myAdv As DataGridViewRow, ByVal xIndex As Integer) As String
        Try
            Return myAdv.Cells(xIndex).Value.ToString
        Catch ex As Exception

        End Try
        Return ("")
    End Function

    Public Sub SaveFile2XML(ByVal myDS As DataSet, ByVal myTable As String, ByVal filename As String, ByVal verbose As Boolean)
        'Create a new FileStream to write with.
        Dim writer As XmlTextWriter

        ' The version label text goes into an XML comment at the top of the file.
        Dim Settingstitel As String = "Created with BDE Lite Win.exe " & Form1.LabelVersion.Text
        Dim strm As System.IO.FileStream
        Dim myEnc As System.Text.Encoding
        Try

            ' FileMode.Create overwrites an existing file of the same name.
            strm = New System.IO.FileStream(filename, IO.FileMode.Create)

            'Pass the filestream to a XmlTextWriter, Use Windows-1252
            myEnc = System.Text.Encoding.GetEncoding(1252)
            writer = New XmlTextWriter(strm, myEnc)
            With writer

                'Use indentation for the xml output.
                .Formatting = Formatting.Indented
                'Use two spaces for the indentation.
                .Indentation = 2
                'Write the Xml declaration.
                .WriteStartDocument()
                'Write the header comment.
                .WriteComment(Settingstitel)
            End With

            'Pass the writer to the dataset's writexml method.
            myDS.Tables(myTable).WriteXml(writer)
            writer.WriteEndDocument()
            writer.Flush()
            writer.Close()
        Catch ex As Exception
            ' Errors reach the user only when verbose is True, and otherwise the failure is
            ' silent.
            If verbose Then
                MessageBox.Show(ex.Message, "Write Error! ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Finally
            ' The stream is closed even when writing failed part way. After a successful run,
            ' writer.Close has already closed it.
            If strm IsNot Nothing Then strm.Close()
        End Try
    End Sub
    Public Function OpenXMLDefaultFile(ByVal myFile As String, ByVal myDS As DataSet, ByVal myTable As String) As String
        ' The path is shown to the user before every load attempt, including when the file is
        ' missing.
        MessageBox.Show(myFile, "Öffne XML Datenfile", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If File.Exists(myFile) Then
            ' Clearing first means the file's rows replace the table's rows instead of merging
            ' with them.
            myDS.Tables(myTable).Clear()
            ' XMLStream öffnen und darin enthaltenen XMLString einlesen:
            Using stream As New System.IO.FileStream(myFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.None)
                myDS.Tables(myTable).ReadXml(stream)
            End Using
            Return (myFile)
        Else
            Return OpenXMLFile(myDS, myTable)
        End If
    End Function
    Public Function OpenXMLFile(ByVal myDS As DataSet, ByVal myTable As String) As String
        Dim OpenFileDialog1 As New OpenFileDialog
        With OpenFileDialog1
            .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            .Title = "XML Datei auswählen"
            ' CheckFileExists is False, so a typed name that does not exist gets through the
            ' dialog; File.Exists then returns "" without touching the table.
            .CheckFileExists = False
            .InitialDirectory = Form1._mySoftwarePfad
        End With

        Dim myDA As DialogResult
        myDA = OpenFileDialog1.ShowDialog()
        If myDA = System.Windows.Forms.DialogResult.OK Then
            If File.Exists(OpenFileDialog1.FileName) Then
                myDS.Tables(myTable).Clear()
                ' XMLStream öffnen und darin enthaltenen XMLString einlesen:
                Using stream As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.None)
                    myDS.Tables(myTable).ReadXml(stream)
                End Using
                Return (OpenFileDialog1.FileName)
            Else
                Return ("")
            End If
        Else
            Return ("")
        End If
    End Function

    Public Sub DeleteSelectedItemsInListbox(ByVal lb As ListBox)
        Dim Idx As Integer
        Dim selectedIndices As New List(Of Integer)

        ' First make a list of the selected indices.
        For Each Idx In lb.SelectedIndices
            ' The indices are copied because SelectedIndices changes as items are removed. For
            ' example, with items 1 and 3 selected, removing 3 and then 1 is correct, but removing
            ' 1 first would shift the old item 3 to index 2.
            selectedIndices.Add(Idx)
        Next

        ' Reverse the order so that removing items does not shift the remaining indices.
        selectedIndices.Reverse()

        ' Remove the selected indices.
        For Each Idx In selectedIndices
            lb.Items.RemoveAt(Idx)
        Next

        selectedIndices = Nothing


    End Sub

    Public Function SQL_DatabaseReadComplete(ByVal myDS1 As DataSet, ByVal myTableName As String) As Boolean
        If Form1.OpenMode = Form1.OpenSql Then
            ' The table is emptied before the query, so a failed fill leaves it empty rather than
            ' holding the old rows. Outside SQL mode nothing is read and the function returns
            ' the Boolean default, False.
            myDS1.Tables(myTableName).Clear()

            ' Each "]" in the table name is doubled, so "a]b" becomes [a]]b] and stays a single
            ' bracketed identifier.
            Dim myNewDA As New SqlClient.SqlDataAdapter("Select * from [" & myTableName.Replace("]", "]]") & "]", Form1.SQLConnectionstringNeu)
            Try
                myNewDA.Fill(myDS1.Tables(myTableName))
            Catch ex As Exception
                MessageBox.Show(ex.Message, "SQL Problem beim Öffnen der Stammdaten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
            Return True
        End If
    End Function

    Public Function StringToByteArray(ByRef str As String) As Byte()
        ' Base64 is used here, and input that is not valid Base64 throws a FormatException.
        Return Convert.FromBase64String(str)
    End Function
    Public Function ByteArrayToString(ByRef Barr As Byte()) As String
        Return Convert.ToBase64String(Barr)
    End Function

    Public Function TextStringToByteArray(ByRef str As String) As Byte()
        ' The platform's default encoding is used, so characters it cannot represent may not
        ' survive a round trip through ByteArrayToTextString.
        Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
        Return encoding.GetBytes(str)
    End Function
    Public Function ByteArrayToTextString(ByRef Barr As Byte()) As String
        Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
        Return encoding.GetString(Barr)
    End Function

End Module
