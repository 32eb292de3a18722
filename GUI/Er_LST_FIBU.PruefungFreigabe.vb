' Runs the check and approval actions of an incoming-invoice list: choosing a user filter, opening
' one invoice in a detail window, and batch processing the rows ticked in UltraGrid1's Auswahl
' column. The form-level status lStatus selects the mode throughout: P marks invoices as checked,
' F approves them, and Z sets the payment-advice flag. For P and F, each invoice's stored Word
' form gets bookmark values through Word_Textmarke on the shared WordApp and WordDoc objects, and
' Word_Cleanup runs afterwards. Each batch routine rereads an invoice with Read_ER before changing
' it and saves it with Update_ER_FB, and the list is reloaded through Er_LST_FIBU_show.
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports VELLENIA
Imports System.IO

Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Lets the user pick a name for filtering the list, then reloads the list for the current
    ''' project, that user and the current status.
    ''' </summary>
    Private Sub txtUSER_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSER.EditorButtonClick
        Dim lFelder As String

        ' The field name passed to the selection window depends on the mode: ERPRUF for checking,
        ' ERFREI for approval.
        If lStatus = "P" Then lFelder = "ERPRUF"
        If lStatus = "F" Then lFelder = "ERFREI"

        ' The cursor position is stored in the shared globals before the selection window is
        ' built.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim msg As New Benutzer_SEL_USRname_show(lFelder)
        ' Len of a non-empty name is nonzero and counts as True, so an empty result leaves the
        ' text box and the list unchanged.
        If Len(msg.ErgUSRbenutzer) Then
            Me.txtUSER.SelectAll()
            Me.txtUSER.Text = msg.ErgUSRbenutzer
            ' The list is reloaded with the chosen name as the user filter.
            Er_LST_FIBU_show(lERprojektnr, txtUSER.Text, lStatus)
        End If
    End Sub

    '*****************************************************************
    '*      Record anzeigen
    '*****************************************************************
    Private Sub Update_Record(ByVal nModus As String)           'STD, UPD
        ' Opens the invoice detail control in a modal window, either for the active grid row (UPD)
        ' or for a new record, and refreshes the list when gCmdRC comes back as "ok".
        Dim mER As New GBO.ER
        Dim mWV As New GBO.WVERTRAG
        Dim l1, l2 As Long


        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' Get_ER takes a one-based position, so the first grid row (ListIndex 0) is fetched as
            ' position 1.
            l1 = UltraGrid1.ActiveRow.ListIndex + 1

            mER = mERListe.Get_ER(l1)
            ' l1 and l2 are reused to hold the contract number and position of the list entry,
            ' which are then used to reread the full record.
            l1 = mER.ERwvnr
            l2 = mER.ERposnr
        Else
            ' With any mode other than UPD, the record is read with contract number 0 and position
            ' 0.
            l1 = 0
            l2 = 0
        End If
        ' The invoice is always reread here, so the detail window works on stored data rather than
        ' on the grid's copy.
        mER = mER.Read_ER(l1, l2)
        Dim args As New ER_Args(mER)

        Dim msg As New FormWindow
        With msg
            Dim myCt As New Er_DTL
            ' The contract number in l1 is handed to the detail control together with the project
            ' number of this list.
            myCt.ER_DTL_show("", args, lERprojektnr, l1, "", "", "", Nothing)
            .Controls.Add(myCt)
            If nModus = "NEW" Then
                .Text = "   Neuanlage"
            End If
            If nModus = "UPD" Then
                .Text = "   Ändern"
            End If
            ' This check comes after the mode checks, so a gSec value of "1" overrides the caption
            ' with the read-only title in every mode.
            If gSec = "1" Then
                .Text = "   Anzeige"
            End If
            .ShowDialog()
            ' The window is disposed right after ShowDialog returns, but myCt is still read below
            ' for its ret values.
            .Dispose()

            ' gCmdRC is a global result code set by the detail window; only "ok" triggers the
            ' reload.
            If gCmdRC = "ok" Then
                Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)

                ' The returned contract keys are copied into a new WVERTRAG object and wrapped in
                ' WVERTRAG_Args.
                Dim mWVret As New GBO.WVERTRAG, args_WV As WVERTRAG_Args
                mWVret.WVwvnr = myCt.retWvnr
                mWVret.WVprojektnr = myCt.retProjektnr
                mWVret.WVbaulos = myCt.retBaulos
                mWVret.WVgewgruppe = myCt.retGewgruppe
                mWVret.WVgewerknr = myCt.retGewerknr

                args_WV = New WVERTRAG_Args(mWVret)


            End If

        End With
    End Sub

    '*****************************************************************
    '*      Rechnungen prüfen
    '*****************************************************************
    Private Function ER_Kontrolliert_ok() As Boolean
        ' mERstoreid counts the invoices actually processed: it goes up for each ticked row and
        ' down again for each row that is skipped or fails. The Finally block uses it to pick the
        ' summary message and the return value.
        Dim mi, mi2, mi3 As Long, mERstoreid As Long
        Dim mMenge, mPreis, mMw_betrag As Double, sBuchKz As String
        Dim mErg As Boolean
        Dim sERdatum As String
        Dim mBLOSL As Boolean
        Dim arrStoreid As New SortedList
        Dim mER As New GBO.ER

        Try
            ' GetObject without a path throws when Word is not running, and the empty Catch lets
            ' that case go on; if Word is found, the action stops and the user is asked to close
            ' Word.
            If lStatus = "P" Or lStatus = "F" Then
                WordApp = GetObject(, "Word.Application")
                If Not WordApp Is Nothing Then
                    WordApp = Nothing
                    MsgBox("Für diese Aktion muss Microsoft Word beendet werden.", MsgBoxStyle.Critical, "Rechnungen verarbeiten")
                    Return False
                End If
            End If
        Catch ex As Exception
        End Try


        Try
            '***********************************************************************
            mERstoreid = 0          'StoreID Zahlungsfreigabe
            ' UpdateData commits any pending cell edit, so a tick that was just set in Auswahl is
            ' seen by the loop.
            UltraGrid1.UpdateData()

            With UltraGrid1
                ' Rows are counted from 1, so each access uses mi - 1 as the zero-based row index.
                For mi = 1 To .Rows.Count
                    If .Rows(mi - 1).Cells("Auswahl").Value = True Then
                        Me.Cursor = Cursors.WaitCursor
                        mERstoreid += 1

                        mER = .Rows(mi - 1).Cells("ERobjekt").Value
                        ' The ER object stored in the hidden ERobjekt cell is used only for its
                        ' keys; the fresh copy from Read_ER is the one that gets changed.
                        mER = mER.Read_ER(mER.ERwvnr, mER.ERposnr)

                        If lStatus = "Z" Then
                            mER.ERzavis = "2"       'Zahlungsavis
                        End If
                        If lStatus = "P" Then   'Rechnungen prüfen
                            mER.ERfbUser2 = gWinUser
                            mER.ERfbDatum2 = Now.Date
                            ' For checking, the current Windows user and today's date are written
                            ' into both the second approver fields and the checked fields, and
                            ' ERfbStatus becomes "1".
                            mER.ERgeprueft = gWinUser            'Geprüft-Haken kann
                            mER.ERgeprueftam = Now.Date          'der bearbeiter auch setzen
                            mER.ERfbStatus = "1"
                        End If

                        If lStatus = "F" Then
                            ' When PARKM6.x4 is "2" and gCustOpt15 is "J", the person who entered
                            ' the check may not approve the same invoice; that row is skipped and
                            ' not counted.
                            If PARKM6.x4 = "2" And mER.ERfbUser2 = gWinUser And gCustOpt15 = "J" Then       'muss von anderem User frei.werden
                                MsgBox("Rechnung muss von anderem Benutzer freigegeben werden.", MsgBoxStyle.Information, "Rechnungen freigeben")
                                mERstoreid -= 1
                                Continue For
                            End If

                            mER.ERfbUser = gWinUser
                            mER.ERfbDatum = Now.Date
                            ' When no checker was recorded, the approver is also filled in as the
                            ' checker, and a check date older than the literal cutoff is set to
                            ' today, so the Word form gets values for both roles.
                            If mER.ERfbUser2 = "" Then mER.ERfbUser2 = mER.ERfbUser
                            If mER.ERfbDatum2 < #1/1/2000# Then mER.ERfbDatum2 = Now.Date
                            mER.ERfbStatus = "2"
                            If PARKM6.x4 <> "N" Then            'Bearbeitungsstatus zurücksetzen
                                ' An ERebStatus other than "0" or "1" is set back to "0", unless
                                ' PARKM6.x4 is "N".
                                If mER.ERebStatus <> "0" And mER.ERebStatus <> "1" Then mER.ERebStatus = "0"
                            End If
                            If PARKM6.x5 = "J" Then   'Zahlungsavis aktiv
                                mER.ERzavis = "1"
                            End If

                            If PARKM2.x4 = "4" Then     'Bezahlt aktiv=-1=bezahlt
                                mER.Erbezahlt = -1      ' 30.8.2019
                            End If

                        End If

                        ' Mode Z only changes the record; the Word form handling below runs for P
                        ' and F only.
                        If lStatus <> "Z" Then
                            Dim xstore As New GBO.MIVILOR
                            ' ERstoreid links the invoice to a stored-document record (MIVILOR)
                            ' whose file type and file name point to the approval form.
                            xstore = xstore.Read_MIVILOR(mER.ERstoreid)
                            If Not xstore Is Nothing Then
                                ' Only file types starting with "doc" are opened in Word; any
                                ' other type is logged, reported and skipped.
                                If xstore.STfiletype.ToLower.StartsWith("doc") Then
                                    Dim ErzFilename As String = xFilePath(gFilePath & xstore.STfilename)
                                    Dim BenPruef As New GBO.BENUTZER
                                    Dim BenFrei As New GBO.BENUTZER

                                    Try
                                        ' WordApp is created once on first need and reused for the
                                        ' following rows, and Word_Cleanup in Finally closes it.
                                        If WordApp Is Nothing Then
                                            WordApp = CreateObject("Word.Application")
                                            Threading.Thread.Sleep(100)
                                        End If
                                    Catch ex As Exception
                                        MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Zahlungsfreigabe drucken")
                                        mERstoreid -= 1
                                        ' Exit Function still runs the Finally block, so the
                                        ' summary counts the rows already processed and the return
                                        ' value comes from there.
                                        Exit Function
                                    End Try

                                    If gWinUser.ToLower = "pelvetor" Then
                                        WordApp.Visible = True
                                    End If

                                    ' When no user record exists for a name, a placeholder with
                                    ' USRkurzz set to the stored name is used, so the short-name
                                    ' bookmarks still get a value and the gap is logged.
                                    BenPruef = BenPruef.Read_BENUTZER(mER.ERfbUser, False)
                                    If BenPruef Is Nothing Then
                                        BenPruef = New BENUTZER With {.USRkurzz = mER.ERfbUser}

                                        GBO.A_BO.PelvetorLog(CStr(mER.ERwvnr) & " - " & CStr(mER.ERposnr) & ": ERfbuser=" & mER.ERfbUser & " BENUTZER fehlt", "ERFIBU")
                                    End If
                                    BenFrei = BenFrei.Read_BENUTZER(mER.ERfbUser2, False)
                                    If BenFrei Is Nothing Then
                                        BenFrei = New BENUTZER With {.USRkurzz = mER.ERfbUser2}

                                        GBO.A_BO.PelvetorLog(CStr(mER.ERwvnr) & " - " & CStr(mER.ERposnr) & ": ERfbuser2=" & mER.ERfbUser2 & " BENUTZER fehlt", "ERFIBU")
                                    End If


                                    ' The form is opened from the path built from gFilePath and
                                    ' the stored file name.
                                    WordDoc = WordApp.Documents.Open(ErzFilename)
                                    Try
                                        WordDoc.ActiveWindow.View.Type = 3
                                    Catch ex As Exception

                                    End Try
                                    ' For checking, only the three bookmarks of the second
                                    ' approver are filled and the document is saved in place.
                                    If lStatus = "P" Then
                                        ' StoredFormulare Zahlungsfreigabeprüfung
                                        Call Word_Textmarke("FreigabeT", Format(mER.ERfbDatum2, gDatfmt))
                                        Call Word_Textmarke("FreigabeTvon", mER.ERfbUser2)
                                        Call Word_Textmarke("FreigabeTvonKurz", BenFrei.USRkurzz)
                                        WordDoc.Save()
                                        WordDoc.Close(False)
                                        WordDoc = Nothing
                                    End If

                                    If lStatus = "F" Then
                                        ' StoredFormulare Zahlungsfreigabe
                                        Call Word_Textmarke("FreigabeT", Format(mER.ERfbDatum2, gDatfmt))
                                        Call Word_Textmarke("FreigabeTvon", mER.ERfbUser2)
                                        Call Word_Textmarke("FreigabeTvonKurz", BenFrei.USRkurzz)
                                        Call Word_Textmarke("FreigabeF", Format(mER.ERfbDatum, gDatfmt))
                                        Call Word_Textmarke("FreigabeFvon", mER.ERfbUser)
                                        Call Word_Textmarke("FreigabeFvonKurz", BenPruef.USRkurzz)

                                        If PARKM3.x4 <> "F" Then    '0=Mapi, N=Mapi+Fax, F=Mapi+Filey
                                            WordDoc.Save()
                                            WordDoc.Close(False)
                                            WordDoc = Nothing
                                        Else    'als PDF-Dokument speichern
                                            ' The extension is swapped for .pdf. A name ending in
                                            ' ".docx" does not match the ".doc" test, so
                                            ' "abc.docx" loses five characters and becomes
                                            ' "abc.pdf", while "abc.doc" loses four.
                                            If xstore.STfilename.ToLower.EndsWith(".doc") Then xstore.STfilename = xstore.STfilename.Substring(0, xstore.STfilename.Length - 4) & ".pdf"
                                            If xstore.STfilename.ToLower.EndsWith(".docx") Then xstore.STfilename = xstore.STfilename.Substring(0, xstore.STfilename.Length - 5) & ".pdf"

                                            WordDoc.Save()
                                            ' The PDF is written under the new name, the store
                                            ' record is switched to type pdf, and the original
                                            ' Word file is then deleted, so later runs find only
                                            ' the PDF.
                                            WordDoc.ExportAsFixedFormat(gFilePath & xstore.STfilename, 17, False, , , , , , , , , , , True)       '17=PDF
                                            WordDoc.Close(False)
                                            WordDoc = Nothing
                                            xstore.STfiletype = "pdf"
                                            xstore.Update_MIVILOR(xstore)
                                            System.IO.File.Delete(ErzFilename)
                                        End If
                                    End If

                                Else
                                    '  Es handelt sich nicht um ein Word-Dokument
                                    GBO.A_BO.PelvetorLog(CStr(mER.ERwvnr) & " - " & CStr(mER.ERposnr) & ": ERstoreid=" & CStr(mER.ERstoreid) & " kein Word-Dokument?", "ERFIBU")

                                    ' The message names the project, contract and position so the
                                    ' user can find the invoice.
                                    MsgBox(String.Format("Zahlungsfreigabedokument ist kein Word-Dokument! {0}-{1}-{2}", mER.ERprojektnr, mER.ERwvnr, mER.ERposnr), MsgBoxStyle.Critical, "Rechnungen verarbeiten")
                                    mERstoreid -= 1
                                    Continue For
                                End If
                            Else
                                '  Irgendetwas stimmt hier nicht
                                'keinen Storeid gespeichert
                                GBO.A_BO.PelvetorLog(CStr(mER.ERwvnr) & " - " & CStr(mER.ERposnr) & ": ERstoreid=" & CStr(mER.ERstoreid) & " MIVILOR fehlt", "ERFIBU")
                                ' A missing store record means the approval form no longer exists;
                                ' the row is skipped and the invoice is not saved.
                                MsgBox(String.Format("Zahlungsfreigabe wurde gelöscht! Bitte neu erstellen {0}", vbCrLf) + _
                                       String.Format("{0}-{1}-{2}", mER.ERprojektnr, mER.ERwvnr, mER.ERposnr), MsgBoxStyle.Critical, "Rechnungen verarbeiten")
                                mERstoreid -= 1
                                Continue For
                            End If
                        End If

                        '2006-02-14 neu
                        GBO.A_BO.PelvetorLog(CStr(mER.ERwvnr) & " - " & CStr(mER.ERposnr) & " - " & lStatus, "ERFIBU")
                        ' The record is saved only after its document handling has finished, so
                        ' skipped rows keep their old values.
                        mER.Update_ER_FB(mER, False)
                    End If
                Next mi
            End With

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Rechnungen verarbeiten")
            ' An error ends the whole loop; the row that failed is taken back out of the count,
            ' and earlier rows stay saved.
            If mERstoreid > 0 Then mERstoreid -= 1
        Finally
            Me.Cursor = Cursors.Default
            If lStatus <> "Z" Then Call Word_Cleanup()

            ' A count of zero covers both no ticked rows and all ticked rows skipped; in either
            ' case the function returns False.
            If mERstoreid = 0 Then
                If lStatus = "P" Then MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Information, "Rechnungen prüfen")
                If lStatus = "F" Then MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Information, "Rechnungen freigeben")
                If lStatus = "Z" Then MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Information, "Zahlungsavis")
                ER_Kontrolliert_ok = False
            Else
                ' Mode Z ends without a summary message when rows were processed, but still
                ' returns True.
                If lStatus = "P" Then MsgBox(mERstoreid & " Rechnungen geprüft", MsgBoxStyle.Information, "Rechnungen prüfen")
                If lStatus = "F" Then MsgBox(mERstoreid & " Rechnungen freigegeben", MsgBoxStyle.Information, "Rechnungen freigeben")
                ER_Kontrolliert_ok = True
            End If
        End Try
    End Function

    '*****************************************************************
    '*      Rechnungen weiterleiten
    '*****************************************************************
    Private Function ER_weiterleiten() As Boolean
        ' Hands the ticked invoices to another user by setting the checker (P) or the approver (F)
        ' to the name chosen in a dialog.
        Dim mi, mi2, mi3 As Long, mERstoreid As Long
        Dim mMenge, mPreis, mMw_betrag As Double, sBuchKz, mBenutzer As String
        Dim mErg As Boolean
        Dim sERdatum As String
        Dim mBLOSL As Boolean
        Dim arrStoreid As New SortedList
        Dim mER As New GBO.ER


        Try
            '***********************************************************************
            UltraGrid1.UpdateData()

            With UltraGrid1
                ' The first pass only counts ticked rows, so the user dialog is not shown when
                ' nothing is selected.
                For mi = 1 To .Rows.Count
                    If .Rows(mi - 1).Cells("Auswahl").Value = True Then
                        mERstoreid += 1
                    End If
                Next mi

                If mERstoreid = 0 Then
                    MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "Rechnungen weiterleiten")
                    Return False
                End If

                ' The dialog is created with the current status; both a gCmdRC of "ok" and a
                ' non-empty chosen name are needed to continue.
                Dim msg As New Benutzer_weiterleiten_show(lStatus)
                If gCmdRC <> "ok" Or msg.sBenutzer = "" Then Return False


                Me.Cursor = Cursors.WaitCursor

                For mi = 1 To .Rows.Count
                    If .Rows(mi - 1).Cells("Auswahl").Value = True Then

                        mER = .Rows(mi - 1).Cells("ERobjekt").Value
                        mER = mER.Read_ER(mER.ERwvnr, mER.ERposnr)

                        ' In modes other than P and F, no field is changed, but the reread record
                        ' is still written back.
                        If lStatus = "P" Then   'Rechnungen prüfen
                            mER.ERfbUser2 = msg.sBenutzer
                        End If
                        If lStatus = "F" Then
                            mER.ERfbUser = msg.sBenutzer
                        End If

                        mER.Update_ER_FB(mER, False)
                    End If
                Next mi
                Me.Cursor = Cursors.Default
                Return True
            End With

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Rechnungen weiterleiten")
            Return True
        End Try
    End Function


    '*****************************************************************
    '*      Ausschluß von zahlungsübergabe
    '*****************************************************************
    Private Function ER_nichtuebergeben() As Boolean
        ' Excludes invoices from the payment handover: each one gets ERfbStatus "2" and booking
        ' mark "9", and is marked as paid when PARKM2.x4 is "4".
        Dim mi, mi2, mi3 As Long, mERstoreid As Long
        Dim mMenge, mPreis, mMw_betrag As Double, sBuchKz As String
        Dim mErg As Boolean
        Dim sERdatum As String
        Dim mBLOSL As Boolean
        Dim arrStoreid As New SortedList
        Dim mER As New GBO.ER


        Try


            '***********************************************************************
            UltraGrid1.UpdateData()


            With UltraGrid1
                For mi = 1 To .Rows.Count
                    If .Rows(mi - 1).Cells("Auswahl").Value = True Then
                        mERstoreid += 1
                    End If
                Next mi

                ' Ticked rows take priority; only when none are ticked is the active row used, and
                ' the routine stops only when there is neither.
                If mERstoreid = 0 And .ActiveRow Is Nothing Then
                    MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "Rechnungen von Übergabe ausschließen")
                    Return False
                End If

                Me.Cursor = Cursors.WaitCursor

                If mERstoreid > 0 Then
                    For mi = 1 To .Rows.Count
                        If .Rows(mi - 1).Cells("Auswahl").Value = True Then
                            mER = .Rows(mi - 1).Cells("ERobjekt").Value
                            mER = mER.Read_ER(mER.ERwvnr, mER.ERposnr)

                            ' ERfbDatum is set with Now, so it includes the time of day, unlike
                            ' the Now.Date used for checking and approval.
                            mER.ERfbDatum = Now
                            mER.ERfbStatus = "2"
                            mER.ERbuchkz = "9"
                            If PARKM2.x4 = "4" Then     'Bezahlt aktiv=-1=bezahlt
                                mER.Erbezahlt = -1      ' 3.12.2018
                            End If

                            ' These saves pass True as the second argument of Update_ER_FB, while
                            ' checking, approval and forwarding pass False.
                            mER.Update_ER_FB(mER, True)
                        End If
                    Next mi
                Else
                    If Not .ActiveRow Is Nothing Then
                        ' In this branch the ER object from the active row's ERobjekt cell is
                        ' changed and saved directly, without rereading it through Read_ER first.
                        mER = .ActiveRow.Cells("ERobjekt").Value
                        mER.ERfbDatum = Now
                        mER.ERfbStatus = "2"
                        mER.ERbuchkz = "9"
                        If PARKM2.x4 = "4" Then     'Bezahlt aktiv=-1=bezahlt
                            mER.Erbezahlt = -1      ' 30.8.2019
                        End If
                        mER.Update_ER_FB(mER, True)
                    End If
                End If

                Me.Cursor = Cursors.Default
                Return True

            End With
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Rechnungen von Übergabe ausschließen")
            Return True
        End Try

    End Function




End Class
