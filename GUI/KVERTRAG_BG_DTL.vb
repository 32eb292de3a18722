' Shows, validates and saves one bank guarantee belonging to a purchase contract, and manages one
' stored document linked to it. The host calls KVERTRAG_BG_DTL_show first, which sets the access
' level, decides between a new and an existing record and fills the inputs. cmdOK_Click validates
' the inputs and inserts or updates the record, and both OK and Exit report their outcome through
' syKonstanten.gCmdRC before disposing the parent container. The document buttons and
' drag-and-drop all work through txtKVBstoreid, which holds the id of the linked store entry, with
' 0 meaning no document. When the guarantee already exists in the database, that link is also
' written straight to it through Update_KVERTRAG_BG_doc, apart from Save.
Imports GBO
Imports VELLENIA
Imports System.IO

Public Class KVERTRAG_BG_DTL
    ''' <summary>
    ''' Access level read in the show method. It is passed on to the address detail view opened from
    ''' the two show buttons.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record handed in through the event args. Nothing here means the panel is creating a new
    ''' guarantee.
    ''' </summary>
    Dim mRec As GBO.KVERTRAG_BG
    ''' <summary>
    ''' Project number given by the host. It limits the contract selector opened from the contract
    ''' number field.
    ''' </summary>
    Dim lProjektnr As Long

    ''' <summary>
    ''' Fills the panel for either a new or an existing guarantee. Any runtime error, including a
    ''' failed cast of e, jumps to L2 and is only reported in a message box.
    ''' </summary>
    Public Sub KVERTRAG_BG_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long, ByVal nBereich As String)
        lProjektnr = nProjektnr
        On Error GoTo L2

        KVERTRAG_BG_DTL_colors()

        ' Access level "0" leaves the panel without loading any data. Level "1" makes all inputs
        ' read-only and hides Save and the document changes.
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "KVERTRAG_BG")
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtKVBvertragsnr.Enabled = False : TxtKVBvertragsnr.Appearance = syKonstanten.gAppDisabled
                TxtKVBposnr.Enabled = False : TxtKVBposnr.Appearance = syKonstanten.gAppDisabled
                TxtKVBadnrbank.Enabled = False : TxtKVBadnrbank.Appearance = syKonstanten.gAppDisabled
                TxtKVBadnrbankP.Enabled = False : TxtKVBadnrbankP.Appearance = syKonstanten.gAppDisabled
                TxtKVBbetrag.Enabled = False : TxtKVBbetrag.Appearance = syKonstanten.gAppDisabled
                txtKVBeinmalerlag.Enabled = False : txtKVBeinmalerlag.Appearance = syKonstanten.gAppDisabled
                TxtKVBdatausgestellt.Enabled = False : TxtKVBdatausgestellt.Appearance = syKonstanten.gAppDisabled
                TxtKVBdatablauf.Enabled = False : TxtKVBdatablauf.Appearance = syKonstanten.gAppDisabled
                TxtKVBdatrueckgabe.Enabled = False : TxtKVBdatrueckgabe.Appearance = syKonstanten.gAppDisabled

                TxtKVBloek.Enabled = False : TxtKVBloek.Appearance = syKonstanten.gAppDisabled
                txtKVBnummer.Enabled = False : txtKVBnummer.Appearance = syKonstanten.gAppDisabled
                txtKVBbemerkung.Enabled = False : txtKVBbemerkung.Appearance = syKonstanten.gAppDisabled

                cmdOK.Visible = False
                cmdDOC_delete.Visible = False : cmdDOC_ersetzen.Visible = False : cmdDOC.AllowDrop = False
        End Select

        ' The caller must pass a KVERTRAG_BG_Args in e. This line is reached only when the access
        ' level is not "0".
        Dim usrArgs As KVERTRAG_BG_Args = CType(e, KVERTRAG_BG_Args)
        mRec = usrArgs.KVERTRAG_BG_Get

        If mRec Is Nothing Then
            'Neuer Eintrag
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Bankgarantie zu Kaufvertrag "
            ' Contract and position start at 0. For a new record, cmdOK_Click replaces the
            ' position number when it saves.
            TxtKVBvertragsnr.Text = 0               'Access Key
            TxtKVBposnr.Text = 0
            txtLIEF.Text = ""
            TxtKVBgarantieart.DataSource = A_BO.LadeCodetabelle("GARANTIEART", "A")
            TxtKVBgarantieart.Value = "E"
            TxtKVBadnrbank.Text = 0
            TxtKVBbetrag.Text = 0
            txtKVBeinmalerlag.Text = 0
            TxtKVBdatausgestellt.Text = Nothing

            txtKVBnummer.Text = Nothing
            txtKVBbemerkung.Text = Nothing
            TxtKVBdatablauf.Text = Nothing
            TxtKVBdatrueckgabe.Text = Nothing

            txtKVBstoreid.Value = 0
            TxtKVBloek.Text = Nothing
            TxtKVBaeda.Text = Nothing                          'App. Änderungsdatum
            txtKVBaeuser.Text = syKonstanten.gWinUser          'App. Änderungsuser
            TxtKVBerda.Text = Nothing                          'App. Neuerfassung
            TxtKVBeruser.Text = syKonstanten.gWinUser          'App. Neuerfasser
        Else
            'bestehender Eintrag
            Me.Tag = "UPD"

            lblHeader.Text = "Kaufvertrag » " & mRec.KVBvertragsnr & " « - Bankgarantie ändern"

            ' For an existing record the key fields and the guarantee type are locked, because the
            ' update reads the record back by contract and position number.
            TxtKVBvertragsnr.Enabled = False : TxtKVBvertragsnr.Appearance = syKonstanten.gAppDisabled
            TxtKVBvertragsnr.Text = mRec.KVBvertragsnr             'Access Key
            TxtKVBposnr.Enabled = False : TxtKVBposnr.Appearance = syKonstanten.gAppDisabled
            TxtKVBposnr.Text = mRec.KVBposnr
            txtLIEF.Text = mRec._ADsube

            TxtKVBgarantieart.Enabled = False : TxtKVBgarantieart.Appearance = syKonstanten.gAppDisabled
            TxtKVBgarantieart.DataSource = A_BO.LadeCodetabelle("GARANTIEART", "A")
            TxtKVBgarantieart.Value = mRec.KVBgarantieart
            txtKVBnummer.Text = mRec.KVBnummer
            txtKVBbemerkung.Text = mRec.KVBbemerkung
            TxtKVBadnrbank.Text = mRec.KVBadnrbank
            TxtKVBadnrbankP.Text = mRec.KVBadnrbankP
            TxtKVBbetrag.Text = mRec.KVBbetrag
            txtKVBeinmalerlag.Text = mRec.KVBeinmalerlag
            ' A date is shown only when it is later than 1/1/1900, so an unset date stays blank.
            ' An unassigned VB Date is 1/1/0001, for example, and fails this test.
            If mRec.KVBdatausgestellt > #1/1/1900# Then TxtKVBdatausgestellt.Text = mRec.KVBdatausgestellt
            If mRec.KVBdatablauf > #1/1/1900# Then TxtKVBdatablauf.Text = mRec.KVBdatablauf
            If mRec.KVBdatrueckgabe > #1/1/1900# Then TxtKVBdatrueckgabe.Text = mRec.KVBdatrueckgabe

            txtKVBstoreid.Value = mRec.KVBstoreid
            TxtKVBloek.Text = mRec.KVBloek
            If mRec.KVBaeda > #1/1/1900# Then TxtKVBaeda.Text = mRec.KVBaeda   'App. Änderungsdatum
            txtKVBaeuser.Text = mRec.KVBaeuser    'App. Änderungsuser
            If mRec.KVBerda > #1/1/1900# Then TxtKVBerda.Text = mRec.KVBerda   'App. Neuerfassung
            TxtKVBeruser.Text = mRec.KVBeruser    'App. Neuerfasser
        End If

        ' Fills in the bank and contact person names from their address numbers. Both the new and
        ' the existing record path reach this step.
        txtSUBEbank.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbank.Text, False)
        txtSUBEbankP.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbankP.Value, False)

        ' The show buttons stay visible only when an address number is set. The selector handlers
        ' below make them visible again after a pick.
        If TxtKVBadnrbank.Value = 0 Then
            cmdADshowBank.Visible = False
        End If
        If TxtKVBadnrbankP.Value = 0 Then
            cmdADshowbankP.Visible = False
        End If

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation, "Fehler in KVERTRAG_BG_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared colour scheme to the header, tabs and bottom bar. It runs before the
    ''' access check, so even a panel left empty is styled.
    ''' </summary>
    Private Sub KVERTRAG_BG_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Collects every validation message before it reports any of them. Focus goes only to the
    ''' first failing field, because Focus is called only while strError is still empty. For
    ''' example, an unknown contract together with zero amounts gives two lines, with focus on the
    ''' contract number.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo L0
        Dim strError As String

        Dim usrBG As New KVERTRAG_BG

        Dim usrKV As New GBO.KVERTRAG
        usrKV = usrKV.Read_KVERTRAG(TxtKVBvertragsnr.Value)
        If usrKV Is Nothing Then
            If Len(strError) = 0 Then TxtKVBvertragsnr.Focus()
            strError = strError & "- Kaufvertrag ungültig" & vbNewLine
        End If

        ' The bank address is checked only when a number is given. A number whose name lookup
        ' comes back empty counts as invalid.
        If TxtKVBadnrbank.Text > 0 Then
            txtSUBEbank.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbank.Text, False)
            If Len(txtSUBEbank.Text) = 0 Then
                If Len(strError) = 0 Then TxtKVBadnrbank.Focus()
                strError = strError & "- Adresse Bank ist ungülig" & vbNewLine
            End If
        End If
        If TxtKVBadnrbankP.Text > 0 Then
            txtSUBEbankP.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbankP.Text, False)
            If Len(txtSUBEbankP.Text) = 0 Then
                If Len(strError) = 0 Then TxtKVBadnrbankP.Focus()
                strError = strError & "- Adresse Ansprechperson ist ungülig" & vbNewLine
            End If
        End If

        ' At least one of the amount and the single payment must be non-zero. Both at 0 is
        ' rejected.
        If TxtKVBbetrag.Value = 0 And txtKVBeinmalerlag.Value = 0 Then
            If Len(strError) = 0 Then TxtKVBbetrag.Focus()
            strError = strError & "- Betrag oder Einmalerlag muss angegeben werden" & vbNewLine
        End If

        If Len(strError) > 0 Then
            strError = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & strError
            MsgBox(strError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' An update starts from the stored record, so any fields this form does not set keep their
        ' stored values.
        If Me.Tag = "UPD" Then
            usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
        End If

        If Me.Tag = "NEU" Then
            ' For a new record, garantieart "E" always gets position 1. Any other type asks
            ' A_BO.KVERTRAG_BG_GetPosnr for the position within the contract.
            If TxtKVBgarantieart.SelectedItem.DataValue <> "E" Then
                TxtKVBposnr.Value = A_BO.KVERTRAG_BG_GetPosnr(TxtKVBvertragsnr.Value)
            Else
                TxtKVBposnr.Value = 1
            End If
        End If
        usrBG.KVBvertragsnr = TxtKVBvertragsnr.Value          'Access Key
        usrBG.KVBposnr = TxtKVBposnr.Value
        usrBG.KVBgarantieart = TxtKVBgarantieart.SelectedItem.DataValue
        usrBG.KVBadnrbank = TxtKVBadnrbank.Value
        usrBG.KVBadnrbankP = TxtKVBadnrbankP.Value
        usrBG.KVBbetrag = TxtKVBbetrag.Value
        usrBG.KVBeinmalerlag = txtKVBeinmalerlag.Value
        usrBG.KVBdatausgestellt = TxtKVBdatausgestellt.Value
        usrBG.KVBnummer = txtKVBnummer.Value
        usrBG.KVBbemerkung = txtKVBbemerkung.Value
        usrBG.KVBdatablauf = TxtKVBdatablauf.Value
        usrBG.KVBdatrueckgabe = TxtKVBdatrueckgabe.Value
        usrBG.KVBstoreid = txtKVBstoreid.Value
        usrBG.KVBloek = TxtKVBloek.Value

        ' If the insert or update returns False, the method exits and the panel stays open without
        ' setting gCmdRC.
        If Me.Tag = "NEU" Then
            If usrBG.Insert_KVERTRAG_BG(usrBG) = False Then Exit Sub
        Else
            ' An update also passes along the change date that was shown when the record was
            ' loaded.
            usrBG.KVBaeda = TxtKVBaeda.Text
            If usrBG.Update_KVERTRAG_BG(usrBG) = False Then Exit Sub
        End If

        ' Success sets the shared result flag to "ok" and closes the hosting container.
        syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub
L0:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation, "Fehler in KVERTRAG_BG_cmdOK_Click")
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Cancel sets the result flag to "exit" and discards the inputs without saving.
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdADshowBank_Click(sender As Object, e As EventArgs) Handles cmdADshowBank.Click
        'Adresse anzeigen
        Dim usr As New Adresse_DTL_show(TxtKVBadnrbank.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowbankP_Click(sender As Object, e As EventArgs) Handles cmdADshowbankP.Click
        'Adresse anzeigen
        Dim usr As New Adresse_DTL_show(TxtKVBadnrbankP.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    ''' <summary>
    ''' F4 opens the selector of whichever lookup field has focus. The key is then still passed on
    ''' to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If TxtKVBvertragsnr.Focused Then TxtKVBvertragsnr_EditorButtonClick("", Nothing)
            If TxtKVBadnrbank.Focused Then TxtKVBadnrbank_EditorButtonClick("", Nothing)
            If TxtKVBadnrbankP.Focused Then TxtKVBadnrbankP_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Saves the mouse position in shared settings, then opens the contract selector limited to
    ''' lProjektnr. A result of 0 means nothing was picked, and the fields are left as they were.
    ''' </summary>
    Private Sub TxtKVBvertragsnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVBvertragsnr.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        Dim sel As New Kvertrag_SEL_KVKvertragsnr_show(lProjektnr)
        If sel.ErgKVKvertragsnr <> 0 Then
            TxtKVBvertragsnr.Value = sel.ErgKVKvertragsnr
            ' This takes the buyer text from the selector. TxtKVBvertragsnr_Leave builds txtLIEF
            ' from the contract's own addresses instead.
            txtLIEF.Text = sel.ErgXXXKäufer
        End If
    End Sub
    Private Sub TxtKVBadnrbank_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVBadnrbank.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        ' An empty name returned by the selector means nothing was picked. Otherwise the number
        ' and the name are filled together.
        Dim sel As New Adresse_SEL_ADsube_show
        If Len(sel.ErgADsube) <> 0 Then
            TxtKVBadnrbank.Text = sel.ErgADadnr
            txtSUBEbank.Text = sel.ErgADsube
            cmdADshowBank.Visible = True
        End If
    End Sub
    Private Sub TxtKVBadnrbankP_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVBadnrbankP.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        ' The contact person selector gets the bank name currently shown as its second argument.
        Dim sel As New Adresse_SEL_ADsube_show("", txtSUBEbank.Text)
        If Len(sel.ErgADsube) <> 0 Then
            TxtKVBadnrbankP.Text = sel.ErgADadnr
            txtSUBEbankP.Text = sel.ErgADsube
            cmdADshowbankP.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Each of these GotFocus handlers selects the whole field content, so typing replaces the
    ''' value.
    ''' </summary>
    Private Sub txtKVBvertragsnr_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBvertragsnr.GotFocus
        TxtKVBvertragsnr.SelectAll()
    End Sub
    Private Sub txtKVBposnr_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBposnr.GotFocus
        TxtKVBposnr.SelectAll()
    End Sub
    Private Sub txtKVBadnrbank_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBadnrbank.GotFocus
        TxtKVBadnrbank.SelectAll()
    End Sub
    Private Sub TxtKVBadnrbankP_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBadnrbankP.GotFocus
        TxtKVBadnrbankP.SelectAll()
    End Sub
    Private Sub txtKVBbetrag_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBbetrag.GotFocus
        TxtKVBbetrag.SelectAll()
    End Sub
    Private Sub txtKVBdatausgestellt_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBdatausgestellt.GotFocus
        TxtKVBdatausgestellt.SelectAll()
    End Sub
    Private Sub txtKVBdatablauf_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBdatablauf.GotFocus
        TxtKVBdatablauf.SelectAll()
    End Sub
    Private Sub txtKVBdatrueckgabe_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBdatrueckgabe.GotFocus
        TxtKVBdatrueckgabe.SelectAll()
    End Sub
    ''' <summary>
    ''' When the contract number is non-zero and the contract exists, txtLIEF lists the first
    ''' buyer's name. A second name follows after a CRLF when KVKadnr2 is non-zero.
    ''' </summary>
    Private Sub TxtKVBvertragsnr_Leave(sender As Object, e As EventArgs) Handles TxtKVBvertragsnr.Leave
        If Not TxtKVBvertragsnr.Value = 0 Then
            Dim usrKVERTRAG As New KVERTRAG
            usrKVERTRAG = usrKVERTRAG.Read_KVERTRAG(TxtKVBvertragsnr.Value)
            If Not usrKVERTRAG Is Nothing Then
                txtLIEF.Text = ADRESSE.GetF_ADsube(usrKVERTRAG.KVKadnr, False)
                If usrKVERTRAG.KVKadnr2 <> 0 Then
                    txtLIEF.Text = txtLIEF.Text & vbCrLf & ADRESSE.GetF_ADsube(usrKVERTRAG.KVKadnr2, False)
                End If
            End If
        End If
    End Sub

#Region "Dokumente"
    ''' <summary>
    ''' Opens the linked document, or stores a new one when none is linked. The loop runs at most
    ''' twice: a link whose store entry no longer exists is cleared, and the next pass stores a new
    ''' document.
    ''' </summary>
    Private Sub cmdDOC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDOC.Click
        Try
            Dim usrST As New MIVILOR
            Dim lStoreID As Long
            ' Builds the file name from the contract number and txtLIEF. A trailing CRLF removes
            ' every CRLF, and otherwise each CRLF becomes "_". For example, "Bankgarantie_42_A" &
            ' CRLF & "B" becomes "Bankgarantie_42_A_B".
            Dim strFilename As String = "Bankgarantie_" & TxtKVBvertragsnr.Value & "_" & txtLIEF.Text

            If strFilename.EndsWith(vbCrLf) Then
                strFilename = strFilename.Replace(vbCrLf, "")
            Else
                strFilename = strFilename.Replace(vbCrLf, "_")
            End If

            While True

                If txtKVBstoreid.Value = 0 Then
                    'neuen Beleg erfassen
                    Dim usrKV As New GBO.KVERTRAG
                    usrKV = usrKV.Read_KVERTRAG(TxtKVBvertragsnr.Value)
                    If usrKV Is Nothing Then
                        MsgBox("Kaufvertrag ist ungültig", MsgBoxStyle.Critical, "Dokument")
                        Exit Sub
                    End If
                    ' A new store id is taken from A_BO before the upload. Datei_laden gets no
                    ' source file path here, whereas New_Record passes the dropped file.
                    lStoreID = A_BO.GetNewRecordID("ST")
                    Dim sAnlagetypID As String = "BG"
                    If A_BO.Datei_laden(usrKV.KVKprojektnr, sAnlagetypID, lStoreID, "", strFilename, "") = True Then
                        Dim usrBG As New GBO.KVERTRAG_BG
                        ' The document link is written straight into the stored guarantee only
                        ' when that record already exists. For a new guarantee it reaches the
                        ' database through KVBstoreid when Save runs.
                        usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
                        If Not usrBG Is Nothing Then
                            usrBG.KVBstoreid = lStoreID
                            usrBG.Update_KVERTRAG_BG_doc(usrBG)
                        End If
                        txtKVBstoreid.Value = lStoreID
                        ' Once a document has been stored, the Exit button is disabled.
                        cmdExit.Enabled = False
                    End If
                Else
                    usrST = usrST.Read_MIVILOR(txtKVBstoreid.Value)
                    If Not usrST Is Nothing Then
                        ' The stored file name is relative to syKonstanten.gFilePath and is opened
                        ' in "VIEW" mode.
                        P_OpenFile((syKonstanten.gFilePath & usrST.STfilename), "VIEW")
                    Else
                        'Datei existiert nicht
                        txtKVBstoreid.Value = 0
                        Continue While
                    End If
                End If

                Exit While
            End While

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_click")
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes, this deletes the store entry, resets the field to 0 and clears the link in the
    ''' stored guarantee if it exists. With no linked document it does nothing.
    ''' </summary>
    Private Sub cmdDOC_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDOC_delete.Click
        Try
            'vorhandenen Beleg löschen
            If txtKVBstoreid.Value <> 0 Then
                syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If syKonstanten.rC = vbYes Then
                    Dim usrST As New MIVILOR
                    usrST.STstoreid = txtKVBstoreid.Value
                    usrST.Delete_MIVILOR(usrST)
                    txtKVBstoreid.Value = 0

                    Dim usrBG As New GBO.KVERTRAG_BG
                    usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
                    If Not usrBG Is Nothing Then
                        usrBG.KVBstoreid = 0
                        usrBG.Update_KVERTRAG_BG_doc(usrBG)
                    End If
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_delete")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same removal as cmdDOC_delete_Click and then calls cmdDOC_Click, which finds id 0
    ''' and stores a new document. Answering No stops before the new upload, while having no linked
    ''' document goes straight to it.
    ''' </summary>
    Private Sub cmdDOC_ersetzen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDOC_ersetzen.Click
        Try
            'vorhandenen Beleg löschen
            If txtKVBstoreid.Value <> 0 Then
                syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If syKonstanten.rC = vbYes Then
                    Dim usrST As New MIVILOR
                    usrST.STstoreid = txtKVBstoreid.Value
                    usrST.Delete_MIVILOR(usrST)
                    txtKVBstoreid.Value = 0

                    Dim usrBG As New GBO.KVERTRAG_BG
                    usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
                    If Not usrBG Is Nothing Then
                        usrBG.KVBstoreid = 0
                        usrBG.Update_KVERTRAG_BG_doc(usrBG)
                    End If
                Else
                    Exit Sub
                End If
            End If

            cmdDOC_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_ersetzen")
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a drop as a copy when it carries plain files or a "FileGroupDescriptor" entry.
    ''' Anything else is refused.
    ''' </summary>
    Private Sub cmdDOC_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdDOC.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Plain files go to New_Record one at a time, and the loop stops at the first False. Because
    ''' the first file sets the store id, a second file then brings up the replace prompt.
    ''' </summary>
    Private Sub cmdDOC_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdDOC.DragDrop
        Dim arrFiles() As String = Nothing
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                arrFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
                For Each sFile As String In arrFiles
                    If New_Record(sFile) = False Then Exit For
                Next
            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
                'wenn es ein Outlook-mail-Anhang ist
                Dim fileStream As System.IO.Stream = DirectCast(e.Data.GetData("FileGroupDescriptor"), System.IO.Stream)
                ' The name is read from the descriptor's first 512 bytes, one character per byte,
                ' starting at offset 76 and ending at the first zero byte.
                Dim fileBytes(511) As Byte

                fileStream.Read(fileBytes, 0, 512)
                Dim result As New System.Text.StringBuilder("")

                Dim fileNameStart As Integer = 76
                While fileBytes(fileNameStart) <> 0
                    result.Append(Convert.ToChar(fileBytes(fileNameStart)))
                    fileNameStart += 1
                End While
                fileStream.Close()

                ' The attachment content is written under the user's temp folder with that name.
                ' Path.GetFileName strips any folder part from it.
                Dim strFile As String = syKonstanten.gUserApplPath & "\temp\" & Path.GetFileName(result.ToString)
                Dim memStream As MemoryStream = e.Data.GetData("FileContents", True)
                If Not memStream Is Nothing Then
                    Dim fileBTS(memStream.Length - 1) As Byte
                    memStream.Position = 0
                    memStream.Read(fileBTS, 0, memStream.Length)
                    Dim myFileStream As New FileStream(strFile, FileMode.Create)
                    myFileStream.Write(fileBTS, 0, fileBTS.Length)
                    myFileStream.Close()
                Else
                    Exit Sub
                End If

                Dim fInfo As New System.IO.FileInfo(strFile)
                If fInfo.Exists Then
                    ' The temp file is deleted only after New_Record returns True. On False it
                    ' stays on disk.
                    If New_Record(strFile) = False Then Exit Sub
                    fInfo.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try
    End Sub
    ''' <summary>
    ''' Stores one file as the linked document. It returns False when the contract is invalid, when
    ''' the dropped file is the one already stored, when the user declines to replace, or when an
    ''' exception occurs. Otherwise it reaches L0 after the upload attempt and returns True.
    ''' </summary>
    Private Function New_Record(ByVal nFile As String) As Boolean
        Dim usrST As MIVILOR
        Dim lStoreID As Long
        Dim strFilename As String

        Try
            'neuen Beleg erfassen
            usrST = New GBO.MIVILOR
            strFilename = "Bankgarantie_" & TxtKVBvertragsnr.Value & "_" & txtLIEF.Text

            If strFilename.EndsWith(vbCrLf) Then
                strFilename = strFilename.Replace(vbCrLf, "")
            Else
                strFilename = strFilename.Replace(vbCrLf, "_")
            End If

            While True
                If txtKVBstoreid.Value = 0 Then
                    'neu laden
                    Dim usrKV As New GBO.KVERTRAG
                    usrKV = usrKV.Read_KVERTRAG(TxtKVBvertragsnr.Value)
                    If usrKV Is Nothing Then
                        MsgBox("Kaufvertrag ist ungültig", MsgBoxStyle.Critical, "Dokument")
                        ' Jumping to L1 skips L0, so the function keeps its default result of
                        ' False.
                        GoTo L1
                    End If
                    lStoreID = A_BO.GetNewRecordID("ST")
                    Dim sAnlagetypID As String = "BG"
                    If A_BO.Datei_laden(usrKV.KVKprojektnr, sAnlagetypID, lStoreID, "", strFilename, nFile) = True Then
                        Dim usrBG As New GBO.KVERTRAG_BG
                        usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
                        If Not usrBG Is Nothing Then
                            usrBG.KVBstoreid = lStoreID
                            usrBG.Update_KVERTRAG_BG_doc(usrBG)
                        End If

                        txtKVBstoreid.Value = lStoreID
                        cmdExit.Enabled = False
                    End If
                    GoTo L0

                Else
                    'neu laden?

                    Dim usrStore As New MIVILOR
                    usrStore = usrStore.Read_MIVILOR(txtKVBstoreid.Value)
                    If Not usrStore Is Nothing Then
                        ' Dropping the file that is already linked, given by its full path under
                        ' gFilePath, is ignored and returns False.
                        If nFile = (syKonstanten.gFilePath & usrStore.STfilename) Then
                            New_Record = False
                            GoTo L1
                        End If
                    End If

                    syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If syKonstanten.rC = vbYes Then
                        'Lösche link zum bestehenden
                        usrStore = New GBO.MIVILOR
                        usrStore.STstoreid = txtKVBstoreid.Value
                        usrStore.Delete_MIVILOR(usrStore)

                        txtKVBstoreid.Value = 0

                        Dim usrBG As New GBO.KVERTRAG_BG
                        usrBG = usrBG.Read_KVERTRAG_BG(TxtKVBvertragsnr.Value, TxtKVBposnr.Value)
                        If Not usrBG Is Nothing Then
                            usrBG.KVBstoreid = 0
                            usrBG.Update_KVERTRAG_BG_doc(usrBG)
                        End If

                        ' After the old link is removed, the store id is 0, so the next pass takes
                        ' the upload branch with the same file.
                        Continue While
                    Else
                        New_Record = False
                        GoTo L1
                    End If
                End If
            End While
L0:
            New_Record = True
        Catch ex As Exception
            MsgBox("Fehler bei Drag&Drop" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "New_Record")
            New_Record = False
        End Try
L1:
    End Function

#End Region


    ''' <summary>
    ''' Creates a follow-up entry for the guarantee's expiry. It needs a valid contract and an
    ''' expiry date, and reports any missing ones the same way cmdOK_Click does.
    ''' </summary>
    Private Sub cmdWVcreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWVcreate.Click
        Dim strError As String
        Dim usrKV As New GBO.KVERTRAG
        usrKV = usrKV.Read_KVERTRAG(TxtKVBvertragsnr.Value)
        If usrKV Is Nothing Then
            If Len(strError) = 0 Then TxtKVBvertragsnr.Focus()
            strError = strError & "- Kaufvertrag ungültig" & vbNewLine
        End If
        If TxtKVBdatablauf.Value = Nothing Then
            If Len(strError) = 0 Then TxtKVBdatablauf.Focus()
            strError = strError & "- Datum Ablauf fehlt" & vbNewLine
        End If

        If Len(strError) > 0 Then
            strError = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & strError
            MsgBox(strError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Dim usrRC As New WIEDERVORLAGE_Args(Nothing)
            Dim frm As New FormWindow
            Dim Detail As New WIEDERVORLAGE_DTL
            ' The title uses the first buyer's name, and the note lists the bank, the contact
            ' person and the expiry date on separate lines.
            Dim strTitle = ADRESSE.GetF_ADsube(usrKV.KVKadnr, False) & " | Ablauf Bankgarantie"

            Dim strNotiz As String = txtSUBEbank.Text & vbNewLine & txtSUBEbankP.Text & vbNewLine & TxtKVBdatablauf.DateTime.ToShortDateString

            ' The follow-up falls due 14 days before expiry, so an expiry 20 days away gives a due
            ' date 6 days away. It is linked to the contract's project, buyer and contract number.
            Detail.WIEDERVORLAGE_DTL_show("", usrRC, "K", syKonstanten.gWinUser, DateAdd(DateInterval.Day, -14, TxtKVBdatablauf.DateTime), strTitle, strNotiz, 0, 0, usrKV.KVKprojektnr, "", usrKV.KVKadnr, TxtKVBvertragsnr.Value, Nothing)

            ' The detail view is hosted in a new FormWindow shown modally and disposed once it
            ' closes.
            frm.Controls.Add(Detail)
            frm.Text = "   Wiedervorlage"
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

End Class
