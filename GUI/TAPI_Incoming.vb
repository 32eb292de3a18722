' Shows an incoming telephone call. TAPI_show normalises the caller's number and searches the
' contact-number index with patterns that get shorter step by step. It then fills a grid with the
' matching addresses, and shows a photo, a history list and the remark for the first address
' found. Clicking a row makes that address current and refreshes the side tabs, the remark and the
' names used by the buttons, which dial back, mail a callback note, save a changed remark or open
' the address editor. Grid rows map back to lACI entries through the "Nr." column, and TAPI_show
' reloads both lACI and dT on every call. The grid layout and the toolbar are read from a per-user
' file before a shared config file, and are saved back to the per-user file when the user changes
' them.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Imports GBO.A_BO
Imports GBO.Programmoptionen

<CLSCompliant(False)> _
Partial Public Class TAPI_Incoming
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set to True at the start of every TAPI_show, and set to False only when the index search
    ''' returns at least one entry.
    ''' </summary>
    Public CallUnknown As Boolean
    ''' <summary>
    ''' Holds the search term of the first readable address for the call; it is not changed when
    ''' nothing is found.
    ''' </summary>
    Public CallKnownName As String

    ''' <summary>
    ''' Grid source. Its columns are created on the first TAPI_show, and later calls only clear and
    ''' refill its rows.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Entries from the last search, read from index 1; Get_RowACI searches it to map a grid row
    ''' back to an address number.
    ''' </summary>
    Private lACI As New GBO.AD_CIListe
    ''' <summary>
    ''' Checked by the "Neu" and "Ändern" toolbar items. TAPI_show sets it to "2", the value both
    ''' checks require.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' The normalised number, used for the search, the header and the callback mails.
    ''' </summary>
    Private lNummer As String
    ''' <summary>
    ''' The number as received, before normalisation. It is the number dialled back, and it is
    ''' passed to TAPI_show again after a new address is saved.
    ''' </summary>
    Private lNummerRecall As String
    ''' <summary>
    ''' Kept so that Update_Record can call TAPI_show again with the same address object.
    ''' </summary>
    Private lAddress As TAPI3Lib.ITAddress
    Private lName As String
    Private lNameF As String
    Private lbemerkung As String
    ''' <summary>
    ''' Address number of the current row, read by the tabs that load on demand; it is 0 for an
    ''' unknown caller.
    ''' </summary>
    Private lAdnr As Long
    ''' <summary>
    ''' Set once its tab has been filled so that later tab switches do not load it again; nothing in
    ''' the class sets these flags back to False.
    ''' </summary>
    Private TabdataTST As Boolean
    Private TabdataER As Boolean

    Friend WithEvents tbn As New TaskBarNotifier

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#Region "Windows - Form Functions"


    ''' <summary>
    ''' Handles one call: it normalises the number, searches, then fills the grid and the side
    ''' panels. When nothing is found and gTAPIunknownMsg is off, it returns before the grid is
    ''' bound.
    ''' </summary>
    Public Sub TAPI_show(ByVal sender As System.Object, ByVal e As System.EventArgs, _
                     ByRef nAddress As TAPI3Lib.ITAddress, ByVal nNummer As String)


        lAddress = nAddress
        lNummer = nNummer
        lNummerRecall = lNummer

        ' Callers can read CallUnknown and CallKnownName once the call returns.
        CallUnknown = True


        gSec = "2"

        TAPI_colors()

        'Rufnummern > übertragen mit führenden 00!
        'hier kann man nicht alle 00 abschneiden bei echten Auslandsnummern!

        While lNummer.StartsWith("00")

            ' Each pass drops one leading zero until the number no longer starts with "00" or
            ' begins with one of the listed country codes. For example, "000049512" loses one zero
            ' and stops at "0049512", while "0033123" becomes "033123" and leaves the loop because
            ' it no longer starts with "00".
            If lNummer.StartsWith("0049") Then Exit While
            If lNummer.StartsWith("0043") Then Exit While
            If lNummer.StartsWith("0041") Then Exit While
            If lNummer.StartsWith("0039") Then Exit While
            If lNummer.StartsWith("00423") Then Exit While

            lNummer = lNummer.Substring(1)

        End While

        ' When PARTAP.x3 is not empty and the number starts with it, that text is cut off once
        ' from the front.
        If Len(PARTAP.x3) > 0 Then
            If lNummer.StartsWith(PARTAP.x3) Then lNummer = lNummer.Substring(Len(PARTAP.x3))
        End If

        ' Outside "A", a number without "00" is rewritten into international form. For "D" and
        ' "CH" the first character is replaced, so "0301234" becomes "0049301234". For "IT" the
        ' whole number is kept, so "0612345" becomes "00390612345".
        If gUSRland <> "A" Then
            If Not lNummer.StartsWith("00") Then

                If gUSRland = "D" Then lNummer = "0049" & lNummer.Substring(1)
                If gUSRland = "CH" Then lNummer = "0041" & lNummer.Substring(1)
                If gUSRland = "IT" Then lNummer = "0039" & lNummer.Substring(0)

            End If
        End If

        'Änderung 08.09.2015 - Telefonnummern aus Österreich mit Kennung +43 oder 0043 werden auf 0 vorne umgeschrieben !!
        If lNummer.StartsWith("0043") Then lNummer = "0" & Trim(lNummer.Substring(4))
        ' Examples: "00435121234" becomes "05121234", and "+43512" becomes "0512".
        If lNummer.StartsWith("+43") Then lNummer = "0" & Trim(lNummer.Substring(3))


        ' The header shows the normalised number, not the one received.
        lblHeader.Text = "Telefonanruf » " & lNummer & " «"

        Dim NrMAT As String
        Dim NrMA1 As String
        Dim NrMA2 As String
        Dim NrMA3 As String
        Dim NrMA4 As String

        ' With the trailing "%", LIKE matches every stored number that begins with the full
        ' normalised number.
        NrMAT = lNummer & "%" ' Genaue Übereinstimmung

        ' This fallback pattern is kept for any step whose cut would leave the number empty.
        NrMA1 = "|||%"
        NrMA2 = "|||%"
        NrMA3 = "|||%"
        NrMA4 = "|||%"

        ' Each pattern cuts one more trailing digit. For "0512345", NrMA1 is "051234%", NrMA2 is
        ' "05123%" and NrMA4 is "051%".
        If Len(lNummer) > 1 Then NrMA1 = Mid(lNummer, 1, lNummer.Length - 1) & "%"
        If Len(lNummer) > 2 Then NrMA2 = Mid(lNummer, 1, lNummer.Length - 2) & "%"
        If Len(lNummer) > 3 Then NrMA3 = Mid(lNummer, 1, lNummer.Length - 3) & "%"
        If Len(lNummer) > 4 Then NrMA4 = Mid(lNummer, 1, lNummer.Length - 4) & "%"

        Trace.WriteLine("Call-In " & NrMAT & " | " & NrMA1 & " | " & NrMA2 & " | " & NrMA3 & " | " & NrMA4)

        ' Clears the rows of the previous call so the grid shows only this search.
        dT.Clear()

        ' The "Nr." column holds the address number that Get_RowACI and the handlers use to find
        ' the lACI entry.
        If dT.Columns.Count = 0 Then

            dT.Columns.Add("Nr.", GetType(Long))
            dT.Columns.Add("Suchbegriff", GetType(String))
            dT.Columns.Add("Firma", GetType(String))
            dT.Columns.Add("Funktion", GetType(String))
            dT.Columns.Add("Anrede", GetType(String))
            dT.Columns.Add("Titel", GetType(String))
            dT.Columns.Add("Zuname", GetType(String))
            dT.Columns.Add("Vorname", GetType(String))
            dT.Columns.Add("Strasse", GetType(String))
            dT.Columns.Add("Land", GetType(String))
            dT.Columns.Add("Plz", GetType(String))
            dT.Columns.Add("Ort", GetType(String))
            dT.Columns.Add("Tel-Privat", GetType(String))
            dT.Columns.Add("Tel-Firma", GetType(String))
            dT.Columns.Add("Mobil Nummer 1", GetType(String))
            dT.Columns.Add("Mobil Nummer 2", GetType(String))
            dT.Columns.Add("eMail", GetType(String))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("gelöscht", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))

        End If

        Dim xi As Long
        Dim xnew As Boolean
        Dim xADRESSE As GBO.ADRESSE
        Dim wADnr As Long
        Dim args As ADRESSE_Args
        Dim xFW As FormWindow
        Dim xADL As ADRESSE_DTL

        '27.8.13 - Anruferkennung auf alle rücket mit gleicher Tu. = letzte Stelle abschneiden

        Try

            'ACIcti like ohne %% = genaue Übereinstimmung < Anruferkennung

            lACI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & NrMAT.Replace("'", "''") & "' GROUP BY ACIadnr")

            ' A shortened pattern is tried only when every earlier search found nothing and
            ' PARTAP.z1 is at least its step. With z1 = 2, the order is the exact pattern, then
            ' one digit cut, then two digits cut, stopping at the first pattern with hits. Single
            ' quotes are doubled before each pattern is placed in the WHERE text.
            If lACI.Count_AD_CI = 0 And PARTAP.z1 >= 1 Then lACI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & NrMA1.Replace("'", "''") & "' GROUP BY ACIadnr")
            If lACI.Count_AD_CI = 0 And PARTAP.z1 >= 2 Then lACI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & NrMA2.Replace("'", "''") & "' GROUP BY ACIadnr")
            If lACI.Count_AD_CI = 0 And PARTAP.z1 >= 3 Then lACI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & NrMA3.Replace("'", "''") & "' GROUP BY ACIadnr")
            If lACI.Count_AD_CI = 0 And PARTAP.z1 >= 4 Then lACI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & NrMA4.Replace("'", "''") & "' GROUP BY ACIadnr")

            ' With no entries and gTAPIunknownMsg off, the sub leaves here, so the grid source,
            ' the tabs and the remark are not set.
            If lACI.Count_AD_CI = 0 Then

                If Not gTAPIunknownMsg Then Exit Sub

            Else

                CallUnknown = False

                ' lACI is read from index 1 to Count_AD_CI. Every handler later maps a grid row
                ' back to its lACI entry through the "Nr." column of the row.
                For xi = 1 To lACI.Count_AD_CI

                    Dim xACI As New GBO.AD_CI
                    xACI = lACI.Get_AD_CI(xi)

                    Dim xA As New GBO.ADRESSE
                    ' Read_ADRESSE is called on a new instance and its result replaces that
                    ' instance. Entries whose address cannot be read are skipped, so dT can stay
                    ' empty even when the index had hits.
                    xA = xA.Read_ADRESSE(xACI.ACIadnr, False)

                    If xA Is Nothing Then Continue For

                    ' Only the first readable address sets the call's name, company, search term
                    ' and photo, and the address shown in the side panels.
                    If wADnr = 0 Then

                        wADnr = xA.ADadnr

                        Dim xAA As New GBO.Adresse_aufbereitet(wADnr, "P", False, True)

                        lName = xAA.aaNameoA
                        lNameF = xAA.aaFirma

                        CallKnownName = xAA.aaSube

                        ' The image is copied into a new Bitmap so the stream and the source image
                        ' can be closed, since GDI+ needs the stream open for as long as an image
                        ' made from it is used. Any failure, such as a missing file, leaves the
                        ' photo box unchanged.
                        Try
                            Using FileStream As System.IO.FileStream = New System.IO.FileStream(xFilePath(gFilePath & GBO.MIVILOR.GetF_STfilename(xA.ADfoto)), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                                Using img As System.Drawing.Image = System.Drawing.Image.FromStream(FileStream)
                                    Fotobox.Image = New System.Drawing.Bitmap(img)
                                End Using
                            End Using
                        Catch ex As Exception
                        End Try

                    End If

                    Dim _anew As DataRow = dT.NewRow()

                    _anew("Nr.") = xA.ADadnr
                    _anew("Suchbegriff") = xA.ADsube
                    _anew("Firma") = xA._ADsube
                    ' Coded fields are turned into display text by LadeCodebezeichnung; the other
                    ' fields are copied as they are.
                    _anew("Funktion") = LadeCodebezeichnung("FUNKTION", xA.ADfunktion, "A")
                    _anew("Anrede") = LadeCodebezeichnung("ANREDE", xA.ADanrede, "A")
                    _anew("Titel") = LadeCodebezeichnung("TITEL", xA.ADtitel, "A")
                    _anew("Zuname") = xA.ADznf1
                    _anew("Vorname") = xA.ADvnf2
                    _anew("Strasse") = xA.ADstrasse
                    _anew("Land") = LadeCodebezeichnung("LAND", xA.ADland, "A")
                    _anew("Plz") = xA.ADplz
                    _anew("Ort") = xA.ADort
                    _anew("Tel-Privat") = xA.ADtelp
                    _anew("Tel-Firma") = xA.ADtelf
                    _anew("Mobil Nummer 1") = xA.ADmobil1
                    _anew("Mobil Nummer 2") = xA.ADmobil2
                    _anew("eMail") = xA.ADemail
                    _anew("Bemerkungen") = xA.ADbemerkung
                    ' InitializeRow compares this value with "*" to tint the row.
                    _anew("gelöscht") = xA.ADloek

                    ' The date is filled only when it is later than 1900; otherwise the cell stays
                    ' empty.
                    If xA.ADaeda > #1/1/1900# Then _anew("geändert am") = Format(xA.ADaeda, "d")
                    _anew("geändert von") = xA.ADaeuser

                    dT.Rows.Add(_anew)

                Next xi

            End If

            ' This is reached both when the search found nothing (with gTAPIunknownMsg on) and
            ' when no hit could be read.
            If dT.Rows.Count = 0 Then

                If gTAPIunknownMsg Then

                    ' Adds a placeholder row with Nr. 0 and the name "?". Get_RowACI finds no
                    ' entry for it, so the handlers that need an index entry do nothing for this
                    ' row.
                    wADnr = 0
                    lName = "?"

                    Dim _anew As DataRow = dT.NewRow()

                    _anew("Nr.") = wADnr
                    _anew("Suchbegriff") = "* unbekannt *"
                    _anew("gelöscht") = " "

                    dT.Rows.Add(_anew)

                Else

                    Exit Sub

                End If


            End If

            UltraGrid1.DataSource = dT
            ' No row is active after binding, so the user must pick a row before the row actions
            ' work; until then cmdOK saves no remark.
            UltraGrid1.ActiveRow = Nothing

            lAdnr = wADnr
            ' The history list is loaded directly for the first address, with a date of Now
            ' shifted by gParGFseitMonate months.
            Gfall_vtl_LST_GFVadnr4.Gfall_vtl_LST_GFVadnr_show("H", wADnr, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)

            TxtADbemerkung.Text = GBO.ADRESSE.GetF_ADbemerkung(wADnr)
            ' lbemerkung keeps the loaded text so cmdOK can tell whether the user edited the
            ' remark.
            lbemerkung = TxtADbemerkung.Text

        Catch ex As Exception

            ' Any failure is shown with the full exception text, and the control keeps whatever
            ' had been filled.
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Eingehenden Telefonanruf anzeigen")

        End Try

    End Sub


    ''' <summary>
    ''' Applies the shared appearance objects to the header, both tab controls and the bottom group.
    ''' </summary>
    Private Sub TAPI_colors()

        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        TabControl2.Appearance = gAppTab
        TabControl2.ActiveTabAppearance = gAppTabActiv
        TabControl2.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom

    End Sub

    ''' <summary>
    ''' Compares the active row's "Nr." with each ACIadnr from 1 to Count_AD_CI and returns the
    ''' first match, or Nothing when none matches, as for the unknown row. ActiveRow must not be
    ''' Nothing, because its cells are read.
    ''' </summary>
    Private Function Get_RowACI() As GBO.AD_CI

        Dim xi As Long

        For xi = 1 To lACI.Count_AD_CI
            If lACI.Get_AD_CI(xi).ACIadnr = CLng(UltraGrid1.ActiveRow.Cells("Nr.").Value) Then Return lACI.Get_AD_CI(xi)
        Next xi

        Return Nothing

    End Function

    ''' <summary>
    ''' Saves the remark only when a row is active, the text differs from the last loaded text and
    ''' the search had entries; the remark goes to the address of the active row.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If Not UltraGrid1.ActiveRow Is Nothing Then

            If lbemerkung <> TxtADbemerkung.Text And lACI.Count_AD_CI > 0 Then

                Dim xA As New GBO.ADRESSE
                xA = xA.Read_ADRESSE(Get_RowACI().ACIadnr, False)

                xA.ADbemerkung = TxtADbemerkung.Text

                xA.Update_ADRESSE(xA)

            End If

        End If

        gCmdRC = "ok"

        ' Disposing Parent closes the container that hosts this control, after gCmdRC has told the
        ' caller how the dialog ended.
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' "exit" tells the caller the call was dismissed without saving.
        gCmdRC = "exit"

        Me.Parent.Dispose()

    End Sub

    Private Sub cmdDIAL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDIAL.Click

        ' Both notifier bitmaps are loaded as resources embedded with this type, and both use the
        ' same colour argument.
        tbn.SetBackgroundBitmap(New Bitmap(Me.GetType, "skin.bmp"), Color.FromArgb(255, 0, 255))
        tbn.SetCloseBitmap(New Bitmap(Me.GetType, "close.bmp"), Color.FromArgb(255, 0, 255), New Point(127, 8))
        tbn.TitleRectangle = New Rectangle(50, 13, 70, 25)
        tbn.TextRectangle = New Rectangle(8, 30, 133, 68)
        tbn.CloseButtonClickEnabled = True
        tbn.TitleClickEnabled = False
        tbn.TextClickEnabled = False
        tbn.DrawTextFocusRect = False
        tbn.KeepVisibleOnMouseOver = True
        tbn.ReShowOnMouseOver = True

        ' The notice shows lName and the number as received, which is the number dialled below.
        tbn.Show("Anruf", lName & " (" & lNummerRecall & ") wird angerufen ...", 300, 8000, 300)

        ' When PARTAP.x5 is "J", PARTAP.x2 is logged and passed to TAPI3_wählen with the number;
        ' otherwise an empty string is passed.
        If PARTAP.x5 = "J" Then 'Anlageneinstellung mit Benutzerkennung anrufen ?

            PelvetorLog(">  " & PARTAP.x2 & " " & lNummerRecall, "TAPI")
            TAPI3_wählen(PARTAP.x2, lNummerRecall)

        Else

            PelvetorLog(">  " & lNummerRecall, "TAPI")
            TAPI3_wählen("", lNummerRecall)

        End If


    End Sub

    ''' <summary>
    ''' Opens a callback request mail. The subject holds lName and the normalised number, and the
    ''' body is HTML in the configured mail font and size.
    ''' </summary>
    Private Sub cmdEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmail.Click

        Dim xarrAttachmentList As New ArrayList

        Dim Betrag As String
        Dim inhalt As String

        ' With a company the body reads "Anruf von Name(Firma) Nummer"; without one it reads
        ' "Anruf von Name | Nummer".
        If lNameF <> "" Then

            Betrag = "<HTML><BODY><FONT face=" & VELLENIA.syKonstanten.gMailFont & ">" _
                   & "<p style=" & Chr(34) & "margin-bottom:0pt; margin-top:0pt; font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt;" & Chr(34) & ">" _
                   & "Anruf von " & lName & "(" & lNameF & ") " & lNummer & " :<br><br></p></FONT></BODY></HTML>"

        Else

            Betrag = "<HTML><BODY><FONT face=" & VELLENIA.syKonstanten.gMailFont & ">" _
            & "<p style=" & Chr(34) & "margin-bottom:0pt; margin-top:0pt; font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt;" & Chr(34) & ">" _
            & "Anruf von " & lName & " | " & lNummer & " :<br><br></p></FONT></BODY></HTML>"

        End If

        SendEmail(0, 0, 0, 0, "", "", "", "Bitte " & lName & " (" & lNummer & ") zurückrufen", Betrag, xarrAttachmentList, "MG:0", "", "0", False, "", "0", "", "", "", "", Nothing)

    End Sub

    ''' <summary>
    ''' Builds the same subject and body as cmdEmail_Click.
    ''' </summary>
    Private Sub cmdEmailRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmailRR.Click

        Dim xarrAttachmentList As New ArrayList

        Dim Betrag As String
        Dim inhalt As String

        If lNameF <> "" Then

            Betrag = "<HTML><BODY><FONT face=" & VELLENIA.syKonstanten.gMailFont & ">" _
                   & "<p style=" & Chr(34) & "margin-bottom:0pt; margin-top:0pt; font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt;" & Chr(34) & ">" _
                   & "Anruf von " & lName & "(" & lNameF & ") " & lNummer & " :<br><br></p></FONT></BODY></HTML>"

        Else

            Betrag = "<HTML><BODY><FONT face=" & VELLENIA.syKonstanten.gMailFont & ">" _
            & "<p style=" & Chr(34) & "margin-bottom:0pt; margin-top:0pt; font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt;" & Chr(34) & ">" _
            & "Anruf von " & lName & " | " & lNummer & " :<br><br></p></FONT></BODY></HTML>"

        End If

        SendEmail(0, 0, 0, 0, "", "", "", "Bitte " & lName & " (" & lNummer & ") zurückrufen", Betrag, xarrAttachmentList, "MG:0", "", "0", False, "", "0", "", "", "", "", Nothing)

    End Sub

    ''' <summary>
    ''' Handles toolbar items by key; an exception from any item is shown in a single message box.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Neu"

                    ' The item is refused unless TAPI_show has set gSec to "2".
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
                        Exit Sub
                    End If

                    Update_Record("NEW")

                Case "Ändern"

                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
                        Exit Sub
                    End If

                    Update_Record("UPD")

                Case "Spalten"
                    ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)

                Case "Toolbar anzeigen"

                    Me.Toolbar.Visible = True
                    Me.Toolbar.Toolbars("Toolbar").Visible = True

                Case "eMail"

                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If

                    ' The mail item runs only when a row is selected, the Outlook check passes and
                    ' the row maps to an index entry.
                    If CHeckOutlook(False) = False Then Exit Sub

                    Dim xADRESSE As New GBO.ADRESSE
                    Dim wADnr As Long

                    Try
                        ' For the unknown row, Get_RowACI returns Nothing, reading ACIadnr throws,
                        ' and the item ends without a message.
                        wADnr = Get_RowACI().ACIadnr
                    Catch ex As Exception
                        Exit Sub
                    End Try

                    xADRESSE = xADRESSE.Read_ADRESSE(wADnr, False)
                    ' ADdsgvo_Check runs on the address before the mail form opens.
                    GBO.A_BO.ADdsgvo_Check(xADRESSE, False)

                    ' The mail control is hosted in a FormWindow sized to it, shown modally and
                    ' disposed after it closes.
                    Dim xForm As New FormWindow
                    Dim eMailversand1 As New eMailversand

                    Dim xadrList As New ArrayList
                    xadrList.Add(xADRESSE.ADadnr)

                    Dim xdokList As New ArrayList

                    eMailversand1.eMailversand_show(Me, Nothing, gProjektnr, xadrList, Nothing, xdokList, "", "MG:0", "", Nothing, 0, "", Nothing)

                    xForm.Controls.Add(eMailversand1)
                    xForm.cmdExit.SendToBack()
                    xForm.cmdExit.TabStop = False
                    xForm.Height = eMailversand1.Height
                    xForm.Width = eMailversand1.Width
                    xForm.Text = "   Mailversand"
                    xForm.BringToFront()

                    xForm.ShowDialog()
                    xForm.Dispose()

                Case "Termin"

                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If

                    If CHeckOutlook(False) = False Then Exit Sub

                    Dim xADRESSE As New GBO.ADRESSE
                    Dim wADnr As Long

                    Dim wADsube As String
                    Dim wText As String

                    Try
                        wADnr = Get_RowACI().ACIadnr
                    Catch ex As Exception
                        Exit Sub
                    End Try

                    xADRESSE = xADRESSE.Read_ADRESSE(wADnr, False)

                    wADsube = xADRESSE.ADsube

                    ' When gTelInTermin is off, wText stays Nothing and the appointment gets no
                    ' phone text.
                    If gTelInTermin = True Then

                        Dim xt As New GBO.Telefon_aufbereitet(xADRESSE.ADadnr)

                        wText = "Firma: " & xt.aaTelefonFirma & vbNewLine & "Privat: " & xt.aaTelefon & vbNewLine & "E-Mail: " & xt.aaEmail

                    End If


                    Call CreateAppointmentItem(xADRESSE.ADadnr, wADsube, wText)

            End Select

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")

        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim App As String = gPath & "\config\TAPI_Incoming.layout"
        Dim Pers As String = gUserApplPath & "\TAPI_Incoming.layout"

        ' The per-user layout file is used first, then the shared config file; when neither
        ' exists, the designer layout stays.
        If FileExists(Pers) Then

            UltraGrid1.DisplayLayout.LoadFromXml(Pers)

        Else

            If FileExists(App) Then UltraGrid1.DisplayLayout.LoadFromXml(App)

        End If


        App = gPath & "\config\TAPI_Incoming.toolbar"
        Pers = gUserApplPath & "\TAPI_Incoming.toolbar"

        If FileExists(Pers) Then

            Toolbar.LoadFromXml(Pers)

        Else

            If FileExists(App) Then Toolbar.LoadFromXml(App)

        End If


        Toolbar.DockAreaAppearance = gAppHeader

        grpHeader.Appearance = gAppHeader
        grpBottom.Appearance = gAppBottom

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' Column filters are cleared after loading, so filters stored in a layout file are not
        ' applied to the new call.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

    End Sub


    ''' <summary>
    ''' Makes the clicked row current: photo, history, status and invoice lists, remark, and the
    ''' names used by the notifier and the mails. The dialled number stays the one received.
    ''' </summary>
    Private Sub UltraGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.Click

        Dim RecNr As Long
        Dim xACI As New GBO.AD_CI
        Dim xADRESSE As New GBO.ADRESSE

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        Else
            RecNr = UltraGrid1.ActiveRow.ListIndex + 1
        End If

        xACI = Get_RowACI()

        ' For the unknown row, or a row with no index entry, nothing changes.
        If xACI Is Nothing Then Exit Sub

        Try

            xADRESSE = xADRESSE.Read_ADRESSE(xACI.ACIadnr, False)

            ' A photo that fails to load leaves the box as it was.
            Using FileStream As System.IO.FileStream = New System.IO.FileStream(xFilePath(gFilePath & GBO.MIVILOR.GetF_STfilename(xADRESSE.ADfoto)), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using img As System.Drawing.Image = System.Drawing.Image.FromStream(FileStream)
                    Fotobox.Image = New System.Drawing.Bitmap(img)
                End Using
            End Using

        Catch ex As Exception
        End Try

        'Ansprechpartner

        Gfall_vtl_LST_GFVadnr4.Gfall_vtl_LST_GFVadnr_show("H", xACI.ACIadnr, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)

        ' The status and invoice lists are reloaded directly here, whatever TabdataTST and
        ' TabdataER hold.
        Top_status_LST_TSTadnr4.Top_status_LST_TSTadnr_show(xACI.ACIadnr)

        'Bemerkung

        TxtADbemerkung.Text = xADRESSE.ADbemerkung
        ' Resets the baseline for cmdOK's change test to this row's remark.
        lbemerkung = TxtADbemerkung.Text

        'Eingangsrechnungen

        Er_LST_ERdatum4.Er_LST_ERdatum_show(0, CDate(Nothing), xACI.ACIadnr)

        ' lName, lNameF and lAdnr switch to this row, so the mails, the dial notice and the tabs
        ' that load later use it.
        Dim xc As New GBO.Adresse_aufbereitet(xACI.ACIadnr, "P", False, True)

        lName = xc.aaNameoA
        lNameF = xc.aaFirma
        lAdnr = xACI.ACIadnr

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        ' Opens the editor for the active row by the same path as the "Ändern" item.
        Update_Record("UPD")

    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Rows whose "gelöscht" cell is "*" get a flat wheat background.
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim Pers As String = gUserApplPath & "\TAPI_Incoming.layout"
        ' After each column move, the layout is saved to the per-user file that InitializeLayout
        ' prefers.
        UltraGrid1.DisplayLayout.SaveAsXml(Pers, CType(276, PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim Pers As String = gUserApplPath & "\TAPI_Incoming.toolbar"
        ' Toolbar changes go to the per-user file that InitializeLayout reads first.
        Toolbar.SaveAsXml(Pers, True)

    End Sub

    Private Sub Notifier_CloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbn.CloseButtonClick

        Dim Notifier As TaskBarNotifier

        Notifier = sender

        ' Closing the dial notice cancels the call through TAPI3_Cancel.
        TAPI3_Cancel()

    End Sub

    Private Sub TxtADbemerkung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtADbemerkung.KeyDown

        ' Tastaturkombination abfragen (hier: STRG+D)
        If e.Control And e.KeyCode = Windows.Forms.Keys.D Then

            ' Ctrl+D replaces the remark with the result of CtrlDtext, which is given PARSY7.x4
            ' and the current text.
            TxtADbemerkung.Text = CtrlDtext(PARSY7.x4, TxtADbemerkung.Text)

            If PARSY7.x4 = "" Then

                'Cursor nach HTML-Header positionieren
                TxtADbemerkung.SelectionStart = Len(gUSR.USRname) + 23

            End If

        End If
    End Sub


    Private Sub TabControl2_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl2.SelectedTabChanging

        Select Case e.Tab.Key

            Case "TST"
                ' Each tab is filled on its first selection, using lAdnr as it is at that moment.
                If Not TabdataTST Then Top_status_LST_TSTadnr4.Top_status_LST_TSTadnr_show(lAdnr)
                TabdataTST = True

            Case "ER"
                If Not TabdataER Then Er_LST_ERdatum4.Er_LST_ERdatum_show(0, CDate(Nothing), lAdnr)
                TabdataER = True

        End Select

    End Sub

    ''' <summary>
    ''' Opens the address editor: "NEW" starts from address 0, and "UPD" uses the address of the
    ''' active row.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim xA As New GBO.ADRESSE

        Dim wADnr As Long

        If nModus = "UPD" Then

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            Try
                ' A row with no index entry makes ACIadnr throw, so the editor is not opened.
                wADnr = Get_RowACI().ACIadnr
            Catch ex As Exception
                Exit Sub
            End Try

        Else

            wADnr = 0

        End If

        ' For "NEW", address 0 is read and passed to the editor as the starting record.
        xA = xA.Read_ADRESSE(wADnr, False)

        Dim xArgs As New ADRESSE_Args(xA)

        Dim xForm As New FormWindow
        Dim xADRESSE_DTL1 As New ADRESSE_DTL

        xADRESSE_DTL1.ADRESSE_DTL_show("", xArgs, 0, False)

        xForm.Controls.Add(xADRESSE_DTL1)
        xForm.cmdExit.SendToBack()
        xForm.cmdExit.TabStop = False
        xForm.Height = xADRESSE_DTL1.Height
        xForm.Width = xADRESSE_DTL1.Width
        If nModus = "NEW" Then xForm.Text = "   Neuanlage"
        If nModus = "UPD" Then xForm.Text = "   Ändern"

        xForm.ShowDialog()
        xForm.Dispose()

        ' After a new contact is saved, the search is repeated with the number as received, so
        ' lNummerRecall keeps the received number.
        If nModus = "NEW" Then TAPI_show(Nothing, Nothing, lAddress, lNummerRecall)

    End Sub


#End Region

End Class
