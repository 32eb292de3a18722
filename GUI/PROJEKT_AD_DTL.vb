' Shows and saves one project address record, which links a project to one or two address numbers
' with a work type, flags, group, sort order and an optional contract number. PROJEKT_AD_DTL_show
' is called first: it reads the project, applies the user's security level, and fills the fields
' either with defaults (new) or from the record passed in the event args (edit). It also stores
' the record's original key in the SAV fields and sets Tag to "NEU" or "UPD". cmdOK_Click checks
' that Tag and inserts or updates the record, using the SAV key to find the old row. The picker
' handlers, key filters and txtPJAwvnr_ValueChanged keep the address fields and the three
' work-type editors consistent with whether a contract is selected.
Imports GBO.Enumerations
Imports GBO.Formulare
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO
Imports GBO.A_BO


Partial Public Class PROJEKT_AD_DTL

    ' Participating controls are predefined in the InitializeComponent method. 
    ' They are not redefined here. You should
    ' not add any Dim or ReDim statements for the controls to this file. 

#Region " Private Definitionen"

#Region " Allgemein"
  ''' <summary>
  ''' Values passed to PROJEKT_AD_DTL_show; a missing optional address arrives as 0. lProjektnr also
  ''' limits the contract picker to this project, whatever the project field later holds.
  ''' </summary>
  Private lProjektnr As Long
  Private lAdnr As Long
  Private lAdnr2 As Long
  ''' <summary>
  ''' Security level from A_BO.GetSecurity for "PROJEKT_AD"; it is also handed on to the address
  ''' detail views.
  ''' </summary>
  Private gSec As String
#End Region

#Region " Save Parameter"
  ''' <summary>
  ''' Key of the record as loaded (or the values passed in for a new one); the update uses it to
  ''' find the old row, so the user can change key fields without losing track of it.
  ''' </summary>
  Private SAVprojektnr As Long
  Private SAVadnr As Long
  Private SAVadnr2 As Long
  Private SAVarbeiten As String
  Private SAVwvnr As Long
  Private SAVgewgruppe As String
  Private SAVgewerknr As String
#End Region

#Region " Memory Parameter"
  ''' <summary>
  ''' Record being edited, taken from the event args; Nothing means a new record is being created.
  ''' </summary>
  Private mRec As PROJEKT_AD
  ''' <summary>
  ''' Project of the address; its PJland selects which work-type code table is loaded.
  ''' </summary>
  Private rPJ As New PROJEKT
#End Region

#End Region

#Region " Creator"
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub
#End Region

#Region " Create "
  ''' <summary>
  ''' e must be a PROJEKT_AD_Args, or the CType below fails and the error handler shows the message.
  ''' </summary>
  Public Sub PROJEKT_AD_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long, _
                                 Optional ByVal nAdnr As Long = Nothing, Optional ByVal nAdnr2 As Long = Nothing)
    Dim myArgs As PROJEKT_AD_Args

    lProjektnr = nProjektnr
    lAdnr = nAdnr
    lAdnr2 = nAdnr2

    On Error GoTo PROJEKT_AD_DTL_show_Error
    ' If the project can't be read, a blank project gets PJland from PARSY8.x4, so the code table
    ' lookups still have a land value.
    rPJ = rPJ.Read_PROJEKT(lProjektnr)

    If rPJ Is Nothing Then
      rPJ = New PROJEKT
      rPJ.PJland = Programmoptionen.PARSY8.x4
    End If

    txtPJNAME.Text = rPJ.PJname

    PROJEKT_AD_DTL_colors()


    ' Benutzerberechtigung abfragen
    ' -----------------------------
    gSec = A_BO.GetSecurity(gWinUser, "PROJEKT_AD")
    ' Level "0" leaves before any record data or list is loaded; level "1" shows the data
    ' read-only and hides cmdOK, so nothing can be saved.
    If gSec = "0" Then
      Exit Sub

    ElseIf gSec = "1" Then
      ' Disablen aller Aktionen (Action=ADDNEW, DELETE, UPDATE sowie Refreshing)
      ' ------------------------------------------------------------------------
      txtPJAprojektnr.Enabled = False
      txtPJAprojektnr.Appearance = gAppDisabled
      txtPJAadnr.Enabled = False
      txtPJAadnr.Appearance = gAppDisabled
      txtPJAadnr2.Enabled = False
      txtPJAadnr2.Appearance = gAppDisabled
      txtPJAarbeiten.Enabled = False
      txtPJAarbeiten.Appearance = gAppDisabled
      chkPJAkzdruck.Enabled = False
      chkPJAkzdruck.Appearance = gAppDisabled
      chkPJAkzmail.Enabled = False
      chkPJAkzmail.Appearance = gAppDisabled
      txtPJAbemerkungen.Enabled = False
      txtPJAbemerkungen.Appearance = gAppDisabled
      txtPJAzusatz.Enabled = False
      txtPJAzusatz.Appearance = gAppDisabled
      txtPJAloek.Enabled = False
      txtPJAloek.Appearance = gAppDisabled
      txtPJAwvnr.Enabled = False
      txtPJAwvnr.Appearance = gAppDisabled
      txtPJAgruppe.Enabled = False
      txtPJAgruppe.Appearance = gAppDisabled
      txtPJAsort.Enabled = False
      txtPJAsort.Appearance = gAppDisabled

      ' Deaktivieren der Aktionsbuttons
      ' -------------------------------
      cmdOK.Visible = False
    End If

    ' Whether the args carry a record decides between new and edit mode; Tag records the choice
    ' for cmdOK_Click.
    myArgs = CType(e, PROJEKT_AD_Args)
    mRec = myArgs.PROJEKT_AD_Get

    txtWVarbeiten.Enabled = False
    txtWVarbeiten.Appearance = gAppDisabled

    If mRec Is Nothing Then
      Tag = "NEU"
      lblHeader.Text = "Neue Projektadresse"

      ' Daten sichern (zum Update)
      SAVprojektnr = lProjektnr
      ' For a new record the SAV values hold what the caller passed in, so the contract check
      ' after saving compares the new second address against lAdnr2.
      SAVadnr = lAdnr
      SAVadnr2 = lAdnr2
      SAVarbeiten = ""
      SAVwvnr = 0
      SAVgewgruppe = ""
      SAVgewerknr = ""


      ' Aktuelle Select in Datenfelder übertragen
      txtPJAprojektnr.Text = CStr(lProjektnr)
      ' A project number passed by the caller is locked; with 0 the user must pick one.
      If lProjektnr <> 0 Then
        txtPJAprojektnr.Enabled = False
        txtPJAprojektnr.Appearance = gAppDisabled
      Else
        txtPJAprojektnr.Enabled = True
      End If
      txtPJAadnr.Value = lAdnr
      txtPJAadnr2.Value = lAdnr2
      ' Address names are looked up only for numbers above 0; otherwise the name fields stay as
      ' they are.
      If lAdnr > 0 Then
        txtSUBE.Text = ADRESSE.GetF_ADsube(txtPJAadnr.Value, False)
      End If
      If lAdnr2 > 0 Then
        txtSUBE2.Text = ADRESSE.GetF_ADsube(txtPJAadnr2.Value, False)
      End If
      ' The contract number can only be edited when PARKM5.x4 is "A".
      If Not Programmoptionen.PARKM5.x4 = "A" Then
        txtPJAwvnr.Enabled = False
        txtPJAwvnr.Appearance = gAppDisabled
      End If


      ' Vorbelegungen
      chkPJAkzdruck.Checked = True
      chkPJAkzmail.Checked = False
      chkPJAkzvtl2.Checked = False
      chkPJAkzvtl3.Checked = False
      chkPJAkzqrc.Checked = False

      ' Without PARKM5.x4 = "A" the work list is the "ARBEITEN" code table for the project's land;
      ' with it, the list comes from LadeArbeitenGewerke for the project.
      If Not Programmoptionen.PARKM5.x4 = "A" Then
        txtPJAarbeiten.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
      Else
        txtPJAarbeiten.DataSource = A_BO.LadeArbeitenGewerke(rPJ)
      End If
      txtPJAarbeiten.Value = "0"

      txtPJAgruppe.DataSource = A_BO.LadeCodetabelle("ARBEITEN_GRUPPE", "A")
      txtPJAgruppe.SelectedIndex = 0

      txtPJAbemerkungen.Text = Nothing
      txtPJAzusatz.Text = Nothing
      txtPJAwvnr.Value = 0
      ' New records default to sort value 10; both user fields show the current Windows user.
      txtPJAsort.Value = 10
      txtPJAloek.Text = Nothing
      txtPJAaeda.Text = Nothing
      txtPJAaeuser.Text = gWinUser
      txtPJAerda.Text = Nothing
      txtPJAeruser.Text = gWinUser
      txtPJAarbeiten.Visible = True
      txtPJAarbeitenText.Visible = False
      txtWVarbeiten.Visible = False

    Else
      Tag = "UPD"
      lblHeader.Text = "Projektadresse ändern"

      ' Daten sichern (zum Update)
      SAVprojektnr = mRec.PJAprojektnr
      SAVadnr = mRec.PJAadnr
      SAVadnr2 = mRec.PJAadnr2
      SAVarbeiten = mRec.PJAarbeiten
      SAVwvnr = mRec.PJAwvnr
      SAVgewgruppe = mRec.PJAgewgruppe
      SAVgewerknr = mRec.PJAgewerknr


      ' Aktuelle Select in Datenfelder übertragen
      txtPJAwvnr.Value = mRec.PJAwvnr
      ' Work type has three display modes: free text if PJAarbeitenText is filled; otherwise
      ' contract text (with the first address locked) if a contract number is set; otherwise the
      ' editable list.
      If mRec.PJAarbeitenText = "" Then
        If mRec.PJAwvnr <> 0 Then
          txtPJAadnr.Enabled = False
          txtPJAadnr.Appearance = gAppDisabled
          txtPJAarbeiten.Visible = False
          txtPJAarbeitenText.Visible = False
          txtWVarbeiten.Visible = True
          txtWVarbeiten.Text = mRec._WVarbeiten
        Else
          txtPJAarbeiten.Visible = True
          txtPJAarbeitenText.Visible = False
          txtWVarbeiten.Visible = False
        End If
      Else
        txtPJAarbeiten.Visible = False
        txtPJAarbeitenText.Visible = True
        txtWVarbeiten.Visible = False
        txtPJAarbeitenText.Text = mRec.PJAarbeitenText
      End If

      txtPJAprojektnr.Enabled = False
      txtPJAprojektnr.Appearance = gAppDisabled
      txtPJAprojektnr.Text = CStr(mRec.PJAprojektnr)


      ' In edit mode the contract number is always locked, whatever PARKM5.x4 says.
      txtPJAwvnr.Enabled = False
      txtPJAwvnr.Appearance = gAppDisabled


      txtPJAadnr.Value = mRec.PJAadnr
      txtPJAadnr2.Value = mRec.PJAadnr2

      If Not Programmoptionen.PARKM5.x4 = "A" Then
        txtPJAarbeiten.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
      Else
        txtPJAarbeiten.DataSource = A_BO.LadeArbeitenGewerke(rPJ)
      End If

      ' Group-and-trade entries are shown as "group|number", e.g. group "G1" and number "05" give
      ' "G1|05"; cmdOK_Click splits this format again.
      If mRec.PJAgewerknr <> "" Then
        txtPJAarbeiten.Text = mRec.PJAgewgruppe & "|" & mRec.PJAgewerknr
      Else
        txtPJAarbeiten.Text = mRec.PJAarbeiten
      End If

      txtPJAgruppe.DataSource = A_BO.LadeCodetabelle("ARBEITEN_GRUPPE", "A")
      txtPJAgruppe.Text = mRec.PJAgruppe

      ' Stored flags count as checked when nonzero; cmdOK_Click writes CInt(True), which is -1.
      chkPJAkzdruck.Checked = (mRec.PJAkzdruck <> 0)
      chkPJAkzmail.Checked = (mRec.PJAkzmail <> 0)
      chkPJAkzvtl2.Checked = (mRec.PJAkzvtl2 <> 0)
      chkPJAkzvtl3.Checked = (mRec.PJAkzvtl3 <> 0)
      chkPJAkzqrc.Checked = (mRec.PJAkzqrc <> 0)

      txtPJAbemerkungen.Text = mRec.PJAbemerkungen
      txtPJAzusatz.Text = mRec.PJAzusatz
      txtPJAsort.Value = mRec.PJAsort
      txtPJAloek.Text = mRec.PJAloek
      ' Dates on or before 1/1/1900 are treated as unset and left blank.
      If mRec.PJAaeda > #1/1/1900# Then
        txtPJAaeda.Text = CStr(mRec.PJAaeda)
      End If
      txtPJAaeuser.Text = mRec.PJAaeuser
      If mRec.PJAerda > #1/1/1900# Then
        txtPJAerda.Text = CStr(mRec.PJAerda)
      End If
      txtPJAeruser.Text = mRec.PJAeruser
      txtSUBE.Text = mRec._ADsube
      txtSUBE2.Text = mRec._ADsube2
    End If

    ' The address view buttons are hidden when no address number is set.
    If txtPJAadnr.Value = 0 Then cmdADshow.Visible = False
    If txtPJAadnr2.Value = 0 Then cmdADshow2.Visible = False

    ' The labels keep their designer text unless the PARPJA option texts are non-empty.
    If Len(Programmoptionen.PARPJA.x1) > 0 Then lblVtl1.Text = Programmoptionen.PARPJA.x1
    If Len(Programmoptionen.PARPJA.x2) > 0 Then lblVtl2.Text = Programmoptionen.PARPJA.x2
    If Len(Programmoptionen.PARPJA.x3) > 0 Then lblVtl3.Text = Programmoptionen.PARPJA.x3

    If Programmoptionen.PARPC1.x1 = "0" Then chkPJAkzqrc.Enabled = False

    Exit Sub

' Any runtime error above ends the method with a message; fields filled before the error keep
' their values.
PROJEKT_AD_DTL_show_Error:
    MsgBox(Err.Number & " " & Err.Description, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Fehler in PROJEKT_AD_DTL_show")
  End Sub

  Private Sub PROJEKT_AD_DTL_colors()
    grpHeader.Appearance = gAppHeader
    TabControl.Appearance = gAppTab
    TabControl.ActiveTabAppearance = gAppTabActiv
    TabControl.ClientAreaAppearance = gAppTabClient
    grpBottom.Appearance = gAppBottom
  End Sub


#End Region

  ''' <summary>
  ''' Saves the form: validation, record build, insert or update, then a contract update and close.
  ''' </summary>
  Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    Dim sError As String
    Dim rec As PROJEKT_AD

    rec = New PROJEKT_AD

    On Error GoTo PROJEKT_AD_cmdOK_Click_Error

    ' Errors are collected into one message; focus goes to the first failing field only, because
    ' sError is still empty (Nothing, length 0) only before the first message.
    If txtPJAprojektnr.Value = 0 Then
      If Len(sError) = 0 Then txtPJAprojektnr.Focus()
      sError = sError & "- Projekt erforderlich" & vbCrLf
    End If
    If txtPJAadnr.Value = 0 Then
      If Len(sError) = 0 Then txtPJAadnr.Focus()
      sError = sError & "- Adresse erforderlich" & vbCrLf
    End If
    ' Only the work-type editor that is visible is checked; in contract mode neither is.
    If txtPJAarbeiten.Visible = True Then
      If txtPJAarbeiten.SelectedItem Is Nothing Then
        If Len(sError) = 0 Then txtPJAarbeiten.Focus()
        sError = sError & "- Arbeiten ungültig" & vbCrLf
      End If
    End If
    If txtPJAarbeitenText.Visible = True Then
      If txtPJAarbeitenText.Text = "" Then
        If Len(sError) = 0 Then txtPJAarbeitenText.Focus()
        sError = sError & "- Arbeiten ungültig" & vbCrLf
      End If
    End If

    If Len(sError) > 0 Then
      sError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sError
      MsgBox(sError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
      Exit Sub
    End If


    ' Recordaufbau bei Update
    ' -----------------------
    If Tag = "UPD" Then
      ' In edit mode the stored row is read by its original key, so fields this form doesn't set
      ' keep their stored values.
      rec = rec.Read_PROJEKT_AD(SAVprojektnr, SAVadnr, SAVadnr2, SAVarbeiten, SAVwvnr, SAVgewgruppe, SAVgewerknr)
    End If

    ' Record-Assignment
    ' -----------------

    rec.PJAprojektnr = txtPJAprojektnr.Value
    rec.PJAadnr = txtPJAadnr.Value
    rec.PJAadnr2 = txtPJAadnr2.Value

    If txtPJAarbeiten.Visible Then

      ' PJAarbeiten ist ein Feld aus max. Länge 6. Sollen hier 3 Stellen 'Gruppe' und
      ' 3 Stellen 'Arbeiten' enthalten, um in der neuen Struktur eine Neuanlage eines Bereichs
      ' auch auf Projektadress Ebene zu ermöglichen?
      ' Alternativen: Gruppe eigenständiges Feld in dieser Dialogmaske (ohne Vorbelegung)
      ' oder: Gruppe Feld aus Adresse von Adress2 nehmen (sofern Adress2 != Adress1
      ' oder: Gruppe Feld nicht pflegen (dh es wird nicht in Adresse geschrieben)

      If txtPJAarbeiten.Value.ToString.Contains("|") Then
        rec.PJAgewgruppe = txtPJAarbeiten.SelectedItem.DataValue.ToString.Split("|"c)(0)
        rec.PJAgewerknr = txtPJAarbeiten.SelectedItem.DataValue.ToString.Split("|"c)(1)
      Else
        rec.PJAarbeiten = txtPJAarbeiten.SelectedItem.DataValue
      End If

    End If

    If txtPJAarbeitenText.Visible Then
      rec.PJAarbeitenText = txtPJAarbeitenText.Text
    End If

    rec.PJAwvnr = txtPJAwvnr.Value
    ' CInt(True) is -1 in VB, so checked flags are stored as -1 and unchecked as 0.
    rec.PJAkzdruck = CInt(chkPJAkzdruck.Checked)
    rec.PJAkzmail = CInt(chkPJAkzmail.Checked)
    rec.PJAkzvtl2 = CInt(chkPJAkzvtl2.Checked)
    rec.PJAkzvtl3 = CInt(chkPJAkzvtl3.Checked)
    rec.PJAkzqrc = CInt(chkPJAkzqrc.Checked)
    rec.PJAbemerkungen = txtPJAbemerkungen.Value
    rec.PJAzusatz = txtPJAzusatz.Value
    rec.PJAsort = txtPJAsort.Value
    rec.PJAgruppe = txtPJAgruppe.SelectedItem.DataValue
    rec.PJAloek = txtPJAloek.Value

    ' Insert
    ' ------
    If Tag = "NEU" Then
      ' If the insert or update returns False, the form stays open and gCmdRC is not set.
      If Not rec.Insert_PROJEKT_AD(rec, False) Then Exit Sub
    Else
      ' Update
      ' ------
      rec.PJAaeda = txtPJAaeda.Text

      If Not rec.Update_PROJEKT_AD(rec, SAVprojektnr, SAVadnr, SAVadnr2, SAVarbeiten, SAVwvnr, SAVgewgruppe, SAVgewerknr) Then Exit Sub
    End If

    ' When PARKM5.x4 is not "A", a contract is set and the second address changed from its saved
    ' value, the contract's bauleiter is set to the new second address.
    If (Not Programmoptionen.PARKM5.x4 = "A") And rec.PJAwvnr > 0 And rec.PJAadnr2 <> SAVadnr2 Then
      Dim wkopfdaten As New WVERTRAG
      wkopfdaten.WVwvnr = rec.PJAwvnr
      wkopfdaten.WVbauleiter = rec.PJAadnr2
      wkopfdaten.Update_WVERTRAG_bauleiter(wkopfdaten)
    End If


    ' gCmdRC tells the caller the result ("ok" here, "exit" on cancel); disposing the parent
    ' closes the hosting window.
    gCmdRC = "ok"
    Me.Parent.Dispose() 'Entspricht Bildschirmfenster schliessen

    Exit Sub

PROJEKT_AD_cmdOK_Click_Error:
    MsgBox(Err.Number & " " & Err.Description, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Fehler in PROJEKT_AD_cmdOK_Click")
  End Sub


  Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    gCmdRC = "exit"
    Me.Parent.Dispose()
  End Sub

  Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
    ' Opens the address detail view for the current address with this form's security level at the
    ' mouse position; the instance isn't kept.
    Dim Adresse_DTL As New Adresse_DTL_show(txtPJAadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
  End Sub

  Private Sub cmdADshow2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow2.Click
    Dim Adresse_DTL As New Adresse_DTL_show(txtPJAadnr2.Value, gSec, MousePosition.X, MousePosition.Y, False)
  End Sub

  ''' <summary>
  ''' F4 opens the picker of the focused field. The key is then passed on to the base processing,
  ''' so it is still handled normally.
  ''' </summary>
  Protected Overrides Function ProcessCmdKey( _
                                             ByRef msg As System.Windows.Forms.Message, _
                                             ByVal keyData As System.Windows.Forms.Keys _
                                             ) As Boolean
    If keyData = Keys.F4 Then
      If txtPJAprojektnr.Focused Then
        txtPJAprojektnr_EditorButtonClick("", Nothing)
      End If
      If txtPJAadnr.Focused Then
        txtPJAadnr_EditorButtonClick("", Nothing)
      End If
      If txtPJAadnr2.Focused Then
        txtPJAadnr2_EditorButtonClick("", Nothing)
      End If
      If txtPJAwvnr.Focused Then
        txtPJAwvnr_EditorButtonClick("", Nothing)
      End If
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

  ''' <summary>
  ''' The mouse position is saved in the globals before the picker opens; a pick counts only if it
  ''' returns a non-empty project name.
  ''' </summary>
  Private Sub txtPJAprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJAprojektnr.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y
    Dim Projekt_SEL_PJname As New Projekt_SEL_PJname_show
    If Len(Projekt_SEL_PJname.ErgPJname) Then
      txtPJAprojektnr.Text = Projekt_SEL_PJname.ErgPJprojektnr
      txtPJNAME.Text = Projekt_SEL_PJname.ErgPJname
    End If
  End Sub

  Private Sub txtPJAadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJAadnr.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y
    Dim Ad_SEL As New Adresse_SEL_ADsube_show
    ' A nonzero address number from the picker counts as a selection; 0 leaves the fields
    ' unchanged.
    If Ad_SEL.ErgADadnr Then
      txtPJAadnr.Text = Ad_SEL.ErgADadnr
      txtSUBE.Text = Ad_SEL.ErgADsube
    End If
  End Sub

  Private Sub txtPJAadnr2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJAadnr2.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y
    Dim Ad_SEL As New Adresse_SEL_ADsube_show
    If Ad_SEL.ErgADadnr Then
      txtPJAadnr2.Text = Ad_SEL.ErgADadnr
      txtSUBE2.Text = Ad_SEL.ErgADsube
    End If
  End Sub

  Private Sub txtPJAwvnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJAwvnr.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y
    ' The contract list is limited to lProjektnr, the project passed at show time.
    Dim Wvertrag_SEL As New Wvertrag_SEL_WVprojektnr_show(lProjektnr, "")
    If Wvertrag_SEL.ErgWVwvnr Then
      txtPJAwvnr.Value = Wvertrag_SEL.ErgWVwvnr
      txtPJAadnr.Value = Wvertrag_SEL.ErgWVadnr
      txtPJAadnr2.Value = Wvertrag_SEL.ErgWVadnr2
      txtPJAadnr.Enabled = False
      txtPJAadnr.Appearance = gAppDisabled
      ' The contract supplies both addresses; the first is locked, and names are looked up only
      ' for numbers above 0.
      If txtPJAadnr.Value > 0 Then
        txtSUBE.Text = ADRESSE.GetF_ADsube(txtPJAadnr.Value, False)
      End If
      If txtPJAadnr2.Value > 0 Then
        txtSUBE2.Text = ADRESSE.GetF_ADsube(txtPJAadnr2.Value, False)
      End If
      ' The contract's work code goes into the list, which is then hidden behind the contract's
      ' work text, the same layout txtPJAwvnr_ValueChanged uses for a nonzero contract.
      txtPJAarbeiten.Text = Wvertrag_SEL.ErgWVarbeitenCode
      txtPJAarbeiten.Visible = False
      txtPJAarbeitenText.Visible = False
      txtWVarbeiten.Visible = True
      txtWVarbeiten.Text = Wvertrag_SEL.ErgWVarbeiten
    End If
  End Sub

  ''' <summary>
  ''' Selecting all on focus lets typed input replace the old value.
  ''' </summary>
  Private Sub txtPJAprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAprojektnr.GotFocus
    txtPJAprojektnr.SelectAll()
  End Sub

  Private Sub txtPJAadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAadnr.GotFocus
    txtPJAadnr.SelectAll()
  End Sub

  Private Sub txtPJAadnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAadnr2.GotFocus
    txtPJAadnr2.SelectAll()
  End Sub

  Private Sub txtPJAwvnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAwvnr.GotFocus
    txtPJAwvnr.SelectAll()
  End Sub

  Private Sub txtPJAsort_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAsort.GotFocus
    txtPJAsort.SelectAll()
  End Sub

  Private Sub txtPJAadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPJAadnr.KeyDown
    ' When PARSY9.z1 is 0, every key except key values 48 and 96 is suppressed, so the number can
    ' only be set through the picker.
    If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
      e.SuppressKeyPress = True
    End If
  End Sub

  ''' <summary>
  ''' Leaving with 0 clears the name; the name is looked up again only when PARSY9.z1 &gt; 0, the
  ''' only case where typing is allowed.
  ''' </summary>
  Private Sub txtPJAadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAadnr.Leave
    If txtPJAadnr.Value = 0 Then
      txtSUBE.Text = ""
    End If
    If txtPJAadnr.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then
      txtSUBE.Text = ADRESSE.GetF_ADsube(txtPJAadnr.Value, False)
    End If
  End Sub

  Private Sub txtPJAadnr2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPJAadnr2.KeyDown
    If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
      e.SuppressKeyPress = True
    End If
  End Sub

  Private Sub txtPJAadnr2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAadnr2.Leave
    If txtPJAadnr2.Value = 0 Then
      txtSUBE2.Text = ""
    End If
    If txtPJAadnr2.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then
      txtSUBE2.Text = ADRESSE.GetF_ADsube(txtPJAadnr2.Value, False)
    End If
  End Sub

  ''' <summary>
  ''' Unlike the address fields, this filter applies regardless of PARSY9.z1.
  ''' </summary>
  Private Sub txtPJAwvnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPJAwvnr.KeyDown
    If e.KeyValue <> "48" And e.KeyValue <> "96" Then
      e.SuppressKeyPress = True
    End If
  End Sub

  ''' <summary>
  ''' Contract 0 unlocks the first address and shows the work list; any other number locks the
  ''' address and shows the contract's work text. Appearance Nothing gives the default look.
  ''' </summary>
  Private Sub txtPJAwvnr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJAwvnr.ValueChanged
    If txtPJAwvnr.Value = 0 Then
      txtPJAadnr.Enabled = True
      txtPJAadnr.Appearance = Nothing
      txtPJAarbeiten.Visible = True
      txtPJAarbeitenText.Visible = False
      txtWVarbeiten.Visible = False
    Else
      txtPJAadnr.Enabled = False
      txtPJAadnr.Appearance = gAppDisabled
      txtPJAarbeiten.Visible = False
      txtPJAarbeitenText.Visible = False
      txtWVarbeiten.Visible = True
    End If
  End Sub

  Private Sub context_Code_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_Code.Popup
    Dim FW As New FormWindow
    Dim HWnd As New Code_pos_LST_CTPcodename

    ' CodeTabellenName abhängig vom aktiven Control
    ' ---------------------------------------------
    Dim sCT As String
    Dim sDefault As String

    ' The code table follows the active control; for any other control sCT stays Nothing, which VB
    ' treats as equal to "", so the popup exits.
    Select Case Me.ActiveControl.Name.ToLower
      Case "txtpjaarbeiten"
        sCT = "ARBEITEN"
        ' A project land other than PARSY8.x4 and "bt" uses a land-specific table, e.g. land "XY"
        ' gives "ARBEITEN_XY".
        If Not rPJ.PJland = Programmoptionen.PARSY8.x4 And Not rPJ.PJland = "bt" Then sCT = "ARBEITEN_" & rPJ.PJland
        sDefault = txtPJAarbeiten.Value

      Case "txtpjagruppe"
        sCT = "ARBEITEN_GRUPPE"
        sDefault = txtPJAgruppe.Value
    End Select

    If sCT = "" Then Exit Sub

    HWnd.Code_pos_LST_CTPcodename_show(sCT)
    HWnd.Dock = DockStyle.Fill

    ' The dialog opens at gMousePosX/gMousePosY as they stand after CalcWindowPos.
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y
    CalcWindowPos()
    FW.StartPosition = FormStartPosition.Manual
    FW.Top = gMousePosY
    FW.Left = gMousePosX
    FW.Controls.Add(HWnd)
    FW.Height = 488
    FW.Width = 384
    FW.Text = "   Codetabelle verwalten - " & sCT
    FW.ShowDialog()
    FW.Dispose()


    ' Codetabelle neu laden
    ' ---------------------
    A_BO.RefreshCodetabelle(sCT)
    Select Case Me.ActiveControl.Name.ToLower
      Case "txtpjaarbeiten"
        txtPJAarbeiten.DataSource = A_BO.LadeCodetabelle(sCT, "A")
        txtPJAarbeiten.Value = sDefault

      Case "txtpjagruppe"
        txtPJAgruppe.DataSource = A_BO.LadeCodetabelle("ARBEITEN_GRUPPE", "A")
        txtPJAgruppe.Value = sDefault
    End Select
  End Sub

End Class
