' Runs a dialog for entering a new case record and its distribution list, with lookups for
' project, unit, defect and rental contract. GFALL_DTL_show must be called first: it resets every
' field, loads the dropdown code tables and decides the mail-delete checkbox from global settings
' and the mail's type. cmdOK_Click validates the input, copies the control values into the public
' fields, sets gCmdRC to "ok" and disposes the hosting form. The forward and reply buttons set
' their flag and then run the same OK path. Choosing a defect or rental contract adds that
' record's linked addresses to the distribution list right away and then redraws the list.
Imports VELLENIA.syKonstanten

Public Class GFALL_DTL

    ''' <summary>
    ''' Only cmdOK_Click fills these fields, and only after validation passes. The parameters of
    ''' GFALL_DTL_show reuse several of these names and hide them, so that method writes to the
    ''' controls, not to these fields.
    ''' </summary>
    Public GFnummer, GFprojektnr, GFmangelid, GFmvertragsnr As Long
    Public GFbezeichnung, GFbemerkung As String
    Public GFdatum As Date
    Public GFeinheitennr, GFkategorie, GFklasse As String
    Public GFmaildelete As Boolean
    ''' <summary>
    ''' Set to True by the forward or reply button just before cmdOK_Click runs. They are reset to
    ''' False only on a validation failure or an error, so after a successful OK at most one of them
    ''' is still True.
    ''' </summary>
    Public GFforward, GFreply As Boolean
    Public GFvertraulich As String
    Dim gSec As String

    ''' <summary>
    ''' Holds the xSUBE argument from GFALL_DTL_show so that the rental-contract lookup can pass it
    ''' to its selection dialog.
    ''' </summary>
    Dim lSUBE As String

''' <summary>
''' Puts the form into its blank "new" state, using the caller's values for number, project, title,
''' remark and date. Creation date and user are set to now and the current Windows user.
''' </summary>
Public Sub GFALL_DTL_show(ByVal ItemType As Long, ByVal GFnummer As Long, ByVal GFbezeichnung As String, ByVal GFbemerkung As String, ByVal GFdatum As Date, _
    ByVal GFprojektnr As Long, ByVal GFkategorie As String, ByVal nMove2Folder As String, ByVal nOutMail As Boolean, ByVal xSUBE As String)
    lSUBE = xSUBE

    Try

    ' If the style file fails to load, the empty Catch ignores it, so the form still opens with
    ' its default look.
    Try
        Infragistics.Win.AppStyling.StyleManager.Load(gUserApplPath & "\" & "Pelvetor.isl")
    Catch ex As Exception
    End Try
    
TabControl.Tabs("unsichtbar").Visible = False

GFALL_DTL_colors()

TxtGFgfnummer.Enabled = False
TxtGFgfnummer.Appearance = gAppDisabled

TxtGFgfvorlagenr.Enabled = False
TxtGFgfvorlagenr.Appearance = gAppDisabled
TxtGFsortierung.Enabled = False
TxtGFsortierung.Appearance = gAppDisabled

Tag = "NEU"
lblHeader.Text = "Neuer Geschäftsfall"

TxtGFgfnummer.Value = GFnummer
TxtGFprojektnr.Value = GFprojektnr
TxtGFeinheitennr.Value = ""
TxtGFdatum.Text = GFdatum
TxtGFwvdatum.Text = Nothing
TxtXXXbenutzer.Text = gWinUser
TxtGFbezeichnung.Value = GFbezeichnung
TxtGFbemerkung.Value = GFbemerkung

' Each dropdown gets its code table loaded with "A", and its Text is set to "0" to preselect code
' 0. If nothing ends up selected, cmdOK_Click also falls back to "0".
txtGFkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE", "A")
txtGFkategorie.Text = "0"
txtGFklasse.DataSource = GBO.A_BO.LadeCodetabelle("GFALLKLASSE", "A")
txtGFklasse.Text = "0"
' The class dropdown is hidden, but cmdOK_Click still reads it, so GFklasse keeps the preselected
' value or "0".
txtGFklasse.Visible = False
txtGFvertraulich.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAULICH", "A")
txtGFvertraulich.Text = "0"

TxtGFaeda.Text = Nothing
TxtGFaeuser.Text = Nothing
TxtGFerda.Text = Now
txtGFeruser.Text = gWinUser
txtGFmangelId.Value = 0
txtGFmvertragsnr.Value = 0

txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Text)

' Fills the distribution list for this case number. cmdOK_Click refuses to finish while that list
' is empty.
Gfall_vtl_LST_GFVgfnummer2.Gfall_vtl_LST_GFVgfnummer_show(GFnummer, GFprojektnr)

' Rule for the checkbox: gMailDelMov "A" checks it for both directions, "B" only for outgoing mail
' and "J" only for incoming mail. A target folder forces it off, and so does an ItemType other
' than 43, which also hides the box. Example: "J", incoming, no folder, type 43 gives checked; the
' same with type 42 gives unchecked and hidden.
CHKmaildelete.Checked = False
If (gMailDelMov = "A" Or gMailDelMov = "B") And nOutMail = True Then CHKmaildelete.Checked = True
If (gMailDelMov = "A" Or gMailDelMov = "J") And nOutMail = False Then CHKmaildelete.Checked = True
If nMove2Folder <> "" Then CHKmaildelete.Checked = False
If ItemType <> 43 Then
    CHKmaildelete.Checked = False
    CHKmaildelete.Visible = False
    UltraLabel2.Visible = False
End If

' Users whose security value for this right is "0" never see the contract field. It keeps the 0
' set above, so GFmvertragsnr is stored as 0.
If GBO.A_BO.GetSecurity(gWinUser, "USRbermietverwaltung") = "0" Then
    lblGFmvertragsnr.Visible = False
    txtGFmvertragsnr.Visible = False
End If

TxtGFprojektnr.Focus()

    Catch ex As Exception
        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_DTL_show")
    End Try

End Sub

Private Sub GFALL_DTL_colors()
grpHeader.Appearance = gAppHeader
TabControl.Appearance = gAppTab
TabControl.ActiveTabAppearance = gAppTabActiv
TabControl.ClientAreaAppearance = gAppTabClient
grpBottom.Appearance = gAppBottom
End Sub

''' <summary>
''' Runs every check and collects the messages into nMsg. Focus is only moved while nMsg is still
''' empty, so the cursor lands on the first field that failed.
''' </summary>
Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
On Error GoTo Err_

Dim nMsg As String

'Prüfungen: Projekt gültig
'           Einheit gültig

If Len(TxtGFbezeichnung.Text) = 0 Then
    If Len(nMsg) = 0 Then TxtGFbezeichnung.Focus()
    nMsg = nMsg & "- Bezeichnung fehlt" & vbCrLf
End If

' Project number 0 is accepted without a check. Any other number must give a non-empty project
' name, and this check also refreshes the displayed name.
If TxtGFprojektnr.Value <> 0 Then
    txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Text)
    If txtPJNAME.Text.Length = 0 Then
        If Len(nMsg) = 0 Then TxtGFprojektnr.Focus()
        nMsg = nMsg & "- Projektnummer ist ungültig" & vbCrLf
    End If
End If

' The unit is looked up together with the project number. Read_TOPS returning Nothing means the
' unit is reported as invalid.
If TxtGFeinheitennr.Text <> "" Then
    Dim nTOPS As New GBO.TOPS
    nTOPS = nTOPS.Read_TOPS(TxtGFprojektnr.Value, TxtGFeinheitennr.Value)
    If nTOPS Is Nothing Then
        If Len(nMsg) = 0 Then TxtGFeinheitennr.Focus()
        nMsg = nMsg & "- Einheit ist ungültig" & vbCrLf
    End If
End If

If txtGFmangelId.Value <> 0 Then
    Dim nMangel As New GBO.MAENGEL
    nMangel = nMangel.Read_MAENGEL(txtGFmangelId.Value)
    If nMangel Is Nothing Then
        If Len(nMsg) = 0 Then txtGFmangelId.Focus()
        nMsg = nMsg & "- Mangel-Id ist ungültig" & vbCrLf
    End If
End If

Dim xGFALL_VTLListe As New GBO.GFALL_VTLListe
' TOP 1 only tests that at least one distribution entry exists for this case number. This check
' moves no focus.
xGFALL_VTLListe.Load_GFALL_VTL_Liste_kurz(" TOP 1 ", " WHERE GFVgfnummer = " & TxtGFgfnummer.Value & " ORDER BY GFVkopie DESC")
If xGFALL_VTLListe.Count_GFALL_VTL = 0 Then
    nMsg = nMsg & "- Verteiler darf nicht leer sein" & vbCrLf
End If

' Clearing both flags here means a later plain OK, after the errors are corrected, is not treated
' as forward or reply.
If Len(nMsg) > 0 Then
    nMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & _
            nMsg
    MsgBox(nMsg, MsgBoxStyle.OkOnly, ParentForm.Text)
    GFforward = False
    GFreply = False
    Exit Sub
End If

GFbezeichnung = CType(TxtGFbezeichnung.Value, String)
GFbemerkung = CType(TxtGFbemerkung.Value, String)
GFdatum = CType(TxtGFdatum.Value, Date)
GFprojektnr = CType(TxtGFprojektnr.Value, Long)
GFeinheitennr = CType(TxtGFeinheitennr.Value, String)
' A dropdown with no selected item stores "0" instead of reading DataValue from Nothing.
If txtGFkategorie.SelectedItem IsNot Nothing Then
    GFkategorie = CType(txtGFkategorie.SelectedItem.DataValue, String)
Else
    GFkategorie = "0"
End If
If txtGFklasse.SelectedItem IsNot Nothing Then
    GFklasse = CType(txtGFklasse.SelectedItem.DataValue, String)
Else
    GFklasse = "0"
End If
If txtGFvertraulich.SelectedItem IsNot Nothing Then
    GFvertraulich = CType(txtGFvertraulich.SelectedItem.DataValue, String)
Else
    GFvertraulich = "0"
End If

GFmaildelete = CHKmaildelete.Checked

GFmangelid = CType(txtGFmangelId.Value, Long)
GFmvertragsnr = CType(txtGFmvertragsnr.Value, Long)

' The result code is set before the hosting window is disposed, so it is already in place when the
' window closes.
gCmdRC = "ok"

ParentForm.Dispose() 'parent = FormWindow

Exit Sub

' Any runtime error in the handler ends here. It clears both flags and shows the error number and
' description; the public fields may be partly filled at that point.
Err_:
GFforward = False
GFreply = False
MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_cmdOK_Click")

End Sub


''' <summary>
''' The flag stays True only if cmdOK_Click succeeds, because a failing validation clears it.
''' </summary>
Private Sub cmdForward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdForward.Click
    
    GFforward = True
    cmdOK_Click(sender, e)
    
End Sub

Private Sub cmdReply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReply.Click
    
    GFreply = True
    cmdOK_Click(sender, e)

End Sub

''' <summary>
''' Closes without validating and without filling the public fields, marking the result as "exit".
''' Distribution entries already added by the lookups stay in place.
''' </summary>
Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

gCmdRC = "exit"
Parent.Dispose() 'parent = FormWindow

End Sub

''' <summary>
''' Opens the follow-up dialog filled from the current fields. TOP 2 tells one entry apart from
''' several: the address number is passed only when exactly one distribution entry exists. With zero
''' or two entries, nADnr stays 0.
''' </summary>
Private Sub cmdWVcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWVcreate.Click

Dim nADnr As Integer

Dim oGFALL_VTLliste As New GBO.GFALL_VTLListe
oGFALL_VTLliste.Load_GFALL_VTL_Liste_kurz(" TOP 2 ", "WHERE GFVgfnummer = " & TxtGFgfnummer.Value & " ORDER BY GFVkopie DESC", False)
If oGFALL_VTLliste.Count_GFALL_VTL = 1 Then nADnr = CInt(oGFALL_VTLliste.Get_GFALL_VTL(1).GFVadnr)

Dim mWiedervorlage_Args As New WIEDERVORLAGE_Args(Nothing)
Dim FormWindow As New FormWindow
Dim WV_DTL As New WIEDERVORLAGE_DTL
FormWindow.Controls.Add(WV_DTL)
WV_DTL.WIEDERVORLAGE_DTL_show("", mWiedervorlage_Args, "G", gWinUser, TxtGFwvdatum.Value, TxtGFbezeichnung.Value, TxtGFbemerkung.Value, TxtGFgfnummer.Value, 0, TxtGFprojektnr.Value, "", nADnr, 0, Nothing)
FormWindow.Text = "   Wiedervorlage"
FormWindow.ShowDialog()
FormWindow.Dispose()

End Sub

''' <summary>
''' F4 opens the lookup of whichever of the four lookup fields has focus. The key is then still
''' passed on to the base handling.
''' </summary>
Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    If keyData = Keys.F4 Then
        If TxtGFprojektnr.Focused = True Then TxtGFprojektnr_EditorButtonClick("", Nothing)
        If TxtGFeinheitennr.Focused = True Then TxtGFeinheitennr_EditorButtonClick("", Nothing)
        If txtGFmangelId.Focused = True Then txtGFmangelId_EditorButtonClick("", Nothing)
        If txtGFmvertragsnr.Focused = True Then TxtGFmvertragsnr_EditorButtonClick("", Nothing)
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
End Function

''' <summary>
''' An empty result from the user picker leaves the current user text unchanged.
''' </summary>
Private Sub TxtXXXbenutzer_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

gMousePosX = MousePosition.X
gMousePosY = MousePosition.Y
Dim xBenutzer_SEL_USRname_show As New Benutzer_SEL_USRname_show
If Len(xBenutzer_SEL_USRname_show.ErgUSRbenutzer) <> 0 Then TxtXXXbenutzer.Text = xBenutzer_SEL_USRname_show.ErgUSRbenutzer

End Sub

''' <summary>
''' Overwrites project number and name only when the picker returns a project number.
''' </summary>
Private Sub TxtGFprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFprojektnr.EditorButtonClick

gMousePosX = MousePosition.X
gMousePosY = MousePosition.Y
Dim xProjekt_SEL_PJname_show As New Projekt_SEL_PJname_show
If Len(xProjekt_SEL_PJname_show.ErgPJprojektnr) <> 0 Then
    TxtGFprojektnr.Text = xProjekt_SEL_PJname_show.ErgPJprojektnr
    txtPJNAME.Text = xProjekt_SEL_PJname_show.ErgPJname
End If

End Sub

''' <summary>
''' A unit can only be chosen inside a project. With no project, the project picker opens first, and
''' the method stops if the value is still 0 after that.
''' </summary>
Private Sub TxtGFeinheitennr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFeinheitennr.EditorButtonClick

If TxtGFprojektnr.Value = 0 Then
    TxtGFprojektnr_EditorButtonClick(Nothing, Nothing)
    If TxtGFprojektnr.Value = 0 Then
        MsgBox("Zuerst muss ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Fehler in Einheit_EditorButtonClick")
        Exit Sub
    End If
End If

gMousePosX = MousePosition.X
gMousePosY = MousePosition.Y
Dim xTOP_SEL_TOPprojektnr_show As New Top_SEL_TOPprojektnr_show(TxtGFprojektnr.Value, "")
If xTOP_SEL_TOPprojektnr_show.ErgButton = "ok" Then TxtGFeinheitennr.Value = xTOP_SEL_TOPprojektnr_show.ErgTOPeinheitennr

End Sub

''' <summary>
''' Same project precondition as the unit lookup. The dialog gets the project number mapped by
''' GetF_PJprojektnrMng plus the case number.
''' </summary>
Private Sub txtGFmangelId_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGFmangelId.EditorButtonClick

If TxtGFprojektnr.Value = 0 Then
    TxtGFprojektnr_EditorButtonClick(Nothing, Nothing)
    If TxtGFprojektnr.Value = 0 Then
        MsgBox("Zuerst muss ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Fehler in Mangel_EditorButtonClick")
        Exit Sub
    End If
End If

gMousePosX = MousePosition.X
gMousePosY = MousePosition.Y
Dim xMaengel_SLM_MNGid_show As New Maengel_SLM_MNGid_show(GBO.PROJEKT.GetF_PJprojektnrMng(CType(TxtGFprojektnr.Value, Long)), CType(TxtGFgfnummer.Value, Long))
If xMaengel_SLM_MNGid_show.ErgButton = "ok" Then
    txtGFmangelId.Value = xMaengel_SLM_MNGid_show.ErgMNGid
    xxxMNGbeschreibung.Text = xMaengel_SLM_MNGid_show.ErgMNGbeschreibung
    ' With several selected rows the description reads "mehrere ..." and the unit is left alone.
    ' Only a single row also sets the unit.
    If xMaengel_SLM_MNGid_show.ErgMNGdt.Rows.Count > 1 Then xxxMNGbeschreibung.Text = "mehrere ..."
    If xMaengel_SLM_MNGid_show.ErgMNGdt.Rows.Count = 1 Then TxtGFeinheitennr.Value = xMaengel_SLM_MNGid_show.ErgMNGEinheitennr
    Dim aMaengel As New GBO.MAENGEL
    ' Each of the four non-zero address fields of the defect becomes one distribution entry with
    ' flag "P" and copy -1. Its sort value comes from GetF_ADsube. The entries are inserted at
    ' once, before OK, and the list is then redrawn.
    aMaengel = aMaengel.Read_MAENGEL(xMaengel_SLM_MNGid_show.ErgMNGid)
    If aMaengel IsNot Nothing Then
        If aMaengel.MNGadnrEH <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMaengel.MNGadnrEH
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMaengel.MNGadnr2EH <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMaengel.MNGadnr2EH
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMaengel.MNGadnrWV <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMaengel.MNGadnrWV
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMaengel.MNGadnr <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMaengel.MNGadnr
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        Gfall_vtl_LST_GFVgfnummer2.Gfall_vtl_LST_GFVgfnummer_show(TxtGFgfnummer.Value, TxtGFprojektnr.Value)
    End If
End If

End Sub

''' <summary>
''' Unlike the other lookups, this one has no project precondition: it passes the current project
''' number (possibly 0) and lSUBE. On "ok", project and contract number are overwritten, and the
''' unit only when the dialog returns one.
''' </summary>
Private Sub TxtGFmvertragsnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGFmvertragsnr.EditorButtonClick

gMousePosX = MousePosition.X
gMousePosY = MousePosition.Y
Dim xMvertrag_SEL_MVKvertragsnr_show As New Mvertrag_SEL_MVKvertragsnr_show(TxtGFprojektnr.Value, lSUBE)
If xMvertrag_SEL_MVKvertragsnr_show.ErgButton = "ok" Then
    TxtGFprojektnr.Value = xMvertrag_SEL_MVKvertragsnr_show.ErgMVKprojektnr
    txtGFmvertragsnr.Value = xMvertrag_SEL_MVKvertragsnr_show.ErgMVKvertragsnr
    If xMvertrag_SEL_MVKvertragsnr_show.ErgXXXeinheitennr <> "" Then TxtGFeinheitennr.Value = xMvertrag_SEL_MVKvertragsnr_show.ErgXXXeinheitennr
    xxxMVKmieter.Text = xMvertrag_SEL_MVKvertragsnr_show.ErgXXXMieter
    Dim aMVK As New GBO.MVERTRAG
    ' Each of the four non-zero address fields of the contract becomes a distribution entry, built
    ' the same way as in the defect lookup.
    aMVK = aMVK.Read_MVERTRAG(txtGFmvertragsnr.Value)
    If aMVK IsNot Nothing Then
        If aMVK.MVKadnr <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMVK.MVKadnr
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMVK.MVKadnr2 <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMVK.MVKadnr2
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMVK.MVKadnr3 <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMVK.MVKadnr3
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        If aMVK.MVKadnr4 <> 0 Then
            Dim nVTL As New GBO.GFALL_VTL
            nVTL.GFVgfnummer = TxtGFgfnummer.Value
            nVTL.GFVadnr = aMVK.MVKadnr4
            nVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(nVTL.GFVadnr, False)
            nVTL.GFVzuskennz = "P"
            nVTL.GFVkopie = -1
            nVTL.Insert_GFALL_VTL_nocheck(nVTL)
        End If
        Gfall_vtl_LST_GFVgfnummer2.Gfall_vtl_LST_GFVgfnummer_show(TxtGFgfnummer.Value, TxtGFprojektnr.Value)
    End If
End If

End Sub

''' <summary>
''' Selecting all text on focus lets typing replace the whole date instead of inserting into it. The
''' other GotFocus handlers below do the same for their fields.
''' </summary>
Private Sub txtGFdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFdatum.GotFocus
TxtGFdatum.SelectAll()
End Sub

Private Sub txtGFwvdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
TxtGFwvdatum.SelectAll()
End Sub

Private Sub txtGFgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFgfnummer.GotFocus
TxtGFgfnummer.SelectAll()
End Sub

Private Sub txtGFgfvorlagenr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
TxtGFgfvorlagenr.SelectAll()
End Sub

Private Sub txtGFmangelId_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGFmangelId.GotFocus
txtGFmangelId.SelectAll()
End Sub

Private Sub TxtGFprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFprojektnr.GotFocus
TxtGFprojektnr.SelectAll()
End Sub

Private Sub TxtGFmvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGFmvertragsnr.GotFocus
txtGFmvertragsnr.SelectAll()
End Sub

''' <summary>
''' Refreshes the project name when the field loses focus. An unknown number gives an empty name,
''' which cmdOK_Click then reports as invalid.
''' </summary>
Private Sub TxtGFprojektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFprojektnr.Leave

txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Text)

End Sub


End Class
