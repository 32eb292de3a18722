' Helpers for the portal export form. They split an address into street and house number, pick and
' format the purchase price, map internal codes to portal values, and copy attachments and photos
' into TempdirUpload under GUID-based names. Each copy adds its size to the shared FTPsize
' counter, and some helpers write XML elements to the shared writer. A BackgroundWorker runs
' Export, logs its progress to PGMLOG and the list box, and CheckFTPlog turns the upload log into
' a single status message.
Imports System.Xml
Imports System.IO
Imports System.Xml.XPath
Imports System.ComponentModel
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GCON.syData
Imports GCON.syProfile
Imports GCON.syMapping
Imports GBO

Partial Public Class Immo_Portale_Export
    Inherits System.Windows.Forms.Form


#Region "Objekterstellung allgemein"

    ''' <summary>
    ''' Carries the portal and unit tables through e.Argument into BW_DoWork, which passes them to
    ''' Export.
    ''' </summary>
    Public Class ArgumentType
        Public nPortale As DataTable
        Public nEinheiten As DataTable

    End Class

#End Region

#Region "Straße aus xxxx trennen"
    ''' <summary>
    ''' Returns the text before the last space, so "Hauptstraße 12a" gives "Hauptstraße". IIf
    ''' evaluates both branches, so Substring runs even for empty input. With no space, LastIndexOf
    ''' is -1, Substring(0, -1) throws, and the Catch returns "".
    ''' </summary>
    Private Function xml_strasse(ByVal nStrasse As String) As String
        Try
            Return IIf(Len(Trim(nStrasse)) > 0, Trim(nStrasse.Substring(0, Trim(nStrasse).LastIndexOf(" "))), "")
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the text after the last space, so "Hauptstraße 12a" gives "12a". With no space, -1 +
    ''' 1 = 0 and the whole trimmed string is returned, so "Marktplatz" gives "Marktplatz". A
    ''' Nothing input throws, and the Catch returns "".
    ''' </summary>
    Private Function xml_hausnummer(ByVal nStrasse As String) As String
        Try
            Return IIf(Len(Trim(nStrasse)) > 0, Trim(nStrasse.Substring(Trim(nStrasse).LastIndexOf(" ") + 1)), "")
        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region

#Region "Kaufpreis"
    ''' <summary>
    ''' The flag picks the price: "J" uses mKPdecimal, "N" uses bKPdecimal, "I" uses nKPdecimal and
    ''' "A" gives "0". Any other flag gives "". Invariant culture keeps a dot as the separator, so
    ''' 250000.5 becomes "250000.5".
    ''' </summary>
    Public Function xml_kaufpreis(ByVal nKPstring As String, ByVal bKPdecimal As Decimal, ByVal nKPdecimal As Decimal, ByVal mKPdecimal As Decimal) As String
        Select Case nKPstring
            Case "J"
                Return mKPdecimal.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "N"
                Return bKPdecimal.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "I"
                Return nKPdecimal.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "A"
                Return "0"
            Case Else
                Return ""
        End Select
    End Function
#End Region

#Region "Anhang bzw. Dokument einfügen"
    ''' <summary>
    ''' Copies the source file to TempdirUpload as GUID_NN.ext, for example nLfd 3 and "pdf" give
    ''' "GUID_03.pdf". It adds the file length to FTPsize and then writes an anhang element that
    ''' points to that name. The copy runs before any XML is written, so a failed copy writes
    ''' nothing, and every exception is swallowed.
    ''' </summary>
    Private Sub xml_anhang(ByVal rWA As WWW_ANHANG, ByVal nGuid As String, ByVal nLfd As Long, ByVal nTyp As String)

        Dim infile As String = TempdirUpload & nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype

        Try
            System.IO.File.Copy(xFilePath(gFilePath & rWA._STfilename), infile, True)
            Dim f As New System.IO.FileInfo(infile)
            FTPsize = FTPsize + f.Length

            writer.WriteStartElement("anhang")
            writer.WriteAttributeString("location", "EXTERN")
            writer.WriteAttributeString("gruppe", IIf(nTyp = "D", "DOKUMENTE", "BILD"))
            writer.WriteElementString("anhangtitel", rWA.WAtext)
            writer.WriteElementString("format", rWA._STfiletype)
            writer.WriteStartElement("daten")
            writer.WriteElementString("pfad", nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype)
            writer.WriteEndElement() 'To close "daten"
            writer.WriteEndElement() 'To close "anhang"
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Iterator Fotos"
    ''' <summary>
    ''' Returns without output if no record exists for nID. The fixed "_ptrt" name means a later
    ''' call for the same GUID overwrites the copied file. This method has no Try, so copy errors
    ''' reach the caller.
    ''' </summary>
    Private Sub xml_foto(ByVal nID As Long, ByVal nGuid As String)

        Dim FotoFile As New MIVILOR
        FotoFile = FotoFile.Read_MIVILOR(nID)
        If FotoFile Is Nothing Then Exit Sub

        Dim infile As String = TempdirUpload & nGuid & "_ptrt." & FotoFile.STfiletype

        System.IO.File.Copy(xFilePath(gFilePath & FotoFile.STfilename), infile, True)
        Dim f As New System.IO.FileInfo(infile)
        FTPsize = FTPsize + f.Length

        writer.WriteStartElement("foto")
        writer.WriteAttributeString("location", "EXTERN")
        writer.WriteElementString("format", "JPEG")
        writer.WriteStartElement("daten")
        writer.WriteElementString("pfad", nGuid & "_ptrt." & FotoFile.STfiletype)
        writer.WriteEndElement() 'To close "daten"
        writer.WriteEndElement() 'To close "foto"

    End Sub
#End Region

#Region "Idealisierung"
    ''' <summary>
    ''' "W" gives "4" on floor "DG", otherwise "8" with a terrace area above 0, else "1". An art
    ''' code not listed reaches the end without a Return and yields Nothing.
    ''' </summary>
    Private Function idx_wohnungtyp(ByVal nArt As String, ByVal nGeschoss As String, ByVal nTerrasse As Double) As String
        Select Case nArt
            Case "W"
                Select Case nGeschoss
                    Case "DG"
                        Return "4"
                    Case Else
                        Return IIf(nTerrasse > 0, "8", "1")
                End Select

            ' Only "B" and "G" reach here, so one of these two checks always returns.
            Case "B", "G"
                If nArt = "B" Then Return "1"
                If nArt = "G" Then Return "2"

            Case Else
                If nArt = "EP" Then Return "5"
                If nArt = "AU" Then Return "2"
                If nArt = "CP" Then Return "2"
                If nArt = "AP" Then Return "1"

        End Select
    End Function
    ''' <summary>
    ''' Accepts one- or two-letter forms and returns the two-letter code. Unknown values return
    ''' Nothing.
    ''' </summary>
    Private Function idx_isoland(ByVal nLand As String) As String

        Select Case nLand
            Case "A", "AT" : Return "AT"
            Case "D", "DE" : Return "DE"
            Case "CH" : Return "CH"
            Case "I", "IT" : Return "IT"
            Case Else

        End Select

    End Function
    ''' <summary>
    ''' Convert.ToInt32 rounds half to even, so 100.5 gives 100 and 101.5 gives 102. Values beyond
    ''' Int32 throw OverflowException. "A" returns 0, and any other flag, "I" included, also returns
    ''' 0, the Integer default.
    ''' </summary>
    Private Function idx_kaufpreis(ByVal nKPstring As String, ByVal nKPdecimal As Decimal, ByVal mKPdecimal As Decimal) As Integer        'Kaufpreis
        Select Case nKPstring
            Case "J"
                Return Convert.ToInt32(mKPdecimal)
            Case "N"
                Return Convert.ToInt32(nKPdecimal)
            Case "A"
                Return 0
            Case Else

        End Select
    End Function

#End Region

#Region "Bild-Handling"
    ''' <summary>
    ''' Uses the same naming and FTPsize accounting as xml_anhang but writes no XML. It returns the
    ''' relative file name for the caller, and copy errors propagate.
    ''' </summary>
    Public Function idx_picture(ByVal rWA As WWW_ANHANG, ByVal nGuid As String, ByVal nLfd As Long) As String
        'Bild nach Bildl kopieren
        Dim infile As String = TempdirUpload & nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype
        System.IO.File.Copy(xFilePath(xFilePath(gFilePath & rWA._STfilename)), infile, True)
        Dim f As New System.IO.FileInfo(infile)
        FTPsize = FTPsize + f.Length
        Return nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype
    End Function
    ''' <summary>
    ''' Copies straight from gFilePath plus the file name, without xFilePath, and returns the
    ''' relative upload name.
    ''' </summary>
    Private Function idx_document(ByVal rWA As WWW_ANHANG, ByVal nGuid As String, ByVal nLfd As Long) As String

        Dim infile As String = TempdirUpload & nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype
        System.IO.File.Copy(gFilePath & rWA._STfilename, infile, True)

        'Dokument in Bilddaten kopieren
        Dim f As New System.IO.FileInfo(infile)
        FTPsize = FTPsize + f.Length

        Return nGuid & "_" & Format(nLfd, "00") & "." & rWA._STfiletype
    End Function
#End Region

#Region "Background-Worker"

    ''' <summary>
    ''' Export runs to completion before CancellationPending is checked, so a cancel request only
    ''' marks the result as cancelled.
    ''' </summary>
    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BW.DoWork
        Dim InteractionBackgroundWorker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim Parameter As ArgumentType = CType(e.Argument, ArgumentType)
        e.Result = Export(Parameter.nPortale, Parameter.nEinheiten)

        If InteractionBackgroundWorker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each reported message. It writes a PGMLOG entry with the user,
    ''' time and function "PORTALE", then appends the message to the list box. e.UserState must not
    ''' be Nothing, or ToString throws.
    ''' </summary>
    Private Sub BW_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BW.ProgressChanged
        Dim PGMOG As New PGMLOG
        With PGMOG
            .LOGuser = gWinUser
            .LOGtime = Now
            .LOGfunction = "PORTALE"
            .LOGentry = e.UserState.ToString
            .Insert_PGMLOG(PGMOG)
        End With
        ' Blocks the UI thread for half a second per message, which paces the list updates.
        System.Threading.Thread.Sleep(500)
        ListBox1.Items.Add(e.UserState.ToString)
        ' Selecting the last item keeps the newest message in view.
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
    End Sub

    ''' <summary>
    ''' A cancelled run does nothing, an error shows a message box, and success relabels the exit
    ''' button.
    ''' </summary>
    Private Sub BW_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW.RunWorkerCompleted
        If e.Cancelled Then
            Exit Sub
        ElseIf e.Error IsNot Nothing Then
            Dim msg As String = String.Format("An error occurred: {0}", e.Error.Message)
            MessageBox.Show(msg)
        Else
            cmdExit.Text = "Beenden"
        End If
    End Sub

#End Region

    Private Sub ListText(nText As String)

    End Sub
    ''' <summary>
    ''' Reads the log line by line and keeps one flag, where True means error. Keyword lines set the
    ''' flag. Status-code lines can set or clear it, so the last relevant line decides. A missing or
    ''' unreadable log returns the processing error text.
    ''' </summary>
    Private Function CheckFTPlog(nLogfile As String) As String
        Dim FTPstat As Boolean                                              'False-ok, True-error
        Dim strLine As String

        Try

            Using sr1 As New StreamReader(nLogfile)
            Do
                strLine = sr1.ReadLine

                If strLine IsNot Nothing Then
                    'Hauptverzeichnis: Nicht verbunden
                    If InStr(strLine, "Nicht verbunden") <> 0 Then FTPstat = True
                    'Unterverzeichnis: Abbruch
                    If InStr(strLine, "aborted") <> 0 Then FTPstat = True
                    'Unterverzeichnis: nicht gefunden
                    If InStr(strLine, "nicht gefunden") <> 0 Or InStr(strLine, "not found") <> 0 Then FTPstat = True
                    'FTP-FEHLER
                    If Len(strLine) > 2 Then
                        ' The first three characters are taken as a status code. The fourth,
                        ' padded to a space on short lines, must not be a digit, so "550 x" and
                        ' "421-x" qualify but "12345" does not. Comparisons are string
                        ' comparisons.
                        Dim nNumber = strLine.Substring(0, 3)
                        Dim nFehler = strLine.PadRight(4).Substring(3, 1)
                        If nNumber >= "000" And nNumber <= "999" And nNumber <> "500" And (nFehler < "0" Or nFehler > "9") Then
                            ' For example, "550 File unavailable" sets the error, while "501 ..."
                            ' or "530 ..." clears it again and "226 ..." changes nothing. "500" is
                            ' excluded.
                            If nNumber > "400" Then FTPstat = True
                            If nNumber >= "500" And nNumber <= "503" Then FTPstat = False
                            If nNumber = "530" Then FTPstat = False
                        End If
                    End If
                End If
            Loop Until strLine Is Nothing
            End Using

            If FTPstat = True Then Return "Fehler bei FTP-Upload"
            Return "FTP-Upload erfolgreich"

        Catch ex As Exception
            Return "Fehler bei Verarbeitung der FTP-Logdatei"
        End Try
    End Function


End Class
