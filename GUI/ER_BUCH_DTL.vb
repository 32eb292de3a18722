' Shows one barcode-tracked ER_BUCH record in a detail control and writes the user's changes back.
' ER_BUCH_DTL_show loads the record from the event args, fills the fields and decides which are
' editable from the security level, status, ER position, FIBU booking flag and import flag.
' cmdOK_Click validates, re-reads the record by id and saves it; when the barcode was unlocked
' through cmdBCupd, it also merges every other record with that barcode into this one. If an
' imported record's barcode or date changed, the stamp on page one of its PDF, and of the stored
' copy reached through ER and MIVILOR, is redrawn. mRec and gSec are set by the show method and
' read by the button handlers, so ER_BUCH_DTL_show must run first.
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

''' <summary>
''' Holds the loaded record in mRec and the security level in gSec, both set only in
''' ER_BUCH_DTL_show; results reach the caller through gCmdRC ("ok" or "exit") just before the
''' hosting parent is disposed.
''' </summary>
Public Class ER_BUCH_DTL

    ' //// Berechtigungsstufe ////
    Dim gSec As String
    ' //// record ////
    Private mRec As ER_BUCH

    Public Sub ER_BUCH_DTL_show(ByVal sender As Object, ByVal e As EventArgs)

        ' Any runtime error jumps to the handler at the end, which shows its number and
        ' description; fields filled before the error keep their values.
        On Error GoTo err_ER_BUCH_DTL_show

        Dim xRec As ER_BUCH_Args
        ' The assignment relies on late conversion, so e must really be an ER_BUCH_Args; any other
        ' type raises an error that the handler below reports.
        xRec = e
        mRec = xRec.ER_BUCH_Get


        ER_BUCH_DTL_colors()

        ' Level "0" returns before any field is filled, leaving the control empty; "1" disables
        ' the editable fields and hides OK; any other value applies no restriction at this point.
        gSec = A_BO.GetSecurity(gWinUser, "USRbererbuch")
        Select Case gSec
            Case "0" 'Zugriff verweigert
                Exit Sub
            Case "1" 'visible/disabled

                txtERBadnr.Enabled = False
                txtERBadnr.Appearance = gAppDisabled

                txtERBmandant.Enabled = False
                txtERBmandant.Appearance = gAppDisabled

                txtERBdatum.Enabled = False
                txtERBdatum.Appearance = gAppDisabled

                txtERBbemerkungen.Enabled = False
                txtERBbemerkungen.Appearance = gAppDisabled

                cmdOK.Visible = False

        End Select


        'Tag property
        Me.Tag = "UPD" 'Update-Modus

        ' Barcode 1234567 is shown as "123-4567", and 42 as "000-0042".
        lblHeader.Text = "Barcode » " & Format(mRec.ERBbarcode, "000-0000") & " «"
        txtERBid.Value = mRec.ERBid

        ' /// limit properties ///

        txtERBstandort.Text = A_BO.LadeCodebezeichnung("ER_BARCODE", mRec.ERBstandort, "A")
        txtERBbarcode.Value = mRec.ERBbarcode
        ' A status code other than the five listed leaves the status box unchanged.
        Select Case mRec.ERBstatus
            Case "0"
                txtERBstatus.Text = "gedruckt"
            Case "1"
                ' The three checks run in order and a later match overwrites an earlier one: posnr
                ' 5 with mandant "M1" ends as "ER erfasst (ER-Buch)", while posnr 0 with an empty
                ' mandant ends as "in Prüfung".
                If mRec.ERBposnr = 0 And mRec.ERBmandant = "" Then
                    txtERBstatus.Text = "in Prüfung"
                End If
                If mRec.ERBposnr <> 0 Then
                    txtERBstatus.Text = "ER erfasst"
                End If
                If mRec.ERBmandant <> "" Then
                    txtERBstatus.Text = "ER erfasst (ER-Buch)"
                End If
            Case "2"
                txtERBstatus.Text = "abgeschlossen"
            Case "8"
                txtERBstatus.Text = "Fehler"
            Case "9"
                txtERBstatus.Text = "storniert"
        End Select

        '//////////////////////////////////////////////////////////////////////////////////////////

        If mRec.ERBdatum > #1/1/1900# Then txtERBdatum.Text = mRec.ERBdatum

        ' The list is assigned before Text so that the value set on the next line can match one of
        ' its entries.
        Me.txtERBmandant.DataSource = A_BO.LadeCodetabelle("MANDANT", "A")
        Me.txtERBmandant.Text = A_BO.CODE_POS_GetIndexByText("MANDANT", mRec.ERBmandant)

        Me.txtERBwvnr.Value = mRec.ERBwvnr
        Me.txtERBposnr.Value = mRec.ERBposnr
        Me.txtXXXerechnungsnr.Value = mRec._ERerechnungsnr
        Me.txtERBadnr.Value = mRec.ERBadnr
        ' The sube text is looked up from the supplier number just placed in txtERBadnr, so it
        ' follows the stored ERBadnr rather than the stored ERBsube.
        Me.txtERBsube.Text = ADRESSE.GetF_ADsube(txtERBadnr.Value, False)

        Me.txtERBbemerkungen.Text = mRec.ERBbemerkungen

        Me.txtERBaeuser.Text = mRec.ERBaeuser
        Me.txtERBeruser.Text = mRec.ERBeruser
        ' Dates on or before 1 Jan 1900 count as not set and leave their boxes empty.
        If mRec.ERBaeda > #1/1/1900# Then Me.txtERBaeda.Text = mRec.ERBaeda
        If mRec.ERBerda > #1/1/1900# Then Me.txtERBerda.Text = mRec.ERBerda

        ' Id, location, barcode, status, wvnr, posnr and invoice number are read-only whatever the
        ' status; the barcode becomes editable only through cmdBCupd.
        Me.txtERBid.Enabled = False
        Me.txtERBstandort.Enabled = False
        Me.txtERBstandort.Appearance = gAppDisabled
        Me.txtERBbarcode.Enabled = False
        Me.txtERBbarcode.Appearance = gAppDisabled
        Me.txtERBbarcode.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.txtERBstatus.Enabled = False
        Me.txtERBstatus.Appearance = gAppDisabled
        Me.txtERBwvnr.Enabled = False
        Me.txtERBwvnr.Appearance = gAppDisabled
        Me.txtERBposnr.Enabled = False
        Me.txtERBposnr.Appearance = gAppDisabled
        Me.txtXXXerechnungsnr.Enabled = False
        Me.txtXXXerechnungsnr.Appearance = gAppDisabled
        ' Only statuses "1" and "8" keep supplier, mandant and notes editable.
        If mRec.ERBstatus <> "1" And mRec.ERBstatus <> "8" Then
            'nämlich: <> frei zur Zuordnung
            'nämlich: <> Fehler auszumerzen
            Me.txtERBadnr.Enabled = False
            Me.txtERBadnr.Appearance = gAppDisabled
            Me.txtERBmandant.Enabled = False
            Me.txtERBmandant.Appearance = gAppDisabled

            Me.txtERBbemerkungen.Enabled = False
            Me.txtERBbemerkungen.Appearance = gAppDisabled
        End If

        ' A finished record with a mandant is reopened for supplier, mandant and notes when its
        ' FIBU entry (kind "B", keyed by the record id) has FIBgebucht "1". This block runs after
        ' the security and status blocks, so it enables these fields regardless of what they set;
        ' if no FIBU entry is found, the fields stay as they were.
        If mRec.ERBstatus = "2" And mRec.ERBmandant <> "" Then
            Dim rFIBU As New FIBU
            rFIBU.FIBkzEA = "B"
            rFIBU.FIBvertragsnr = mRec.ERBid
            rFIBU = rFIBU.Read_FIBU(rFIBU)
            If rFIBU IsNot Nothing Then
                If rFIBU.FIBgebucht = "1" Then
                    Me.txtERBadnr.Enabled = True
                    Me.txtERBadnr.Appearance = Nothing
                    Me.txtERBmandant.Enabled = True
                    Me.txtERBmandant.Appearance = Nothing
                    Me.txtERBbemerkungen.Enabled = True
                    Me.txtERBbemerkungen.Appearance = Nothing
                End If
            End If

        End If


        ' A record linked to an ER position can't change supplier or mandant, and only such a
        ' record offers the button that opens the linked ER.
        If mRec.ERBposnr > 0 Then
            Me.txtERBmandant.Enabled = False
            Me.txtERBmandant.Appearance = gAppDisabled
            Me.txtERBadnr.Enabled = False
            Me.txtERBadnr.Appearance = gAppDisabled
            Me.cmdERshow.Visible = True
        Else
            Me.cmdERshow.Visible = False
        End If


        ' disabled felder
        If mRec.ERBimport <> "1" Then
            ' Only imported records (ERBimport "1") keep the date editable; a changed date then
            ' triggers the restamp in cmdOK_Click.
            Me.txtERBdatum.Enabled = False
            Me.txtERBdatum.Appearance = gAppDisabled
        End If

        '  ausgefüllte felder
        If mRec.ERBadnr > 0 Then
            Me.cmdADshow.Visible = True
        Else
            Me.cmdADshow.Visible = False
        End If

        ' Status "8" is the only case that offers the manual barcode correction.
        If mRec.ERBstatus = "8" Then
            Me.cmdBCupd.Visible = True
        End If

        ' Whatever the blocks above decided, the mandant box always ends up disabled, so the
        ' mandant can't be changed in this control.
        Me.txtERBmandant.Enabled = False
        Me.txtERBmandant.Appearance = gAppDisabled

        Exit Sub

err_ER_BUCH_DTL_show:
        ' Reached from the On Error line; the control stays open with whatever had been filled
        ' before the error.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ER_BUCH_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the global header, tab and bottom appearances; field appearances are set separately
    ''' in ER_BUCH_DTL_show.
    ''' </summary>
    Private Sub ER_BUCH_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    ''' <summary>
    ''' Validates, saves, optionally merges records with the same barcode and restamps PDFs, then
    ''' closes with gCmdRC "ok"; any failure leaves the control open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' //// local declarations /////
        Dim mError As String
        Dim mBarcodeChanged As Boolean = False

        Try
            ' required fields 
            ' =================================
            '   txtStandort/ERBstandort
            '   txtBarcode/ERBbarcode
            '   txtERBimportdatum
            '   txtERBeingangsdatum

            If txtERBadnr.Value > 0 Then
                'ok
            Else
                ' With no supplier number, an error is raised only when there is no ER position
                ' and a mandant other than "0" or blank is shown; mError starts as Nothing, so Len
                ' is 0 and focus moves only for the first error collected.
                If Me.txtERBposnr.Value = 0 And txtERBmandant.Text <> "0" And Trim(txtERBmandant.Text) <> "" Then
                    If Len(mError) = 0 Then Me.txtERBmandant.Focus()
                    mError = mError & "- Unternehmer fehlt" & vbCrLf
                End If

            End If

            If Len(mError) > 0 Then ' (erros)
                mError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mError
                ' Any collected error stops the save; nothing is written and the control stays
                ' open.
                MsgBox(mError, , Me.ParentForm.Text)
            Else

                'Transactionsrec
                mRec = mRec.Read_ER_BUCH(Me.txtERBid.Value)

                ' The record was just re-read by id, so this compares the form against the stored
                ' values; a changed barcode or date later triggers the PDF restamp.
                If mRec.ERBbarcode <> Me.txtERBbarcode.Value Or mRec.ERBdatum <> Me.txtERBdatum.Value Then
                    mBarcodeChanged = True
                End If

                ' The barcode box is enabled only after cmdBCupd, which is offered only for status
                ' "8". If another record already carries the new barcode, the user must confirm,
                ' and Cancel returns before anything is saved.
                If txtERBbarcode.Enabled And txtERBbarcode.Value <> mRec.ERBbarcode And mRec.ERBstatus = "8" Then ' = Fehler auszumerzen

                    Dim mRec_chk As New ER_BUCH
                    mRec_chk = mRec_chk.Read_ER_BUCH_Barcode(txtERBbarcode.Value)
                    If mRec_chk IsNot Nothing Then
                        If MsgBox("Soll der Beleg der vorhandenen Rechnung" & vbCrLf & "mit demselben Barcode zugeordnet werden?", MsgBoxStyle.OkCancel, "Barcode ändern") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If

                    ' The corrected record goes back to status "1" so it can be assigned again.
                    mRec.ERBstatus = "1" ' = frei zur Zuordnung
                End If


                ' populate record
                mRec.ERBbarcode = Me.txtERBbarcode.Value
                Try
                    ' The mandant code is the first space-separated word of the selected entry's
                    ' text, so "M1 Main" gives "M1"; with no selection, the exception sets it
                    ' blank.
                    mRec.ERBmandant = Trim(Me.txtERBmandant.SelectedItem.DisplayText).Split(" "c)(0)
                Catch
                    mRec.ERBmandant = ""
                End Try
                mRec.ERBdatum = Me.txtERBdatum.Value

                mRec.ERBadnr = Me.txtERBadnr.Value
                mRec.ERBsube = Me.txtERBsube.Text
                ' TEXT
                mRec.ERBbemerkungen = Me.txtERBbemerkungen.Value

                ' Merging, restamping and closing happen only when Update_ER_BUCH reports success;
                ' otherwise the control stays open and no message is shown.
                If mRec.Update_ER_BUCH(mRec) Then

                    ' //////////////////////////////////////////////////////////////////////
                    '  Zusammenführung von Belegen
                    If txtERBbarcode.Enabled Then ' = Fehler auszumerzen

                        Dim xRecList As New ER_BUCHListe
                        Dim xRec As New ER_BUCH

                        ' Collects every other record carrying the new barcode; both values pass
                        ' through CLng before they are placed in the WHERE text.
                        xRecList.Load_ER_BUCH_Liste("", "WHERE ERBbarcode = " & CLng(txtERBbarcode.Value) & " AND ERBid <> " & CLng(txtERBid.Value))
                        If xRecList.Count_ER_BUCH > 0 Then

                            ' The list is read 1-based, from 1 up to Count_ER_BUCH.
                            For i As Long = 1 To xRecList.Count_ER_BUCH
                                xRec = xRecList.Get_ER_BUCH(i)
                                With xRec
                                    'bei alten Beleg PDF löschen
                                    Try
                                        ' For records past status "0", the old PDF is deleted and
                                        ' any delete error is ignored; afterwards every merged
                                        ' record points at this record's file.
                                        If .ERBstatus <> "0" Then FileDelete(.ERBfile)
                                    Catch
                                    End Try
                                    'mit neuem File überschreiben
                                    .ERBfile = mRec.ERBfile
                                    'Bemerkung
                                    If Len(.ERBbemerkungen) = 0 Then
                                        ' Each merged record gets a timestamp line, and the notes
                                        ' added below are appended after it.
                                        .ERBbemerkungen = Now.ToShortDateString & " | " & Now.ToShortTimeString
                                    Else
                                        .ERBbemerkungen = .ERBbemerkungen & vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString
                                    End If


                                    ' Only statuses 0, 1, 2, 8 and 9 are written back; a record
                                    ' with any other status has its file and notes changed in
                                    ' memory but is not saved.
                                    Select Case .ERBstatus

                                        Case "0", "1", "2"

                                            ' A record with neither a mandant nor an ER position
                                            ' gets a scan note and moves from "0" to "1"; it then
                                            ' matches neither block below, because both need a
                                            ' mandant or a position.
                                            If .ERBmandant = "" And .ERBposnr = 0 Then
                                                If .ERBstatus = "0" Then .ERBbemerkungen = .ERBbemerkungen & " - 1. Scan"
                                                If .ERBstatus = "1" Then .ERBbemerkungen = .ERBbemerkungen & " - 1. Scan - Wiederholung"
                                                If .ERBstatus = "2" Then .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - Wiederholung"
                                                If .ERBstatus = "0" Then .ERBstatus = "1"
                                            End If

                                            ' //// PELVETOR-Verbindung ////
                                            ' ===========================
                                            ' mit ER-Zuordnung: .ERBwvnr und .ERBposnr sind gefüllt

                                            If .ERBmandant = "" And .ERBposnr <> 0 Then

                                                ' The note is picked from the status before it is
                                                ' set to "2"; on failure, the status stays as it was
                                                ' and only the error note is added.
                                                If A_BO.ERB_ER_zuordnen(xRec) Then
                                                    If .ERBstatus = "0" Then .ERBbemerkungen = .ERBbemerkungen & " - 1. Scan - mit ER-Zuordnung"
                                                    If .ERBstatus = "1" Then .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - mit ER-Zuordnung"
                                                    If .ERBstatus = "2" Then .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - Wiederholung"
                                                    .ERBstatus = "2" 'Abgeschlossen
                                                Else
                                                    .ERBbemerkungen = .ERBbemerkungen & " - Fehler beim Pelvetor-Upload"
                                                End If

                                            End If
                                            ' //// PELVETOR-Verbindung ////
                                            ' ===========================

                                            ' //// BUCHHALTUNGS-Verbindung ////
                                            ' ===========================

                                            If .ERBmandant <> "" And .ERBposnr = 0 Then

                                                ' Same pattern for records that have a mandant but
                                                ' no ER position, using the FIBU link instead.
                                                If A_BO.ERB_FIBU_zuordnen(xRec) Then
                                                    If .ERBstatus = "0" Then .ERBbemerkungen = .ERBbemerkungen & " - 1. Scan - ER für FIBU freigegeben"
                                                    If .ERBstatus = "1" Then .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - ER für FIBU freigegeben"
                                                    If .ERBstatus = "2" Then .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - Wiederholung"
                                                    .ERBstatus = "2" 'Abgeschlossen
                                                Else
                                                    .ERBbemerkungen = .ERBbemerkungen & " - Fehler beim Pelvetor-Upload"
                                                End If
                                            End If
                                            ' //// BUCHHALTUNGS-Verbindung ////
                                            ' ===========================

                                            .Update_ER_BUCH(xRec)

                                        Case "8", "9" 'Fehler / storniert
                                            ' Failed or cancelled records only receive a note;
                                            ' their status is not changed.
                                            .ERBbemerkungen = .ERBbemerkungen & " - 2. Scan - Storno/Fehler"
                                            .Update_ER_BUCH(xRec)
                                    End Select
                                End With
                            Next i

                            ' This runs only if at least one other record was found: this record
                            ' is closed as status "9" with a timestamped note and saved a second
                            ' time.
                            mRec.ERBstatus = "9" 'Beleg zusammengeführt
                            mRec.ERBbemerkungen = mRec.ERBbemerkungen & vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString & " - Belege zusammengeführt"

                            mRec.Update_ER_BUCH(mRec)

                        End If

                    End If


                    ' Only imported records whose barcode or date changed are restamped: first the
                    ' record's own PDF, then, for a record with an ER position, the stored copy
                    ' that ER.ERstoreid2 points to.
                    If mRec.ERBimport = "1" And mBarcodeChanged Then

                        If mRec.ERBfile <> "" Then
                            Eingangsstempel_ändern(mRec.ERBfile, mRec.ERBbarcode, mRec.ERBdatum, mRec.ERBeruser)
                        End If

                        If mRec.ERBposnr > 0 Then
                            Dim mER As New ER
                            mER = mER.Read_ER(mRec.ERBwvnr, mRec.ERBposnr)
                            If mER IsNot Nothing Then
                                If mER.ERstoreid2 > 0 Then
                                    Dim mSTORE As New MIVILOR
                                    mSTORE = mSTORE.Read_MIVILOR(mER.ERstoreid2)
                                    ' The stored copy lives under gFilePath plus the file name
                                    ' kept in MIVILOR.
                                    Eingangsstempel_ändern(gFilePath & mSTORE.STfilename, mRec.ERBbarcode, mRec.ERBdatum, mRec.ERBeruser)
                                End If
                            End If
                        End If
                    End If
                    ' //////////////////////////////////////////////////////////////////////

                    gCmdRC = "ok"
                    ' gCmdRC is set before the hosting container is disposed, so the caller can
                    ' tell the save succeeded.
                    Me.Parent.Dispose()
                End If
            End If

        Catch ex As Exception
            ' Any exception from validation, saving, merging or stamping lands here under the same
            ' stamp message; steps already written to the database stay written.
            MsgBox("Stempel konnte nicht geändert werden" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdOK_Click")

        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; gCmdRC "exit" tells the caller nothing was written.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        'Close form
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the address detail for the current supplier number at the mouse position, passing on
    ''' the same security level; the dialog object is not kept.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        'Adresse

        Dim mDlg As New Adresse_DTL_show(Me.txtERBadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub

    ''' <summary>
    ''' Opens the linked ER entry, read by wvnr and posnr, in a modal window; the button is shown
    ''' only when posnr &gt; 0, and read-only users (gSec "1") get the title "Anzeige".
    ''' </summary>
    Private Sub cmdERshow_Click(sender As Object, e As EventArgs) Handles cmdERshow.Click
        'ER-Erfassung
        Dim ER As New ER
        ER = ER.Read_ER(mRec.ERBwvnr, mRec.ERBposnr)

        Dim RecER As New ER_Args(ER)

        Dim myFrm As New FormWindow
        Dim myUC As New Er_DTL

        myUC.ER_DTL_show("", RecER, ER.ERprojektnr, ER.ERwvnr, "", "", "", Nothing)
        myFrm.Controls.Add(myUC)
        myFrm.Text = "   Ändern"
        If gSec = "1" Then myFrm.Text = "   Anzeige"
        myFrm.ShowDialog()
        myFrm.Dispose()

    End Sub

    ''' <summary>
    ''' Unlocks the barcode for correction and appends a timestamped note to the notes box, which is
    ''' saved only through OK; the enabled barcode box is what makes cmdOK_Click reset the status
    ''' and run the merge.
    ''' </summary>
    Private Sub cmdBCupd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBCupd.Click

        Me.txtERBbemerkungen.Text = Me.txtERBbemerkungen.Text & vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString & " - Barcode manuell korrigiert"

        Me.txtERBbarcode.Enabled = True
        Me.txtERBbarcode.Appearance = Nothing
        Me.txtERBbarcode.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.txtERBbarcode.Focus()

    End Sub

    Private Sub txtERBbarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERBbarcode.GotFocus
        ' Selecting all text lets a new value replace the old one on typing.
        Me.txtERBbarcode.SelectAll()
    End Sub

    Private Sub txtERBdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERBdatum.GotFocus
        Me.txtERBdatum.SelectAll()
    End Sub

    Private Sub txtERBadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERBadnr.GotFocus
        Me.txtERBadnr.SelectAll()
    End Sub

    Private Sub txtERBbemerkungen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERBbemerkungen.GotFocus
        ' Puts the caret at the start of the notes rather than selecting them, so existing notes
        ' aren't overwritten by typing.
        Me.txtERBbemerkungen.SelectionStart() = 0
    End Sub

    ''' <summary>
    ''' F4 in the supplier box runs the same search as its editor button; the key is still passed on
    ''' to the base handler afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Call a function to process the F4 key.
        If keyData = Keys.F4 Then
            If Me.txtERBadnr.Focused Then
                txtERBadnr_EditorButtonClick("", Nothing)
            End If

        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The mouse position is stored in globals before the search form is created; its result is
    ''' read right after construction, and only a non-empty sube replaces the number and sube.
    ''' </summary>
    Private Sub txtERBadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERBadnr.EditorButtonClick
        'search
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim myFRM As New Adresse_SEL_ADsube_show

        If Len(myFRM.ErgADsube) <> 0 Then
            Me.txtERBadnr.Text = myFRM.ErgADadnr
            Me.txtERBsube.Text = myFRM.ErgADsube
        End If

    End Sub

    Private Sub txtERBadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtERBadnr.KeyDown

        ' Key codes 48 and 96 are the top-row 0 and numpad 0 keys; when PARSY9.z1 is 0, every
        ' other key, including 1–9 and Backspace, is suppressed, so only zeros can be typed.
        If Not e.KeyValue = "48" And Not e.KeyValue = "96" And Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Eingangsstempel_ändern(ByVal xFileERB As String, xBarcode As Long, xDatum As Date, xUser As String)

        ' Option "2" switches to the PdfSharp variant; any other value draws the stamp with
        ' Vintasoft.
        If gCustOpt51 = "2" Then
            Eingangsstempel_ändern_new(xFileERB, xBarcode, xDatum, xUser)
        Else

            Dim mBEN As New BENUTZER
            mBEN = mBEN.Read_BENUTZER(xUser, False)

            ' Barcode 1234567 yields "Belegnr.  123-4567  |  " followed by the short date and the
            ' user's USRkurzz.
            Dim mText As String = "Belegnr.  " & xBarcode.ToString("000-0000") & "  |  " & xDatum.ToShortDateString & "  |  " & mBEN.USRkurzz

            ' The PDF is opened in place and saved back to the same file; the Finally block
            ' disposes it even if drawing fails.
            Dim mPDF As New Vintasoft.Imaging.Pdf.PdfDocument(xFileERB, IO.FileMode.Open, New Vintasoft.Imaging.Pdf.PdfFormat("1.6", True, True))
            Try
            Dim mPage As Vintasoft.Imaging.Pdf.Tree.PdfPage = mPDF.Pages(0)
            Dim mBrush As New Vintasoft.Imaging.Pdf.Drawing.PdfBrush(Color.Red)
            Dim mFont As New Vintasoft.Imaging.Drawing.Gdi.GdiFont("Helvetica", 8, True)
            Dim mLayout As New Vintasoft.Imaging.Drawing.TextLayoutProperties


            ' Set the text alignment.
            mLayout.TextAlignment = Vintasoft.Imaging.AnchorType.Left Or Vintasoft.Imaging.AnchorType.Top Or Vintasoft.Imaging.AnchorType.Right Or Vintasoft.Imaging.AnchorType.Bottom

            Dim mPP As New PointF
            ' Both points are centered horizontally on the page, and the text point sits one unit
            ' below the box point.
            mPP.X = mPDF.Pages(0).MediaBox.Width / 2
            mPP.Y = mPDF.Pages(0).MediaBox.Bottom - 20


            Dim mPP2 As New PointF
            mPP2.X = mPDF.Pages(0).MediaBox.Width / 2
            mPP2.Y = mPDF.Pages(0).MediaBox.Bottom - 19

            'Draw text rectangle
            Dim mRR As New RectangleF(mPP.X - (mText.Length / 2 * 3.8), mPP.Y - 4, mText.Length * 3.8, 13)
            ' The frame width is estimated at 3.8 units per character, so a 40-character text gets
            ' a 152-wide frame spanning X-76 to X+76. The white fill spans X-80 to X+76, extending
            ' 4 units further on the left only, and reaches 2 units beyond the frame above and
            ' below.
            Dim mRRF As New RectangleF(mPP.X - (mText.Length / 2 * 3.8) - 4, mPP.Y - 6, mText.Length * 3.8 + 4, 17)

            ' Create graphics for specified PdfPage.
            Using graphics As Vintasoft.Imaging.Pdf.Drawing.PdfGraphics = Vintasoft.Imaging.Pdf.Drawing.PdfGraphics.FromPage(mPage)

                ' The white fill is drawn first, then the text, then the frame, so the stamp
                ' covers whatever was on the page underneath.
                graphics.FillRectangle(New Vintasoft.Imaging.Pdf.Drawing.PdfBrush(Color.White), mRRF)

                ' Draw the text to the page at specified point.
                graphics.DrawString(mText, mFont, mBrush, mPP2, mLayout)

                ' Draw the rectangle
                graphics.DrawRectangle(New Vintasoft.Imaging.Pdf.Drawing.PdfPen(Color.Red, 0.5), mRR)

            End Using

            ' SaveChanges writes the drawing into the file that was opened.
            mPDF.SaveChanges()

            Finally
                mPDF.Dispose()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Draws the stamp with PdfSharp near the top of page one, where XGraphics measures y from the
    ''' top, and saves over the same file.
    ''' </summary>
    Private Sub Eingangsstempel_ändern_new(xFile As String, xBarcode As Long, xDatum As Date, xUser As String)

        Dim mBEN As New BENUTZER
        mBEN = mBEN.Read_BENUTZER(xUser, False)

        ' Barcode 1234567 becomes "Belegnr. 123-4567" followed by the date as dd.MM.yyyy and the
        ' user's USRkurzz.
        Dim mText As String = String.Format("Belegnr. {0:000-0000}  |  {1:dd.MM.yyyy}  |  {2}", xBarcode, xDatum, mBEN.USRkurzz)

        Dim mPDF As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(xFile)
        Dim mPage As PdfSharp.Pdf.PdfPage = mPDF.Pages(0)
        Dim mPageR As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(mPage)

        Dim mFont As New PdfSharp.Drawing.XFont("Helvetica", 8, PdfSharp.Drawing.XFontStyleEx.Bold)
        Dim mPen As New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Red, 0.5)
        Dim mBrush As New PdfSharp.Drawing.XSolidBrush(PdfSharp.Drawing.XColors.Red)

        Dim mPageWidth As Double = mPage.Width.Value
        Dim mPageMiddle As Double = mPageWidth / 2

        Dim mYPos As Double = 10

        Dim mSize As PdfSharp.Drawing.XSize
        mSize = mPageR.MeasureString(mText, mFont)

        ' The frame size comes from the measured text: a text 150 wide on a page 595 wide gives a
        ' frame 160 wide starting at x 217.5.
        Dim mPaddingX As Double = mSize.Width + 10
        Dim mPaddingY As Double = mSize.Height + 4

        Dim mXPos As Double = mPageMiddle - (mPaddingX / 2)

        ' The white fill is fixed at 190 wide, starting 10 units left of the frame, and is 6 units
        ' taller than the frame.
        mPageR.DrawRectangle(PdfSharp.Drawing.XBrushes.White, mXPos - 10, mYPos, 190, mPaddingY + 6)

        mPageR.DrawRectangle(mPen, mXPos, mYPos + 2, mPaddingX, mPaddingY)
        ' The text is centered on the page, with its baseline 2 units above the bottom edge of the
        ' frame.
        mPageR.DrawString(mText, mFont, mBrush, New PdfSharp.Drawing.XPoint(mPageMiddle - mSize.Width / 2, mYPos + mPaddingY - 2))

        ' The file is saved before Close releases it; both use the same path that was opened.
        mPDF.Save(xFile)

        mPDF.Close()

    End Sub

End Class
