' Shared helpers for Windows and telephony: turning a drive-letter path into its network path,
' finding the Windows folder, dialing a number, hanging up a call, and opening a column chooser
' for an Infragistics grid. Both dialing routines clean the number the same way, reduce it to
' digits and put the outside-line code in front. They then dial either through the TAPI3 line
' object held in syKonstanten or through tapiRequestMakeCall. When gTAPIextern is set,
' TAPI3_wählen writes a .cti XML file instead of dialing. TAPI3_Cancel works on the same shared
' line object.
Imports Infragistics.Win.UltraWinGrid
Imports System.Xml

Public Class Systemfunktionen

    ' Konstanten für die Handhabung der TAPI-Verbindung
    ' Bemerkung: Die Darstellungen beziehen sich auf die Win32-Dateien TAPI.H und TAPICONS.H  
    Const TAPIMEDIATYPE_AUDIO As Integer = &H8
    Const LINEADDRESSTYPE_PHONENUMBER As Integer = &H1


    ''' <summary>
    ''' ANSI variant: the caller supplies a preallocated string buffer and its length, and
    ''' GetUNCPath ignores the return code.
    ''' </summary>
    Private Declare Function WNetGetConnection Lib "mpr.dll" Alias "WNetGetConnectionA" (ByVal lpszLocalName As String, ByVal lpszRemoteName As String, ByRef cbRemoteName As Integer) As Integer

    Private Declare Function GetWindowsDirectory Lib "KERNEL32" Alias "GetWindowsDirectoryA" _
     (ByVal lpBuffer As String, ByVal nSize As Long) As Long


    ' Funktion zum Wählen über TAPI
    Private Declare Function tapiRequestMakeCall Lib "tapi32.dll" (ByVal stNumber As String, ByVal stDummy1 As String, ByVal stDummy2 As String, ByVal stDummy3 As String) As Integer


    ' wandelt einen Windows-Laufwerksbuchstaben in einen UNC-Pfad um, z.B. C:\Temp in \\meinRechner\C$\Temp
    Public Shared Function GetUNCPath(ByVal Path As String) As String

        Try
            ' Paths already in UNC form are returned unchanged. The empty check must run before
            ' Substring(0, 2), and a one-character path makes Substring throw, which the Catch
            ' rethrows.
            If Path.StartsWith("\\") Then Return Path
            If Path.Length = 0 Then Return String.Empty

            ' Beim Laufwerksbuchstaben der Doppelpunkt beibehalten,
            ' für WNetGetConnection ist der außer Acht zu lassen
            Dim Drv As String = Path.Substring(0, 2)
            ' Everything after the drive letter and colon, e.g. "C:\Temp" gives "\Temp".
            Dim PathBase As String = Path.Substring(2)

            ' A 260-character buffer for the API to write the remote name into, and its length is
            ' passed as the buffer size.
            Dim UNCPath As String = New String(" "c, 260)

            Dim LocalName As String = Path.Substring(0, 2)
            Call WNetGetConnection(LocalName, UNCPath, UNCPath.Length)

            UNCPath = UNCPath.Trim
            ' If nothing is left after trimming, the drive has no network mapping and the original
            ' path is returned.
            If UNCPath.Length > 0 Then
                Return UNCPath.Substring(0, UNCPath.Length - 1) & PathBase
            Else
                Return Path
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ' ermittelt das Windows-Verzeichnis in Abhängigkeit davon, ob das Programm unter 32- oder 64-Bit läuft
    Public Shared Function GetWinDir() As String

        Dim WinPath As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
        ' The comparison is upper-case, so "C:\Windows\system32" also matches, and cutting 9
        ' characters ("\System32") leaves "C:\Windows". Any other ending is returned unchanged.
        If WinPath.ToUpper.EndsWith("\SYSTEM32") Then WinPath = WinPath.Substring(0, WinPath.Length - 9)
        Return WinPath

    End Function

    Public Shared Sub TAPI_wählen(ByVal nAmt As String, ByVal nNummer As String)
        Dim stProgrammName As String
        Dim lnTAPIFehler As Long

        ' die Home-made Telefonummer aufbereiten
        nNummer = nNummer.Replace("+", "00")
        nNummer = nNummer.Replace("/", "")   ' slash sollen passieren
        nNummer = nNummer.Replace("#", "")   ' # sollen passieren
        nNummer = nNummer.Replace("(", "")
        nNummer = nNummer.Replace(")", "")
        nNummer = nNummer.Replace("[", "")
        nNummer = nNummer.Replace("]", "")
        nNummer = nNummer.Replace("-", "")
        nNummer = nNummer.Replace(" ", "")

        ' Separators are already removed here, so "0043" can be seen at the start. This routine
        ' swaps the Austrian code for 0 whatever the user's country is.
        If nNummer.StartsWith("0043") Then nNummer = ("0" & Trim(nNummer.Substring(4)))


        ' alle nicht-numerischen Zeichen aussondern
        Dim nNummerNew As New System.Text.StringBuilder()
        ' Drops every character that is not a digit, including ones the Replace calls above left
        ' behind.
        For Each ch As Char In nNummer.ToCharArray
            If Char.IsDigit(ch) Then nNummerNew.Append(ch)
        Next
        nNummer = nNummerNew.ToString

        ' den Telefoncode anbringen
        stProgrammName = (Trim(nAmt) & nNummer)


        ' TAPI-Routine anwerfen 
        lnTAPIFehler = tapiRequestMakeCall(stProgrammName, "", "", "")

        ' TAPI hat einen Fehler gemeldet. 
        If lnTAPIFehler < 0 Then
            ' Fehlermeldung zusammenbasteln
            stProgrammName = ("Fehler " & CStr(lnTAPIFehler)) & " bei Verarbeitung von Nummer " & nNummer & " aufgetreten "

            ' Fehlermeldung auf dem Schirm darstellen
            MsgBox(stProgrammName, MsgBoxStyle.Exclamation, "TAPI-Fehler")
        End If

    End Sub
    Public Shared Sub TAPI3_wählen(ByVal nAmt As String, ByVal nNummer As String)
        Dim stProgrammName As String
        Dim lnTAPIFehler As Long

        ' Chooses between dialing from this machine and handing the number off through a file.
        If Not syKonstanten.gTAPIextern Then

            ' die Home-made Telefonummer aufbereiten
            nNummer = nNummer.Replace("+", "00")
            nNummer = nNummer.Replace("/", "")   ' slash sollen passieren
            nNummer = nNummer.Replace("#", "")   ' # sollen passieren
            nNummer = nNummer.Replace("(", "")
            nNummer = nNummer.Replace(")", "")
            nNummer = nNummer.Replace("[", "")
            nNummer = nNummer.Replace("]", "")
            nNummer = nNummer.Replace("-", "")
            nNummer = nNummer.Replace(" ", "")

            ' Only the user's own country code is replaced, e.g. "0049301234" with gUSRland "D"
            ' gives "0301234". For IT the code is removed and no 0 is added.
            If nNummer.StartsWith("0043") And syKonstanten.gUSRland = "A" Then nNummer = ("0" & Trim(nNummer.Substring(4)))
            If nNummer.StartsWith("0049") And syKonstanten.gUSRland = "D" Then nNummer = ("0" & Trim(nNummer.Substring(4)))
            If nNummer.StartsWith("0041") And syKonstanten.gUSRland = "CH" Then nNummer = ("0" & Trim(nNummer.Substring(4)))
            If nNummer.StartsWith("0039") And syKonstanten.gUSRland = "IT" Then nNummer = (Trim(nNummer.Substring(4)))

            ' alle nicht-numerischen Zeichen aussondern
            Dim nNummerNew As New System.Text.StringBuilder()
            For Each ch As Char In nNummer.ToCharArray
                If Char.IsDigit(ch) Then nNummerNew.Append(ch)
            Next
            nNummer = nNummerNew.ToString

            ' With a TAPI3 line the call goes through it. Otherwise the assisted-telephony call is
            ' used.
            If syKonstanten.gTAPIline IsNot Nothing Then
                Try

                    ' Anruf bei der TAPI3-Telefonie anmelden
                    Dim call1 As TAPI3Lib.ITBasicCallControl = syKonstanten.gTAPIline.CreateCall(Trim(nAmt) & nNummer, LINEADDRESSTYPE_PHONENUMBER, TAPIMEDIATYPE_AUDIO)
                    ' Wählvorgang um die eingestellte Verzögerung (Millisekunden) aufschieben
                    System.Threading.Thread.Sleep(syKonstanten.gTapiDelay)
                    ' Anruf soll gestartet werden
                    call1.Connect(False)
                Catch ex As Exception
                    MsgBox("Fehler in lokalem TAPI-Treiber oder Telefonanlage." & vbCrLf & _
                           "Bitte Telefonmonitor beenden und neu starten" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "Telefonverbindung herstellen (TAPI)...")
                End Try
            Else
                ' Ziffernfolgen für die Telefonanlage zusammenstecken
                stProgrammName = (Trim(nAmt) & nNummer)

                ' TAPI-Routine anwerfen 
                lnTAPIFehler = tapiRequestMakeCall(stProgrammName, "", "", "")

                ' TAPI hat einen Fehler gemeldet. 
                If lnTAPIFehler < 0 Then
                    ' Fehlermeldung zusammenbasteln
                    stProgrammName = ("Fehler " & CStr(lnTAPIFehler)) & " bei Verarbeitung von Nummer " & nNummer & " aufgetreten "
                    ' Fehlermeldung auf dem Schirm darstellen
                    MsgBox("Fehler in lokalem TAPI-Treiber oder Telefonanlage." & vbCrLf & _
                           "Bitte Telefonmonitor beenden und neu starten" & vbCrLf & vbCrLf & stProgrammName, MsgBoxStyle.Exclamation, "Telefonverbindung herstellen (Windows-Wählhilfe)...")
                End If
            End If

        Else

            ' The GUID gives each request its own file name. The root element TAPICALL holds an
            ' empty Name and the number. Here the number has not been cleaned, and the
            ' outside-line code is not included.
            Dim xw As XmlTextWriter = Nothing

            xw = New XmlTextWriter(syKonstanten.gUserApplPath & "\temp\" & Guid.NewGuid.ToString() & ".cti", System.Text.Encoding.UTF8)
            xw.Formatting = Formatting.Indented
            xw.WriteStartDocument(True)
            xw.WriteStartElement("TAPICALL")
            xw.WriteElementString("Name", "")
            xw.WriteElementString("Number", nNummer)
            xw.WriteEndElement()

            xw.WriteEndDocument()
            xw.Close()

        End If

    End Sub
    ''' <summary>
    ''' Takes the first call listed on the shared line and disconnects it with code 0. Every failure
    ''' is swallowed silently, including a missing line or no active call.
    ''' </summary>
    Public Shared Sub TAPI3_Cancel()
        If Not syKonstanten.gTAPIextern Then

            Try
                ' lokale Liste durchgehen
                Dim X As TAPI3Lib.IEnumCall = syKonstanten.gTAPIline.EnumerateCalls

                ' Anzahl der abgerufenen Anrufe
                Dim nAbgerufen As UInteger = Convert.ToUInt32(0)

                Try
                    Dim HV As TAPI3Lib.ITCallInfo
                    ' Asks for at most one call from the enumeration.
                    X.Next(Convert.ToUInt32(1), HV, nAbgerufen)
                    Dim ax As TAPI3Lib.ITBasicCallControl = CType(HV, TAPI3Lib.ITBasicCallControl)
                    ax.Disconnect(0)

                    HV.ReleaseUserUserInfo()

                Catch exHV As Exception

                End Try


            Catch ex As Exception

            End Try

        Else

            ' nix


        End If

    End Sub

    ''' <summary>
    ''' Form and grid are late-bound objects, and the chooser lists the columns of the first band
    ''' only.
    ''' </summary>
    Public Shared Sub ShowSpaltenAuswahlDialog(ByRef xForm As Object, ByRef xGrid As Object)
        Dim x As New ColumnChooserDialog(1.0F)
        x.Owner = xForm
        With x.ColumnChooserControl
            .SourceGrid = xGrid
            .CurrentBand = xGrid.DisplayLayout.Bands(0)
            .Style = ColumnChooserStyle.AllColumnsWithCheckBoxes
            .MultipleBandSupport = CType(2, MultipleBandSupport)
            ' gCustOpt06 "A" sorts the list alphabetically. Any other value keeps the grid's
            ' column order.
            If syKonstanten.gCustOpt06 = "A" Then
                .ColumnDisplayOrder = ColumnDisplayOrder.Alphabetical
            Else
                .ColumnDisplayOrder = ColumnDisplayOrder.SameAsGrid
            End If
        End With

        ' Overwritten below by a count that skips columns excluded from the chooser.
        Dim formHeight As Integer = xGrid.DisplayLayout.Bands(0).Columns.Count * 21 + 37
        Dim n As Long

        For Each c As UltraGridColumn In xGrid.DisplayLayout.Bands(0).Columns
            If Not c.ExcludeFromColumnChooser = ExcludeFromColumnChooser.True Then
                n += 1
            End If
        Next

        ' Each listed column takes 21 pixels, plus 37, capped at 750. For example, 10 columns with
        ' 2 excluded give 8 * 21 + 37 = 205.
        formHeight = n * 21 + 37

        If formHeight > 750 Then formHeight = 750
        x.Size = New Size(230, formHeight)
        x.Text = "Spalten auswählen"
        ' Shown without blocking, and owned by xForm.
        x.Show()
    End Sub

End Class
