' Handles the interactive parts of the project detail control: closing it, granting all users
' access to the project, opening address detail popups, enlarging or shrinking the web partner
' text boxes, and above all the lookup fields. Every lookup handler writes the mouse position to
' syKonstanten.gMousePosX/Y, creates a selection form, and copies its result into the field and
' the label beside it only when a result came back. ProcessCmdKey sends F4 to these same handlers,
' so the keyboard and the editor button behave the same. Leave handlers then fill or clear the
' search-term labels beside address fields and check entered project numbers. GotFocus handlers
' select the whole content so that typing replaces it.
Imports VELLENIA

Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Writes "exit" to the shared return code before disposing the parent container, so code that
    ''' reads syKonstanten.gCmdRC after the container closes finds it already set; swapping the two
    ''' lines would dispose first and set the code afterwards.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    ''' <summary>
    ''' Asks for confirmation first; Cancel or closing the box leaves the user list untouched.
    ''' </summary>
    Private Sub cmdAllUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAllUser.Click
        Dim dResult As DialogResult
        dResult = MessageBox.Show("Sollen alle Benutzer für dieses Projekt berechtigt werden?", "Projektberechtigung", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If System.Windows.Forms.DialogResult.OK = dResult Then
            ' Adds the users for the project number in txtPJprojektnr; the False argument is
            ' passed as it stands.
            Call Projekt_usr_LST_PJUprojektnr2.Add_All_User(txtPJprojektnr.Value, False)
            ' Reloads the user list with the same project number and Me.Tag after the add, so the
            ' new entries appear; this must run after Add_All_User or the old list would be shown.
            Call Projekt_usr_LST_PJUprojektnr2.Projekt_usr_LST_PJUprojektnr_show(txtPJprojektnr.Value, Me.Tag)
        End If
    End Sub
    '------------------------------ SEL
    Private Sub cmdADshowVS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADshowVS.Click
        ' Each show button builds an Adresse_DTL_show from the number in its address field, gSec
        ' and the current mouse position. Nothing is called on the new object afterwards, so
        ' whatever it displays is started by its constructor.
        Dim DTLadresse As New Adresse_DTL_show(txtPJadversicherung.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowBL.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadbauleiter.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowGV.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadgas.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowHV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowHV.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadhausverwaltung.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowTH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowTH.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadtreuhaender.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowBH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowBH.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadbauherr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowEV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowEV.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadenergie.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowBA.Click
        Dim DTLadresse As New Adresse_DTL_show(txtPJadfinbank.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowPortal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshowPortal.Click
        ' The portal button reads txtWWadnr, the web partner address field, rather than one of the
        ' txtPJad fields.
        Dim DTLadresse As New Adresse_DTL_show(txtWWadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    '------------------------------ WEBPARTNER
    Private Sub cmdWWtext1a_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWWtext1a.Click
        ' The button caption doubles as the state flag: "+" means collapsed and "-" means
        ' expanded, so any code that changes the caption also changes what the next click does.
        With txtWWtext1a
            If cmdWWtext1a.Text = "+" Then
                ' Expanded, the box spans x 9 to 696 (9 + 687) and y 48 to 410 (48 + 362).
                ' BringToFront keeps it above the controls it now covers.
                .Location = New System.Drawing.Point(9, 48)
                .Size = New System.Drawing.Size(687, 362)
                .BringToFront()
                cmdWWtext1a.Text = "-"
            Else
                ' Collapsed, it returns to x 176 to 696 (176 + 520), so its right edge stays at
                ' 696 in both states.
                .Location = New System.Drawing.Point(176, 16)
                .Size = New System.Drawing.Size(520, 66)
                cmdWWtext1a.Text = "+"
            End If
        End With
    End Sub
    ''' <summary>
    ''' Toggles txtWWtext2a and txtWWtext3a together, again using the button caption "+" or "-" as
    ''' the state.
    ''' </summary>
    Private Sub cmdWWtext2a_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWWtext2a.Click
        If cmdWWtext2a.Text = "+" Then
            ' Expanded, the two boxes are stacked at full width: text2a covers y 115 to 265 (115 +
            ' 150), and text3a starts 5 pixels lower at 270 and ends at 410, the same bottom edge
            ' as the expanded txtWWtext1a.
            txtWWtext2a.Location = New System.Drawing.Point(9, 115)
            txtWWtext2a.Size = New System.Drawing.Size(687, 150)
            txtWWtext2a.BringToFront()
            '---------------------------------------
            txtWWtext3a.Location = New System.Drawing.Point(9, 270)
            txtWWtext3a.Size = New System.Drawing.Size(687, 140)
            txtWWtext3a.BringToFront()
            cmdWWtext2a.Text = "-"
        Else
            ' Collapsed, they sit side by side on row y 88: text2a covers x 176 to 426, and text3a
            ' starts 20 pixels later at 446 and ends at 696, matching the right edge of the other
            ' boxes.
            txtWWtext2a.Location = New System.Drawing.Point(176, 88)
            txtWWtext2a.Size = New System.Drawing.Size(250, 30)
            '----------------------
            txtWWtext3a.Location = New System.Drawing.Point(446, 88)
            txtWWtext3a.Size = New System.Drawing.Size(250, 30)
            cmdWWtext2a.Text = "+"
        End If
    End Sub


    ''' <summary>
    ''' Routes F4 to the lookup of whichever field has focus, so the keyboard opens the same
    ''' selection as the field's editor button. Only one field can hold focus, so at most one lookup
    ''' opens per key press. Every key, F4 included, is then passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F4 Then
            If txtPJort.Focused Then Call txtPJort_EditorButtonClick("", Nothing)
            If txtPJortA.Focused Then Call txtPJortA_EditorButtonClick("", Nothing)

            If txtPJadfinbank.Focused Then Call txtPJadfinbank_EditorButtonClick("", Nothing)
            If txtPJadtreuhaender.Focused Then Call txtPJadtreuhaender_EditorButtonClick("", Nothing)
            If txtPJadversicherung.Focused Then Call txtPJadversicherung_EditorButtonClick("", Nothing)
            If txtPJadbauleiter.Focused Then Call txtPJadbauleiter_EditorButtonClick("", Nothing)
            If txtPJadenergie.Focused Then Call txtPJadenergie_EditorButtonClick("", Nothing)
            If txtPJadgas.Focused Then Call txtPJadgas_EditorButtonClick("", Nothing)
            If txtPJadhausverwaltung.Focused Then Call txtPJadhausverwaltung_EditorButtonClick("", Nothing)
            If txtPJadbauherr.Focused Then Call txtPJadbauherr_EditorButtonClick("", Nothing)
            If txtWWadnr.Focused Then Call txtWWadnr_EditorButtonClick("", Nothing)
            '-------------------------------------------
            If txtPJuserfibu.Focused Then Call txtPJuserfibu_EditorButtonClick(txtPJuserfibu, Nothing)
            If txtPJuserfibu2.Focused Then Call txtPJuserfibu_EditorButtonClick(txtPJuserfibu2, Nothing)
            If txtPJuserZF.Focused Then Call txtPJuserZF_EditorButtonClick(txtPJuserZF, Nothing)
            If txtPJuserZF2.Focused Then Call txtPJuserZF_EditorButtonClick(txtPJuserZF2, Nothing)
            '-
            If txtPJuserMNG.Focused Then Call txtPJuserdiverse_EditorButtonClick(txtPJuserMNG, Nothing)
            If txtPJuserPF1.Focused Then Call txtPJuserdiverse_EditorButtonClick(txtPJuserPF1, Nothing)
            If txtPJuserPF2.Focused Then Call txtPJuserdiverse_EditorButtonClick(txtPJuserPF2, Nothing)
            If txtPJsachb.Focused Then Call txtPJuserdiverse_EditorButtonClick(txtPJsachb, Nothing)
            ' Both project number fields share one handler, which decides by the control's Name
            ' which name label to fill, so the editor must be passed and not a placeholder.
            If txtPJprojektnrDok.Focused Then Call txtPJprojektnrDok_EditorButtonClick(txtPJprojektnrDok, Nothing)
            If txtPJprojektnrMng.Focused Then Call txtPJprojektnrDok_EditorButtonClick(txtPJprojektnrMng, Nothing)
            '-------------------------------------------
            If txtPJbank.Focused Then Call txtPJbank_EditorButtonClick("", Nothing)
            If txtPJbankbic.Focused Then Call txtPJbankbic_EditorButtonClick("", Nothing)
            If txtPJbankTH.Focused Then Call txtPJbankTH_EditorButtonClick("", Nothing)
            If txtPJbankbicTH.Focused Then Call txtPJbankbicTH_EditorButtonClick("", Nothing)
            If txtPJBankMV.Focused Then Call txtPJbankMV_EditorButtonClick("", Nothing)
            If txtPJbankbicMV.Focused Then Call txtPJbankbicMV_EditorButtonClick("", Nothing)
            If ec_file.Focused Then Call ec_file_EditorButtonClick("", Nothing)
        End If


        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '------------------------------ SEL
    Private Sub txtPJort_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJort.EditorButtonClick
        ' The position is read from MousePosition even when F4 starts the lookup, so it is the
        ' cursor location and not the field's location. It is written to the shared fields before
        ' the selection form is created, so those fields hold the current position while that form
        ' is being constructed.
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELORT As New GUI.Ort_SEL_ORTort_show
        ' Len is 0 for an empty or Nothing result, so a cancelled selection leaves place and
        ' postal code unchanged. Any non-zero length counts as True.
        If Len(fSELORT.ErgORTort) Then
            ' Place and postal code are always written as a pair from the same selection, so they
            ' cannot disagree after a lookup.
            txtPJort.Text = fSELORT.ErgORTort
            txtPJplz.Text = fSELORT.ErgORTplz
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the first place lookup, but it fills the second place and postal code pair,
    ''' txtPJortA and txtPJplzA.
    ''' </summary>
    Private Sub txtPJortA_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJortA.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELORT As New GUI.Ort_SEL_ORTort_show
        If Len(fSELORT.ErgORTort) Then
            txtPJortA.Text = fSELORT.ErgORTort
            txtPJplzA.Text = fSELORT.ErgORTplz
        End If
    End Sub

    ''' <summary>
    ''' Address lookups test the returned search term, not the number. The number goes into the
    ''' numeric field and the search term into the label beside it, which is also the label
    ''' Adresse_anzeigen later updates for this field.
    ''' </summary>
    Private Sub txtPJadfinbank_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadfinbank.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        ' A selection with an empty search term writes nothing, so the old number and label stay
        ' in place.
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadfinbank.Text = fSELADRESSE.ErgADadnr
            txtSUBEbank.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The trustee field is paired with the label txtSUBEanwalt; this pairing must match the one
    ''' used in txtPJadtreuhaender_Leave.
    ''' </summary>
    Private Sub txtPJadtreuhaender_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadtreuhaender.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadtreuhaender.Text = fSELADRESSE.ErgADadnr
            txtSUBEanwalt.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The insurance field and txtSUBEversicherung follow the same select, check, then write
    ''' pattern.
    ''' </summary>
    Private Sub txtPJadversicherung_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadversicherung.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadversicherung.Text = fSELADRESSE.ErgADadnr
            txtSUBEversicherung.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The site manager field is paired with txtSUBEbauleiter, the same label its Leave handler
    ''' uses.
    ''' </summary>
    Private Sub txtPJadbauleiter_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadbauleiter.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadbauleiter.Text = fSELADRESSE.ErgADadnr
            txtSUBEbauleiter.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The energy field is paired with txtSUBEenergie.
    ''' </summary>
    Private Sub txtPJadenergie_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadenergie.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadenergie.Text = fSELADRESSE.ErgADadnr
            txtSUBEenergie.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The gas field is paired with txtSUBEgas.
    ''' </summary>
    Private Sub txtPJadgas_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadgas.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadgas.Text = fSELADRESSE.ErgADadnr
            txtSUBEgas.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The property management field is paired with the label txtSUBEhv; the Leave handler uses the
    ''' same label.
    ''' </summary>
    Private Sub txtPJadhausverwaltung_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadhausverwaltung.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadhausverwaltung.Text = fSELADRESSE.ErgADadnr
            txtSUBEhv.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The builder field is paired with txtSUBEbauherr.
    ''' </summary>
    Private Sub txtPJadbauherr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJadbauherr.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtPJadbauherr.Text = fSELADRESSE.ErgADadnr
            txtSUBEbauherr.Text = fSELADRESSE.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The portal address lookup fills txtWWadnr and txtSUBEwww. This field has no KeyDown filter,
    ''' and its Leave handler always refreshes the label.
    ''' </summary>
    Private Sub txtWWadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWWadnr.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELADRESSE As New GUI.Adresse_SEL_ADsube_show
        If Len(fSELADRESSE.ErgADsube) Then
            txtWWadnr.Text = fSELADRESSE.ErgADadnr
            txtSUBEwww.Text = fSELADRESSE.ErgADsube
        End If
    End Sub

    ''' <summary>
    ''' Serves txtPJuserfibu and txtPJuserfibu2. The handler writes to whichever editor arrives as
    ''' sender, so a call with a sender that is not an UltraTextEditor fails at the cast.
    ''' </summary>
    Private Sub txtPJuserfibu_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJuserfibu.EditorButtonClick, txtPJuserfibu2.EditorButtonClick
        Dim tEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELNAME As New GUI.Benutzer_SEL_USRname_show("ERFREI")
        If Len(fSELNAME.ErgUSRbenutzer) Then
            tEdit.Text = fSELNAME.ErgUSRbenutzer
        End If
    End Sub
    ''' <summary>
    ''' The same pattern for txtPJuserZF and txtPJuserZF2, with "ERPRUF" passed to the user
    ''' selection.
    ''' </summary>
    Private Sub txtPJuserZF_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJuserZF.EditorButtonClick, txtPJuserZF2.EditorButtonClick
        Dim tEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELNAME As New GUI.Benutzer_SEL_USRname_show("ERPRUF")
        If Len(fSELNAME.ErgUSRbenutzer) Then
            tEdit.Text = fSELNAME.ErgUSRbenutzer
        End If
    End Sub
    ''' <summary>
    ''' Four user fields share this handler. It passes "" to the user selection where the two
    ''' handlers above pass a code.
    ''' </summary>
    Private Sub txtPJuserdiverse_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJuserMNG.EditorButtonClick, txtPJuserPF1.EditorButtonClick, txtPJuserPF2.EditorButtonClick, txtPJsachb.EditorButtonClick
        Dim tEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELNAME As New GUI.Benutzer_SEL_USRname_show("")
        If Len(fSELNAME.ErgUSRbenutzer) Then
            tEdit.Text = fSELNAME.ErgUSRbenutzer
        End If
    End Sub
    ''' <summary>
    ''' The sender is cast to UltraNumericEditor, so only the two project number editors may call
    ''' this handler. A project number of 0 from the selection means nothing was chosen, and nothing
    ''' is changed.
    ''' </summary>
    Private Sub txtPJprojektnrDok_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJprojektnrDok.EditorButtonClick, txtPJprojektnrMng.EditorButtonClick
        Dim tEdit As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        '--------------------
        Dim fSELPROJEKT As New GUI.Projekt_SEL_PJname_show
        If fSELPROJEKT.ErgPJprojektnr <> 0 Then
            tEdit.Value = fSELPROJEKT.ErgPJprojektnr
            ' The name label is chosen by comparing the control's Name string, so renaming either
            ' editor would stop its label from being filled without any error.
            If tEdit.Name = "txtPJprojektnrDok" Then
                txtPJnameDok.Text = fSELPROJEKT.ErgPJname
            End If
            If tEdit.Name = "txtPJprojektnrMng" Then
                txtPJnameMng.Text = fSELPROJEKT.ErgPJname
            End If
        End If
    End Sub
    '---- KEYDOWN / LEAVE
    ''' <summary>
    ''' Solange PARSY9.z1 = 0 ist, lässt ein Adressfeld nur die Taste 0 zu (Hauptblock oder Ziffernblock):
    ''' die Adresse kommt dann aus der Auswahl (Knopf oder F4).
    ''' </summary>
    Private Sub txtPJad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPJadbauherr.KeyDown, txtPJadbauleiter.KeyDown,
            txtPJadenergie.KeyDown, txtPJadfinbank.KeyDown, txtPJadgas.KeyDown, txtPJadhausverwaltung.KeyDown, txtPJadtreuhaender.KeyDown, txtPJadversicherung.KeyDown
        ' With z1 = 0, pressing 5 is suppressed and only D0 or NumPad0 pass; with z1 = 1, every
        ' key passes. F4 still opens the lookup because ProcessCmdKey runs before this KeyDown
        ' handler.
        If e.KeyValue <> Keys.D0 And e.KeyValue <> Keys.NumPad0 And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    ''' <summary>
    ''' Each Leave handler passes its own field and its search-term label, using the same pairs as
    ''' the lookup handlers, so the label reflects what was left in the field.
    ''' </summary>
    Private Sub txtPJadbauherr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadbauherr.Leave
        Adresse_anzeigen(txtPJadbauherr, txtSUBEbauherr)
    End Sub
    Private Sub txtPJadbauleiter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadbauleiter.Leave
        Adresse_anzeigen(txtPJadbauleiter, txtSUBEbauleiter)
    End Sub
    Private Sub txtPJadenergie_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadenergie.Leave
        Adresse_anzeigen(txtPJadenergie, txtSUBEenergie)
    End Sub
    Private Sub txtPJadfinbank_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadfinbank.Leave
        Adresse_anzeigen(txtPJadfinbank, txtSUBEbank)
    End Sub
    Private Sub txtPJadgas_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadgas.Leave
        Adresse_anzeigen(txtPJadgas, txtSUBEgas)
    End Sub
    Private Sub txtPJadhausverwaltung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadhausverwaltung.Leave
        Adresse_anzeigen(txtPJadhausverwaltung, txtSUBEhv)
    End Sub
    Private Sub txtPJadtreuhaender_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadtreuhaender.Leave
        Adresse_anzeigen(txtPJadtreuhaender, txtSUBEanwalt)
    End Sub
    Private Sub txtPJadversicherung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadversicherung.Leave
        Adresse_anzeigen(txtPJadversicherung, txtSUBEversicherung)
    End Sub
    ''' <summary>
    ''' Die Portal-Adresse hat keine Tastensperre: eine eingetippte Nummer zeigt immer ihren Suchbegriff.
    ''' </summary>
    Private Sub txtWWadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWadnr.Leave
        ' Unlike Adresse_anzeigen, this always looks up the search term, and it sets the label
        ' even when the number is 0; the False argument is passed as it stands.
        txtSUBEwww.Text = GBO.ADRESSE.GetF_ADsube(txtWWadnr.Value, False)
    End Sub
    ''' <summary>
    ''' 0 leert den Suchbegriff neben dem Feld. Eine Nummer zeigt ihn nur, wenn PARSY9.z1 das Eintippen
    ''' erlaubt; sonst hat ihn die Auswahl schon gesetzt.
    ''' </summary>
    Private Sub Adresse_anzeigen(ByVal nAdnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal nSUBE As Infragistics.Win.Misc.UltraLabel)
        ' Example: a value of 0 clears the label. A value of 1234 with z1 = 1 looks up the search
        ' term. A value of 1234 with z1 = 0 leaves the label as the lookup set it. Negative values
        ' change nothing.
        If nAdnr.Value = 0 Then nSUBE.Text = ""
        If nAdnr.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then nSUBE.Text = GBO.ADRESSE.GetF_ADsube(nAdnr.Value, False)
    End Sub

    ''' <summary>
    ''' Both project number fields check their number when focus leaves, each against its own name
    ''' label.
    ''' </summary>
    Private Sub txtPJprojektnrDok_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJprojektnrDok.Leave
        Projekt_prüfen(txtPJprojektnrDok, txtPJnameDok)
    End Sub
    Private Sub txtPJprojektnrMng_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJprojektnrMng.Leave
        Projekt_prüfen(txtPJprojektnrMng, txtPJnameMng)
    End Sub
    ''' <summary>
    ''' 0 heißt: kein anderes Projekt. Eine Nummer, zu der es kein Projekt gibt, wird abgewiesen und auf 0
    ''' gesetzt; sonst steht der Projektname daneben.
    ''' </summary>
    Private Sub Projekt_prüfen(ByVal nProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal nName As Infragistics.Win.Misc.UltraLabel)
        ' A cleared editor holds Nothing; setting it to 0 first gives the comparisons and
        ' GetF_PJname a number to work with.
        If nProjektnr.Value Is Nothing Then nProjektnr.Value = 0
        ' The label is cleared before the test for 0, so clearing the number also clears the name
        ' shown from an earlier project.
        nName.Text = ""
        If nProjektnr.Value = 0 Then Exit Sub
        nName.Text = GBO.PROJEKT.GetF_PJname(nProjektnr.Value)
        ' An empty name from GetF_PJname counts as "project not found". Example: entering 999 with
        ' no such project shows the warning, resets the field to 0 and leaves the label empty.
        If nName.Text = "" Then
            MsgBox("Projekt " & nProjektnr.Value & " ist nicht vorhanden.", MsgBoxStyle.Exclamation, "Projekt")
            nProjektnr.Value = 0
        End If
    End Sub
    '---- GOTFOCUS
    Private Sub txtPJbeginndat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbeginndat.GotFocus
        ' Selecting all on focus lets a typed date replace the old one instead of being inserted
        ' into it.
        txtPJbeginndat.SelectAll()
    End Sub
    Private Sub txtPJvertrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJvertrag.GotFocus
        txtPJvertrag.SelectAll()
    End Sub
    Private Sub txtPJbaubeginn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbaubeginn.GotFocus
        txtPJbaubeginn.SelectAll()
    End Sub
    Private Sub txtPJfenster_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJfenster.GotFocus
        txtPJfenster.SelectAll()
    End Sub
    Private Sub txtPJinstall_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJinstall.GotFocus
        txtPJinstall.SelectAll()
    End Sub
    Private Sub txtPJrohbau_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJrohbau.GotFocus
        txtPJrohbau.SelectAll()
    End Sub
    Private Sub txtPJdach_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJdach.GotFocus
        txtPJdach.SelectAll()
    End Sub
    Private Sub txtPJfliesen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJfliesen.GotFocus
        txtPJfliesen.SelectAll()
    End Sub
    Private Sub txtPJfertigdat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJfertigdat.GotFocus
        txtPJfertigdat.SelectAll()
    End Sub
    Private Sub txtPJbezug_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbezug.GotFocus
        txtPJbezug.SelectAll()
    End Sub
    Private Sub txtPJfertigplan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJfertigplan.GotFocus
        txtPJfertigplan.SelectAll()
    End Sub


    ''' <summary>
    ''' The handover date fields select all on focus so new input replaces the whole value.
    ''' </summary>
    Private Sub txtPJuegabe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabe.GotFocus
        txtPJuegabe.SelectAll()
    End Sub
    Private Sub txtPJuegabe2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabe2.GotFocus
        txtPJuegabe2.SelectAll()
    End Sub
    Private Sub txtPJuegabe3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabe3.GotFocus
        txtPJuegabe3.SelectAll()
    End Sub
    Private Sub txtPJuegabe4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabe4.GotFocus
        txtPJuegabe4.SelectAll()
    End Sub
    Private Sub txtPJuegabe5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabe5.GotFocus
        txtPJuegabe5.SelectAll()
    End Sub
    Private Sub txtPJuegabep_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabeP.GotFocus
        txtPJuegabeP.SelectAll()
    End Sub
    Private Sub txtPJuegabep2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabeP2.GotFocus
        txtPJuegabeP2.SelectAll()
    End Sub
    Private Sub txtPJuegabep3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabeP3.GotFocus
        txtPJuegabeP3.SelectAll()
    End Sub
    Private Sub txtPJuegabep4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabeP4.GotFocus
        txtPJuegabeP4.SelectAll()
    End Sub
    Private Sub txtPJuegabep5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJuegabeP5.GotFocus
        txtPJuegabeP5.SelectAll()
    End Sub
    Private Sub txtPJgarantie_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgarantie.GotFocus
        txtPJgarantie.SelectAll()
    End Sub

    ''' <summary>
    ''' The project number is fully selected on focus so a new number replaces the old one.
    ''' </summary>
    Private Sub txtPJprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJprojektnr.GotFocus
        txtPJprojektnr.SelectAll()
    End Sub
    '
    Private Sub txtPJadfinbank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadfinbank.GotFocus
        txtPJadfinbank.SelectAll()
    End Sub
    Private Sub txtPJadtreuhaender_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadtreuhaender.GotFocus
        txtPJadtreuhaender.SelectAll()
    End Sub
    Private Sub txtPJadversicherung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadversicherung.GotFocus
        txtPJadversicherung.SelectAll()
    End Sub
    Private Sub txtPJadbauleiter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadbauleiter.GotFocus
        txtPJadbauleiter.SelectAll()
    End Sub
    Private Sub txtPJadhauverwaltung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadhausverwaltung.GotFocus
        txtPJadhausverwaltung.SelectAll()
    End Sub
    Private Sub txtPJadbauherr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadbauherr.GotFocus
        txtPJadbauherr.SelectAll()
    End Sub
    Private Sub txtPJadgas_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJadgas.GotFocus
        txtPJadgas.SelectAll()
    End Sub
    '
    Private Sub txtPJeinheiten_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJeinheiten.GotFocus
        txtPJeinheiten.SelectAll()
    End Sub
    Private Sub txtPJeinheitenM2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJeinheitenM2.GotFocus
        txtPJeinheitenM2.SelectAll()
    End Sub
    Private Sub txtPJgewerbe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgewerbe.GotFocus
        txtPJgewerbe.SelectAll()
    End Sub

End Class
