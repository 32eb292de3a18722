Imports System.ComponentModel
Imports OleDb
Imports System.Net
Imports Microsoft.VisualBasic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports programmersdigest.MT940Parser
Imports VELLENIA
''' <summary>
''' Holds the detail editor for one inquiry record (GBO.KAMPR), hosted inside a FormWindow.
''' KAMPR_DTL_show must run first: it takes the record from the event arguments and sets Tag to
''' "NEU" or "UPD". It then fills the controls, and for a stored record without an address it tries
''' to match one by e-mail and writes that match back. cmdOK_Click validates the fields and copies
''' the controls into a record. It inserts or updates according to Tag, links address, project and
''' business case, sets gCmdRC for the caller and disposes the host form. The other handlers open
''' address, user, project and mail dialogs, passing results through the shared globals gCmdRC and
''' gADsube and the syKonstanten mouse coordinates.
''' </summary>
Public Class KAMPR_DTL
    ''' <summary>
    ''' Access level set in KAMPR_DTL_show and read again in cmdADshow_Click, where "1" titles the
    ''' address window as read-only display.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record delivered by the caller's arguments; Nothing means a new entry is being created.
    ''' </summary>
    Dim mRec As GBO.KAMPR

    ''' <summary>
    ''' e must be a KAMPR_Args because it is assigned to one below; lKPRkid is the parent key used
    ''' for a new record and for the description lookup after both branches.
    ''' </summary>
    Sub KAMPR_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lKPRkid As Long)
        KAMPR_DTL_colors()

        ' Level "0" leaves before anything is loaded; any other level continues to the full form.
        gSec = "2"
        Select Case gSec
            Case "0" 'kein Zugriff
                Exit Sub

            Case Else 'alles

        End Select

        Try
            '''''''''''''''''''''''''''
            'GUI Argumente auslesen
            '''''''''''''''''''''''''''
            Dim mArgs As KAMPR_Args = e
            ' KAMPR_Get returning Nothing selects the new-entry branch.
            mRec = mArgs.KAMPR_Get()

            If IsNothing(mRec) Then  'Neuanlage
                ' cmdOK_Click reads this Tag: "NEU" inserts a fresh object, "UPD" re-reads the
                ' stored record and updates it.
                Me.Tag = "NEU"
                lblHeader.Text = "Neue Anfrage"
                txtKPRkid.Text = (lKPRkid)
                ' The new id comes from GetNewRecordID for "KPR"; both key fields are then locked
                ' so keys cannot be edited.
                txtKPRid.Text = (GBO.A_BO.GetNewRecordID("KPR"))
                txtKPRkid.Enabled = False
                txtKPRkid.Appearance = syKonstanten.gAppDisabled
                txtKPRid.Enabled = False
                txtKPRid.Appearance = syKonstanten.gAppDisabled
                ' New entries default to type "T", which cmdAdresse_Click treats as meaning the
                ' contact field holds a phone number.
                txtKPRtyp.Text = "T"
                txtKPRdatum.Value = Now
                txtKPRherkunft.Text = "Manuell"
                txtKPRadnr.Value = 0
                txtKPRname.Text = Nothing
                txtKPRmailtel.Text = Nothing
                txtKPRbemerkungen.Text = Nothing
                txtKPRtext.Text = Nothing
                txtKPRxml.Text = Nothing
                txtKPRart.Text = Nothing
                txtKPRuser.Text = Nothing
                ' Area list loaded from the code table with "0" preselected; cmdOK_Click replaces
                ' "0" with the project's area when a project number is set.
                txtKPRbereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
                txtKPRbereich.Text = "0"
                txtKPRprojektnr.Value = 0
                txtKPRgfnummer.Value = 0
                TxtKPRaeda.Text = Nothing
                ' Both change user and creating user are prefilled with gWinUser while both date
                ' fields stay empty.
                TxtKPRaeuser.Text = gWinUser
                TxtKPRerda.Text = Nothing
                TxtKPReruser.Text = gWinUser
                ChkKPRerledigt.Checked = False
            Else 'Anzeigen/ändern
                Me.Tag = "UPD"
                lblHeader.Text = mRec.KPRtext
                txtKPRkid.Text = (mRec.KPRkid)
                txtKPRid.Text = (mRec.KPRid)
                txtKPRtyp.Text = mRec.KPRtyp
                txtKPRkid.Enabled = False
                txtKPRkid.Appearance = syKonstanten.gAppDisabled
                txtKPRid.Enabled = False
                txtKPRid.Appearance = syKonstanten.gAppDisabled
                ' The type is locked only for stored records; new ones keep it editable.
                txtKPRtyp.Enabled = False
                txtKPRtyp.Appearance = syKonstanten.gAppDisabled
                txtKPRdatum.Value = mRec.KPRdatum
                txtKPRadnr.Value = (mRec.KPRadnr)
                txtKPRherkunft.Text = (mRec.KPRherkunft)
                txtKPRname.Text = (mRec.KPRname)
                txtKPRmailtel.Text = (mRec.KPRmailtel)
                ' Mail body and XML are stored HTML-encoded and decoded for display; any exception
                ' here is swallowed, so the field just stays as it was.
                Try : txtKPRmailbody.DocumentText = (WebUtility.HtmlDecode(mRec.KPRmailbody)) : Catch : End Try
                txtKPRbemerkungen.Text = (mRec.KPRbemerkungen)
                txtKPRtext.Text = mRec.KPRtext
                Try : txtKPRxml.Text = (WebUtility.HtmlDecode(mRec.KPRxml)) : Catch : End Try
                txtKPRart.Text = mRec.KPRart
                txtKPRuser.Text = mRec.KPRuser
                txtKPRbereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
                txtKPRbereich.Text = mRec.KPRbereich
                txtKPRprojektnr.Value = mRec.KPRprojektnr
                ' Status "1" means done; any other value leaves the box unchecked.
                If mRec.KPRstatus = "1" Then ChkKPRerledigt.Checked = True
                txtKPRgfnummer.Value = mRec.KPRgfnummer
                '' Tel.Nummer ggf. in Email umsortieren
                If mRec.KPRadnr = 0 Then
                    Dim sMail As String
                    If mRec.KPRmailtel.Contains("|") Then
                        sMail = Trim(mRec.KPRmailtel.Split("|")(0))
                    Else
                        sMail = Trim(mRec.KPRmailtel)
                    End If
                    '' Adresse mit Email finden und ggf. bei Kontaktanfrage zu Kontakt ergänzen
                    mRec.KPRadnr = GBO.ADRESSE.GetF_ADadnr(sMail.ToLower(), "")
                    ' A lookup result of 0 means no matching address, and the record is left
                    ' untouched.
                    If mRec.KPRadnr <> 0 Then
                        ' The address only supplies a name when the name box is empty; the record
                        ' is saved with the new address number and read back so the dates and case
                        ' number shown below reflect stored state.
                        Dim ADRESSE As New GBO.ADRESSE : ADRESSE = ADRESSE.Read_ADRESSE(mRec.KPRadnr, False)
                        txtKPRadnr.Value = mRec.KPRadnr
                        If txtKPRname.Text = "" Then txtKPRname.Text = ADRESSE.ADsube
                        mRec.Update_KAMPR(mRec)
                        mRec = mRec.Read_KAMPR(mRec.KPRkid, mRec.KPRid)
                        MsgBox("Kontakt wurde ergänzt - er wurde zwischenzeitlich angelegt...", , "Anfrage bearbeiten")
                        '' GF Verlinken self healing - bitte das schnell wieder entfernen, nur um die schlimmsten Probleme einzufangen
                        If mRec.KPRgfnummer <> 0 Then
                            Dim GFALL_VTL As New GBO.GFALL_VTL
                            GFALL_VTL.GFVgfnummer = mRec.KPRgfnummer
                            GFALL_VTL.GFVadnr = mRec.KPRadnr
                            GFALL_VTL.GFVsort = mRec.KPRname
                            GFALL_VTL.GFVzuskennz = "P"
                            GFALL_VTL.GFVkopie = 0
                            If GFALL_VTL.Insert_GFALL_VTL_nocheck(GFALL_VTL) = False Then Exit Sub
                        End If
                    End If

                End If
                ' Dates not later than the cutoff literal count as unset and leave the text empty.
                If mRec.KPRaeda > #1/1/1900# Then TxtKPRaeda.Text = mRec.KPRaeda
                TxtKPRaeuser.Text = mRec.KPRaeuser
                If mRec.KPRerda > #1/1/1900# Then TxtKPRerda.Text = mRec.KPRerda
                TxtKPReruser.Text = mRec.KPReruser


            End If

            ' These lookups run for both branches and use txtKPRadnr after any automatic match
            ' above.
            txtKPbezeichnung.Text = GBO.KAMP.GetF_KPbezeichnung(lKPRkid)
            txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtKPRadnr.Value, False)
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtKPRprojektnr.Value)

            '' die XML ausblenden
            If txtKPRxml.Text <> "" Then
                TabControl.Tabs("XML").Visible = True
                txtKPRname.Appearance = syKonstanten.gAppDisabled
                txtKPRmailtel.Appearance = syKonstanten.gAppDisabled
                txtKPRbemerkungen.Appearance = syKonstanten.gAppDisabled
                txtKPRname.Enabled = False
                txtKPRmailtel.Enabled = False
                txtKPRbemerkungen.Enabled = False
            Else

            End If

            '' Geschftsflle nur anzeigen, wenn es eine ADnr gibt ..
            If txtKPRadnr.Value = 0 Then TabControl.Tabs("Geschäftsfälle").Visible = False

            TabControl.Tabs("Anfrage").Active = True
            TabControl.Tabs("Anfrage").Selected = True

        Catch ex As Exception
            ' Any exception is shown in full and the form stays as far as it was filled.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KAMPR_DTL_show")

        End Try
    End Sub

    ''' <summary>
    ''' All colours come from shared appearances in syKonstanten.
    ''' </summary>
    Private Sub KAMPR_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Any runtime error jumps to Err_Renamed, which shows number and description and leaves the
    ''' window open without touching gCmdRC.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sMSG As String

        Dim tblKPR As New GBO.KAMPR
        Dim tblPJ As New GBO.PROJEKT
        On Error GoTo Err_Renamed
        '''''''''''''''''''''''''''''
        'notwendige Kontrollen
        '''''''''''''''''''''''''''''
        'Projektnr
        If txtKPRprojektnr.Value <> 0 Then
            ' The project name is refreshed by lookup; an empty name means the number does not
            ' resolve to a project.
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtKPRprojektnr.Text)
            If Len(txtPJNAME.Text) = 0 Then
                If Len(sMSG) = 0 Then txtKPRprojektnr.Focus()
                sMSG = sMSG & "- Projekt ist ungülig" & vbCrLf
            End If
        End If

        'Benutzer
        If txtKPRuser.Text <> "" Then
            If GBO.A_BO.ER_UserCheck(txtKPRuser.Text) = False Then
                If Len(sMSG) = 0 Then txtKPRuser.Focus()
                sMSG = sMSG & "- Benutzer " & txtKPRuser.Text & " ist ungültig" & vbCrLf
            End If
        End If

        ' Any collected message aborts before anything is written.
        If Len(sMSG) > 0 Then
            sMSG = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sMSG
            Call MsgBox(sMSG, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        '''''''''''''''''''''''''''''
        'Update- und Insert Vorgang
        '''''''''''''''''''''''''''''
        If Me.Tag = "UPD" Then
            ' In "UPD" mode the stored record is read first, so fields with no control on this
            ' form, such as the case number, keep their stored values.
            tblKPR = tblKPR.Read_KAMPR(txtKPRkid.Value, txtKPRid.Value)
        End If

        tblKPR.KPRkid = (txtKPRkid.Value)
        tblKPR.KPRid = (txtKPRid.Value)
        tblKPR.KPRtyp = txtKPRtyp.Value
        tblKPR.KPRdatum = txtKPRdatum.Value
        tblKPR.KPRherkunft = txtKPRherkunft.Text
        tblKPR.KPRadnr = txtKPRadnr.Value
        tblKPR.KPRname = txtKPRname.Value
        tblKPR.KPRmailtel = txtKPRmailtel.Value
        tblKPR.KPRbemerkungen = txtKPRbemerkungen.Text
        tblKPR.KPRtext = txtKPRtext.Text
        ' Uses the selected list item's DataValue, or the typed text when nothing is selected.
        tblKPR.KPRart = If(txtKPRart.SelectedItem Is Nothing, txtKPRart.Text, txtKPRart.SelectedItem.DataValue)
        tblKPR.KPRuser = txtKPRuser.Text
        ' Requires a selected area item; the combo was preselected with "0" in KAMPR_DTL_show.
        tblKPR.KPRbereich = txtKPRbereich.SelectedItem.DataValue
        tblKPR.KPRprojektnr = txtKPRprojektnr.Value
        ' E.g. area "0" with project 4711 reads that project and takes its PJbereich; a nonzero
        ' area is kept as chosen.
        If tblKPR.KPRbereich = "0" And tblKPR.KPRprojektnr <> 0 Then
            tblPJ = tblPJ.Read_PROJEKT(tblKPR.KPRprojektnr)
            tblKPR.KPRbereich = tblPJ.PJbereich
        End If
        ' "" marks the inquiry as open and "1" as done, matching the check in KAMPR_DTL_show.
        tblKPR.KPRstatus = ""
        If ChkKPRerledigt.Checked Then tblKPR.KPRstatus = "1"

        If Me.Tag = "NEU" Then
            ' A False result from insert or update ends the handler silently with the window still
            ' open.
            If tblKPR.Insert_KAMPR(tblKPR) = False Then Exit Sub
        Else
            ' The change date is taken from the text shown since KAMPR_DTL_show before updating.
            tblKPR.KPRaeda = TxtKPRaeda.Text
            If tblKPR.Update_KAMPR(tblKPR) = False Then Exit Sub
        End If
        '' GF Verlinken self healing - bitte das schnell wieder entfernen, nur um die schlimmsten Probleme einzufangen
        If tblKPR.KPRgfnummer > 0 Then
            ' With a case number, the case is given the inquiry's project number.
            Dim GFALL2 As New GBO.GFALL : GFALL2.GFgfnummer = tblKPR.KPRgfnummer : GFALL2.GFprojektnr = tblKPR.KPRprojektnr
            GFALL2.Update_GFALL_GFprojektnr(GFALL2)
        End If

        ' Adding the address as partner "P" needs both an address and a case number.
        If tblKPR.KPRadnr <> 0 And tblKPR.KPRgfnummer <> 0 Then
            ' neu anlegen der Dokumentenpartner
            Dim GFALL_VTL As New GBO.GFALL_VTL
            GFALL_VTL.GFVgfnummer = tblKPR.KPRgfnummer
            GFALL_VTL.GFVadnr = tblKPR.KPRadnr
            GFALL_VTL.GFVsort = tblKPR.KPRname
            GFALL_VTL.GFVzuskennz = "P"
            GFALL_VTL.GFVkopie = 0
            If GFALL_VTL.Insert_GFALL_VTL_nocheck(GFALL_VTL) = False Then Exit Sub
        End If

        '''''''''''''''''''''''''''
        'GUI Argumente
        '''''''''''''''''''''''''''
        If sender.tag = "ok" Then gCmdRC = "ok"

        ' Disposing the host form closes the dialog; gCmdRC becomes "ok" only when the sender's
        ' tag is "ok".
        Me.Parent.Dispose()
        Exit Sub
Err_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KAMPR_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" tells the caller that nothing was saved.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the address editor for the linked address, prefilled from the inquiry, and takes back
    ''' the new address when the editor ends with "ok".
    ''' </summary>
    Private Sub cmdAdresse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdresse.Click
        Dim ADRESSE As New GBO.ADRESSE
        Dim lADadnr As Long = txtKPRadnr.Value
        ADRESSE = ADRESSE.Read_ADRESSE(lADadnr, False)
        Dim mArgs As New ADRESSE_Args(ADRESSE)

        Dim FormWin As New FormWindow
        Dim ADRESSE_DTL As New GUI.ADRESSE_DTL

        '' den Tel oder Email des Kontaktes durchreichen
        If txtKPRname.Text <> "" Then
            ' One word becomes the surname; with more, the first two words become first name and
            ' surname, e.g. "Anna Maria Berg" gives "Anna" and "Maria", and the rest is dropped.
            Dim sVN_FN() As String = txtKPRname.Text.Split(" ")
            If sVN_FN.Length < 2 Then
                ADRESSE_DTL.newFName = txtKPRname.Text
            Else
                ADRESSE_DTL.newVName = sVN_FN(0)
                ADRESSE_DTL.newFName = sVN_FN(1)
            End If
        End If

        If txtKPRtyp.Text = "T" Then
            ADRESSE_DTL.newTel = txtKPRmailtel.Value

        Else
            Dim sMailTel() As String = txtKPRmailtel.Text.Split("|")
            If sMailTel.Length < 2 Then
                ADRESSE_DTL.newMail = txtKPRmailtel.Value
            Else
                ADRESSE_DTL.newMail = Trim(sMailTel(0))
                ADRESSE_DTL.newTel = Trim(sMailTel(1))
            End If
        End If

        ' The editor is loaded before the XML mapping so the mapping fills an already prepared
        ' editor.
        ADRESSE_DTL.ADRESSE_DTL_show("", mArgs, 0, False)

        '' Adress-Mapping
        If txtKPRxml.Text <> "" Then
            ADRESSE_DTL.ADRESSE_aus_XML(txtKPRxml.Text, txtKPRdatum.Value, txtKPRprojektnr.Value)
        Else
            MsgBox("Keine Datenübernahme aus XML möglich." & vbCrLf & "Bitte Daten ggf. aus Email ergänzen.", , "Daten Übernehmen")

            '' im FALLSAFE das gespeicherte Dokument aufmachen
            If txtKPRgfnummer.Value <> 0 Then
                ' Without XML, the case's stored document is opened instead when a case number
                ' exists.
                GBO.A_BO.ShowGfallDocument(txtKPRgfnummer.Value, 1)
            End If
        End If
        ' When text or remarks contain this fixed marker, the source is set to "014" and a
        ' TOP_STATUS is prepared for project 919 with the editor's address number as it is before
        ' saving.
        If txtKPRtext.Text.Contains("carat Immobilien") Or txtKPRbemerkungen.Text.Contains("carat Immobilien") Then
            ''' als Seller das TopProject anlegen
            ADRESSE_DTL.txtADquelle.Text = "014"
            ADRESSE_DTL.rTST2insert = New GBO.TOP_STATUS
            With ADRESSE_DTL.rTST2insert
                .TSTprojektnr = 919
                .TSTeinheitennr = ""
                .TSTadnr = ADRESSE_DTL.txtADadnr.Value
                .TSTvkstatus = "1"
                .TSTvkstatusEH = "0"
                .TSTbindung = "0"
                .TSTbonitaet = "0"
                .TSTbemerkung = txtKPRbemerkungen.Text
                .TSTerstdat = Now.Date
            End With
        End If

        FormWin.Controls.Add(ADRESSE_DTL)
        FormWin.Text = "   Ändern"
        ' The title reads "Neuanlage" when no stored address was found.
        If ADRESSE Is Nothing Then FormWin.Text = "   Neuanlage"
        FormWin.ShowDialog()
        FormWin.Dispose()

        ' gCmdRC is set by the address editor; on "ok" the new address and name are copied back,
        ' the inquiry is marked done and gADsube is shared.
        If gCmdRC = "ok" Then
            txtKPRadnr.Value = (ADRESSE_DTL.newADNR)
            txtSUBE.Text = ADRESSE_DTL.newSUBE
            txtKPRname.Text = ADRESSE_DTL.newSUBE
            ChkKPRerledigt.Checked = True
            gADsube = ADRESSE_DTL.newSUBE

        End If
    End Sub

    ''' <summary>
    ''' Needs a linked address; opens it in the address editor positioned near the mouse pointer.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        Dim sMSG As String

        '''''''''''''''''''''''''''''
        'notwendige Kontrollen
        '''''''''''''''''''''''''''''
        If txtKPRadnr.Value = 0 Then
            If Len(sMSG) = 0 Then txtKPRadnr.Focus()
            sMSG = sMSG & "- Adressnummer nicht eingegeben" & vbCrLf
        End If
        If Len(sMSG) > 0 Then
            sMSG = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sMSG
            Call MsgBox(sMSG, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else

            '''''''''''''''''''''''''''''
            'Window aufbauen
            '''''''''''''''''''''''''''''
            Dim ADRESSE As New GBO.ADRESSE
            ADRESSE = ADRESSE.Read_ADRESSE(txtKPRadnr.Value, False)
            Dim mArgs As New ADRESSE_Args(ADRESSE)

            Dim FormWin As New FormWindow
            Dim ADRESSE_DTL As New GUI.ADRESSE_DTL
            ADRESSE_DTL.ADRESSE_DTL_show("", mArgs, 0, False)

            syKonstanten.gMousePosX = System.Windows.Forms.Cursor.Position.X
            syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
            ' The window is placed 250 pixels above the pointer; CalcWindowPos is handed the
            ' editor size before the shared coordinates are applied with a manual start position.
            syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y - 250

            CalcWindowPos(ADRESSE_DTL.Height, ADRESSE_DTL.Width)
            FormWin.Top = syKonstanten.gMousePosY
            FormWin.Left = syKonstanten.gMousePosX
            FormWin.StartPosition = FormStartPosition.Manual

            FormWin.Controls.Add(ADRESSE_DTL)
            FormWin.Text = "   Ändern"
            ' Level "1" titles the window as display only.
            If gSec = "1" Then FormWin.Text = "   Anzeige"
            FormWin.Activate()
            FormWin.ShowDialog()
            FormWin.Dispose()

        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds an HTML body with name, contact and date, appends the shown mail body, and passes it
    ''' with "Interessent" and an empty list to SendEmail.
    ''' </summary>
    Private Sub cmdEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
        Dim mAL As New ArrayList


        Dim bodytxt As String = "<HTML><BODY><FONT face=" & syKonstanten.gMailFont & _
                                "><p style=""margin-bottom:0pt; margin-top:0pt; font-size:" & syKonstanten.gMailFontSize & "pt;"">" & _
                                "Anfrage:" & "&nbsp;&nbsp;&nbsp;" & txtKPRname.Text & "<br>" & vbCrLf & _
                                "Kontakt:" & "&nbsp;&nbsp;&nbsp;" & txtKPRmailtel.Text & "<br>" & vbCrLf & _
                                "Datum  :" & "&nbsp;&nbsp;&nbsp;" & txtKPRdatum.Text

        ' The shown mail body is inserted as raw HTML inside the open paragraph, which the next
        ' line closes.
        If Len(txtKPRmailbody.DocumentText) > 0 Then bodytxt = bodytxt & "<br><br>" & vbCrLf & vbCrLf & txtKPRmailbody.DocumentText & "<br>"
        bodytxt += "</p></FONT></BODY></HTML>"

        SendEmail(0, 0, 0, 0, "", "", "", "Interessent", bodytxt, mAL, 0, "", "0", False, "", "0", "", "", "", "", Nothing)

    End Sub

    ''' <summary>
    ''' Opens the mail dialog in mode "MAILWL" with the project, the inquiry text and, when one is
    ''' linked, the address as recipient.
    ''' </summary>
    Private Sub cmdEmail2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmail2.Click

        Dim FormWin As New FormWindow : Dim eMailver As New eMailversand
        Dim mAL As New ArrayList() : Dim anhALL_in As New ArrayList()

        '' wenn eine adnr vorhanden ist, diese nehmen 
        If txtKPRadnr.Value > 0 Then mAL.Add(txtKPRadnr.Value)
        Dim _cALL As New ArrayList() '' Verknüpfung zum calendar

        eMailver.eMailversand_show(Me, "MAILWL", txtKPRprojektnr.Value, mAL, Nothing, _cALL, txtKPRtext.Text, "MG:0", "", anhALL_in, 0, "", Nothing)

        FormWin.Controls.Add(eMailver)
        FormWin.Text = "   Mailversand"
        FormWin.BringToFront()
        FormWin.ShowDialog()
        FormWin.Dispose()

    End Sub

    ''' <summary>
    ''' F4 opens the picker of the focused field; the key still goes to the base class afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.F4) Then
            ' Only the user picker reads its sender, casting it to UltraTextEditor, so it receives
            ' the control while the others get "".
            If txtKPRadnr.Focused Then txtKPRadnr_EditorButtonClick("", Nothing)
            If txtKPRuser.Focused Then txtKPRuser_EditorButtonClick(txtKPRuser, Nothing)
            If txtKPRprojektnr.Focused Then txtKPRprojektnr_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    '######################################### AD-Verknüpfung Beginn ###############################################
    Private Sub txtKPRadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKPRadnr.EditorButtonClick
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        'ADRESSE Suchen - hole über Klick die AD-Nr+Subname
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' vorher Screen red?
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        ' The picker's results are read right after New, so the selection happens during
        ' construction; an empty name means it was cancelled and nothing changes.
        Dim FormAD_SUBE As New Adresse_SEL_ADsube_show : If Len(FormAD_SUBE.ErgADsube) = 0 Then Exit Sub
        txtKPRadnr.Text = FormAD_SUBE.ErgADadnr : txtSUBE.Text = FormAD_SUBE.ErgADsube : txtKPRname.Text = FormAD_SUBE.ErgADsube
        ' Makes the business-case tab usable again after an address was picked.
        TabControl.Tabs("Geschäftsfälle").Enabled = True
    End Sub
    '######################################### AD-Verknüpfung Ende #################################################


    '######################################### Vorgang_User Beginn ###############################################
    Private Sub txtKPRuser_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKPRuser.EditorButtonClick

        'An welches Control wurde geklickt
        Dim eTextEditor As UltraTextEditor = sender

        'vorher Screen red?
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        ' The user picker is opened with "ERPRUF"; an empty result means cancelled.
        Dim FormUSR As New Benutzer_SEL_USRname_show("ERPRUF") : If Len(FormUSR.ErgUSRbenutzer) = 0 Then Exit Sub
        eTextEditor.Text = FormUSR.ErgUSRbenutzer
    End Sub
    '######################################### Vorgang_User Ende #################################################

    '######################################### Projekt_Suche Beginn ###############################################
    Private Sub txtKPRprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKPRprojektnr.EditorButtonClick
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Projekt Suchen - hole über Klick die Projekt-VT
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        'vorher Screen red?
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim FormPJ As New GUI.Projekt_SEL_PJname_show
        ' Project number 0 means the picker was cancelled.
        If FormPJ.ErgPJprojektnr = 0 Then Exit Sub
        txtKPRprojektnr.Value = FormPJ.ErgPJprojektnr : txtPJNAME.Text = FormPJ.ErgPJname

    End Sub
    '######################################### Projekt_Suche Ende #################################################

    Private Sub txtKPRadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKPRadnr.GotFocus
        ' Selecting all on focus lets typing replace the whole number.
        txtKPRadnr.SelectAll()
    End Sub

    Private Sub txtKPRprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKPRprojektnr.GotFocus
        txtKPRprojektnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Switching to the business-case tab is cancelled without an address; otherwise the list loads
    ''' each time for that address, starting one year before now.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        If e.Tab.Key = "Geschäftsfälle" Then
            '' Sonderfunktion nur dann anzeigen wenn Gf da ist
            If txtKPRadnr.Value = 0 Then
                e.Cancel = True
            Else
                Call Gfall_vtl_LST_GFVadnr3.Gfall_vtl_LST_GFVadnr_show("H", txtKPRadnr.Value, 0, DateAdd(DateInterval.Year, -1, Now()), "", "", 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the tab once an address number is set; nothing here hides it again.
    ''' </summary>
    Private Sub txtKPRadnr_ValueChanged(sender As Object, e As EventArgs) Handles txtKPRadnr.ValueChanged
        If txtKPRadnr.Value <> 0 Then
            TabControl.Tabs("Geschäftsfälle").Visible = True
        End If
    End Sub
End Class
