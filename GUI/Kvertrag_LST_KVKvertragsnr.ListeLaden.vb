' Fills the contract list grid with the sales contracts of one project, or of all projects when
' the project number is 0. The single show method stores the requested project in the shared
' constants and, when that project differs from the stored one, resets the area filter and layout
' and raises the init event. It then checks the user's rights and builds the DataTable schema
' once. Next it loads the contract list through a WHERE clause it writes into the shared SQL
' fields, and turns each contract into a row. Last, it binds the table and adjusts the header
' controls, the column captions and visibility, and the buyer filter.
Option Explicit On
Imports System.Data
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

#Region "Declarations (GBO.KVERTRAGListe)"

#Region "Events"
#End Region

#End Region

    ''' <summary>
    ''' Entry point for showing the list: nAnfang is the project number, and 0 means all projects.
    ''' The rows are rebuilt on each call, but the column set is created only on the first call and
    ''' reused after that.
    ''' </summary>
    Public Sub Kvertrag_LST_KVKvertragsnr_show(nAnfang As Long)

        ' Used as the 1-based index into the loaded contract list, not as a contract number.
        Dim lKVKvertragsnr As Long

        ' The reset below must run before the new project is written to the shared constants,
        ' because the comparison depends on the old value. Once it is written, a later call for
        ' the same project skips the reset.
        lKVKprojektnr = nAnfang
        If VELLENIA.syKonstanten.mProjektnr <> lKVKprojektnr Then
            txtBereich_ValueChanged(Nothing, Nothing)
            InitLayout()
            RaiseEvent Kvertrag_LST_Init(Nothing, Nothing)
        End If
        VELLENIA.syKonstanten.mProjektnr = lKVKprojektnr
        Try
            Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
            ' Security lookup for the current Windows user. On "0" the method returns before
            ' dT.Clear, so the grid keeps whatever rows it showed before.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")
            If gSec = "0" Then Exit Sub
            dT.Clear()
            ' The schema is built only while the table has no columns. The PARSY6.x4 and gTHpgm
            ' choices made here stay fixed for the table's lifetime, and the row filling further
            ' down relies on the same flags.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", System.Type.GetType("System.String"))
                ' KV, Docs, MM and Wiedervorlage hold icons. Cells whose condition is not met stay
                ' DBNull, so those rows show no icon.
                dT.Columns.Add("KV", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Docs", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("MM", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Wiedervorlage", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("WiedervorlageId", System.Type.GetType("System.Int64"))
                dT.Columns.Add("Projekt", System.Type.GetType("System.Int64"))
                dT.Columns.Add("Projektcode", System.Type.GetType("System.String"))
                dT.Columns.Add("Projektbezeichnung", System.Type.GetType("System.String"))
                dT.Columns.Add("Vertragsnr.", System.Type.GetType("System.Int64"))
                dT.Columns.Add("Baulos", System.Type.GetType("System.String"))
                dT.Columns.Add("Einheiten", System.Type.GetType("System.String"))
                dT.Columns.Add("EinheitenPar", System.Type.GetType("System.String"))
                dT.Columns.Add("Käufer", System.Type.GetType("System.String"))
                dT.Columns.Add("Sprache", System.Type.GetType("System.String"))
                dT.Columns.Add("Datum", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("MwSt", System.Type.GetType("System.String"))
                dT.Columns.Add("Unterschrift", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("Ranganmerkung", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("Grundbuch", System.Type.GetType("System.DateTime"))
                ' When PARSY6.x4 is "J", Übergabe is a string column so that a time or the "__:__"
                ' placeholder can be appended to the date. Otherwise it is a plain DateTime
                ' column.
                If GBO.Programmoptionen.PARSY6.x4 = "J" Then
                    dT.Columns.Add("Übergabe", System.Type.GetType("System.String"))
                Else
                    dT.Columns.Add("Übergabe", System.Type.GetType("System.DateTime"))
                End If
                dT.Columns.Add("Typ", System.Type.GetType("System.String"))
                dT.Columns.Add("letzter Abruf", System.Type.GetType("System.String"))
                dT.Columns.Add("BTVG%", System.Type.GetType("System.String"))
                dT.Columns.Add("letzte Rechnung", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("Zahlplan", System.Type.GetType("System.String"))
                dT.Columns.Add("Kaufpreis Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Kaufpreis MwSt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Kaufpreis Brutto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Vertragssumme Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Vertragssumme MwSt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Vertragssumme Brutto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Mehrpreise Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Mehrpreise MwSt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Mehrpreise Brutto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Verrechnet Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Verrechnet MwSt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Verrechnet Brutto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Offen Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Offen MwSt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Offen Brutto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("bezahlt Kunde Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("bezahlt Kunde", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("BTVG% Kunde", System.Type.GetType("System.String"))
                dT.Columns.Add("offen Kunde Netto", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("offen Kunde", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("bezahlt Treuhaender", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Einbehalt", System.Type.GetType("System.Decimal"))
                dT.Columns.Add("Bemerkungen", System.Type.GetType("System.String"))
                dT.Columns.Add("finanzierende Bank", System.Type.GetType("System.String"))
                dT.Columns.Add("Treuhandkonto IBANBIC", System.Type.GetType("System.String"))
                dT.Columns.Add("Treuhandkonto Wortlaut", System.Type.GetType("System.String"))
                dT.Columns.Add("Hinweis RE-Druck", System.Type.GetType("System.String"))
                dT.Columns.Add("Bindung", System.Type.GetType("System.String"))
                dT.Columns.Add("Verkäufer", System.Type.GetType("System.String"))
                dT.Columns.Add("WBF", System.Type.GetType("System.String"))
                dT.Columns.Add("Gebührenbefreiung", System.Type.GetType("System.String"))
                dT.Columns.Add("Garantie10p", System.Type.GetType("System.String"))
                dT.Columns.Add("geändert am", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("geändert von", System.Type.GetType("System.String"))
                dT.Columns.Add("_KVPposnr", System.Type.GetType("System.Int64"))
                ' These three KVKTH date columns always exist. The block below adds the remaining
                ' KVKTH columns only when gTHpgm is True.
                dT.Columns.Add("KVKTHdatanbot", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("KVKTHdatentwurf", System.Type.GetType("System.DateTime"))
                dT.Columns.Add("KVKTHdatvertrag", System.Type.GetType("System.DateTime"))
                If VELLENIA.syKonstanten.gTHpgm = True Then
                    dT.Columns.Add("KVKTHaktenzahl", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHfinanzierung", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHeigenmittel", System.Type.GetType("System.Decimal"))
                    dT.Columns.Add("KVKTHdatRAK", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHtreuhand", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHdattreuhand", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHvollmacht", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHpfandurkunde", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHdateingrest", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHdateinsw", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHauslgv", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHausldatantrag", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHausldatbewill", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHdatfinonline", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHdatgrundbantrag", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHdatgrundbzusage", System.Type.GetType("System.DateTime"))
                    dT.Columns.Add("KVKTHtbzahl", System.Type.GetType("System.String"))
                    dT.Columns.Add("KVKTHsonder", System.Type.GetType("System.String"))
                End If
            End If
            ' The limit and WHERE text are stored in the shared constants, not kept local, so
            ' other code reading gSQLwhere sees the filter of the last call. Contracts of type '1'
            ' come newest first.
            VELLENIA.syKonstanten.gSQLlimit = ""
            If nAnfang <> 0 Then
                ' nAnfang is a Long, so the concatenated text is always numeric. For example, 42
                ' gives "WHERE KVKprojektnr = 42 AND ...".
                VELLENIA.syKonstanten.gSQLwhere = "WHERE KVKprojektnr = " & CStr(nAnfang) & " AND KVKvertragsart='1' ORDER BY KVKvertragsnr DESC"
            Else
                VELLENIA.syKonstanten.gSQLwhere = "WHERE KVKvertragsart='1' ORDER BY KVKvertragsnr DESC"
            End If
            mKVERTRAGListe.Load_KVERTRAG_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

            Dim gb As GBO.KVERTRAG
            ' Count_KVERTRAG and Get_KVERTRAG work 1-based. An empty result skips the loop and
            ' binds an empty table.
            For lKVKvertragsnr = 1 To mKVERTRAGListe.Count_KVERTRAG
                gb = New GBO.KVERTRAG
                gb = mKVERTRAGListe.Get_KVERTRAG(lKVKvertragsnr)
                Dim myDataRow As DataRow
                Dim strVal As String
                myDataRow = dT.NewRow
                myDataRow("Bereich") = gb._PJbereich
                myDataRow("KV") = VELLENIA.syKonstanten.gIconKV
                ' MM gets an icon only when _KVPmmxls is positive, but the raw value is always
                ' copied to the hidden _KVPposnr column.
                If gb._KVPmmxls > 0 Then
                    myDataRow("MM") = VELLENIA.syKonstanten.gIconExcel
                End If
                myDataRow("_KVPposnr") = gb._KVPmmxls
                If gb._Docs > 0 Then
                    myDataRow("Docs") = VELLENIA.syKonstanten.gIconAtt
                End If
                ' A nonzero _TMNid marks a follow-up entry. Its id is always stored, so 0 means
                ' none.
                If gb._TMNid <> 0 Then
                    myDataRow("Wiedervorlage") = VELLENIA.syKonstanten.gIconPin
                End If
                myDataRow("WiedervorlageId") = gb._TMNid
                myDataRow("Projekt") = gb.KVKprojektnr
                myDataRow("Projektcode") = gb._PJkurzzeichen
                myDataRow("Projektbezeichnung") = gb._PJname
                myDataRow("Vertragsnr.") = gb.KVKvertragsnr
                myDataRow("Baulos") = gb.KVKbaulos
                myDataRow("Einheiten") = gb.KVKtops
                myDataRow("EinheitenPar") = gb._TopsPar
                ' The two buyer name parts go into one cell on separate lines. The Käufer column
                ' filter near the end searches this combined text.
                myDataRow("Käufer") = gb._ADsube + vbNewLine + gb._ADsube2

                ' Code descriptions are looked up with "A" as the third argument. Only "letzter
                ' Abruf" below passes the project's country instead.
                strVal = GBO.A_BO.LadeCodebezeichnung("SPRACHE", gb._ADsprache, "A")
                myDataRow("Sprache") = strVal
                ' Dates at or before 1900-01-01 count as unset and leave the cell DBNull, so the
                ' grid shows it empty instead of a placeholder date.
                If gb.KVKdatum > #01/01/1900# Then myDataRow("Datum") = Format(gb.KVKdatum, "d")
                ' A VAT rate of 19 is shown as "19.0%". A rate of 0 or less leaves the cell empty.
                If gb.KVKmwstproz > 0 Then myDataRow("MwSt") = Format(gb.KVKmwstproz, "#0.0") & "%"
                If gb.KVKunterschrift > "01/01/1900" Then myDataRow("Unterschrift") = Format(gb.KVKunterschrift, "d")
                If gb.KVKpar40ra > "01/01/1900" Then myDataRow("Ranganmerkung") = Format(gb.KVKpar40ra, "d")
                If gb.KVKgrundbuch > "01/01/1900" Then myDataRow("Grundbuch") = Format(gb.KVKgrundbuch, "d")
                If gb.KVKuebergabe > "01/01/1900" Then
                    myDataRow("Übergabe") = Format(gb.KVKuebergabe, "d")
                    If GBO.Programmoptionen.PARSY6.x4 = "J" Then
                        ' With the string variant of Übergabe, a time of midnight is shown as
                        ' "__:__". Any other time is appended as the short time.
                        If gb.KVKuebergabe.ToShortTimeString <> "00:00" Then myDataRow("Übergabe") = Format(gb.KVKuebergabe, "d") & " " & gb.KVKuebergabe.ToShortTimeString
                        If gb.KVKuebergabe.ToShortTimeString = "00:00" Then myDataRow("Übergabe") = Format(gb.KVKuebergabe, "d") & " " & "__:__"
                    End If
                End If
                myDataRow("Typ") = GBO.A_BO.LadeCodebezeichnung("STEUERTYP", gb.KVKsteuertyp, "A")
                myDataRow("letzter Abruf") = GBO.A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", gb.KVKletztzahltermin, gb._PJland)
                If gb._BTVGp > 0 Then myDataRow("BTVG%") = Format(gb._BTVGp, "#0.0") & "%"
                If gb._LetzteRechnung > "01/01/1900" Then myDataRow("letzte Rechnung") = Format(gb._LetzteRechnung, "d")
                myDataRow("Zahlplan") = gb.KVKzpname
                myDataRow("finanzierende Bank") = gb._FinBank
                myDataRow("Treuhandkonto IBANBIC") = gb.KVKthiban + " | " + gb.KVKthbic
                myDataRow("Treuhandkonto Wortlaut") = gb.KVKthkontobez
                myDataRow("Kaufpreis Netto") = gb._TopNetto
                ' The purchase price VAT is derived as gross minus net, while the contract-sum VAT
                ' columns take the stored KVKmwst values.
                myDataRow("Kaufpreis MwSt") = gb._TopBrutto - gb._TopNetto
                myDataRow("Kaufpreis Brutto") = gb._TopBrutto
                myDataRow("Vertragssumme Netto") = gb.KVKnetto
                myDataRow("Vertragssumme MwSt") = gb.KVKmwst
                myDataRow("Vertragssumme Brutto") = gb.KVKbrutto
                myDataRow("Mehrpreise Netto") = gb.KVKnettoMP
                myDataRow("Mehrpreise MwSt") = gb.KVKmwstMP
                myDataRow("Mehrpreise Brutto") = gb.KVKbruttoMP
                myDataRow("Verrechnet Netto") = gb.KVKnettoRE
                myDataRow("Verrechnet MwSt") = gb.KVKmwstRE
                myDataRow("Verrechnet Brutto") = gb.KVKbruttoRE
                ' Open net is contract net plus extra costs minus invoiced net. For example,
                ' 100000 + 5000 - 30000 = 75000.
                myDataRow("Offen Netto") = gb.KVKnetto + gb.KVKnettoMP - gb.KVKnettoRE
                ' Open VAT is computed from the rate rather than stored. At 20%, 75000 gives 15000
                ' VAT and, on the next line, 90000 gross.
                myDataRow("Offen MwSt") = (gb.KVKnetto + gb.KVKnettoMP - gb.KVKnettoRE) * gb.KVKmwstproz / 100
                myDataRow("Offen Brutto") = (gb.KVKnetto + gb.KVKnettoMP - gb.KVKnettoRE) + ((gb.KVKnetto + gb.KVKnettoMP - gb.KVKnettoRE) * gb.KVKmwstproz / 100)
                myDataRow("Einbehalt") = gb._KVKeinbehalt
                myDataRow("bezahlt Kunde") = gb._ZahlungKunde
                myDataRow("bezahlt Kunde Netto") = gb._ZahlungKundeNetto
                ' Any failure of the ratio, such as a division by a zero contract gross, is
                ' swallowed so that one contract cannot stop the load, and the cell stays empty.
                ' For example, 45000 paid of 150000 gives "30.0%".
                Try
                    If gb._ZahlungKunde / gb.KVKbrutto > 0 Then myDataRow("BTVG% Kunde") = Format((gb._ZahlungKunde / gb.KVKbrutto) * 100, "#0.0") & "%"
                Catch
                End Try
                ' Gross customer balance is invoiced gross minus paid and is not clamped, so
                ' overpayment shows as a negative value.
                myDataRow("offen Kunde") = gb.KVKbruttoRE - gb._ZahlungKunde
                Dim dblOffenKund As Double = gb.KVKnettoRE - gb._ZahlungKundeNetto
                ' The net balance is forced to 0 whenever the gross balance is not positive, so
                ' net and gross agree on "nothing open".
                If (gb.KVKbruttoRE - gb._ZahlungKunde > 0) = False Then dblOffenKund = 0

                ' Rounding residue is removed. For example, 1000 - 999.995 = 0.005 lies within
                ' ±0.01 and becomes 0.
                If dblOffenKund > -0.01 And dblOffenKund < 0.01 Then dblOffenKund = 0
                myDataRow("offen Kunde Netto") = dblOffenKund
                myDataRow("bezahlt Treuhaender") = gb._ZahlungTH
                myDataRow("Bemerkungen") = gb.KVKbemerkungen
                myDataRow("Hinweis RE-Druck") = gb.KVKbezeichnung
                myDataRow("Bindung") = GBO.A_BO.LadeCodebezeichnung("BINDUNG", gb.KVKfreikonv, "A")
                myDataRow("Verkäufer") = GBO.A_BO.LadeCodebezeichnung("VERKÄUFER", gb.KVKverkaeufer, "A")
                ' Only J, N, A and B are mapped. Any other KVKwbf value leaves the WBF cell empty.
                Select Case gb.KVKwbf
                    Case "J"
                        myDataRow("WBF") = "Ja"
                    Case "N"
                        myDataRow("WBF") = "Nein"
                    Case "A"
                        myDataRow("WBF") = "beantragt"
                    Case "B"
                        myDataRow("WBF") = "bestätigt"
                End Select
                ' Every value other than "J", including an empty one, is shown as "Nein".
                myDataRow("Gebührenbefreiung") = IIf(gb.KVKchkbefr = "J", "Ja", "Nein")
                myDataRow("Garantie10p") = IIf(gb.KVKgarantie = "J", "Ja", "Nein")
                If gb.KVKaeda > "01/01/1900" Then myDataRow("geändert am") = Format(gb.KVKaeda, "d")
                myDataRow("geändert von") = gb.KVKaeuser


                If gb.KVKTHdatanbot > "01/01/1900" Then myDataRow("KVKTHdatanbot") = gb.KVKTHdatanbot.ToShortDateString
                If gb.KVKTHdatentwurf > "01/01/1900" Then myDataRow("KVKTHdatentwurf") = gb.KVKTHdatentwurf.ToShortDateString
                If gb.KVKTHdatvertrag > "01/01/1900" Then myDataRow("KVKTHdatvertrag") = gb.KVKTHdatvertrag.ToShortDateString

                ' Must use the same flag as the schema build, because these columns exist only
                ' when gTHpgm was True then.
                If VELLENIA.syKonstanten.gTHpgm = True Then

                    myDataRow("KVKTHaktenzahl") = gb.KVKTHaktenzahl
                    myDataRow("KVKTHfinanzierung") = GBO.A_BO.LadeCodebezeichnung("FINANZIERUNGKV", gb.KVKTHfinanzierung, "A")
                    myDataRow("KVKTHeigenmittel") = gb.KVKTHeigenmittel
                    If gb.KVKTHdatrak > "01/01/1900" Then myDataRow("KVKTHdatRAK") = gb.KVKTHdatrak.ToShortDateString
                    myDataRow("KVKTHtreuhand") = JaNein(gb.KVKTHtreuhand)
                    If gb.KVKTHdattreuhand > "01/01/1900" Then myDataRow("KVKTHdattreuhand") = gb.KVKTHdattreuhand.ToShortDateString
                    myDataRow("KVKTHvollmacht") = JaNein(gb.KVKTHvollmacht)
                    myDataRow("KVKTHpfandurkunde") = gb.KVKTHpfandurkunde
                    If gb.KVKTHdateingrest > "01/01/1900" Then myDataRow("KVKTHdateingrest") = gb.KVKTHdateingrest.ToShortDateString
                    If gb.KVKTHdateinsw > "01/01/1900" Then myDataRow("KVKTHdateinsw") = gb.KVKTHdateinsw.ToShortDateString
                    myDataRow("KVKTHauslgv") = JaNein(gb.KVKTHauslgv)
                    If gb.KVKTHausldatantrag > "01/01/1900" Then myDataRow("KVKTHausldatantrag") = gb.KVKTHausldatantrag.ToShortDateString
                    If gb.KVKTHausldatbewill > "01/01/1900" Then myDataRow("KVKTHausldatbewill") = gb.KVKTHausldatbewill.ToShortDateString
                    If gb.KVKTHdatfinonline > "01/01/1900" Then myDataRow("KVKTHdatfinonline") = gb.KVKTHdatfinonline.ToShortDateString
                    If gb.KVKTHdatgrundbantrag > "01/01/1900" Then myDataRow("KVKTHdatgrundbantrag") = gb.KVKTHdatgrundbantrag.ToShortDateString
                    If gb.KVKTHdatgrundbzusage > "01/01/1900" Then myDataRow("KVKTHdatgrundbzusage") = gb.KVKTHdatgrundbzusage.ToShortDateString
                    myDataRow("KVKTHtbzahl") = gb.KVKTHtbzahl
                    myDataRow("KVKTHsonder") = gb.KVKTHsonder

                End If

                dT.Rows.Add(myDataRow)
            Next
            ' Binding happens after all rows are added. Clearing ActiveRow leaves no row
            ' preselected.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing
            ' The project field is set from nAnfang, and its value drives the header branch below.
            txtPROJEKTNR.Value = nAnfang
            txtSUBE.Focus()
            ' In the all-projects view the area filter is shown. It falls back to the user's
            ' default area only when it is still empty.
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                If txtBereich.Text = "" Then txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd
            Else
                ' A single project is read again to get its name and country. The area field is
                ' hidden and set to "0".
                Dim oProjekt As New GBO.PROJEKT
                oProjekt = oProjekt.Read_PROJEKT(CLng(txtPROJEKTNR.Value))
                txtPJNAME.Text = oProjekt.PJname
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"
                Dim strGrundbuch As String
                ' Countries other than AT, A and bt get the Grundbuch caption from the LAND code
                ' description, or "Grundbuch" when that description is empty.
                If oProjekt.PJland <> "AT" And oProjekt.PJland <> "A" And oProjekt.PJland <> "bt" Then
                    strGrundbuch = GBO.A_BO.LadeCodebezeichnung_5("LAND", oProjekt.PJland)
                    If strGrundbuch = "" Then strGrundbuch = "Grundbuch"
                    UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Grundbuch").Header.Caption = strGrundbuch
                    UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Grundbuch").ColumnChooserCaption = strGrundbuch
                    ' Bindung is hidden and removed from the column chooser unless the country is
                    ' IT or I, or gCustOpt08 is set.
                    If oProjekt.PJland <> "IT" And oProjekt.PJland <> "I" And VELLENIA.syKonstanten.gCustOpt08 = "" Then
                        'Bindung ausblenden nur für Italien einblenden
                        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").Hidden = True
                        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    End If
                Else
                    strGrundbuch = "Grundbuch"
                    UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Grundbuch").Header.Caption = strGrundbuch
                    UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Grundbuch").ColumnChooserCaption = strGrundbuch
                    If VELLENIA.syKonstanten.gCustOpt08 = "" Then
                        'Bindung ausblenden nur für Italien einblenden
                        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").Hidden = True
                        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    End If
                End If

            End If

            ' A nonempty gCustOpt08 renames Bindung and returns it to the column chooser. It runs
            ' after the project branch, so its caption wins.
            If VELLENIA.syKonstanten.gCustOpt08 <> "" Then
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").Header.Caption = VELLENIA.syKonstanten.gCustOpt08
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ColumnChooserCaption = VELLENIA.syKonstanten.gCustOpt08
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.Default
            Else
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").Header.Caption = "Bindung"
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ColumnChooserCaption = "Bindung"
            End If

            ' PARSY8.x4 "IT" only returns Bindung to the column chooser. It does not clear Hidden,
            ' so the user has to show it from the chooser.
            If GBO.Programmoptionen.PARSY8.x4 = "IT" Then
                UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Bindung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.Default
            End If
            ' The buyer filter is cleared on each call and, when txtSUBE has a value, rebuilt as a
            ' contains match on the combined Käufer text.
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Clear()
            If Me.txtSUBE.Value <> Nothing Then
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, Me.txtSUBE.Value)
            End If
            ' Extended selection with row selectors lets several contracts be selected at once.
            UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ExtendFirstColumn
            UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            ' Any exception is shown in a message box and the method ends. The table and grid keep
            ' whatever was filled before the failure.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KVERTRAG_LST_show")
        End Try

    End Sub


End Class
