' Holds shared UI text constants and a version value, plus a license check tied to the current
' computer. ClassLicense.WriteLicense writes the file named by Form1.FileSerialNo with two lines.
' The first holds four key parts between fixed five-character markers. The second holds the
' machine name with every byte raised by 3. CheckLicenseFile calls ReadLicense first, which fills
' the shared fields L1–L4 and LPC from that file. It then validates the parts with CheckLicense
' and undoes the byte shift to compare the result with Environment.MachineName.
Imports System.IO
Imports System.Text

#Region "Class1"
Public Class Class1

#Region "Konstanten"
    Public Const t_DEUTSCH As Int32 = 0
    Public Const t_ENGLISH As Int32 = 1

#Region "Deutsche Meldungen"

#Region "Config Datei nicht lesbar"
    Public Const t_Conf_nicht_lesbar1 As String = "Hinweis 01: CONF Datei mit Warengruppen u. Lagerorten nicht vorhanden oder nicht lesbar!"
    Public Const t_Conf_nicht_lesbar2 As String = "Hinweis 02: CONF File enthält fehlerhafte Daten!"
    Public Const t_Conf_Schreibfehler As String = "Schreibfehler: Kann CONF Datei nicht schreiben!"
#End Region
#Region "Datensatz löschen"
    Public Const t_Datensatz_loeschen_Header As String = "Datensatz löschen"
    Public Const t_Wollen_Sie_Satz_loeschen As String = "Ausgewählte Datensätze dauerhaft entfernen?" & vbNewLine & "Achtung: der Vorgang kann nicht rückgängig gemacht werden!"
#End Region
#Region "Export "
    Public Const t_CSVArtikelexport_gespeichert As String = "CSV Artikelexport gespeichert in "
#End Region

#End Region
#End Region

#Region "Variablen"
    ''' <summary>
    ''' Declared without a type, so it is Object; the shared constructor fills it before Class1's
    ''' shared fields are first used, which is why Form1 can read it on load.
    ''' </summary>
    Public Shared t_Version
    Public Const t_Datum As String = "Datum"

#End Region

#Region "Globale Variblen"
    Shared Sub New()
        t_Version = "1.1.2"
    End Sub

#End Region

End Class
'Class1v
#End Region


#Region "Klasse Serialnummer"

''' <summary>
''' L1–L4 and LPC are written by ReadLicense and read by CheckLicenseFile, so they hold the last
''' file read and stay Nothing until a read succeeds.
''' </summary>
Public Class ClassLicense
    Public L1 As String
    Public L2 As String
    Public L3 As String
    Public L4 As String
    Public LPC As String


    ''' <summary>
    ''' Returns True only when the file exists, ReadLicense succeeds, the parts pass CheckLicense,
    ''' and the second line with 3 subtracted from each byte equals the machine name; every other
    ''' path falls through to False.
    ''' </summary>
    Public Function CheckLicenseFile() As Boolean
        If System.IO.File.Exists(Form1.FileSerialNo) Then
            If ReadLicense() = True Then
                Dim L1str As String = L1
                Dim L2str As String = L2
                Dim L3str As String = L3
                Dim L4str As String = L4
                Dim LPCstr As String = LPC
                If CheckLicense(L1str, L2str, L3str, L4str) = True Then
                    Dim bytes(255) As Byte
                    bytes = TextStringToByteArray(LPCstr)
                    Dim s As Int16 = bytes.Length

                    For i As Integer = 0 To s - 1
                        ' Reverses the +3 applied to each byte in WriteLicense.
                        bytes(i) = bytes(i) - 3
                    Next
                    LPCstr = ByteArrayToTextString(bytes)
                    If LPCstr <> Environment.MachineName Then
                        Return False
                    End If
                    Return True
                End If
            End If
        End If
        Return False
    End Function
    '=============================================================================
    Public Function CheckLicense(ByVal myV1 As String, ByVal myV2 As String, ByVal myV3 As String, ByVal myV4 As String) As Boolean

        ' These fixed lengths match the slice widths ReadLicense cuts, so a part of any other
        ' length fails before parsing.
        If myV1.Length <> 4 Then Return False
        If myV2.Length <> 6 Then Return False
        If myV3.Length <> 9 Then Return False

        Try
            Dim TestZahl As Integer
            Dim myT1 As String = myV1.Substring(0, 2)
            ' The first two characters of part one must equal Form1.FileSerialNoDigits.
            If myT1 <> Form1.FileSerialNoDigits Then Return False

            Dim Summe As Integer = 0
            Dim ich As Integer
            ' Each of the six characters of part two must parse as a number; a non-digit throws
            ' and the Catch returns False. Example: 124455 sums to 21, which is nonzero and
            ' divisible by 7, so it passes.
            For i As Integer = 0 To 5            'checken ob Summe der Seriennummer durch 7 Teilbar
                TestZahl = Convert.ToInt32(Decimal.Parse(myV2.Substring(i, 1)))
                Summe = Summe + TestZahl
            Next
            If Summe = 0 Then Return False
            ich = Summe Mod 7
            If ich <> 0 Then Return False

            ' Characters 2 and 3 of part three must hold that same sum, for example "21" for
            ' 124455.
            TestZahl = Convert.ToInt32(Decimal.Parse(myV3.Substring(2, 2)))

            If Summe <> TestZahl Then Return False
        Catch ex As Exception
            Return False
        End Try
        '
        '   alles ok!
        '   
        Return True
    End Function
    '=============================================================================
    Public Sub WriteLicense(ByVal myV1 As String, ByVal myV2 As String, ByVal myV3 As String, ByVal myV4 As String)
        Dim myHD As String
        Dim ms As StreamWriter
        Try
            ' Passing False overwrites any existing file; if it cannot be opened, the error is
            ' shown and nothing is written.
            ms = New StreamWriter(Form1.FileSerialNo, False)
        Catch e As Exception
            MessageBox.Show(e.Message, "Write License", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        ' Each marker is five characters, so ReadLicense can cut at offsets 5, 14, 25 and 39; this
        ' lines up only when the parts are 4, 6 and 9 characters long, and part four is read back
        ' as exactly 7 characters.
        ms.Write("5ghz6")
        ms.Write(myV1)
        ms.Write("73b37")
        ms.Write(myV2)
        ms.Write("zblk1")
        ms.Write(myV3)
        ms.Write("ke3fj")
        ms.Write(myV4)
        ms.WriteLine("jd8ef")

        'Convert ComputerNaameToByte-Array
        myHD = Environment.MachineName.ToString()
        Dim bytes(255) As Byte
        bytes = TextStringToByteArray(myHD)

        Dim s As Int16 = bytes.Length
        For i As Integer = 0 To s - 1
            ' Each byte of the machine name is raised by 3; CheckLicenseFile subtracts it again
            ' before comparing.
            bytes(i) = bytes(i) + 3
        Next
        myHD = ByteArrayToTextString(bytes)
        ms.WriteLine(myHD)

        ms.Close()
    End Sub

    '=============================================================================
    Public Function ReadLicense() As Boolean
        Dim ms As StreamReader
        Try
            ms = New StreamReader(Form1.FileSerialNo, System.Text.Encoding.GetEncoding(1252))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR")
            Return False
        End Try
        '*************************
        Try
            ' Only the first two lines are used, because the body returns after one pass; an empty
            ' file skips the loop and reaches the final False.
            Do While ms.Peek() > -1
                Dim myT1 As String = ms.ReadLine
                ' Each slice skips a five-character marker; a line too short for any slice throws,
                ' and the Catch returns False.
                L1 = myT1.Substring(5, 4)
                L2 = myT1.Substring(14, 6)
                L3 = myT1.Substring(25, 9)
                L4 = myT1.Substring(39, 7)
                ' The second line is stored still shifted; CheckLicenseFile undoes the shift.
                myT1 = ms.ReadLine
                LPC = myT1
                ms.Close()
                Return True
            Loop
        Catch ex As Exception
            ms.Close()
            Return False
        End Try
        ms.Close()
        Return False
    End Function
End Class
#End Region
