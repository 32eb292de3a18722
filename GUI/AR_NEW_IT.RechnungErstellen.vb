' Builds invoice records from the positions of a sales contract and fills the form that drives
' this. Picker dialogs fill the project and user fields, and the grid layout is restored from a
' per-user file and saved again whenever a column moves. Choosing a billing type shows or hides
' the document-number and tax-rate fields. The due date follows from the document date plus a day
' count from a code table. Rechnung_erstellen_2 makes two passes over the contract positions whose
' numbers are in colZt: the first sums the net and checks down payments, and the second writes one
' invoice line per position and marks the position billed. It depends on form state
' (RechnungsSplit, RechnungsSplitKäufer, Abruftyp, colZt, rPJ) set before it is called.
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The mouse position is stored in globals before the picker is created. The picker's result
    ''' fields are read right after it is constructed. An empty name counts as no choice, and both
    ''' fields then keep their values.
    ''' </summary>
    Private Sub txtARKprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtARKprojektnr.EditorButtonClick
        'SELECT aus Projekt_SEL_show
        '=========================
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        Dim rSelProjekt As New GUI.Projekt_SEL_PJname_show
        If Len(rSelProjekt.ErgPJname) Then
            TxtARKprojektnr.Value = rSelProjekt.ErgPJprojektnr
            txtPJNAME.Text = rSelProjekt.ErgPJname
        End If
    End Sub

    Private Sub xxxFUERbenutzer_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxFUERbenutzer.EditorButtonClick
        'xxx für Benutzer selekt_show
        '===========================
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        ' Works like the project picker. Only a non-empty user name is written into the field.
        Dim rUserSELnameshow As New GUI.Benutzer_SEL_USRname_show("")
        If Len(rUserSELnameshow.ErgUSRbenutzer) Then
            xxxFUERbenutzer.Text = rUserSELnameshow.ErgUSRbenutzer
        End If
    End Sub

    ''' <summary>
    ''' Each GotFocus handler selects the whole content, so typing replaces the old value instead of
    ''' inserting into it.
    ''' </summary>
    Private Sub txtARKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKdatum.GotFocus
        TxtARKdatum.SelectAll()
    End Sub

    Private Sub txtARKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKvertragsnr.GotFocus
        TxtARKvertragsnr.SelectAll()
    End Sub

    Private Sub txtARKprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKprojektnr.GotFocus
        TxtARKprojektnr.SelectAll()
    End Sub
    Private Sub txtARKbelegnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKbelegnummer.GotFocus
        txtARKbelegnummer.SelectAll()
    End Sub

    Private Sub txtARKbelegnummer2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKbelegnummer2.GotFocus
        txtARKbelegnummer2.SelectAll()
    End Sub
    Private Sub TxtCopies_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCopies.GotFocus
        TxtCopies.SelectAll()
    End Sub
    Private Sub txtARKfaellig_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKfaellig.GotFocus
        txtARKfaellig.SelectAll()
    End Sub

    Private Sub txtARKmwstproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKmwstproz.GotFocus
        Me.txtARKmwstproz.SelectAll()
    End Sub
    Private Sub txtARKmwstproz2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKmwstproz2.GotFocus
        Me.txtARKmwstproz2.SelectAll()
    End Sub
    Private Sub UltraGrid1_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The per-user layout file wins over the shared default under the config folder. If
        ' neither file exists, the grid keeps its designer layout.
        Dim layoutFile As String = gPath & "\config\AR_NEW_IT_Positionen.layout"
        Dim ApplicationLayout As String = gUserApplPath & "\AR_NEW_IT_Positionen.layout"

        If syFunktionen.FileExists(ApplicationLayout) = True Then

            UltraGrid1.DisplayLayout.LoadFromXml(ApplicationLayout)
        Else
            If syFunktionen.FileExists(layoutFile) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(layoutFile)
            End If
        End If
        ' Appearances and tax captions are set after loading, so they override whatever a saved
        ' layout contains. Columns "MwSt" and "MwSt-%" must exist in band 0, or the indexer fails.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        'MwSt-Texte jeweils in der Spalte MwSt und im spezifischen Spaltensteuercenter
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt-%").Header.Caption = gMwStTextKurz & "-%"
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt-%").ColumnChooserCaption = gMwStTextKurz & "-%"
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As System.Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim ApplicationLayout As String = gUserApplPath & "\AR_NEW_IT_Positionen.layout"
        ' Every column move overwrites the per-user layout file, which InitializeLayout then
        ' prefers the next time. The saved property categories are given as an integer cast to the
        ' flags enum.
        UltraGrid1.DisplayLayout.SaveAsXml(ApplicationLayout, CType(276, PropertyCategories))
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Rows that already carry an invoice number above zero lose their selection cell, so they
        ' cannot be picked again.
        If e.Row.Cells("Rechnungsnr.").Value > 0 Then
            e.Row.Cells("Ausw").Hidden = True
        End If
    End Sub

    Private Sub TxtXXXabruftyp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtXXXabruftyp.ValueChanged
        If TxtXXXabruftyp.SelectedItem Is Nothing Then Exit Sub
        Dim i As Long = 0

        ' All three lookups use the selected billing type as the key into the ABRUFTYP_IT code
        ' table. The third gives a display flag, where "N" suppresses the document-number field.
        txtXXXbeilagen.Text = A_BO.LadeCodeMemo("ABRUFTYP_IT", CStr(TxtXXXabruftyp.SelectedItem.DataValue))
        txtXXXbankverbindung.Text = A_BO.LadeCodebezeichnung_2("ABRUFTYP_IT", CStr(TxtXXXabruftyp.SelectedItem.DataValue), "A")
        xAnzeigeBelegnr = A_BO.LadeCodebezeichnung_3("ABRUFTYP_IT", CStr(TxtXXXabruftyp.SelectedItem.DataValue), "A")

        ' The document-number field appears only when program option x1 is "M", "6" or "7" and the
        ' flag is not "N". A second number and two tax-rate fields appear only for split part 1,
        ' prefilled with the contract's rate.
        If (Programmoptionen.PARVK1.x1 = "M" Or Programmoptionen.PARVK1.x1 = "6" Or Programmoptionen.PARVK1.x1 = "7") And _
                                                                                   xAnzeigeBelegnr <> "N" Then
            txtARKbelegnummer.Visible = True
            LblXXXabruftyp.Text = "Belegart / Belegnummer"

            If RechnungsSplit = 1 Then
                txtARKbelegnummer2.Visible = True
                lblARKbelegnummer2.Visible = True
                txtARKmwstproz.Visible = True
                lblARKmwstproz.Visible = True
                txtARKmwstproz2.Visible = True
                lblARKmwstproz2.Visible = True
                txtARKmwstproz.Value = rKVK.KVKmwstproz
                txtARKmwstproz2.Value = rKVK.KVKmwstproz
            End If

        Else
            txtARKbelegnummer.Visible = False
            LblXXXabruftyp.Text = "Belegart"

            txtARKbelegnummer2.Visible = False
            lblARKbelegnummer2.Visible = False
        End If

        ' Unless SammelFlag is set, the contract's special note goes in front of the loaded memo
        ' with a line break. If the memo is empty, the note becomes the whole memo. When the note
        ' is empty, the memo is left as loaded.
        If SammelFlag = False Then
            If Len(rKVK.KVKbesonderes) > 0 Then
                If Len(txtXXXbeilagen.Text) > 0 Then
                    txtXXXbeilagen.Text = rKVK.KVKbesonderes & vbNewLine & txtXXXbeilagen.Text
                End If
                If Len(txtXXXbeilagen.Text) = 0 Then
                    txtXXXbeilagen.Text = rKVK.KVKbesonderes
                End If
            End If
        End If

        Select Case TxtXXXabruftyp.SelectedItem.DataValue
            Case "AG"
                ' Anzahlung
            Case "MP"
                ' mehr-minder
            Case "TRV", "SRV"
        End Select

    End Sub

    Private Sub txtXXXfaelligkeit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtXXXfaelligkeit.ValueChanged
        If txtXXXfaelligkeit.SelectedItem IsNot Nothing Then
            Dim rCPos As New GBO.CODE_POS
            ' The due date is the document date plus CTPnum1 days of the chosen FÄLLIGKEIT code.
            ' For example, a code value of 30 gives a date 30 days after the document date.
            rCPos = rCPos.Lade_CODE_POS("FÄLLIGKEIT", txtXXXfaelligkeit.SelectedItem.DataValue)
            Dim intTage As Long = Convert.ToInt64(rCPos.CTPnum1)

            Me.txtARKfaellig.Value = DateAdd(DateInterval.Day, intTage, CDate(Me.TxtARKdatum.Value))
        End If
    End Sub

    Private Sub TxtARKdatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKdatum.ValueChanged
        ' Repeats the due-date calculation when the document date changes, so both inputs keep
        ' txtARKfaellig current. The code record is read with Read_CODE_POS here but with
        ' Lade_CODE_POS in the other handler.
        If txtXXXfaelligkeit.SelectedItem IsNot Nothing Then
            Dim rCPos As New GBO.CODE_POS
            rCPos = rCPos.Read_CODE_POS("FÄLLIGKEIT", txtXXXfaelligkeit.SelectedItem.DataValue)
            Dim intTage As Long = Convert.ToInt64(rCPos.CTPnum1)
            Me.txtARKfaellig.Value = DateAdd(DateInterval.Day, intTage, CDate(Me.TxtARKdatum.Value))
        End If
    End Sub

    ''' <summary>
    ''' Returns the new invoice number. It returns 0 when validation fails or when an insert or
    ''' update reports False, because Ergebniswert is assigned only at the end. Only positions whose
    ''' KVPposnr is found in colZt are billed. xAnzahlungOffen and xSchlussrechnungWohnung are only
    ''' ever set to True here, never cleared.
    ''' </summary>
    Private Function Rechnung_erstellen_2(ByVal nARKvertragsnr As Long) As Long

        Dim ctps As New GBO.CODE_POS
        Dim ar As New GBO.AR
        Dim Ergebniswert As Long
        Dim R_kvk As New GBO.KVERTRAG
        Dim nZt As Long

        'Proforma ausschalten, wenn es eine reale Rechnung werden soll
        FlagProforma = False

        Dim positionsliste As GBO.KVERTRAG_POSListe ' Liste
        Dim position As GBO.KVERTRAG_POS            ' Einzelposition
        Dim mwstPA As Double

        ' Any split halves every amount. For example, a position priced 100000 contributes 50000
        ' net.
        Dim AnzahlungsFaktor As Long = 1
        If RechnungsSplit > 0 Then AnzahlungsFaktor = 2

        Dim rkaufvertrag As New GBO.Kaufvertrag_aufbereitet(nARKvertragsnr, "TH")

        '2. Kaufvertrag holen
        R_kvk = R_kvk.Read_KVERTRAG(nARKvertragsnr)

        '3. Vertragspositionen holen
        gSQLlimit = ""
        ' gSQLlimit and gSQLwhere are shared globals that must be set before
        ' Load_KVERTRAG_POS_Liste reads them. Positions come sorted by payment type, then by
        ' position number.
        gSQLwhere = "WHERE KVPvertragsnr = " & nARKvertragsnr & " ORDER BY KVPzahlung, KVPposnr"
        positionsliste = New GBO.KVERTRAG_POSListe
        positionsliste.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)

        If rkaufvertrag.kaTopsW.Count = 0 Then
        End If

        'hier rechnung erstellen

        '4. Vertragspositionen prüfen
        Dim zvp As Integer
        ' The first pass only accumulates the header net and rate and sets the final-invoice and
        ' down-payment flags. Nothing is written yet.
        For zvp = 1 To positionsliste.Count_KVERTRAG_POS
            position = positionsliste.Get_KVERTRAG_POS(zvp)
            'welche sollen rausgezogen werden

            'Anzahlungsverdacht prüfen
            If (position.KVPzahlung = "AG" Or position.KVPzahlung = "AZ") And position.KVParechnungsnr = 0 Then
                xAnzahlungOffen = True
            End If

            ' List.BinarySearch returns a non-negative index only when the number is found. This
            ' holds only if colZt is sorted ascending.
            nZt = colZt.BinarySearch(position.KVPposnr)

            If nZt >= 0 Then

                ' A positive price takes precedence over the stored net. Either value is divided
                ' by the split factor.
                If position.KVPpreis > 0 Then
                    ar.ARKnetto = ar.ARKnetto + (position.KVPpreis / AnzahlungsFaktor)
                Else
                    ar.ARKnetto = ar.ARKnetto + (position.KVPnetto / AnzahlungsFaktor)
                End If

                ' Without a split, the header rate is the rate of the last selected position. With
                ' a split, it comes from the tax-rate field of part 1 or part 2.
                If RechnungsSplit = 0 Then
                    ar.ARKmwstproz = position.KVPmwstproz
                Else
                    If RechnungsSplit = 1 Then
                        mwstPA = txtARKmwstproz.Value
                    End If
                    If RechnungsSplit = 2 Then
                        mwstPA = txtARKmwstproz2.Value
                    End If

                    ar.ARKmwstproz = mwstPA
                End If
                'Achtung: Es können ja mehrere Schlussrechnungen je Vetrag erstellt werden!
                If position.KVPzahlung = "SW" Then xSchlussrechnungWohnung = True
                If position.KVPzahlung = "SG" And xNurTiefgarage = True Then xSchlussrechnungWohnung = True
            End If

        Next

        ' A final invoice is refused while any unbilled down payment remains.
        If xSchlussrechnungWohnung = True And xAnzahlungOffen = True Then
            MsgBox("Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & "- es sind noch offene Anzahlungen vorhanden", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Return 0
        End If

        ' A zero total with a non-zero contract number means nothing selected is still open. With
        ' contract number 0, processing continues.
        If ar.ARKnetto = 0 Then
            If Not TxtARKvertragsnr.Value = 0 Then
                MessageBox.Show("Es sind keine Positionen für diese Auswahl " & vbNewLine & " vorhanden oder sie wurden bereits verrechnet.", "Rechnungsabruf", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 0
            End If
        End If

        '5. Evtl. vorhandene offene AZ verrechnen
        'xSchlussrechnungWohnung  asxK Ergänzung
        If xSchlussrechnungWohnung = True Then
            Dim Offene_Anzahlungen As New GBO.ARListe
            If R_kvk.KVKadnr2 > 0 Then
                ' asxK
                If RechnungsSplitKäufer = 1 Then
                    ' an Käufer 1
                    Offene_Anzahlungen.Load_AR_Liste("", "WHERE ARKvertragsnr = " & R_kvk.KVKvertragsnr & _
                                                          " and  ARKadnr = " & R_kvk.KVKadnr & _
                                                          " and  ARKrechart = 'A' and  ARKstatus <> '4'" & _
                                                          " and  (ARKmwstproz = " & Str(ar.ARKmwstproz) & " or ARKmwstproz =0) and  ARKazok = '*' " & _
                                                          " ORDER BY ARKarechnungsnr")
                Else
                    ' an Käufer 2
                    Offene_Anzahlungen.Load_AR_Liste("", "WHERE ARKvertragsnr = " & R_kvk.KVKvertragsnr & _
                                                          " and  ARKadnr = " & R_kvk.KVKadnr2 & _
                                                          " and  ARKrechart = 'A' and  ARKstatus <> '4'" & _
                                                          " and  (ARKmwstproz = " & Str(ar.ARKmwstproz) & " or ARKmwstproz =0) and  ARKazok = '*' " & _
                                                          " ORDER BY ARKarechnungsnr")
                End If
            Else
                Offene_Anzahlungen.Load_AR_Liste("", "WHERE ARKvertragsnr = " & R_kvk.KVKvertragsnr & _
                                                  " and  ARKrechart = 'A' and  ARKstatus <> '4'" & _
                                                  " and  (ARKmwstproz = " & Str(ar.ARKmwstproz) & " or ARKmwstproz =0) and  ARKazok = '*' " & _
                                                  " ORDER BY ARKarechnungsnr")

            End If
            If Offene_Anzahlungen.Count_AR > 0 Then
                Dim iMax As Long = Offene_Anzahlungen.Count_AR
                Dim j As Long

                For j = 1 To iMax
                    Dim arx As New GBO.AR ' hier prüfen ob leer
                    arx = Offene_Anzahlungen.Get_AR(j)
                    ' Each down payment's net is divided by AnzahlungsSplit and subtracted. For
                    ' example, 20000 with AnzahlungsSplit 2 lowers the net by 10000.
                    ar.ARKnetto = ar.ARKnetto + ((Offene_Anzahlungen.Get_AR(j).ARKnetto / AnzahlungsSplit) * -1)
                Next
            End If

        End If

        'Rechnung erstellen
        ar.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR")

        ' Belegnummer
        Dim ERGKursbezeichnung As Long
        ' A number is generated only when x1 is not "M" and the field is empty. Otherwise the
        ' typed text is used. With x1 "M" and an empty field, ARKbelegnummer stays unset.
        If Programmoptionen.PARVK1.x1 <> "M" And Len(txtARKbelegnummer.Value) = 0 Then
            ar.ARKbelegnummer = GBO.A_BO.GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, R_kvk.KVKprojektnr, Abruftyp, ERGKursbezeichnung, rPJ.PJrekreis, TxtARKdatum.DateTime.Year.ToString)
        Else
            If Len(txtARKbelegnummer.Text) > 0 Then
                ar.ARKbelegnummer = txtARKbelegnummer.Text
            End If
        End If

        ar.ARKvertragsnr = nARKvertragsnr
        ar.ARKadnr = R_kvk.KVKadnr
        ' Split part 2 for the buyer bills the contract's second address. ARKadnr2 is always
        ' cleared.
        If RechnungsSplitKäufer = 2 Then
            ar.ARKadnr = R_kvk.KVKadnr2
        End If
        ar.ARKadnr2 = 0
        ar.ARKprojektnr = R_kvk.KVKprojektnr
        ar.ARKrekreis = rPJ.PJrekreis
        ar.ARKmandant = rPJ.PJmandant
        ar.ARKvertragsart = R_kvk.KVKvertragsart
        ar.ARKsteuertyp = R_kvk.KVKsteuertyp

        ' Tax is rounded to 2 decimals on the total net. For example, 50000 at 19 gives 9500 tax
        ' and 59500 gross. The open amount starts at the full gross.
        ar.ARKmwst = MathRound(ar.ARKnetto * ar.ARKmwstproz / 100, 2)
        ar.ARKbrutto = ar.ARKnetto + ar.ARKmwst

        ar.ARKdatum = TxtARKdatum.DateTime.ToShortDateString
        ar.ARKfaellig = Me.txtARKfaellig.Value

        ar.ARKoffen = ar.ARKbrutto
        ar.ARKeinbehalt = 0
        ar.ARKeinbehaltproz = 0

        ' The billing type sets the invoice kind, and any other value leaves ARKrechart unset.
        ' Only "AG" sets azok "*", which is the marker the down-payment offset query selects on.
        Select Case Abruftyp
            Case "AG"
                ar.ARKrechart = "A" ' Anzahlung
                ar.ARKazok = "*"    'mit offenen Anzahlungen verrechnet
            Case "MP"
                ar.ARKrechart = "N" ' Normalrechnung
            Case "TRV"
                ar.ARKrechart = "TR" ' Teilrechnung
            Case "SRV"
                ar.ARKrechart = "SR" ' Schlussrechnung
        End Select

        ar.ARKbereich = rPJ.PJbereich
        ar.ARKuser = gWinUser

        ' The header is inserted before the lines, so each line can refer to its invoice number.
        If ar.Insert_AR(ar) = False Then
            Return Ergebniswert
        End If


        ' Positionen erstellen
        Dim lngbandnr As Long = 0
        Dim i As Integer
        ' The second pass repeats the same colZt test, so the lines written match the positions
        ' summed into the header.
        For i = 1 To positionsliste.Count_KVERTRAG_POS
            position = positionsliste.Get_KVERTRAG_POS(i)
            nZt = colZt.BinarySearch(position.KVPposnr)

            If nZt >= 0 Then
                Dim ar_pos As New GBO.AR_POS

                ar_pos.ARParechnungsnr = ar.ARKarechnungsnr
                ar_pos.ARParechnungspos = position.KVPposnr

                ar_pos.ARPpositionsart = position.KVPpositionsart
                ar_pos.ARPtext = Trim(position.KVPtext)
                ' The suffix labels lines halved by the split factor of 2.
                If RechnungsSplit > 0 Then
                    ar_pos.ARPtext = ar_pos.ARPtext & "   [50%]"
                End If

                ar_pos.ARPmwstkz = position.KVPmwstkz
                ar_pos.ARPnetto = position.KVPnetto / AnzahlungsFaktor
                ' Without a split, the stored tax and gross are copied (factor 1). With a split,
                ' tax is recomputed per line from the halved net at the chosen rate. For example,
                ' net 100000 at 19 gives 50000 net, 9500 tax and 59500 gross.
                If RechnungsSplit = 0 Then
                    ar_pos.ARPmwst = position.KVPmwst / AnzahlungsFaktor
                    ar_pos.ARPbrutto = position.KVPbrutto / AnzahlungsFaktor
                Else
                    If RechnungsSplit = 1 Then
                        mwstPA = txtARKmwstproz.Value
                    End If
                    If RechnungsSplit = 2 Then
                        mwstPA = txtARKmwstproz2.Value
                    End If

                    Dim mwst As Double = MathRound(position.KVPnetto / AnzahlungsFaktor * mwstPA / 100, 2)

                    ar_pos.ARPmwst = mwst
                    ar_pos.ARPbrutto = position.KVPnetto / AnzahlungsFaktor + mwst
                End If

                ar_pos.ARPanteilproz = position.KVPanteilproz
                ar_pos.ARPpreis = position.KVPpreis / AnzahlungsFaktor

                If ar_pos.Insert_AR_POS(ar_pos) = False Then
                    Return Ergebniswert
                End If
                'verweissatz in vertragspositionen
                position.KVParechnungsnr = ar_pos.ARParechnungsnr
                position.KVParechnungspos = ar_pos.ARParechnungspos
                position.KVPangefordert = Now
                position.KVPfaellig = ar.ARKfaellig
                ' FlagProforma is set to False at the start of this method, so the position update
                ' runs on every call.
                If FlagProforma = False Then
                    If position.Update_KVERTRAG_POS(position) = False Then
                        Return Ergebniswert
                    End If
                End If

                ' Only "MP" invoices with "M" lines record a KVPmmxls value. The last such line
                ' wins, and a non-zero value triggers the attachment below.
                If Abruftyp = "MP" And position.KVPpositionsart = "M" Then lngbandnr = position.KVPmmxls

            End If

        Next

        ' The referenced document is exported as PDF, copied into gFilePath under a name built
        ' from a new store id, registered as a MIVILOR record, and linked to the invoice through
        ' DOK_AR.
        If lngbandnr Then
            ' Mehr-Minderkosten-Liste als Anhang kopieren

            Try
                Dim sTempFileArray As New ArrayList
                sTempFileArray = GBO.A_BO.GFdok2Mail(lngbandnr, "PDF", sTempFileArray, False, "")
                ' Only the first returned file entry is used.
                Dim strFilePDFOrg As String = sTempFileArray(0).STfilename

                ' filename -> new filename
                Dim storeid As Long = A_BO.GetNewRecordID("ST")
                ' The same storeid names the file and keys the MIVILOR record, which keeps the two
                ' linked.
                Dim myFilename As String = syFunktionen.CreateFileName(ar.ARKprojektnr, 0, storeid, "AR", "Mehr-Minderkosten")

                'kopieren
                FileSystem.FileCopy(strFilePDFOrg, gFilePath & myFilename & ".pdf")

                Dim MIVILOR As New GBO.MIVILOR
                With MIVILOR
                    .STstoreid = storeid
                    .STtitel = "Mehr-/Minderkostenaufstellung"
                    .STklasse = "0"
                    .STprev = 0
                    .STnext = 0
                    .STrevision = 0
                    .STdatum = Now
                    .STfilesize = 0
                    .STfilename = myFilename & ".pdf"
                    .STfiletype = "pdf"
                End With
                If MIVILOR.Insert_MIVILOR(MIVILOR) = False Then
                    Return Ergebniswert
                End If

                Dim DOK_AR As New GBO.DOK_AR
                With DOK_AR
                    .DARrechnungsnr = ar.ARKarechnungsnr
                    .DARstoreid = storeid
                End With
                If DOK_AR.Insert_DOK_AR(DOK_AR) = False Then
                    Return Ergebniswert
                End If

            Catch ex As Exception
                ' An exception here is only reported. Execution then falls through, and the
                ' invoice number is still returned.
                MsgBox("Fehler beim Erstellen der Mehr-Minderkostenaufstellung" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Rechnung erstellen")
            End Try


        End If

        ' This is reached only after every insert and update has succeeded.
        Ergebniswert = ar.ARKarechnungsnr

        Return Ergebniswert

    End Function

End Class
