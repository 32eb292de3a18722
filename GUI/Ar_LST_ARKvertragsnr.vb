Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Ausgangsrechnungen eines Vertrags (Vertrag 0: keine); nArt "K" Kaufvertrag, "G" GU-Auftrag.
''' Jede gewählte Rechnung meldet Ar_LST_ARKvertragsnr_Click (AR_Args); Doppelklick und Ändern
''' öffnen die Rechnung, Neu den Rechnungsabruf des Vertrags (AR_NEW, AR_NEW_IT oder AR_NEW_GU).
''' </summary>
Public Class Ar_LST_ARKvertragsnr
    Inherits Liste_Basis

    ''' <summary>
    ''' Raised once for each activated row, carrying an AR_Args that wraps the invoice record
    ''' freshly read for that row; if the invoice can no longer be read, the event is not raised.
    ''' </summary>
    Public Event Ar_LST_ARKvertragsnr_Click As Ar_LST_ARKvertragsnr_EventHandler
    ''' <summary>
    ''' Contract number set by Ar_LST_ARKvertragsnr_show. The value 0 yields an empty list, because
    ''' the query also requires ARKvertragsnr &lt;&gt; 0, and it makes Neu stop with an error
    ''' message.
    ''' </summary>
    Private lVertragsnr As Long
    ''' <summary>
    ''' Contract kind. "G" makes Neu open AR_NEW_GU; any other value lets the project country choose
    ''' the form.
    ''' </summary>
    Private lArt As String = "K"

    Public Sub New()
        ' The toolbar captions handed to the base list. "Neu" is later looked up by this exact
        ' text to hide it.
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Ar_LST_ARKvertragsnr_show(ByVal nVertragsnr As Long, ByVal nArt As String)
        ' gSec is a shared global. The value read here also decides the window title in Ändern,
        ' where "1" gives "Anzeige". With "0" the method returns before the contract is stored or
        ' the list loads.
        gSec = A_BO.GetSecurity(gWinUser, "AR")
        If gSec = "0" Then Exit Sub
        lVertragsnr = nVertragsnr
        ' If(nArt, "K") replaces only Nothing with "K". An empty string stays "" and therefore
        ' leads to the non-GU branches in Neu.
        lArt = If(nArt, "K")
        ' Im Treuhänderprogramm werden keine Rechnungen abgerufen
        If gTHpgm Then Toolbar.Tools("Neu").SharedProps.Visible = False
        ' Loads the list for the contract just stored, which is why lVertragsnr and lArt must be
        ' set first.
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The four values fill the ? placeholders in order: contract, raw search text, then the
        ' LIKE pattern twice. An empty search makes "? = ''" true and returns every invoice of the
        ' contract. A search of "12" becomes '%12%' and matches Belegnummer or Bemerkung.
        ' ARKrechart "X" shows as Rechnung only when ARKvertragsart is 'R', otherwise as
        ' Gutschrift. Only ARKstatus '4' shows as storniert.
        Return Abfrage("SELECT ARKarechnungsnr AS Rechnungsnr, CASE ARKrechart WHEN 'A' THEN 'Anzahlung' WHEN 'V' THEN 'Zahlungsanforderung'" &
                       " WHEN 'I' THEN 'Rechnungsbeleg' WHEN 'N' THEN 'Mehrpreisrechnung' WHEN 'G' THEN 'Rechnung (GU)' WHEN 'GR' THEN 'Gebührenrechnung'" &
                       " WHEN 'TR' THEN 'Teilrechnung' WHEN 'SR' THEN 'Schlussrechnung'" &
                       " WHEN 'X' THEN CASE WHEN ARKvertragsart = 'R' THEN 'Rechnung' ELSE 'Gutschrift' END ELSE '' END AS Belegart," &
                       " ARKbelegnummer AS Belegnummer, ARKdatum AS Datum, ARKnetto AS Netto, ARKmwst AS MwSt, ARKbrutto AS Brutto, ARKfaellig AS fällig," &
                       " ARKbezahlt AS bezahlt, ARKoffen AS offen, CASE WHEN ARKstatus = '4' THEN 'storniert' ELSE '' END AS Status, ARKlzr AS Bemerkung" &
                       " FROM AR WHERE ARKvertragsnr = ? AND ARKvertragsnr <> 0 AND (? = '' OR ARKbelegnummer LIKE ? OR ARKlzr LIKE ?)" &
                       " ORDER BY ARKdatum, ARKarechnungsnr", lVertragsnr, nSuche, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        ' The grid column Rechnungsnr is the alias of ARKarechnungsnr, so the full record is read
        ' again by that number before it is reported.
        Dim oAR As AR = New AR().Read_AR(CLng(nRow("Rechnungsnr")))
        If oAR IsNot Nothing Then RaiseEvent Ar_LST_ARKvertragsnr_Click(Me, New AR_Args(oAR))
    End Sub

    ''' <summary>Rechnungsabruf wie in den Vertragslisten: GU-Aufträge mit AR_NEW_GU, Projekte in Italien mit AR_NEW_IT.</summary>
    Protected Overrides Sub Neu()
        ' The guard is needed because a new invoice is always booked against a contract, and 0
        ' marks the absence of one.
        If lVertragsnr = 0 Then
            MsgBox("Kein Vertrag ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        ' The contract supplies the project number and the project country for the new-invoice
        ' form. If the contract cannot be read, the method ends without any message.
        Dim oKV As KVERTRAG = New KVERTRAG().Read_KVERTRAG(lVertragsnr)
        If oKV Is Nothing Then Exit Sub
        ' The form receives an AR_Args around an empty AR as the record to create.
        Dim args As New AR_Args(New AR)
        Dim frm As New FormWindow
        ' The check on "G" comes first, so a GU contract on a project with country "IT" still
        ' opens AR_NEW_GU.
        If lArt = "G" Then
            Dim dtl As New AR_NEW_GU
            dtl.AR_NEW_GU_show("", args, lVertragsnr, oKV.KVKprojektnr)
            frm.Controls.Add(dtl)
        ElseIf oKV._PJland = "IT" Then
            Dim dtl As New AR_NEW_IT
            dtl.AR_NEW_IT_show("", args, lVertragsnr, oKV.KVKprojektnr)
            frm.Controls.Add(dtl)
        Else
            Dim dtl As New AR_NEW
            dtl.AR_NEW_show("", args, lVertragsnr, oKV.KVKprojektnr)
            frm.Controls.Add(dtl)
        End If
        frm.Text = "   Neuanlage"
        frm.ShowDialog()
        frm.Dispose()
        ' The list is reloaded only when the dialog leaves the global gCmdRC at "ok"; any other
        ' result keeps the current rows.
        If gCmdRC = "ok" Then Liste_laden()
    End Sub

    ''' <summary>Sofortrechnungen (ARKrechart "X") öffnen AR_DTL_direkt, alle anderen AR_DTL.</summary>
    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The invoice is read again so that the current ARKrechart and ARKbuchkz decide which form
        ' and title are used.
        Dim oAR As AR = New AR().Read_AR(CLng(nRow("Rechnungsnr")))
        If oAR Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        If oAR.ARKrechart <> "X" Then
            Dim dtl As New AR_DTL
            frm.Controls.Add(dtl)
            dtl.AR_DTL_show("", New AR_Args(oAR))
        Else
            Dim dtl As New AR_DTL_direkt
            frm.Controls.Add(dtl)
            dtl.AR_DTL_direkt_show("", New AR_Args(oAR))
        End If
        frm.Text = If(gSec = "1", "   Anzeige", "   Ändern")
        ' A booked invoice (ARKbuchkz "2") overrides the title chosen from gSec in the line above.
        If oAR.ARKbuchkz = "2" Then frm.Text = "   Anzeige (Rechnung bereits gebucht)"
        frm.ShowDialog()
        frm.Dispose()
        ' After "ok" the list reloads and receives the Rechnungsnr column and this invoice's
        ' number.
        If gCmdRC = "ok" Then Liste_laden("Rechnungsnr", oAR.ARKarechnungsnr)
    End Sub
End Class
