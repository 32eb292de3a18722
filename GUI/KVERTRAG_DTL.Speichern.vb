' Saves the purchase-contract detail control. The button handler first checks three required
' inputs, then copies the form's values into a GBO.KVERTRAG object and inserts or updates it
' depending on Tag. It then brings the single bank-guarantee row in line with the form. When a
' buyer address number differs from the values held in xAdnr1..xAdnr3, it rewrites the TOP_STATUS
' and GFALL_VTL rows. Depending on program options it also rewrites TOPSNU rows, recalculates the
' contract status and may move the project to status "5". It closes the host on success; any
' runtime error is reported from L0.
Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The steps run strictly in this order and nothing is rolled back. A validation failure, or a
    ''' False result from the insert or update, leaves the control open without a message from here.
    ''' An error part-way through leaves every earlier write in place.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim msg As String
        Dim neuadr As Boolean
        Dim KVERTRAG As GBO.KVERTRAG
        KVERTRAG = New GBO.KVERTRAG
        Dim KVERTRAG_BG As GBO.KVERTRAG_BG
        KVERTRAG_BG = New GBO.KVERTRAG_BG
        Dim TOP_STATUS As GBO.TOP_STATUS
        Dim GFALL_VTL As GBO.GFALL_VTL
        Dim KVERTRAG_TOP_Liste As GBO.KVERTRAG_TOPListe
        Dim AP As GBO.ADRESSE

        ' From here on, any runtime error jumps to L0. This covers data-access errors as well as
        ' reading DataValue from a combo with no selection.
        On Error GoTo L0

        ' Messages pile up in msg, and focus moves only while msg is still empty, so the first
        ' invalid control gets it. Example: with both Vertragsart and Steuertyp empty, focus lands
        ' on Vertragsart and the box lists two lines.
        If Me.TxtKVKvertragsart.SelectedItem Is Nothing Then
            If Len(msg) = 0 Then Me.TxtKVKvertragsart.Focus()
            msg = msg & "- Vertragsart ungültig" & Chr(13) & Chr(10)
        End If


        If Me.TxtKVKsteuertyp.SelectedItem Is Nothing Then
            If Len(msg) = 0 Then Me.TxtKVKsteuertyp.Focus()
            msg = msg & "- Steuertyp ungültig" & Chr(13) & Chr(10)
        End If

        ' An address number of 0 counts as missing. Only buyer 1 is required; buyers 2 and 3 may
        ' stay 0.
        If Me.TxtKVKadnr.Value = 0 Then
            If Len(msg) = 0 Then Me.TxtKVKadnr.Focus()
            msg = msg & "- Adressnummer Käufer-1 fehlt" & Chr(13) & Chr(10)
        End If

        ' Stop before any database write so that invalid input changes nothing.
        If Len(msg) > 0 Then
            msg = "Folgende Fehler sind aufgetreten:" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & msg
            MsgBox(msg, , Me.ParentForm.Text)
            Exit Sub
        End If

        ' For "UPD" the stored record is loaded, so fields the form does not set (such as the TH
        ' block when gTHpgm is off) keep their stored values. For other tags the new, empty object
        ' is used.
        If Me.Tag = "UPD" Then
            KVERTRAG = KVERTRAG.Read_KVERTRAG(Me.TxtKVKvertragsnr.Value)
        End If

        ' neuadr controls the whole buyer section further down. It is True when any of the three
        ' address numbers differs from the xAdnr values.
        If xAdnr1 <> Me.TxtKVKadnr.Value Or xAdnr2 <> Me.TxtKVKadnr2.Value Or xAdnr3 <> Me.txtKVKadnr3.Value Then
            neuadr = True
        End If

        '************** Kontonummer DEbitoren
        'Wenn Kontonummer noch nicht festgelegt ist, dann Standartkonto aus Adresse Käufer-1 uebertragen
        If txtKVKkonto.Value = "" Then
            ' Only an empty debtor account is filled. It takes buyer 1's ADkontoDeb, and takes
            ' buyer 2's only if that is still empty and buyer 2 is greater than 0. Example: buyer
            ' 1 has no account, buyer 2 = 57 has one, so buyer 2's account is used.
            AP = New GBO.ADRESSE
            AP = AP.Read_ADRESSE(Me.TxtKVKadnr.Value, False)
            txtKVKkonto.Value = AP.ADkontoDeb
            If (txtKVKkonto.Value = "" And Me.TxtKVKadnr2.Value > 0) Then
                AP = AP.Read_ADRESSE(Me.TxtKVKadnr2.Value, False)
                txtKVKkonto.Value = AP.ADkontoDeb
            End If
        End If
        '************** Ende der Kontonummer
        '************** KVERTRAG fuellen
        KVERTRAG.KVKvertragsnr = Me.TxtKVKvertragsnr.Value
        KVERTRAG.KVKadnr = Me.TxtKVKadnr.Value
        KVERTRAG.KVKadnr2 = Me.TxtKVKadnr2.Value
        KVERTRAG.KVKadnr3 = Me.txtKVKadnr3.Value

        ' These combo reads need a selection. Only Vertragsart and Steuertyp were checked above,
        ' so an empty wbf, chkbefr, garantie, gueterstand, freikonv or verkaeufer combo ends in L0
        ' after no writes.
        KVERTRAG.KVKvertragsart = CStr(TxtKVKvertragsart.SelectedItem.DataValue)
        KVERTRAG.KVKdatum = Me.TxtKVKdatum.Value
        KVERTRAG.KVKsteuertyp = CStr(TxtKVKsteuertyp.SelectedItem.DataValue)
        KVERTRAG.KVKwbf = CStr(txtKVKwbf.SelectedItem.DataValue)
        KVERTRAG.KVKchkbefr = CStr(txtKVKchkbefr.SelectedItem.DataValue)
        KVERTRAG.KVKpauschRG = Me.txtKVKpauschRG.Value
        KVERTRAG.KVKgarantie = CStr(txtKVKgarantie.SelectedItem.DataValue)

        KVERTRAG.KVKmwstproz = Me.TxtKVKmwstproz.Value
        KVERTRAG.KVKbezeichnung = Me.txtKVKbezeichnung.Value
        KVERTRAG.KVKbemerkungen = Me.txtKVKbemerkungen.Value
        KVERTRAG.KVKbesonderes = Me.txtKVKbesonderes.Value
        KVERTRAG.KVKobjadresse = Me.txtKVKobjadresse.Value

        KVERTRAG.KVKvvgfnummer = Me.TxtKVKvvgfnummer.Value
        KVERTRAG.KVKvvgfnrpos = Me.TxtKVKvvgfnrpos.Value
        KVERTRAG.KVKkvgfnummer = Me.TxtKVKkvgfnummer.Value
        KVERTRAG.KVKkvgfnrpos = Me.TxtKVKkvgfnrpos.Value

        'Debitorenkonto
        KVERTRAG.KVKkonto = Me.txtKVKkonto.Value
        '************ throughbank Daten
        KVERTRAG.KVKthbankbez = Me.txtKVKthbankbez.Value
        KVERTRAG.KVKthbank = Me.txtKVKthbank.Value
        KVERTRAG.KVKthbic = Me.txtKVKthbic.Value
        KVERTRAG.KVKthiban = Me.txtKVKthiban.Value
        KVERTRAG.KVKthkonto = Me.txtKVKthkonto.Value
        KVERTRAG.KVKthkontobez = Me.txtKVKthkontobez.Value

        KVERTRAG.KVKprojektnr = Me.TxtKVKprojektnr.Value
        KVERTRAG.KVKstatus = Me.TxtKVKstatus.Value

        KVERTRAG.KVKunterschrift = Me.txtKVKunterschrift.Value
        KVERTRAG.KVKpar40ra = Me.txtKVKpar40ra.Value
        KVERTRAG.KVKgueterstand = CStr(txtKVKgueterstand.SelectedItem.DataValue)
        KVERTRAG.KVKfreikonv = CStr(txtKVKfreikonv.SelectedItem.DataValue)
        KVERTRAG.KVKverkaeufer = CStr(txtKVKverkaeufer.SelectedItem.DataValue)
        KVERTRAG.KVKgrundbuch = Me.txtKVKgrundbuch.Value
        KVERTRAG.KVKuebergabe = Me.txtKVKuebergabe.Value
        ' A signature date before 2 Jan 1900 or equal to Date.MinValue counts as blank and gives
        ' 0. Any later date gives -1, the VB value of True. Example: 30.12.1899 gives 0,
        ' 15.03.2020 gives -1.
        If KVERTRAG.KVKunterschrift < #1/2/1900# Or KVERTRAG.KVKunterschrift = Date.MinValue Then
            KVERTRAG.KVKunterzeichnet = 0
        Else
            KVERTRAG.KVKunterzeichnet = -1
        End If

        KVERTRAG.KVKzinssatz = Me.txtKVKzinssatz.Value
        KVERTRAG.KVKzinsdatum = Me.txtKVKzinsdatum.Value
        ' The interest date falls back to the handover date when it looks blank (30.12.1899,
        ' 1.1.1900 or MinValue). It also falls back when it lies after a real handover date.
        ' Example: Zinsdatum 1.7. with Übergabe 1.5. becomes 1.5.; with a blank Übergabe a later
        ' Zinsdatum stays.
        If KVERTRAG.KVKzinsdatum = #12/30/1899# Or KVERTRAG.KVKzinsdatum = Date.MinValue Or KVERTRAG.KVKzinsdatum = #1/1/1900# Or (KVERTRAG.KVKzinsdatum > KVERTRAG.KVKuebergabe And KVERTRAG.KVKuebergabe > #1/1/1900#) Then
            KVERTRAG.KVKzinsdatum = KVERTRAG.KVKuebergabe.Date
        End If

        KVERTRAG.KVKloek = Me.TxtKVKloek.Value

        ' The TH fields are copied only when gTHpgm is set. Otherwise an update keeps the stored
        ' values and a new contract keeps the defaults of the new object.
        If VELLENIA.syKonstanten.gTHpgm Then
            KVERTRAG.KVKTHaktenzahl = Me.txtKVKTHaktenzahl.Text
            KVERTRAG.KVKTHfinanzierung = CStr(txtKVKTHfinanzierung.SelectedItem.DataValue)
            KVERTRAG.KVKTHeigenmittel = txtKVKTHeigenmittel.Value
            KVERTRAG.KVKTHdatanbot = txtKVKTHdatanbot.Value
            KVERTRAG.KVKTHdatentwurf = txtKVKTHdatentwurf.Value
            KVERTRAG.KVKTHdatvertrag = txtKVKTHdatvertrag.Value
            KVERTRAG.KVKTHdatrak = txtKVKTHdatRAK.Value
            ' These three optional combos are guarded, so with no selection their previous value
            ' in the object stays unchanged.
            If Not txtKVKTHtreuhand.SelectedItem Is Nothing Then
                KVERTRAG.KVKTHtreuhand = CStr(txtKVKTHtreuhand.SelectedItem.DataValue)
            End If
            KVERTRAG.KVKTHdattreuhand = txtKVKTHdattreuhand.Value
            If Not txtKVKTHvollmacht.SelectedItem Is Nothing Then
                KVERTRAG.KVKTHvollmacht = CStr(txtKVKTHvollmacht.SelectedItem.DataValue)
            End If

            KVERTRAG.KVKTHpfandurkunde = Me.txtKVKTHpfandurkunde.Text
            KVERTRAG.KVKTHdateingrest = txtKVKTHdateingrest.Value
            KVERTRAG.KVKTHdateinsw = txtKVKTHdateinsw.Value
            If Not txtKVKTHauslgv.SelectedItem Is Nothing Then
                KVERTRAG.KVKTHauslgv = CStr(txtKVKTHauslgv.SelectedItem.DataValue)
            End If
            KVERTRAG.KVKTHausldatantrag = txtKVKTHausldatantrag.Value
            KVERTRAG.KVKTHausldatbewill = txtKVKTHausldatbewill.Value
            KVERTRAG.KVKTHdatfinonline = txtKVKTHdatfinonline.Value
            KVERTRAG.KVKTHdatgrundbantrag = txtKVKTHdatgrundbantrag.Value
            KVERTRAG.KVKTHdatgrundbzusage = txtKVKTHdatgrundbzusage.Value
            KVERTRAG.KVKTHtbzahl = txtKVKTHtbzahl.Text
            KVERTRAG.KVKTHsonder = txtKVKTHsonder.Text
        End If

        '############## Vertragsdaten nach KVERTRAG
        If Me.Tag = "NEU" Then
            ' The contract must be written before the bank guarantee, TOP_STATUS and GFALL_VTL
            ' rows, which all refer to its numbers. A False result stops the save silently and
            ' leaves the control open.
            If KVERTRAG.Insert_KVERTRAG(KVERTRAG) = False Then Exit Sub
        Else
            ' KVKaeda is taken from the form only on the update path and goes into the object
            ' before Update_KVERTRAG.
            KVERTRAG.KVKaeda = Me.TxtKVKaeda.Text
            If KVERTRAG.Update_KVERTRAG(KVERTRAG) = False Then Exit Sub
        End If

        '############## Bankgarantie  
        KVERTRAG_BG = KVERTRAG_BG.Read_KVERTRAG_BG(Me.TxtKVKvertragsnr.Value, 1)
        ' At most one guarantee row is kept, at posnr 1. It is needed when the amount or the
        ' one-time deposit is not 0, or a bank address is given. It is created with type "E" if
        ' missing, otherwise updated. Example: amount 0, deposit 0, bank 0 and a stored row, so
        ' the row is deleted.
        If Me.TxtKVBbetrag.Value <> 0 Or Me.txtKVBeinmalerlag.Value <> 0 Or Me.TxtKVBadnrbank.Value > 0 Then
            If KVERTRAG_BG Is Nothing Then
                KVERTRAG_BG = New GBO.KVERTRAG_BG
                KVERTRAG_BG.KVBvertragsnr = Me.TxtKVKvertragsnr.Value
                KVERTRAG_BG.KVBposnr = 1
                KVERTRAG_BG.KVBgarantieart = "E"
                KVERTRAG_BG.KVBadnrbank = Me.TxtKVBadnrbank.Value
                KVERTRAG_BG.KVBadnrbankP = Me.TxtKVBadnrbankP.Value

                KVERTRAG_BG.KVBbetrag = Me.TxtKVBbetrag.Value
                KVERTRAG_BG.KVBeinmalerlag = Me.txtKVBeinmalerlag.Value
                KVERTRAG_BG.KVBdatausgestellt = Me.TxtKVBdatausgestellt.Value
                KVERTRAG_BG.KVBnummer = Me.txtKVBnummer.Value
                KVERTRAG_BG.KVBdatablauf = Me.TxtKVBdatablauf.Value
                KVERTRAG_BG.KVBdatrueckgabe = Me.TxtKVBdatrueckgabe.Value

                KVERTRAG_BG.Insert_KVERTRAG_BG(KVERTRAG_BG)
            Else
                KVERTRAG_BG.KVBadnrbank = Me.TxtKVBadnrbank.Value
                KVERTRAG_BG.KVBadnrbankP = Me.TxtKVBadnrbankP.Value

                KVERTRAG_BG.KVBbetrag = Me.TxtKVBbetrag.Value
                KVERTRAG_BG.KVBeinmalerlag = Me.txtKVBeinmalerlag.Value
                KVERTRAG_BG.KVBdatausgestellt = Me.TxtKVBdatausgestellt.Value
                KVERTRAG_BG.KVBnummer = Me.txtKVBnummer.Value
                KVERTRAG_BG.KVBdatablauf = Me.TxtKVBdatablauf.Value
                KVERTRAG_BG.KVBdatrueckgabe = Me.TxtKVBdatrueckgabe.Value

                KVERTRAG_BG.Update_KVERTRAG_BG(KVERTRAG_BG)
            End If
        Else
            If Not KVERTRAG_BG Is Nothing Then
                KVERTRAG_BG.Delete_KVERTRAG_BG(KVERTRAG_BG)
            End If
        End If

        '############## Kaeufer / Verkaeufer
        If neuadr Then
            ' These two objects serve only as key and value carriers. Their fields are overwritten
            ' before each Delete or Insert, so values left from an earlier call (such as
            ' TSTvkstatusEH or GFVsort) can carry over to the next.
            TOP_STATUS = New GBO.TOP_STATUS
            GFALL_VTL = New GBO.GFALL_VTL

            KVERTRAG_TOP_Liste = New GBO.KVERTRAG_TOPListe
            ' Loads the contract's units. The filter is built by joining the contract number into
            ' the WHERE text.
            KVERTRAG_TOP_Liste.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & KVERTRAG.KVKvertragsnr, False)

            ' Buyer 1 changed. If there was an old buyer (not 0), his status rows are deleted for
            ' each unit and for the unit-less key (""), along with his GFALL_VTL link.
            If xAdnr1 <> Me.TxtKVKadnr.Value Then
                If xAdnr1 <> 0 Then
                    For I As Long = 1 To KVERTRAG_TOP_Liste.Count_KVERTRAG_TOP
                        TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                        TOP_STATUS.TSTeinheitennr = KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(I).KVTeinheitennr
                        TOP_STATUS.TSTadnr = xAdnr1
                        TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                        TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                        TOP_STATUS.TSTeinheitennr = ""
                        TOP_STATUS.TSTadnr = xAdnr1
                        TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                    Next I

                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = xAdnr1
                    GFALL_VTL.Delete_GFALL_VTL(GFALL_VTL)
                End If

                ' The new buyer 1 gets status "4" and the note "Kaufvertrag <nr>" on each unit. If
                ' a row already exists, the note is added as a new line. Example: "Reserviert"
                ' becomes "Reserviert", CR LF, "Kaufvertrag 123".
                If Me.TxtKVKadnr.Value <> 0 Then
                    For i As Long = 1 To KVERTRAG_TOP_Liste.Count_KVERTRAG_TOP
                        'neue Adressnummer
                        'ist nur als Notnagel einzufügen
                        If Not GBO.TOP_STATUS.Check_TOP_STATUS(KVERTRAG.KVKprojektnr, KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr, TxtKVKadnr.Text) Then 'wenn TopStatus noch nicht vorhanden ist
                            TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                            TOP_STATUS.TSTeinheitennr = KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr
                            TOP_STATUS.TSTadnr = TxtKVKadnr.Text
                            TOP_STATUS.TSTvkstatus = "4"
                            TOP_STATUS.TSTvertragsnr = Me.TxtKVKvertragsnr.Value
                            TOP_STATUS.TSTbemerkung = "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            ' TSTvkstatusEH is set only when a row is inserted; an existing row
                            ' keeps its value.
                            TOP_STATUS.TSTvkstatusEH = "0"
                            TOP_STATUS.Insert_TOP_STATUS(TOP_STATUS)
                        Else 'Top fceatus ist bereits vorhanden
                            ' TOP_STATUS is replaced here by the object that was read. That object
                            ' is then reused as the carrier for the later calls in this loop.
                            TOP_STATUS = TOP_STATUS.Read_TOP_STATUS(KVERTRAG.KVKprojektnr, KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr, TxtKVKadnr.Text)
                            If Len(TOP_STATUS.TSTbemerkung) > 0 Then
                                TOP_STATUS.TSTbemerkung = TOP_STATUS.TSTbemerkung & Chr(13) & Chr(10) & "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            Else
                                TOP_STATUS.TSTbemerkung = "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            End If
                            TOP_STATUS.TSTvkstatus = "4"
                            TOP_STATUS.TSTvertragsnr = Me.TxtKVKvertragsnr.Value
                            TOP_STATUS.Update_TOP_STATUS(TOP_STATUS, TOP_STATUS.TSTprojektnr, TOP_STATUS.TSTeinheitennr, TOP_STATUS.TSTadnr)
                        End If

                        'bei Einheit alten KäuferEinheit löschen
                        If GBO.TOP_STATUS.Check_TOP_STATUS(KVERTRAG.KVKprojektnr, "", TxtKVKadnr.Text) Then 'wenn TopStatus vorhanden ist
                            TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                            TOP_STATUS.TSTeinheitennr = ""
                            TOP_STATUS.TSTadnr = TxtKVKadnr.Text
                            TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                        End If

                    Next i

                    ' Adds the new buyer to the GFALL_VTL list for kvgfnummer. The sort key comes
                    ' from GetF_ADsube, and the insert goes through the _nocheck variant.
                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = KVERTRAG.KVKadnr
                    GFALL_VTL.GFVsort = GBO.ADRESSE.GetF_ADsube(GFALL_VTL.GFVadnr, False)
                    GFALL_VTL.Insert_GFALL_VTL_nocheck(GFALL_VTL)
                End If
            End If

            ' Same logic for buyer 2, but the old buyer 2 is kept when he is now buyer 1. Example
            ' of a swap from 10/20 to 20/10: the buyer-1 part deletes 10 and updates 20, then this
            ' part skips deleting 20 and re-adds 10.
            If xAdnr2 <> Me.TxtKVKadnr2.Value Then
                If xAdnr2 <> 0 And xAdnr2 <> Me.TxtKVKadnr.Value Then
                    For I As Long = 1 To KVERTRAG_TOP_Liste.Count_KVERTRAG_TOP
                        TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                        TOP_STATUS.TSTeinheitennr = KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(I).KVTeinheitennr
                        TOP_STATUS.TSTadnr = xAdnr2
                        TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                        TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                        TOP_STATUS.TSTeinheitennr = ""
                        TOP_STATUS.TSTadnr = xAdnr2
                        TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                    Next I

                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = xAdnr2
                    GFALL_VTL.Delete_GFALL_VTL(GFALL_VTL)
                End If

                If Me.TxtKVKadnr2.Value <> 0 Then
                    For i As Long = 1 To KVERTRAG_TOP_Liste.Count_KVERTRAG_TOP
                        'neue Adressnummer
                        'ist nur als Notnagel einzufügen
                        If Not GBO.TOP_STATUS.Check_TOP_STATUS(KVERTRAG.KVKprojektnr, KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr, TxtKVKadnr2.Text) Then 'wenn TopStatus noch nicht vorhanden ist
                            TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                            TOP_STATUS.TSTeinheitennr = KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr
                            TOP_STATUS.TSTadnr = TxtKVKadnr2.Text
                            TOP_STATUS.TSTvkstatus = "4"
                            TOP_STATUS.TSTvertragsnr = Me.TxtKVKvertragsnr.Value
                            TOP_STATUS.TSTbemerkung = "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            TOP_STATUS.TSTvkstatusEH = "0"
                            TOP_STATUS.Insert_TOP_STATUS(TOP_STATUS)
                        Else 'Top fceatus ist bereits vorhanden
                            TOP_STATUS = TOP_STATUS.Read_TOP_STATUS(KVERTRAG.KVKprojektnr, KVERTRAG_TOP_Liste.Get_KVERTRAG_TOP(i).KVTeinheitennr, TxtKVKadnr2.Text)
                            If Len(TOP_STATUS.TSTbemerkung) > 0 Then
                                TOP_STATUS.TSTbemerkung = TOP_STATUS.TSTbemerkung & Chr(13) & Chr(10) & "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            Else
                                TOP_STATUS.TSTbemerkung = "Kaufvertrag " & Trim(Me.TxtKVKvertragsnr.Value)
                            End If
                            TOP_STATUS.TSTvkstatus = "4"
                            TOP_STATUS.TSTvertragsnr = Me.TxtKVKvertragsnr.Value
                            TOP_STATUS.Update_TOP_STATUS(TOP_STATUS, TOP_STATUS.TSTprojektnr, TOP_STATUS.TSTeinheitennr, TOP_STATUS.TSTadnr)
                        End If

                        'bei Einheit alten KäuferEinheit löschen
                        If GBO.TOP_STATUS.Check_TOP_STATUS(KVERTRAG.KVKprojektnr, "", TxtKVKadnr2.Text) Then 'wenn TopStatus vorhanden ist
                            TOP_STATUS.TSTprojektnr = KVERTRAG.KVKprojektnr
                            TOP_STATUS.TSTeinheitennr = ""
                            TOP_STATUS.TSTadnr = TxtKVKadnr2.Text
                            TOP_STATUS.Delete_TOP_STATUS(TOP_STATUS)
                        End If

                    Next i

                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = KVERTRAG.KVKadnr2
                    GFALL_VTL.GFVsort = GBO.ADRESSE.GetF_ADsube(GFALL_VTL.GFVadnr, False)
                    GFALL_VTL.Insert_GFALL_VTL_nocheck(GFALL_VTL)
                End If
            End If

            ' Buyer 3 touches only GFALL_VTL. The old entry is kept when that address is now buyer
            ' 1 or 2. The new entry is flagged with GFVkopie = -1.
            If xAdnr3 <> Me.txtKVKadnr3.Value Then
                If xAdnr3 <> 0 And xAdnr3 <> Me.TxtKVKadnr.Value And xAdnr3 <> Me.TxtKVKadnr2.Value Then
                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = xAdnr3
                    GFALL_VTL.Delete_GFALL_VTL(GFALL_VTL)
                End If

                If Me.txtKVKadnr3.Value <> 0 Then
                    GFALL_VTL.GFVgfnummer = KVERTRAG.KVKkvgfnummer
                    GFALL_VTL.GFVadnr = KVERTRAG.KVKadnr3
                    GFALL_VTL.GFVkopie = -1
                    GFALL_VTL.GFVsort = GBO.ADRESSE.GetF_ADsube(GFALL_VTL.GFVadnr, False)
                    GFALL_VTL.Insert_GFALL_VTL_nocheck(GFALL_VTL)
                End If
            End If

            ' Buyer 3 alone does not trigger this notice; only a change of buyer 1 or 2 does.
            If xAdnr1 <> Me.TxtKVKadnr.Value Or xAdnr2 <> Me.TxtKVKadnr2.Value Then
                MsgBox("Käufer wurde(n) geändert. Bei Bedarf Dokument für Kaufvertrag neu erstellen", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Kaufvertrag ändern")
            End If

        End If
        ' With option x4 = "J", each grid row is deleted by project and unit, then reinserted only
        ' when "zugeordnet" is not empty. A cleared row is thereby removed. The loop runs from 1,
        ' so rows are indexed with i - 1.
        If GBO.Programmoptionen.PARVK6.x4 = "J" Then
            'Topack
            If TOPSNU_LST1.dTz.Rows.Count > 0 Then
                For i As Long = 1 To TOPSNU_LST1.dTz.Rows.Count
                    Dim TOPSNU As GBO.TOPSNU
                    TOPSNU = New GBO.TOPSNU
                    TOPSNU.TSNprojektnr = KVERTRAG.KVKprojektnr
                    ' CheckDBNull turns a DBNull cell into a string before CStr, so an empty cell
                    ' does not raise an error.
                    TOPSNU.TSNeinheitennr = CStr(VELLENIA.syFunktionen.CheckDBNull(TOPSNU_LST1.dTz.Rows(i - 1)("Einheit"), VELLENIA.syKonstanten.enumObjectType.conString))
                    TOPSNU.TSNzugeordnet = CStr(VELLENIA.syFunktionen.CheckDBNull(TOPSNU_LST1.dTz.Rows(i - 1)("zugeordnet"), VELLENIA.syKonstanten.enumObjectType.conString))
                    TOPSNU.Delete_TOPSNU(TOPSNU)
                    If Len(TOPSNU.TSNzugeordnet) > 0 Then
                        TOPSNU.Insert_TOPSNU(TOPSNU)
                    End If
                Next
            End If
        End If

        ' The status is recalculated only after the contract, guarantee and buyer rows have all
        ' been written.
        GBO.A_BO.KVERTRAG_UpdateStatus(KVERTRAG.KVKvertragsnr)

        If GBO.Programmoptionen.PARVK0.x6 = "*" Then
            ' Only a project at status "4" with a handover date after 1.1.1901 is checked. If
            ' xxProjektFertiggestellt returns True, the project is moved to status "5".
            If rPJ.PJprojektstatus = "4" And KVERTRAG.KVKuebergabe > #1/1/1901# Then
                Dim T12 As GBO.Einheiten_Summen
                T12 = New GBO.Einheiten_Summen(rPJ.PJprojektnr, "", "0", "1", "", "Brutto", False)
                If T12.xxProjektFertiggestellt Then
                    rPJ.PJprojektstatus = "5"
                    rPJ.Update_PROJEKT_status(rPJ)
                End If
            End If
        End If


        ' "ok" in gCmdRC tells the caller the save succeeded. Disposing the parent closes the
        ' host. Exit Sub keeps the code from running on into L0.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
L0:
        ' On error the control stays open and gCmdRC is not set to "ok" here, so the user can
        ' correct the input and save again.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_cmdOK_Click")
    End Sub
End Class
