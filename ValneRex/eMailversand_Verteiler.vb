' Lets the user pick mail recipients for a distribution list, either one at a time through the
' embedded address and group selectors or in bulk from a chosen project's addresses. No recipient
' is stored here; each selected address is passed to the host as an e_Adresse_SEL_ADsube_Click
' event carrying ADRESSE_Args, and after a bulk pass e_RefreshVerteiler tells the host to refresh.
' eMailversand_Verteiler_show must run first, because it stores the project number, fills the list
' choice combo and loads the status source. The globals gEventFlag, gVtlSelect and gCmdRC decide
' whether a pick closes the container.
Option Explicit On

Imports GBO
Imports GBO.Programmoptionen
Imports VELLENIA
Imports VELLENIA.syKonstanten

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors

Public Class eMailversand_Verteiler
    'Events
    Public WithEvents AdresseSELev As New Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As New Gruppe_SEL_GRPbezeichnung

    '--- Lokale Daten
    Private gSec As String                  'Security 

    Private mRec As GFALL_VTL               'Recordstruktur der Datei
    Private lProjektnr As Long              'Holt die Projektnr aus der aufrufenden Combobox
    ''' <summary>
    ''' Reset at the start of each bulk selection and raised by AdresseToEvent for every nonzero
    ''' address number, including numbers whose record cannot be read.
    ''' </summary>
    Private lAdressCount As Long            'Ausgabe der Summe bearbeiteter Adressen
    Private lParentForm As Form             'Makierung der aufrufenden forn
    '--- Initialisierung --------------------------------------------------
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Add event-handler(s)
        AddHandler Adresse_SEL_ADsubeE.Adresse_SEL_ADsube_Click, AddressOf Adresse_SEL_ADsube_Click
        ' These controls are also wired through the WithEvents fields above via Handles, so a
        ' click from either source runs the same handler.
        AddHandler Gruppe_SEL_GRPbezeichnungE.Gruppe_SEL_GRPbezeichnung_Click, AddressOf Gruppe_SEL_GRPbezeichnung_Click

    End Sub

    'Declare Events
    Public Event e_Adresse_SEL_ADsube_Click As Adresse_SEL_ADsube_EventHandler
    Public Event e_Gruppe_SEL_GRPbezeichnung_Click As Gruppe_SEL_GRPbezeichnung_EventHandler
    Public Event e_RefreshVerteiler As eMailversand_Verteiler_EventHandler
    '--- Definition des ControlEvents --------------------------------------------------
    Public Sub eMailversand_Verteiler_show(sender As Object, e As System.EventArgs, ByVal nProjektnr As Long)

        lProjektnr = nProjektnr               ' Projektnr in Klassenvariable übergeben
        ' Option Strict is off, so the sender is converted to Form here; a sender that is not a
        ' Form fails at this line.
        lParentForm = sender

        ' Clearing first keeps repeated show calls from duplicating entries; the combo always
        ' starts with "Alle".
        txtXXXPJAselect.Items.Clear()
        txtXXXPJAselect.Items.Add("Alle", "Alle")
        ' Each numbered entry appears only when its label is non-empty; the keys "1", "2" and "3"
        ' are matched in cmdSelect_Click against PJAkzmail, PJAkzvtl2 and PJAkzvtl3.
        If Len(PARPJA.x1) > 0 Then txtXXXPJAselect.Items.Add("1", PARPJA.x1)
        If Len(PARPJA.x2) > 0 Then txtXXXPJAselect.Items.Add("2", PARPJA.x2)
        If Len(PARPJA.x3) > 0 Then txtXXXPJAselect.Items.Add("3", PARPJA.x3)
        Try
            '--- Farben initialisieren
            eMailversand_Verteiler_colors()

            lblHeader.Text = "Empfänger auswählen"

            '--- Adresseusswahl initialisieren
            Adresse_SEL_ADsubeE.Adresse_SEL_ADsube_show("", "")

            '--- Gruppenauswahl initialisieren
            Gruppe_SEL_GRPbezeichnungE.Gruppe_SEL_GRPbezeichnung_show("")

            '--- Daten für die Auswahlfelder laden
            TxtXXXProjektnr.Text = lProjektnr
            txtPJNAME.Text = PROJEKT.GetF_PJname(TxtXXXProjektnr.Value)
            TxtXXXvkstatus.DataSource = A_BO.LadeCodetabelle("VKSTATUS", "A")
            ' When PARSY8.x3 is "J" the copy-only box starts checked; its state is later copied
            ' into _Kopieeintrag for manual picks only.
            If PARSY8.x3 = "J" Then chkKOPIEONLY.CheckedValue = True
        Catch ex As Exception
            ' Any failure during setup is shown and the remaining setup steps are skipped.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_show")
            Exit Sub
        End Try
    End Sub
    '--- Farben initialisieren
    '------------------------------------------------------------------------
    Private Sub eMailversand_Verteiler_colors()

        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom

    End Sub
    '------------------------------------------------------------------------
    'Activations and Closes
    '------------------------------------------------------------------------
    Private Sub cmdSelect_Click(sender As Object, e As EventArgs) Handles cmdSelect.Click
        Dim PjSatz As New PROJEKT
        Dim PjAdrListe As New PROJEKT_ADListe
        Dim PjAdr As New PROJEKT_AD
        Dim CodetabelleV As New TOP_STATUSListe
        Dim Codetab As New TOP_STATUS

        lAdressCount = 0
        Me.Cursor = Cursors.WaitCursor

        ' Runs only when a project number above zero and a list choice are present; otherwise the
        ' count stays 0 and the "no addresses" message appears.
        If TxtXXXProjektnr.Text > 0 And txtXXXPJAselect.SelectedIndex >= 0 Then
            '--- Projekt auswerten
            PjSatz = PjSatz.Read_PROJEKT(TxtXXXProjektnr.Value)
            ' With "Alle" the seven address numbers held in the project record are sent too;
            ' fields holding 0 are dropped by AdresseToEvent.
            If txtXXXPJAselect.SelectedItem.DataValue = "Alle" Then
                AdresseToEvent(PjSatz.PJadbauleiter)
                AdresseToEvent(PjSatz.PJadenergie)
                AdresseToEvent(PjSatz.PJadfinbank)
                AdresseToEvent(PjSatz.PJadgas)
                AdresseToEvent(PjSatz.PJadhausverwaltung)
                AdresseToEvent(PjSatz.PJadtreuhaender)
                AdresseToEvent(PjSatz.PJadversicherung)
            End If
            '--- Projektadr lesen
            PjAdrListe.Load_PROJEKT_AD_Liste("", "WHERE PJAprojektnr = " & TxtXXXProjektnr.Value, Nothing, "A")
            ' The project address list is 1-based, so the loop runs from 1 to the count inclusive.
            For i As Long = 1 To PjAdrListe.Count_PROJEKT_AD
                PjAdr = PjAdrListe.Get_PROJEKT_AD(i)
                ' A -1 flag is VB True. Example: with choice "2", a row is sent only if PJAkzvtl2
                ' = -1, whatever PJAkzmail holds; with "Alle" every row is sent.
                If txtXXXPJAselect.SelectedItem.DataValue = "Alle" _
                    Or (txtXXXPJAselect.SelectedItem.DataValue = "1" And PjAdr.PJAkzmail = -1) _
                    Or (txtXXXPJAselect.SelectedItem.DataValue = "2" And PjAdr.PJAkzvtl2 = -1) _
                    Or (txtXXXPJAselect.SelectedItem.DataValue = "3" And PjAdr.PJAkzvtl3 = -1) Then
                    ' PJAadnr2 takes precedence: when it is nonzero it is sent, otherwise PJAadnr
                    ' is, so each matching row yields one call.
                    If PjAdr.PJAadnr2 <> 0 Then AdresseToEvent(PjAdr.PJAadnr2)
                    If PjAdr.PJAadnr2 = 0 Then AdresseToEvent(PjAdr.PJAadnr)
                End If
            Next
            ' Raised once after all addresses, not per address, and only when the selection ran.
            RaiseEvent e_RefreshVerteiler(sender, e)
        End If
        ' Cleared so that a later single pick with gVtlSelect set can close the container in
        ' Adresse_SEL_ADsube_Click.
        gEventFlag = ""
        Me.Cursor = Cursors.Default
        ' The count includes duplicates and unreadable addresses. Example: three rows that all
        ' point at address 17 report "3 Adressen".
        If lAdressCount > 0 Then MsgBox(lAdressCount & " Adressen wurden verarbeitet", MsgBoxStyle.Information, "Verteiler auswählen") Else MsgBox("Es wurden keine Adressen ausgewählt", MsgBoxStyle.Information, "Verteiler auswählen")

    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        gCmdRC = "exit"

        ' Disposes the containing control rather than this one, so the whole host window closes.
        Parent.Dispose()

    End Sub
    '------------------------------------------------------------------------
    'KeyDowns und Keypress
    '------------------------------------------------------------------------
    Private Sub TxtXXXProjektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXProjektnr.EditorButtonClick
        '--- Mousepos sichern
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' The picker's results are read right after construction; an empty ErgPJname means nothing
        ' was chosen and the fields stay unchanged.
        Dim ProjektSEL As New Projekt_SEL_PJname_show

        If Len(ProjektSEL.ErgPJname) = 0 Then Exit Sub
        TxtXXXProjektnr.Text = ProjektSEL.ErgPJprojektnr
        txtPJNAME.Text = ProjektSEL.ErgPJname

    End Sub
    Private Sub TxtXXXEinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXEinheitennr.EditorButtonClick
        ' A unit can only be picked inside a project, so the project field gets focus and the
        ' lookup stops.
        If TxtXXXProjektnr.Text = 0 Then TxtXXXProjektnr.Focus() : MsgBox("Zuerst muss ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, Me.ParentForm.Text) : Exit Sub
        '--- Mousepos sichern
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim TopNrSEL As New Top_SEL_TOPprojektnr_show(CLng(TxtXXXProjektnr.Text), "")

        If Len(TopNrSEL.ErgTOPeinheitennr) = 0 Then Exit Sub
        TxtXXXEinheitennr.Text = TopNrSEL.ErgTOPeinheitennr
    End Sub

    Private Sub TxtXXXProjektnr_Leave(sender As Object, e As EventArgs) Handles TxtXXXProjektnr.Leave
        ' Keeps the shown project name in step with a typed number.
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtXXXProjektnr.Value)
    End Sub
    Public Sub Adresse_SEL_ADsube_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click

        '--------- Modul -------------------------------------------------
        ' VERTEILER
        '--------- Änderungen --------------------------------------------
        '2013-01-22: Modul erstellt
        '------------------------------------------------------------------
        Dim lADRESSE_Args As ADRESSE_Args
        Dim lADRESSE As New ADRESSE


        '--- Daten aus der Klasse holen
        lADRESSE_Args = e
        ' The incoming EventArgs must be an ADRESSE_Args; any other type fails at the assignment
        ' above.
        lADRESSE = lADRESSE_Args.ADRESSE_Get

        '--- Sonderfelder setzen
        If Not sender Is Nothing Then        'bei autom. Events sendet sender = nothing
            ' Only clicks with a sender take the copy-only checkbox state; otherwise _Kopieeintrag
            ' keeps whatever the address already carries.
            lADRESSE._Kopieeintrag = Me.chkKOPIEONLY.CheckState
        End If
        lADRESSE._KopieErzeugen = True          'direkt kopieren

        '--- Adresse in lADRESSEArgs zusammenbauen
        lADRESSE_Args = New ADRESSE_Args(lADRESSE)

        ' The original sender and arguments are forwarded to the host unchanged.
        RaiseEvent e_Adresse_SEL_ADsube_Click(sender, e)

        '--- Adressauswahl verlassen, wenn nicht mehrfach ausgewählt werden soll
        '--- soll eine Validierung der Einheit stattfinden, geht die Kontrolle nach rc
        If gVtlSelect And gEventFlag = "" Then
            gCmdRC = "exit"
            Parent.Dispose()
        End If

    End Sub
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click

        '--------- Modul -------------------------------------------------
        ' VERTEILER
        '--------- Änderungen --------------------------------------------
        '2013-03-25: Modul erstellt
        '------------------------------------------------------------------

        Me.Cursor = Cursors.WaitCursor

        RaiseEvent e_Gruppe_SEL_GRPbezeichnung_Click(sender, e)

        Me.Cursor = Cursors.Default

    End Sub
    '------------------------------------------------------------------------
    'Select all nach Focus
    '------------------------------------------------------------------------
    Private Sub TxtXXXProjektnr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtXXXProjektnr.GotFocus
        ' Selecting all on focus lets a new number simply overwrite the old one.
        TxtXXXProjektnr.SelectAll()
    End Sub
    Private Sub TxtXXXEinheitennr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtXXXEinheitennr.GotFocus
        TxtXXXEinheitennr.SelectAll()
    End Sub
    '------------------------------------------------------------------------
    'Routines
    '------------------------------------------------------------------------
    Private Sub AdresseToEvent(ByVal nADNR As Long, Optional ByVal nProjektnr As Long = 0, Optional ByVal nEinheitennr As String = "", Optional ByVal nStatus As String = "")
        Dim AdrSatz As New ADRESSE
        Dim lADRESSE_Args As ADRESSE_Args

        ' Zero means no address and is skipped before counting.
        If nADNR = 0 Then Exit Sub

        ' Counting happens before the read, so a missing record still adds to lAdressCount.
        lAdressCount += 1
        AdrSatz = ADRESSE.Read_ADRESSE(nADNR, False)
        ' A missing record is only traced; nothing is sent to the host for it.
        If AdrSatz Is Nothing Then
            Trace.WriteLine("Adress2Event: Adresse " & nADNR & " nicht gefunden...")
            Exit Sub
        End If
        AdrSatz._KopieErzeugen = True                    'Direkte Übernahme 
        lADRESSE_Args = New ADRESSE_Args(AdrSatz)        'Klassenobjekt füllen

        '--- Übernahme ans LV
        RaiseEvent e_Adresse_SEL_ADsube_Click(Nothing, lADRESSE_Args)

    End Sub
End Class
