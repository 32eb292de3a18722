Imports GBO

Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Zeigt einen Kaufvertrag (e: KVERTRAG_Args) zum Ändern; neue Verträge entstehen in
    ''' KVERTRAG_NEW. Die Listen der Einheiten, Positionen und Sonderwünsche laden ihre Reiter erst,
    ''' wenn sie gewählt werden (TabControl_SelectedTabChanging).
    ''' </summary>
    Public Sub KVERTRAG_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any exception ends the method with a message box, so later fields stay unfilled.
        Try
            KVERTRAG_DTL_colors()
            gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG")
            ' Security "0" leaves the control empty. With "1", the contract is shown but the OK
            ' button is hidden.
            If gSec = "0" Then Exit Sub
            If gSec = "1" Then
                cmdOK.Visible = False
            End If

            ' CType throws InvalidCastException when e is not KVERTRAG_Args, and the Catch below
            ' reports it.
            mRec = CType(e, KVERTRAG_Args).KVERTRAG_Get()
            If mRec Is Nothing Then
                MsgBox("Kein Kaufvertrag angegeben", MsgBoxStyle.Critical, "KVERTRAG_DTL_show")
                Exit Sub
            End If
            Me.Tag = "UPD"
            rPJ = rPJ.Read_PROJEKT(mRec.KVKprojektnr)
            ' A missing project falls back to an empty PROJEKT, so reading PJland below does not
            ' fail.
            If rPJ Is Nothing Then rPJ = New PROJEKT
            Länderversion = rPJ.PJland
            lblHeader.Text = "Kaufvertrag » " & mRec.KVKvertragsnr & " «"

            ' Dokumentenvorlagen des Projekts (wie im Werkvertrag): bei mehreren ein Menüeintrag je Vorlage
            dlKV.Load_DOKVL_Liste("", "WHERE DVLprojektnr = ? AND DVLbereich LIKE 'KV%' ORDER BY DVLbereich, DVLlfdnr", mRec.KVKprojektnr)
            ' With at least one template, dxKV starts at 1, so a direct click on cmdVertragNeu
            ' uses the first template. With more than one, the menu is rebuilt in load order.
            ' cmdVertragNeu_Sub_Click maps menu index i back to template i+1.
            If dlKV.Count_DOKVL > 0 Then dxKV = 1
            If dlKV.Count_DOKVL > 1 Then
                cmdVertragNeu.MenuItems.Clear()
                For j As Integer = 1 To dlKV.Count_DOKVL
                    cmdVertragNeu.MenuItems.Add(dlKV.Get_DOKVL(j).DVLbezeichnung, New System.EventHandler(AddressOf cmdVertragNeu_Sub_Click))
                Next
            End If

            ' Code-Tabellen
            TxtKVKvertragsart.DataSource = A_BO.LadeCodetabelle("VERTRAGSART", "A")
            TxtKVKsteuertyp.DataSource = A_BO.LadeCodetabelle("STEUERTYP", "A")
            ' Country version IT uses its own code table for this field.
            txtKVKgueterstand.DataSource = A_BO.LadeCodetabelle(If(Länderversion = "IT", "GÜTERSTAND_IT", "GÜTERSTAND"), "A")
            txtKVKfreikonv.DataSource = A_BO.LadeCodetabelle("BINDUNG", "A")
            txtKVKverkaeufer.DataSource = A_BO.LadeCodetabelle("VERKÄUFER", "A")
            txtKVKTHfinanzierung.DataSource = A_BO.LadeCodetabelle("FINANZIERUNGKV", "A")

            TxtKVKvertragsnr.Value = mRec.KVKvertragsnr
            ' The contract number is the record key and cannot be edited here.
            TxtKVKvertragsnr.Enabled = False
            TxtKVKvertragsnr.Appearance = gAppDisabled
            TxtKVKprojektnr.Value = mRec.KVKprojektnr
            TxtKVKadnr.Value = mRec.KVKadnr
            TxtKVKadnr2.Value = mRec.KVKadnr2
            txtKVKadnr3.Value = mRec.KVKadnr3
            ' The loaded address numbers are kept separately from the editable fields.
            xAdnr1 = mRec.KVKadnr
            xAdnr2 = mRec.KVKadnr2
            xAdnr3 = mRec.KVKadnr3
            ' The short name is looked up only for positive numbers. Otherwise it is left empty.
            txtSUBE1.Text = If(mRec.KVKadnr > 0, ADRESSE.GetF_ADsube(mRec.KVKadnr, False), "")
            txtSUBE2.Text = If(mRec.KVKadnr2 > 0, ADRESSE.GetF_ADsube(mRec.KVKadnr2, False), "")
            txtSUBE3.Text = If(mRec.KVKadnr3 > 0, ADRESSE.GetF_ADsube(mRec.KVKadnr3, False), "")
            TxtKVKvertragsart.Value = mRec.KVKvertragsart
            TxtKVKsteuertyp.Value = mRec.KVKsteuertyp
            txtKVKwbf.Value = mRec.KVKwbf
            txtKVKchkbefr.Value = mRec.KVKchkbefr
            txtKVKgarantie.Value = mRec.KVKgarantie
            txtKVKgueterstand.Value = mRec.KVKgueterstand
            txtKVKfreikonv.Value = mRec.KVKfreikonv
            txtKVKverkaeufer.Value = mRec.KVKverkaeufer
            txtKVKpauschRG.Value = mRec.KVKpauschRG
            TxtKVKmwstproz.Value = mRec.KVKmwstproz
            ' Dates on or before 1.1.1900 count as unset, and the control keeps its prior value. A
            ' default Date (year 1) therefore leaves the field empty. The same rule holds for
            ' every date below.
            If mRec.KVKdatum > #1/1/1900# Then TxtKVKdatum.Value = mRec.KVKdatum
            If mRec.KVKunterschrift > #1/1/1900# Then txtKVKunterschrift.Value = mRec.KVKunterschrift
            If mRec.KVKpar40ra > #1/1/1900# Then txtKVKpar40ra.Value = mRec.KVKpar40ra
            If mRec.KVKgrundbuch > #1/1/1900# Then txtKVKgrundbuch.Value = mRec.KVKgrundbuch
            If mRec.KVKuebergabe > #1/1/1900# Then txtKVKuebergabe.Value = mRec.KVKuebergabe
            If mRec.KVKzinsdatum > #1/1/1900# Then txtKVKzinsdatum.Value = mRec.KVKzinsdatum
            txtKVKzinssatz.Value = mRec.KVKzinssatz
            txtKVKbezeichnung.Value = mRec.KVKbezeichnung
            txtKVKbemerkungen.Value = mRec.KVKbemerkungen
            txtKVKbesonderes.Value = mRec.KVKbesonderes
            txtKVKobjadresse.Value = mRec.KVKobjadresse
            TxtKVKvvgfnummer.Value = mRec.KVKvvgfnummer
            TxtKVKvvgfnrpos.Value = mRec.KVKvvgfnrpos
            TxtKVKkvgfnummer.Value = mRec.KVKkvgfnummer
            TxtKVKkvgfnrpos.Value = mRec.KVKkvgfnrpos
            txtKVKkonto.Value = mRec.KVKkonto
            txtKVKthbankbez.Value = mRec.KVKthbankbez
            txtKVKthbank.Value = mRec.KVKthbank
            txtKVKthbic.Value = mRec.KVKthbic
            txtKVKthiban.Value = mRec.KVKthiban
            txtKVKthkonto.Value = mRec.KVKthkonto
            txtKVKthkontobez.Value = mRec.KVKthkontobez
            TxtKVKstatus.Value = mRec.KVKstatus
            TxtKVKloek.Value = mRec.KVKloek
            ' The change and creation dates are written as Text, so Date-to-String conversion uses
            ' the current culture.
            If mRec.KVKaeda > #1/1/1900# Then TxtKVKaeda.Text = mRec.KVKaeda
            txtKVKaeuser.Text = mRec.KVKaeuser
            If mRec.KVKerda > #1/1/1900# Then TxtKVKerda.Text = mRec.KVKerda
            TxtKVKeruser.Text = mRec.KVKeruser

            ' These fields are filled only while gTHpgm is set. Otherwise they keep their prior
            ' values.
            If gTHpgm Then
                txtKVKTHaktenzahl.Text = mRec.KVKTHaktenzahl
                txtKVKTHfinanzierung.Value = mRec.KVKTHfinanzierung
                txtKVKTHeigenmittel.Value = mRec.KVKTHeigenmittel
                If mRec.KVKTHdatanbot > #1/1/1900# Then txtKVKTHdatanbot.Value = mRec.KVKTHdatanbot
                If mRec.KVKTHdatentwurf > #1/1/1900# Then txtKVKTHdatentwurf.Value = mRec.KVKTHdatentwurf
                If mRec.KVKTHdatvertrag > #1/1/1900# Then txtKVKTHdatvertrag.Value = mRec.KVKTHdatvertrag
                If mRec.KVKTHdatrak > #1/1/1900# Then txtKVKTHdatRAK.Value = mRec.KVKTHdatrak
                txtKVKTHtreuhand.Value = mRec.KVKTHtreuhand
                If mRec.KVKTHdattreuhand > #1/1/1900# Then txtKVKTHdattreuhand.Value = mRec.KVKTHdattreuhand
                txtKVKTHvollmacht.Value = mRec.KVKTHvollmacht
                txtKVKTHpfandurkunde.Text = mRec.KVKTHpfandurkunde
                If mRec.KVKTHdateingrest > #1/1/1900# Then txtKVKTHdateingrest.Value = mRec.KVKTHdateingrest
                If mRec.KVKTHdateinsw > #1/1/1900# Then txtKVKTHdateinsw.Value = mRec.KVKTHdateinsw
                txtKVKTHauslgv.Value = mRec.KVKTHauslgv
                If mRec.KVKTHausldatantrag > #1/1/1900# Then txtKVKTHausldatantrag.Value = mRec.KVKTHausldatantrag
                If mRec.KVKTHausldatbewill > #1/1/1900# Then txtKVKTHausldatbewill.Value = mRec.KVKTHausldatbewill
                If mRec.KVKTHdatfinonline > #1/1/1900# Then txtKVKTHdatfinonline.Value = mRec.KVKTHdatfinonline
                If mRec.KVKTHdatgrundbantrag > #1/1/1900# Then txtKVKTHdatgrundbantrag.Value = mRec.KVKTHdatgrundbantrag
                If mRec.KVKTHdatgrundbzusage > #1/1/1900# Then txtKVKTHdatgrundbzusage.Value = mRec.KVKTHdatgrundbzusage
                txtKVKTHtbzahl.Text = mRec.KVKTHtbzahl
                txtKVKTHsonder.Text = mRec.KVKTHsonder
            End If

            ' Erfüllungsgarantie (Position 1)
            Dim rBG As KVERTRAG_BG = New KVERTRAG_BG().Read_KVERTRAG_BG(mRec.KVKvertragsnr, 1)
            ' When no guarantee record exists for position 1, all guarantee fields and bank short
            ' names stay empty.
            If rBG IsNot Nothing Then
                TxtKVBadnrbank.Value = rBG.KVBadnrbank
                TxtKVBadnrbankP.Value = rBG.KVBadnrbankP
                TxtKVBbetrag.Value = rBG.KVBbetrag
                txtKVBeinmalerlag.Value = rBG.KVBeinmalerlag
                txtKVBnummer.Value = rBG.KVBnummer
                If rBG.KVBdatausgestellt > #1/1/1900# Then TxtKVBdatausgestellt.Value = rBG.KVBdatausgestellt
                If rBG.KVBdatablauf > #1/1/1900# Then TxtKVBdatablauf.Value = rBG.KVBdatablauf
                If rBG.KVBdatrueckgabe > #1/1/1900# Then TxtKVBdatrueckgabe.Value = rBG.KVBdatrueckgabe
                txtSUBEbank.Text = If(rBG.KVBadnrbank > 0, ADRESSE.GetF_ADsube(rBG.KVBadnrbank, False), "")
                txtSUBEbankP.Text = If(rBG.KVBadnrbankP > 0, ADRESSE.GetF_ADsube(rBG.KVBadnrbankP, False), "")
            End If

            ' Option value "N" hides the seller label and field. The value is still loaded into
            ' the hidden field above.
            If Programmoptionen.PARVK1.x5 = "N" Then
                lblKVKverkaeufer.Visible = False
                txtKVKverkaeufer.Visible = False
            End If
            LblKVKmwstproz.Text = gMwStText

            ' The returned attachment count labels the tab. Example: 3 gives "Anlagen (3)", and 0
            ' gives plain "Anlagen".
            Dim lAnzahl As Long = Dokument_Anhänge.Dokument_Anhänge_show("KV", mRec.KVKprojektnr, mRec.KVKvertragsnr, "")
            TabControl.Tabs("Anlagen").Text = If(lAnzahl > 0, "Anlagen (" & lAnzahl & ")", "Anlagen")
        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KVERTRAG_DTL_show")
        End Try
    End Sub
End Class
