' Fills the project detail control, either with defaults for a new project or with the fields of
' an existing record, and decides which inputs may be edited and which tabs are shown. The
' security level for "PROJEKT" is checked first. Level "0" ends the setup at once, and level "1"
' locks almost every input before any data is loaded. The record from the event arguments then
' picks one of two branches, and the branch leaves its mode in Tag ("NEU" or "UPD"). Shared rules
' from program options and further permission checks follow, then portal texts are read for a
' nonzero project number and an optional portal-only view is applied. State is left in the
' control's fields mRec, Tag, lProjektnr, GKsperre and LoadData for other members of the class.
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports GBO.clsPROJEKT
Imports GBO.Modul_Rechnung
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports QRCoder
Imports System.IO
Imports Vintasoft.Imaging

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Entry point that prepares the control for display. The argument e must convert to
    ''' PROJEKT_Args. If it does not, or if it is Nothing, the cast or the call to PROJEKT_Get
    ''' throws, and the outer handler reports the error. xPortal = True opens the control on the
    ''' Portal tab and hides most other tabs; the default False opens it on the Projekt tab.
    ''' </summary>
    Public Sub PROJEKT_DTL_show(sender As Object, e As EventArgs, Optional xPortal As Boolean = False)
        ' Any exception in the whole setup ends up in the single handler at the bottom. It shows a
        ' message box, and every step after the failing line is skipped, so the control can be
        ' left only partly filled and partly locked.
        Try
            PROJEKT_DTL_colors()
            ' PARWWY is read here because its x1 value later decides whether the Portal-2 tab is
            ' visible, both in the normal tab rules and in portal mode.
            PARWWY.Code_lesen("*PAR", "WWY")
            ' This tab is hidden on every call, and no later step makes it visible again.
            TabControl.Tabs("unsichtbar").Visible = False
            ' gSec holds the user's level for the project screen. Only "0" and "1" are handled in
            ' the Select below. Any other value falls through with nothing locked at this point.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "PROJEKT")
            Select Case gSec
                Case "0"
                    ' Leaving here skips reading the record, setting Tag and every visibility rule
                    ' below, so the control stays empty and keeps whatever state it had before.
                    Exit Sub
                Case "1"
                    ' Read-only level: each input gets both Enabled = False and the shared
                    ' disabled appearance, since disabling alone does not change the look. A new
                    ' input control added to the screen must also be added to this block, or level
                    ' "1" users could still edit it.
                    txtPJprojektnr.Enabled = False
                    txtPJprojektnr.Appearance = gAppDisabled
                    txtPJname.Enabled = False
                    txtPJname.Appearance = gAppDisabled
                    txtPJbereich.Enabled = False
                    txtPJbereich.Appearance = gAppDisabled
                    txtPJprojektstatus.Enabled = False
                    txtPJprojektstatus.Appearance = gAppDisabled
                    txtPJprojektart.Enabled = False
                    txtPJprojektart.Appearance = gAppDisabled
                    txtPJkurzzeichen.Enabled = False
                    txtPJkurzzeichen.Appearance = gAppDisabled
                    txtPJplz.Enabled = False
                    txtPJplz.Appearance = gAppDisabled
                    txtPJort.Enabled = False
                    txtPJort.Appearance = gAppDisabled
                    txtPJstrasse.Enabled = False
                    txtPJstrasse.Appearance = gAppDisabled
                    txtPJlage.Enabled = False
                    txtPJlage.Appearance = gAppDisabled
                    txtPJkggemeinde.Enabled = False
                    txtPJkggemeinde.Appearance = gAppDisabled
                    txtPJgstnummer.Enabled = False
                    txtPJgstnummer.Appearance = gAppDisabled
                    txtPJeinlagezahl.Enabled = False
                    txtPJeinlagezahl.Appearance = gAppDisabled
                    txtPJadfinbank.Enabled = False
                    txtPJadfinbank.Appearance = gAppDisabled
                    txtPJadtreuhaender.Enabled = False
                    txtPJadtreuhaender.Appearance = gAppDisabled
                    txtPJadversicherung.Enabled = False
                    txtPJadversicherung.Appearance = gAppDisabled
                    txtPJadbauleiter.Enabled = False
                    txtPJadbauleiter.Appearance = gAppDisabled
                    txtPJadbauherr.Enabled = False
                    txtPJadbauherr.Appearance = gAppDisabled
                    txtPJadenergie.Enabled = False
                    txtPJadenergie.Appearance = gAppDisabled
                    txtPJadgas.Enabled = False
                    txtPJadgas.Appearance = gAppDisabled
                    txtPJadhausverwaltung.Enabled = False
                    txtPJadhausverwaltung.Appearance = gAppDisabled
                    txtPJeinheiten.Enabled = False
                    txtPJeinheiten.Appearance = gAppDisabled
                    txtPJeinheitenM2.Enabled = False
                    txtPJeinheitenM2.Appearance = gAppDisabled
                    txtPJgewerbe.Enabled = False
                    txtPJgewerbe.Appearance = gAppDisabled
                    txtPJgewerbeM2.Enabled = False
                    txtPJgewerbeM2.Appearance = gAppDisabled
                    txtPJtiefgarage.Enabled = False
                    txtPJtiefgarage.Appearance = gAppDisabled
                    txtPJabstellplaetze.Enabled = False
                    txtPJabstellplaetze.Appearance = gAppDisabled
                    txtPJparkplaetze.Enabled = False
                    txtPJparkplaetze.Appearance = gAppDisabled
                    txtPJbaunutzungsziffer.Enabled = False
                    txtPJbaunutzungsziffer.Appearance = gAppDisabled
                    txtPJbaumassezahl.Enabled = False
                    txtPJbaumassezahl.Appearance = gAppDisabled
                    txtPJwbf.Enabled = False
                    txtPJwbf.Appearance = gAppDisabled
                    txtPJwbfmax.Enabled = False
                    txtPJwbfmax.Appearance = gAppDisabled
                    txtPJwbffix.Enabled = False
                    txtPJwbffix.Appearance = gAppDisabled
                    txtPJgrundkosten.Enabled = False
                    txtPJgrundkosten.Appearance = gAppDisabled
                    txtPJkostenRE.Enabled = False
                    txtPJkostenRE.Appearance = gAppDisabled
                    txtPJkostenREvvk.Enabled = False
                    txtPJkostenREvvk.Appearance = gAppDisabled
                    txtPJerloesRE.Enabled = False
                    txtPJerloesRE.Appearance = gAppDisabled
                    txtPJanteil.Enabled = False
                    txtPJanteil.Appearance = gAppDisabled
                    txtPJkvkreg.Enabled = False
                    txtPJkvkreg.Appearance = gAppDisabled
                    txtPJustproz.Enabled = False
                    txtPJustproz.Appearance = gAppDisabled
                    txtPJmwstproz.Enabled = False
                    txtPJmwstproz.Appearance = gAppDisabled
                    txtPJsollzins.Enabled = False
                    txtPJsollzins.Appearance = gAppDisabled
                    txtPJhabenzins.Enabled = False
                    txtPJhabenzins.Appearance = gAppDisabled
                    txtPJbeginndat.Enabled = False
                    txtPJbeginndat.Appearance = gAppDisabled
                    txtPJvertrag.Enabled = False
                    txtPJvertrag.Appearance = gAppDisabled
                    txtPJbaubeginn.Enabled = False
                    txtPJbaubeginn.Appearance = gAppDisabled
                    txtPJbauzeit.Enabled = False
                    txtPJbauzeit.Appearance = gAppDisabled
                    txtPJfertigdat.Enabled = False
                    txtPJfertigdat.Appearance = gAppDisabled
                    txtPJfertigplan.Enabled = False
                    txtPJfertigplan.Appearance = gAppDisabled
                    txtPJbezug.Enabled = False
                    txtPJbezug.Appearance = gAppDisabled
                    txtPJuegabe.Enabled = False
                    txtPJuegabe.Appearance = gAppDisabled
                    txtPJuegabe2.Enabled = False
                    txtPJuegabe2.Appearance = gAppDisabled
                    txtPJuegabe3.Enabled = False
                    txtPJuegabe3.Appearance = gAppDisabled
                    txtPJuegabeP.Enabled = False
                    txtPJuegabeP.Appearance = gAppDisabled
                    txtPJuegabeP2.Enabled = False
                    txtPJuegabeP2.Appearance = gAppDisabled
                    txtPJuegabeP3.Enabled = False
                    txtPJuegabeP3.Appearance = gAppDisabled
                    txtPJuegabe4.Enabled = False
                    txtPJuegabe4.Appearance = gAppDisabled
                    txtPJuegabe5.Enabled = False
                    txtPJuegabe5.Appearance = gAppDisabled
                    txtPJuegabeP4.Enabled = False
                    txtPJuegabeP4.Appearance = gAppDisabled
                    txtPJuegabeP5.Enabled = False
                    txtPJuegabeP5.Appearance = gAppDisabled
                    txtPJendedat.Enabled = False
                    txtPJendedat.Appearance = gAppDisabled
                    txtPJdateinr.Enabled = False
                    txtPJdateinr.Appearance = gAppDisabled
                    txtPJdatverk.Enabled = False
                    txtPJdatverk.Appearance = gAppDisabled
                    txtPJgrundflaeche.Enabled = False
                    txtPJgrundflaeche.Appearance = gAppDisabled
                    txtPJgrundflaechenetto.Enabled = False
                    txtPJgrundflaechenetto.Appearance = gAppDisabled
                    txtPJbrugeschfl.Enabled = False
                    txtPJbrugeschfl.Appearance = gAppDisabled
                    txtPJbrugeschflUG.Enabled = False
                    txtPJbrugeschflUG.Appearance = gAppDisabled
                    txtPJkubatur.Enabled = False
                    txtPJkubatur.Appearance = gAppDisabled
                    txtPJnutzwerte.Enabled = False
                    txtPJnutzwerte.Appearance = gAppDisabled
                    txtPJgrundbuchsanteile.Enabled = False
                    txtPJgrundbuchsanteile.Appearance = gAppDisabled
                    txtPJnetflwohnen.Enabled = False
                    txtPJnetflwohnen.Appearance = gAppDisabled
                    txtPJnetflbuero.Enabled = False
                    txtPJnetflbuero.Appearance = gAppDisabled
                    txtPJnetflgeschaeft.Enabled = False
                    txtPJnetflgeschaeft.Appearance = gAppDisabled
                    txtPJnetflgesamt.Enabled = False
                    txtPJnetflgesamt.Appearance = gAppDisabled
                    txtPJfllagerkeller.Enabled = False
                    txtPJfllagerkeller.Appearance = gAppDisabled
                    txtPJfltiefgarage.Enabled = False
                    txtPJfltiefgarage.Appearance = gAppDisabled
                    txtPJflallgemeinbereiche.Enabled = False
                    txtPJflallgemeinbereiche.Appearance = gAppDisabled
                    txtPJbebauteflaeche.Enabled = False
                    txtPJbebauteflaeche.Appearance = gAppDisabled
                    txtPJbefestflaeche.Enabled = False
                    txtPJbefestflaeche.Appearance = gAppDisabled
                    txtPJwandfaktor.Enabled = False
                    txtPJwandfaktor.Appearance = gAppDisabled
                    txtPJbemerkung.Enabled = False
                    txtPJbemerkung.Appearance = gAppDisabled
                    txtPJvvdokument1.Enabled = False
                    txtPJvvdokument1.Appearance = gAppDisabled
                    txtPJvvdokument2.Enabled = False
                    txtPJvvdokument2.Appearance = gAppDisabled
                    txtPJwvdokument.Enabled = False
                    txtPJwvdokument.Appearance = gAppDisabled
                    txtPJwvdokument2.Enabled = False
                    txtPJwvdokument2.Appearance = gAppDisabled
                    txtPJzfdokument.Enabled = False
                    txtPJzfdokument.Appearance = gAppDisabled
                    ' The order of the Appearance and Enabled assignments has no effect; both are
                    ' set before the control is shown.
                    txtPJletztrenr.Appearance = gAppDisabled
                    txtPJletztrenr.Enabled = False
                    txtPJbankblz.Enabled = False
                    txtPJbankblz.Appearance = gAppDisabled
                    txtPJbank.Enabled = False
                    txtPJbank.Appearance = gAppDisabled
                    txtPJbankbic.Enabled = False
                    txtPJbankbic.Appearance = gAppDisabled
                    txtPJbankkonto.Enabled = False
                    txtPJbankkonto.Appearance = gAppDisabled
                    txtPJbankiban.Enabled = False
                    txtPJbankiban.Appearance = gAppDisabled
                    txtPJbankWortlaut.Enabled = False
                    txtPJbankWortlaut.Appearance = gAppDisabled
                    txtPJbankblzTH.Enabled = False
                    txtPJbankblzTH.Appearance = gAppDisabled
                    txtPJbankTH.Enabled = False
                    txtPJbankTH.Appearance = gAppDisabled
                    txtPJbankbicTH.Enabled = False
                    txtPJbankbicTH.Appearance = gAppDisabled
                    txtPJbankkontoTH.Enabled = False
                    txtPJbankkontoTH.Appearance = gAppDisabled
                    txtPJbankibanTH.Enabled = False
                    txtPJbankibanTH.Appearance = gAppDisabled
                    txtPJbankWortlautTH.Enabled = False
                    txtPJbankWortlautTH.Appearance = gAppDisabled
                    txtPJbankkontoMV.Enabled = False
                    txtPJbankkontoMV.Appearance = gAppDisabled
                    txtPJbankibanMV.Enabled = False
                    txtPJbankibanMV.Appearance = gAppDisabled
                    txtPJBankMV.Enabled = False
                    txtPJBankMV.Appearance = gAppDisabled
                    txtPJbankblzMV.Enabled = False
                    txtPJbankblzMV.Appearance = gAppDisabled
                    txtPJbankbicMV.Enabled = False
                    txtPJbankbicMV.Appearance = gAppDisabled
                    txtPJbankWortlautMV.Enabled = False
                    txtPJbankWortlautMV.Appearance = gAppDisabled
                    txtPJmandant.Enabled = False
                    txtPJmandant.Appearance = gAppDisabled
                    txtPJsteuertyp.Enabled = False
                    txtPJsteuertyp.Appearance = gAppDisabled
                    txtPJlaufzeitHb.Enabled = False
                    txtPJlaufzeitHb.Appearance = gAppDisabled
                    txtPJlaufzeitHbMon.Enabled = False
                    txtPJlaufzeitHbMon.Appearance = gAppDisabled
                    txtPJland.Enabled = False
                    txtPJland.Appearance = gAppDisabled
                    txtPJland2.Enabled = False
                    txtPJland2.Appearance = gAppDisabled
                    txtPJland3.Enabled = False
                    txtPJland3.Appearance = gAppDisabled
                    txtPJzahlplan.Enabled = False
                    txtPJzahlplan.Appearance = gAppDisabled
                    txtPJwcd.Enabled = False
                    txtPJwcd.Appearance = gAppDisabled
                    txtPJloek.Enabled = False
                    txtPJloek.Appearance = gAppDisabled
                    txtPJprojektnrDok.Enabled = False
                    txtPJprojektnrDok.Appearance = gAppDisabled
                    txtPJprojektnrMng.Enabled = False
                    txtPJprojektnrMng.Appearance = gAppDisabled
                    ' Two controls locked in this block can change again later. ChkPJweb is
                    ' enabled in the edit branch when gPgmWW is set or gPgmIP > 0. cmdOK is shown
                    ' again when the portal permission is not "0" or when xPortal is True.
                    ChkPJweb.Enabled = False
                    ChkPJweb.Appearance = gAppDisabled
                    txtPJrohbau.Enabled = False
                    txtPJrohbau.Appearance = gAppDisabled
                    txtPJdach.Enabled = False
                    txtPJdach.Appearance = gAppDisabled
                    txtPJinstall.Enabled = False
                    txtPJinstall.Appearance = gAppDisabled
                    txtPJfliesen.Enabled = False
                    txtPJfliesen.Appearance = gAppDisabled
                    txtPJfenster.Enabled = False
                    txtPJfenster.Appearance = gAppDisabled
                    txtPJuserfibu.Enabled = False
                    txtPJuserfibu.Appearance = gAppDisabled
                    txtPJuserZF.Enabled = False
                    txtPJuserZF.Appearance = gAppDisabled
                    txtPJuserfibu2.Enabled = False
                    txtPJuserfibu2.Appearance = gAppDisabled
                    txtPJuserZF2.Enabled = False
                    txtPJuserZF2.Appearance = gAppDisabled
                    txtPJsachb.Enabled = False
                    txtPJsachb.Appearance = gAppDisabled
                    txtPJuserMNG.Enabled = False
                    txtPJuserMNG.Appearance = gAppDisabled
                    txtPJuserPF1.Enabled = False
                    txtPJuserPF1.Appearance = gAppDisabled
                    txtPJuserPF2.Enabled = False
                    txtPJuserPF2.Appearance = gAppDisabled
                    txtPJdirCloud.Enabled = False
                    txtPJdirCloud.Appearance = gAppDisabled
                    txtPJdirCQR.Enabled = False
                    txtPJdirCQR.Appearance = gAppDisabled
                    txtPJmailref.Enabled = False
                    txtPJmailref.Appearance = gAppDisabled
                    txtPJland.Enabled = False
                    txtPJland.Appearance = gAppDisabled
                    txtPJland2.Enabled = False
                    txtPJland2.Appearance = gAppDisabled
                    txtPJland3.Enabled = False
                    txtPJland3.Appearance = gAppDisabled
                    txtPJzahlplan.Enabled = False
                    txtPJzahlplan.Appearance = gAppDisabled
                    txtPJvbkAN.Enabled = False
                    txtPJvbkAN.Appearance = gAppDisabled
                    txtPJvbkEN.Enabled = False
                    txtPJvbkEN.Appearance = gAppDisabled
                    txtPJvbkSF.Enabled = False
                    txtPJvbkSF.Appearance = gAppDisabled

                    txtPJrekreis.Enabled = False
                    txtPJrekreis.Appearance = gAppDisabled

                    txtPJvksperre.Enabled = False
                    txtPJvksperre.Appearance = gAppDisabled

                    txtPJprsperre.Enabled = False
                    txtPJprsperre.Appearance = gAppDisabled

                    txtPJrohliste.Enabled = False
                    txtPJrohliste.Appearance = gAppDisabled

                    txtPJbasvst.Enabled = False
                    txtPJbasvst.Appearance = gAppDisabled

                    txtPJvbkbmd.Enabled = False
                    txtPJvbkbmd.Appearance = gAppDisabled

                    txtPJdb1vj.Enabled = False
                    txtPJdb1vj.Appearance = gAppDisabled

                    txtPJfinanzierung.Enabled = False
                    txtPJfinanzierung.Appearance = gAppDisabled

                    txtXXXbauflächenzahl.Appearance = gAppDisabled
                    txtXXXbauflächenzahl.Enabled = False

                    txtXXXurzunnf.Appearance = gAppDisabled
                    txtXXXurzunnf.Enabled = False

                    txtXXXwandflächen.Appearance = gAppDisabled
                    txtXXXwandflächen.Enabled = False

                    txtPJgarantie.Enabled = False
                    txtPJgarantie.Appearance = gAppDisabled

                    txtPJmailQR.Enabled = False
                    txtPJmailQR.Appearance = gAppDisabled

                    txtPJnabzvst.Appearance = gAppDisabled
                    txtPJnabzvst.Enabled = False

                    txtPJhwbwert.Enabled = False
                    txtPJhwbwert.Appearance = gAppDisabled

                    txtPJhwbklasse.Enabled = False
                    txtPJhwbklasse.Appearance = gAppDisabled

                    txtPJbaubeginnVS.Enabled = False
                    txtPJbaubeginnVS.Appearance = gAppDisabled
                    txtPJrohbauVS.Enabled = False
                    txtPJrohbauVS.Appearance = gAppDisabled
                    txtPJdachVS.Enabled = False
                    txtPJdachVS.Appearance = gAppDisabled
                    txtPJfliesenVS.Enabled = False
                    txtPJfliesenVS.Appearance = gAppDisabled
                    txtPJfensterVS.Enabled = False
                    txtPJfensterVS.Appearance = gAppDisabled
                    txtPJinstallVS.Enabled = False
                    txtPJinstallVS.Appearance = gAppDisabled
                    txtPJfertigdatVS.Enabled = False
                    txtPJfertigdatVS.Appearance = gAppDisabled
                    txtPJbezugVS.Enabled = False
                    txtPJbezugVS.Appearance = gAppDisabled
                    txtPJteamlk.Enabled = False
                    txtPJteamlk.Appearance = gAppDisabled
                    txtPJteamlp.Enabled = False
                    txtPJteamlp.Appearance = gAppDisabled
                    txtPJteamvk.Enabled = False
                    txtPJteamvk.Appearance = gAppDisabled
                    txtPJteambl.Enabled = False
                    txtPJteambl.Appearance = gAppDisabled

                    ' The document grid is locked through its layout appearance and its Enabled
                    ' flag, because a grid has no single text value to lock.
                    DOKVL.DisplayLayout.Appearance = gAppDisabled
                    DOKVL.Enabled = False

                    ' The confirm button is hidden for read-only users. See the note above on the
                    ' later steps that can show it again.
                    cmdOK.Visible = False

            End Select

            ' The event arguments carry the project record. A Nothing record means a new project
            ' is being created.
            Dim arg As PROJEKT_Args = e
            ' mRec stays in a field of the control, so other members of the class can work with
            ' the same record after this call.
            mRec = arg.PROJEKT_Get
            If mRec Is Nothing Then
                ' Tag "NEU" marks new-project mode. It is checked again further down, to keep
                ' cmdSTAMM disabled and to disable the Liquidität tab.
                Tag = "NEU"
                lblHeader.Text = "Neues Projekt"
                ' When PARSY6.x5 is "J", the next project number is fetched from the business
                ' layer. Otherwise the number starts at 0.
                If Programmoptionen.PARSY6.x5 = "J" Then
                    txtPJprojektnr.Text = A_BO.PJ_GetProjektnr()
                Else
                    ' With 0 here, lProjektnr also becomes 0 further down, which skips reading the
                    ' portal texts. A number fetched above is nonzero, so that read does run for a
                    ' new project.
                    txtPJprojektnr.Text = 0
                End If
                txtPJname.Text = Nothing
                ' Each code table is loaded with the "A" argument before a default is chosen.
                ' Bereich and Projektart are preselected by the text "0", Projektstatus by its
                ' first list position.
                txtPJbereich.DataSource = A_BO.LadeCodetabelle("BEREICH", "A")
                txtPJbereich.Text = "0"
                txtPJprojektstatus.DataSource = A_BO.LadeCodetabelle("PROJEKTSTATUS", "A")
                txtPJprojektstatus.SelectedIndex = 0
                txtPJprojektart.DataSource = A_BO.LadeCodetabelle("PROJEKTART", "A")
                txtPJprojektart.Text = "0"
                txtPJkurzzeichen.Text = Nothing
                txtPJplz.Text = Nothing
                txtPJort.Text = Nothing
                txtPJstrasse.Text = Nothing
                txtPJlage.Text = Nothing
                txtPJkggemeinde.Text = Nothing
                txtPJgstnummer.Text = Nothing
                txtPJeinlagezahl.Text = Nothing
                ' These reference fields start at 0 rather than empty, which matches the numeric
                ' values the edit branch copies into them from the record.
                txtPJadfinbank.Text = 0
                txtPJadtreuhaender.Text = 0
                txtPJadversicherung.Text = 0
                txtPJadbauleiter.Text = 0
                txtPJadbauherr.Text = 0
                txtPJadenergie.Text = 0
                txtPJadgas.Text = 0
                txtPJadhausverwaltung.Text = 0
                txtPJeinheiten.Text = 0
                txtPJeinheitenM2.Text = 0
                txtPJgewerbe.Text = 0
                txtPJgewerbeM2.Text = 0
                txtPJtiefgarage.Text = 0
                txtPJabstellplaetze.Text = 0
                txtPJparkplaetze.Text = 0
                txtPJbaunutzungsziffer.Text = 0
                txtPJbaumassezahl.Text = 0
                txtPJwbf.Text = 0
                txtPJwbfmax.Text = 0
                txtPJwbffix.Text = 0
                txtPJgrundkosten.Text = 0
                txtPJkostenRE.Text = 0
                txtPJkostenREvvk.Text = 0
                txtPJerloesRE.Text = 0
                txtPJanteil.Value = 0
                txtPJustproz.Text = 0
                txtPJmwstproz.Text = 0
                txtPJsollzins.Text = 0
                txtPJhabenzins.Text = 0
                ' Date fields are cleared with Nothing, so a new project shows no dates until the
                ' user enters them.
                txtPJbeginndat.Text = Nothing
                txtPJvertrag.Text = Nothing
                txtPJbaubeginn.Text = Nothing
                txtPJrohbau.Text = Nothing
                txtPJdach.Text = Nothing
                txtPJfliesen.Text = Nothing
                txtPJfenster.Text = Nothing
                txtPJinstall.Text = Nothing
                txtPJbauzeit.Text = 0
                txtPJfertigdat.Text = Nothing
                txtPJfertigplan.Text = Nothing
                txtPJbezug.Text = Nothing
                txtPJuegabe.Text = Nothing
                txtPJuegabe2.Text = Nothing
                txtPJuegabe3.Text = Nothing
                txtPJuegabe4.Text = Nothing
                txtPJuegabe5.Text = Nothing
                ' The five percentage fields that go with the uegabe dates start at 0. The dates
                ' themselves were cleared just above.
                txtPJuegabeP.Value = 0
                txtPJuegabeP2.Value = 0
                txtPJuegabeP3.Value = 0
                txtPJuegabeP4.Value = 0
                txtPJuegabeP5.Value = 0
                txtPJgarantie.Text = Nothing
                txtPJendedat.Text = Nothing
                txtPJdateinr.Text = Nothing
                txtPJdatverk.Text = Nothing
                txtPJgrundflaeche.Text = 0
                txtPJgrundflaechenetto.Text = 0
                txtPJbrugeschfl.Text = 0
                txtPJbrugeschflUG.Text = 0
                txtPJkubatur.Text = 0
                txtPJnutzwerte.Text = 0
                txtPJgrundbuchsanteile.Text = 0
                txtPJnetflwohnen.Text = 0
                txtPJnetflbuero.Text = 0
                txtPJnetflgeschaeft.Text = 0
                txtPJnetflgesamt.Text = 0
                txtPJfllagerkeller.Text = 0
                txtPJfltiefgarage.Text = 0
                txtPJflallgemeinbereiche.Text = 0
                txtPJbebauteflaeche.Text = 0
                txtPJbefestflaeche.Text = 0
                txtPJwandfaktor.Text = 0
                txtPJbemerkung.Text = Nothing
                txtPJvvdokument1.Text = Nothing
                txtPJvvdokument2.Text = Nothing
                txtPJwvdokument.Text = Nothing
                txtPJwvdokument2.Text = Nothing
                txtPJzfdokument.Text = Nothing
                ' All nine dokRE document fields and the logo field start empty, so a new project
                ' has no templates assigned.
                txtPJdokRE0.Text = Nothing
                txtPJdokRE1.Text = Nothing
                txtPJdokRE2.Text = Nothing
                txtPJdokRE3.Text = Nothing
                txtPJdokRE4.Text = Nothing
                txtPJdokRE5.Text = Nothing
                txtPJdokRE6.Text = Nothing
                txtPJdokRE7.Text = Nothing
                txtPJdokRE8.Text = Nothing
                txtPJlogo.Text = Nothing
                txtPJletztrenr.Text = 0
                txtPJbankblz.Text = Nothing
                txtPJbank.Text = Nothing
                txtPJbankbic.Text = Nothing
                txtPJbankkonto.Text = Nothing
                txtPJbankiban.Text = Nothing
                txtPJbankWortlaut.Text = Nothing
                txtPJbankblzTH.Text = Nothing
                txtPJbankTH.Text = Nothing
                txtPJbankbicTH.Text = Nothing
                txtPJbankkontoTH.Text = Nothing
                txtPJbankibanTH.Text = Nothing
                txtPJbankWortlautTH.Text = Nothing
                txtPJbankkontoMV.Text = Nothing
                txtPJbankibanMV.Text = Nothing
                txtPJBankMV.Text = Nothing
                txtPJbankblzMV.Text = Nothing
                txtPJbankbicMV.Text = Nothing
                txtPJbankWortlautMV.Text = Nothing
                ' Both alternative project numbers start at 0 rather than empty.
                txtPJprojektnrDok.Text = 0
                txtPJprojektnrMng.Text = 0
                txtPJmandant.Text = Nothing
                ' Tax type "E" is the default. The edit branch uses the same "E" when a stored
                ' record has no tax type.
                txtPJsteuertyp.Text = "E"
                txtPJlaufzeitHb.Text = Nothing
                txtPJlaufzeitHbMon.Text = 0
                ' The currency table is bound first and then EUR is preselected by text.
                txtPJwcd.DataSource = A_BO.LadeCodetabelle("WÄHRUNG", "A")
                txtPJwcd.Text = "EUR"
                txtPJland.DataSource = A_BO.LadeCodetabelle("LAND", "A")
                ' The country default comes from PARSY8.x4. It must be set before the payment-plan
                ' list is loaded two steps below, because that list is built for txtPJland.Value.
                txtPJland.Text = Programmoptionen.PARSY8.x4
                txtPJland2.DataSource = A_BO.LadeCodetabelle("VERKAUFSSTEUERUNG", "A")
                txtPJland2.SelectedIndex = 0
                txtPJland3.DataSource = A_BO.LadeCodetabelle("GEW_VARIANTE", "A")
                txtPJland3.SelectedIndex = 0
                ' Payment plans are loaded for the "**" argument, the selected country and True,
                ' and then the first entry is preselected.
                txtPJzahlplan.DataSource = A_BO.LadeZahlpläne("**", txtPJland.Value, True)
                txtPJzahlplan.SelectedIndex = 0
                'User
                txtPJuserfibu.Text = Nothing
                txtPJuserZF.Text = Nothing
                txtPJuserfibu2.Text = Nothing
                txtPJuserZF2.Text = Nothing
                txtPJsachb.Text = Nothing
                txtPJuserMNG.Text = Nothing
                ' mailref starts as "N" and mailQR as "0". The edit branch also falls back to "0"
                ' for mailQR when the stored value is empty.
                txtPJmailref.Text = "N"
                txtPJmailQR.Text = "0"
                ' The number-range table is bound and its first entry preselected, as is done for
                ' the other code lists.
                txtPJrekreis.DataSource = A_BO.LadeCodetabelle("RENRKREIS", "A")
                txtPJrekreis.SelectedIndex = 0

                ' Both lock fields start as "N" for a new project.
                txtPJvksperre.Text = "N"
                txtPJprsperre.Text = "N"

                txtPJrohliste.Text = "N"

                ' New projects get "P" here. The edit branch substitutes "1" when a stored record
                ' has an empty value.
                txtPJbasvst.Text = "P"

                txtPJdb1vj.Value = 0

                txtPJfinanzierung.DataSource = A_BO.LadeCodetabelle("FINANZIERUNG", "A")
                txtPJfinanzierung.SelectedIndex = 0

                ' The accounting interface follows PARFB1.x1: "V" gives "MELLATRA", "B" gives "BMD",
                ' and anything else leaves it empty. The field is shown only when PARFB1.x1 is not
                ' "N".
                txtPJvbkbmd.Value = ""

                If Programmoptionen.PARFB1.x1 = "V" Then
                    txtPJvbkbmd.Value = "MELLATRA"
                End If

                If Programmoptionen.PARFB1.x1 = "B" Then
                    txtPJvbkbmd.Value = "BMD"
                End If

                ' Numeric defaults for the two fields that follow the accounting-interface block.
                txtPJnabzvst.Value = 0

                txtPJhwbwert.Value = 0

                txtPJhwbklasse.Value = " "

                ' Liquidity defaults: txtPJlq starts at 20, both liquidity checkboxes unchecked,
                ' the liquidity date empty and the financing and interest amounts at 0.
                txtPJlq.Value = 20
                chkPJlqbbf.Checked = False
                chkPJlqman.Checked = False
                txtPJliquid.Value = Nothing
                txtPJfingst.Value = 0
                txtPJfinbau.Value = 0
                txtPJfinbauvk.Value = 0
                txtPJeigen.Value = 0
                txtPJzins.Value = 0

                ' The eight PQ dates start empty, and the matching przPQ percentages below start
                ' at 0.
                txtPQbaubeginn.Value = Nothing
                txtPQrohbau.Value = Nothing
                txtPQdach.Value = Nothing
                txtPQinstall.Value = Nothing
                txtPQfenster.Value = Nothing
                txtPQfliesen.Value = Nothing
                txtPQbezug.Value = Nothing
                txtPQfertigdat.Value = Nothing

                przPQbaubeginn.Value = 0
                przPQrohbau.Value = 0
                przPQdach.Value = 0
                przPQinstall.Value = 0
                przPQfenster.Value = 0
                przPQfliesen.Value = 0
                przPQbezug.Value = 0
                przPQfertigdat.Value = 0

                ' All eight VS checkboxes start unchecked. In the edit branch they come from the
                ' matching PJ...VS record fields.
                txtPJbaubeginnVS.Checked = False
                txtPJrohbauVS.Checked = False
                txtPJdachVS.Checked = False
                txtPJfliesenVS.Checked = False
                txtPJfensterVS.Checked = False
                txtPJinstallVS.Checked = False
                txtPJfertigdatVS.Checked = False
                txtPJbezugVS.Checked = False

                ' The four team fields and the two BAS audit fields start as empty strings.
                txtPJteamlk.Text = ""
                txtPJteamlp.Text = ""
                txtPJteamvk.Text = ""
                txtPJteambl.Text = ""

                txtPJaeuserBAS.Text = ""
                txtPJaedatBAS.Text = ""

                txtPJloek.Text = Nothing
                ChkPJweb.Checked = False

                ' The creation and change dates stay empty for a new record, while both user
                ' fields already show the current Windows user.
                txtPJaeda.Text = Nothing
                txtPJaeuser.Text = gWinUser
                txtPJerda.Text = Nothing
                txtPJeruser.Text = gWinUser
                ' The web checkbox is always locked for a new project. Only the edit branch can
                ' enable it.
                ChkPJweb.Enabled = False
                ChkPJweb.Appearance = gAppDisabled
                ' Bank name, BIC, IBAN and wording are prefilled from PARPJ0.x1 to x4. They
                ' overwrite the Nothing values set earlier in this branch because they run later.
                txtPJbank.Text = Programmoptionen.PARPJ0.x1
                txtPJbankbic.Text = Programmoptionen.PARPJ0.x2
                txtPJbankiban.Text = Programmoptionen.PARPJ0.x3
                txtPJbankWortlaut.Text = Programmoptionen.PARPJ0.x4

            Else
                ' Tag "UPD" marks edit mode, which enables cmdSTAMM further down.
                Tag = "UPD"
                ' The header shows the record's short code between » and «.
                lblHeader.Text = "Projekt » " & mRec.PJkurzzeichen & " «"
                ' The project number is locked for every existing record, whatever the security
                ' level. Nothing in this method enables it again.
                txtPJprojektnr.Enabled = False
                txtPJprojektnr.Appearance = gAppDisabled
                txtPJprojektnr.Text = mRec.PJprojektnr
                ' The web checkbox becomes editable only when gPgmWW is set or gPgmIP is above 0.
                ' The portal permission check further down can lock it again.
                If gPgmWW Or gPgmIP > 0 Then
                    ChkPJweb.Enabled = True
                    ChkPJweb.Appearance = Nothing
                End If
                txtPJname.Text = mRec.PJname
                ' For each combo, the DataSource is assigned before Text, so the stored code is
                ' matched against the freshly bound list instead of being replaced when the list
                ' is bound.
                txtPJbereich.DataSource = A_BO.LadeCodetabelle("BEREICH", "A")
                txtPJbereich.Text = mRec.PJbereich
                txtPJprojektstatus.DataSource = A_BO.LadeCodetabelle("PROJEKTSTATUS", "A")
                txtPJprojektstatus.Text = mRec.PJprojektstatus
                txtPJprojektart.DataSource = A_BO.LadeCodetabelle("PROJEKTART", "A")
                txtPJprojektart.Text = mRec.PJprojektart
                txtPJkurzzeichen.Text = mRec.PJkurzzeichen
                txtPJplz.Text = mRec.PJplz
                txtPJort.Text = mRec.PJort
                txtPJstrasse.Text = mRec.PJstrasse
                txtPJlage.Text = mRec.PJlage
                txtPJkggemeinde.Text = mRec.PJkggemeinde
                txtPJgstnummer.Text = mRec.PJgstnummer
                txtPJeinlagezahl.Text = mRec.PJeinlagezahl
                ' The reference fields are copied as stored. Their order here differs from the
                ' read-only block, but each field is still copied exactly once.
                txtPJadfinbank.Text = mRec.PJadfinbank
                txtPJadtreuhaender.Text = mRec.PJadtreuhaender
                txtPJadversicherung.Text = mRec.PJadversicherung
                txtPJadbauleiter.Text = mRec.PJadbauleiter
                txtPJadenergie.Text = mRec.PJadenergie
                txtPJadgas.Text = mRec.PJadgas
                txtPJadhausverwaltung.Text = mRec.PJadhausverwaltung
                txtPJadbauherr.Text = mRec.PJadbauherr
                txtPJeinheiten.Text = mRec.PJeinheiten
                txtPJeinheitenM2.Text = mRec.PJeinheitenM2
                txtPJgewerbe.Text = mRec.PJgewerbe
                txtPJgewerbeM2.Text = mRec.PJgewerbeM2
                txtPJtiefgarage.Text = mRec.PJtiefgarage
                txtPJabstellplaetze.Text = mRec.PJabstellplaetze
                txtPJparkplaetze.Text = mRec.PJparkplaetze
                txtPJbaunutzungsziffer.Text = mRec.PJbaunutzungsziffer
                txtPJbaumassezahl.Text = mRec.PJbaumassezahl
                txtPJwbf.Text = mRec.PJwbf
                txtPJwbfmax.Text = mRec.PJwbfmax
                txtPJwbffix.Text = mRec.PJwbffix
                txtPJgrundkosten.Text = mRec.PJgrundkosten
                txtPJkostenRE.Text = mRec.PJkostenRE
                txtPJkostenREvvk.Text = mRec.PJkostenREvvk
                txtPJerloesRE.Text = mRec.PJerloesRE
                txtPJanteil.Value = mRec.PJanteil
                txtPJustproz.Text = mRec.PJustproz
                txtPJmwstproz.Text = mRec.PJmwstproz
                txtPJsollzins.Text = mRec.PJsollzins
                txtPJhabenzins.Text = mRec.PJhabenzins
                ' txtPJkvkreg is filled only in this branch; the new-project branch leaves it as
                ' it is.
                txtPJkvkreg.Text = mRec.PJkvkreg

                ' A date on or before 1 January 1900 counts as "no date". The field is then not
                ' assigned and keeps whatever the control already holds. For example, a stored
                ' 01.01.1900 leaves txtPJbeginndat unchanged, while 02.01.1900 is shown.
                If mRec.PJbeginndat > #1/1/1900# Then txtPJbeginndat.Text = mRec.PJbeginndat
                If mRec.PJvertrag > #1/1/1900# Then txtPJvertrag.Text = mRec.PJvertrag
                If mRec.PJbaubeginn > #1/1/1900# Then txtPJbaubeginn.Text = mRec.PJbaubeginn
                If mRec.PJrohbau > #1/1/1900# Then txtPJrohbau.Text = mRec.PJrohbau
                If mRec.PJdach > #1/1/1900# Then txtPJdach.Text = mRec.PJdach
                If mRec.PJfliesen > #1/1/1900# Then txtPJfliesen.Text = mRec.PJfliesen
                If mRec.PJinstall > #1/1/1900# Then txtPJinstall.Text = mRec.PJinstall
                If mRec.PJfenster > #1/1/1900# Then txtPJfenster.Text = mRec.PJfenster

                ' The construction time is numeric and is copied without the date check.
                txtPJbauzeit.Text = mRec.PJbauzeit
                If mRec.PJfertigdat > #1/1/1900# Then txtPJfertigdat.Text = mRec.PJfertigdat
                If mRec.PJfertigplan > #1/1/1900# Then txtPJfertigplan.Text = mRec.PJfertigplan
                If mRec.PJbezug > #1/1/1900# Then txtPJbezug.Text = mRec.PJbezug
                If mRec.PJuegabe > #1/1/1900# Then txtPJuegabe.Text = mRec.PJuegabe
                If mRec.PJuegabe2 > #1/1/1900# Then txtPJuegabe2.Text = mRec.PJuegabe2
                If mRec.PJuegabe3 > #1/1/1900# Then txtPJuegabe3.Text = mRec.PJuegabe3
                If mRec.PJuegabe4 > #1/1/1900# Then txtPJuegabe4.Text = mRec.PJuegabe4
                If mRec.PJuegabe5 > #1/1/1900# Then txtPJuegabe5.Text = mRec.PJuegabe5


                ' The five uegabe percentages are copied through Value, while their dates above go
                ' through the 1900 check.
                txtPJuegabeP.Value = mRec.PJuegabeP
                txtPJuegabeP2.Value = mRec.PJuegabeP2
                txtPJuegabeP3.Value = mRec.PJuegabeP3
                txtPJuegabeP4.Value = mRec.PJuegabeP4
                txtPJuegabeP5.Value = mRec.PJuegabeP5
                If mRec.PJendedat > #1/1/1900# Then txtPJendedat.Text = mRec.PJendedat
                If mRec.PJdateinr > #1/1/1900# Then txtPJdateinr.Text = mRec.PJdateinr
                If mRec.PJdatverk > #1/1/1900# Then txtPJdatverk.Text = mRec.PJdatverk
                ' The date part of the term only shows a real date. The month count below is
                ' always copied.
                If mRec.PJlaufzeitHb > #1/1/1900# Then txtPJlaufzeitHb.Text = mRec.PJlaufzeitHb
                txtPJlaufzeitHbMon.Text = mRec.PJlaufzeitHbMon
                If mRec.PJgarantie > #1/1/1900# Then txtPJgarantie.Text = mRec.PJgarantie
                txtPJgrundflaeche.Text = mRec.PJgrundflaeche
                ' Some numeric fields are set through Value and others through Text. Both forms
                ' carry the stored value into the editor.
                txtPJgrundflaechenetto.Value = mRec.PJgrundflaechenetto
                txtPJbrugeschfl.Text = mRec.PJbrugeschfl
                txtPJbrugeschflUG.Value = mRec.PJbrugeschflUG
                txtPJkubatur.Text = mRec.PJkubatur
                txtPJnutzwerte.Text = mRec.PJnutzwerte
                txtPJgrundbuchsanteile.Text = mRec.PJgrundbuchsanteile
                txtPJnetflwohnen.Text = mRec.PJnetflwohnen
                txtPJnetflbuero.Text = mRec.PJnetflbuero
                txtPJnetflgeschaeft.Text = mRec.PJnetflgeschaeft
                txtPJnetflgesamt.Text = mRec.PJnetflgesamt
                txtPJfllagerkeller.Text = mRec.PJfllagerkeller
                txtPJfltiefgarage.Text = mRec.PJfltiefgarage
                txtPJflallgemeinbereiche.Text = mRec.PJflallgemeinbereiche
                txtPJbebauteflaeche.Text = mRec.PJbebauteflaeche
                txtPJbefestflaeche.Text = mRec.PJbefestflaeche
                txtPJwandfaktor.Text = mRec.PJwandfaktor
                txtPJbemerkung.Text = mRec.PJbemerkung
                txtPJvvdokument1.Text = mRec.PJvvdokument1
                txtPJvvdokument2.Text = mRec.PJvvdokument2
                txtPJwvdokument.Text = mRec.PJwvdokument
                txtPJwvdokument2.Text = mRec.PJwvdokument2
                txtPJzfdokument.Text = mRec.PJzfdokument
                ' The nine dokRE template fields and the logo are copied one for one from the
                ' record.
                txtPJdokRE0.Text = mRec.PJdokRE0
                txtPJdokRE1.Text = mRec.PJdokRE1
                txtPJdokRE2.Text = mRec.PJdokRE2
                txtPJdokRE3.Text = mRec.PJdokRE3
                txtPJdokRE4.Text = mRec.PJdokRE4
                txtPJdokRE5.Text = mRec.PJdokRE5
                txtPJdokRE6.Text = mRec.PJdokRE6
                txtPJdokRE7.Text = mRec.PJdokRE7
                txtPJdokRE8.Text = mRec.PJdokRE8
                txtPJlogo.Text = mRec.PJlogo
                ' The last number is assigned through Value, matching the 0 default the
                ' new-project branch sets through Text.
                txtPJletztrenr.Value = mRec.PJletztrenr
                txtPJbankkonto.Text = mRec.PJbankkonto
                txtPJbankiban.Text = mRec.PJbankiban
                txtPJbank.Text = mRec.PJbank
                txtPJbankblz.Text = mRec.PJbankblz
                txtPJbankbic.Text = mRec.PJbankbic
                txtPJbankWortlaut.Text = mRec.PJbankWortlaut
                ' The second and third bank blocks (TH and MV suffixes) are copied field by field
                ' from the matching record properties.
                txtPJbankkontoTH.Text = mRec.PJbankkontoTH
                txtPJbankibanTH.Text = mRec.PJbankibanTH
                txtPJbankTH.Text = mRec.PJbankTH
                txtPJbankblzTH.Text = mRec.PJbankblzTH
                txtPJbankbicTH.Text = mRec.PJbankbicTH
                txtPJbankWortlautTH.Text = mRec.PJbankWortlautTH
                txtPJbankkontoMV.Text = mRec.PJbankkontoMV
                txtPJbankibanMV.Text = mRec.PJbankibanMV
                txtPJBankMV.Text = mRec.PJbankMV
                txtPJbankblzMV.Text = mRec.PJbankblzMV
                txtPJbankbicMV.Text = mRec.PJbankbicMV
                txtPJbankWortlautMV.Text = mRec.PJbankWortlautMV
                txtPJprojektnrDok.Text = mRec.PJprojektnrDok
                txtPJprojektnrMng.Text = mRec.PJprojektnrMng
                txtPJmandant.Text = mRec.PJmandant
                ' An empty stored tax type is shown as "E", the same default the new-project
                ' branch uses.
                txtPJsteuertyp.Text = IIf(mRec.PJsteuertyp <> "", mRec.PJsteuertyp, "E")

                'PQ
                txtPJwcd.DataSource = A_BO.LadeCodetabelle("WÄHRUNG", "A")
                txtPJwcd.Text = mRec.PJwcd
                ' The PQ percentages are always copied. Their matching PQ dates are filled further
                ' down only when they pass the 1900 check.
                przPQbaubeginn.Value = mRec.PQbaubeginnP
                przPQrohbau.Value = mRec.PQrohbauP
                przPQdach.Value = mRec.PQdachP
                przPQinstall.Value = mRec.PQinstallP
                przPQfenster.Value = mRec.PQfensterP
                przPQfliesen.Value = mRec.PQfliesenP
                przPQbezug.Value = mRec.PQbezugP
                przPQfertigdat.Value = mRec.PQfertigdatP
                ' Country before payment plan, as in the new-project branch: the payment-plan list
                ' depends on txtPJland.Value, so reversing these steps would build it for the
                ' wrong country.
                txtPJland.DataSource = A_BO.LadeCodetabelle("LAND", "A")
                txtPJland.Text = mRec.PJland
                txtPJland2.DataSource = A_BO.LadeCodetabelle("VERKAUFSSTEUERUNG", "A")
                txtPJland2.Text = mRec.PJland2
                txtPJland3.DataSource = A_BO.LadeCodetabelle("GEW_VARIANTE", "A")
                txtPJland3.Text = mRec.PJland3
                txtPJzahlplan.DataSource = A_BO.LadeZahlpläne("**", txtPJland.Value, True)
                txtPJzahlplan.Text = mRec.PJzahlplan

                'userabfragen
                txtPJuserfibu.Text = mRec.PJuserfibu
                txtPJuserZF.Text = mRec.PJuserZF
                txtPJuserfibu2.Text = mRec.PJuserfibu2
                txtPJuserZF2.Text = mRec.PJuserZF2
                txtPJsachb.Text = mRec.PJsachb
                txtPJuserMNG.Text = mRec.PJuserMNG
                txtPJuserPF1.Text = mRec.PJuserPF1
                txtPJuserPF2.Text = mRec.PJuserPF2
                txtPJdirCloud.Text = mRec.PJdirCloud
                txtPJdirCQR.Text = mRec.PJdirCQR
                ' mailQR shows "0" unless the record holds a non-empty value.
                txtPJmailQR.Text = "0"
                If mRec.PJmailQR <> "" Then txtPJmailQR.Text = mRec.PJmailQR
                txtPJmailref.Text = mRec.PJmailref

                txtPJvbkAN.Text = mRec.PJvbkAN
                txtPJvbkEN.Text = mRec.PJvbkEN
                txtPJvbkSF.Text = mRec.PJvbkSF

                txtPJrekreis.DataSource = A_BO.LadeCodetabelle("RENRKREIS", "A")
                txtPJrekreis.Text = mRec.PJrekreis

                ' An empty stored lock value is shown as "N". txtPJprsperre is then given the
                ' value displayed in txtPJvksperre, after that default, rather than a field of its
                ' own.
                txtPJvksperre.Text = mRec.PJvksperre
                If txtPJvksperre.Text = "" Then
                    txtPJvksperre.Text = "N"
                End If
                txtPJprsperre.Text = txtPJvksperre.Text

                txtPJrohliste.Text = mRec.PJrohliste

                ' An empty stored value becomes "1" for existing records. New records start with
                ' "P".
                txtPJbasvst.Text = mRec.PJbasvst
                If txtPJbasvst.Text = "" Then
                    txtPJbasvst.Text = "1"
                End If

                ' The accounting-interface value is shown as stored. The PARFB1-based default
                ' applies only to new projects.
                txtPJvbkbmd.Text = mRec.PJvbkbmd

                txtPJdb1vj.Text = mRec.PJdb1vj

                txtPJfinanzierung.DataSource = A_BO.LadeCodetabelle("FINANZIERUNG", "A")
                txtPJfinanzierung.Text = mRec.PJfinanzierung

                ' Both values are copied through Value, and the class field that follows through
                ' Text.
                txtPJnabzvst.Value = mRec.PJnabzvst

                txtPJhwbwert.Value = mRec.PJhwbwert

                txtPJhwbklasse.Text = mRec.PJhwbklasse

                txtPJloek.Text = mRec.PJloek
                ChkPJweb.Checked = mRec.PJweb
                ' The liquidity values are restored, and both checkbox flags are converted with
                ' CBool. The liquidity date goes through the usual 1900 check.
                txtPJlq.Value = mRec.PJlq
                chkPJlqbbf.Checked = CBool(mRec.PJlqbbf)
                chkPJlqman.Checked = CBool(mRec.PJlqman)
                If mRec.PJliquid > #1/1/1900# Then txtPJliquid.Value = mRec.PJliquid
                txtPJfingst.Value = mRec.PJfingst
                txtPJfinbau.Value = mRec.PJfinbau
                txtPJfinbauvk.Value = mRec.PJfinbauvk
                txtPJeigen.Value = mRec.PJeigen
                ' A nonzero PJekap replaces the shown PJeigen value and locks the field. For
                ' example, PJeigen 5000 and PJekap 8000 show 8000, disabled. With PJekap 0, the
                ' 5000 stays and remains editable.
                If mRec.PJekap <> 0 Then
                    txtPJeigen.Value = mRec.PJekap
                    txtPJeigen.Enabled = False
                    txtPJeigen.Appearance = gAppDisabled
                End If
                txtPJzins.Value = mRec.PJzins
                ' The eight PQ dates use the same 1900 rule as the project dates.
                If mRec.PQbaubeginn > #1/1/1900# Then txtPQbaubeginn.Value = mRec.PQbaubeginn
                If mRec.PQrohbau > #1/1/1900# Then txtPQrohbau.Value = mRec.PQrohbau
                If mRec.PQdach > #1/1/1900# Then txtPQdach.Value = mRec.PQdach
                If mRec.PQinstall > #1/1/1900# Then txtPQinstall.Value = mRec.PQinstall
                If mRec.PQfenster > #1/1/1900# Then txtPQfenster.Value = mRec.PQfenster
                If mRec.PQfliesen > #1/1/1900# Then txtPQfliesen.Value = mRec.PQfliesen
                If mRec.PQbezug > #1/1/1900# Then txtPQbezug.Value = mRec.PQbezug
                If mRec.PQfertigdat > #1/1/1900# Then txtPQfertigdat.Value = mRec.PQfertigdat

                ' The VS checkboxes mirror the record's Boolean flags, and the team fields are
                ' copied as stored.
                txtPJbaubeginnVS.Checked = mRec.PJbaubeginnVS
                txtPJrohbauVS.Checked = mRec.PJrohbauVS
                txtPJdachVS.Checked = mRec.PJdachVS
                txtPJfliesenVS.Checked = mRec.PJfliesenVS
                txtPJfensterVS.Checked = mRec.PJfensterVS
                txtPJinstallVS.Checked = mRec.PJinstallVS
                txtPJfertigdatVS.Checked = mRec.PJfertigdatVS
                txtPJbezugVS.Checked = mRec.PJbezugVS
                txtPJteamlk.Text = mRec.PJteamlk
                txtPJteamlp.Text = mRec.PJteamlp
                txtPJteamvk.Text = mRec.PJteamvk
                txtPJteambl.Text = mRec.PJteambl
                ' The photo number set here is what triggers loading the image at the end of the
                ' method. New projects never set it.
                txtPJfoto.Value = mRec.PJfoto
                ' The BAS change date, the change date and the creation date are shown only when
                ' later than 1 January 1900. Their user fields are always copied.
                If mRec.PJaedatBAS > #1/1/1900# Then txtPJaedatBAS.Text = mRec.PJaedatBAS
                txtPJaeuserBAS.Text = mRec.PJaeuserBAS
                If mRec.PJaeda > #1/1/1900# Then txtPJaeda.Text = mRec.PJaeda
                txtPJaeuser.Text = mRec.PJaeuser
                If mRec.PJerda > #1/1/1900# Then txtPJerda.Text = mRec.PJerda
                txtPJeruser.Text = mRec.PJeruser

            End If
            ' From here on, the rules apply to both branches and to every security level. These
            ' derived fields are never editable on this screen.
            txtPJnutzwerte.Enabled = False
            txtPJnutzwerte.Appearance = gAppDisabled
            txtPJwandfaktor.Enabled = False
            txtPJwandfaktor.Appearance = gAppDisabled

            txtXXXbauflächenzahl.Appearance = gAppDisabled
            txtXXXbauflächenzahl.Enabled = False

            txtXXXurzunnf.Appearance = gAppDisabled
            txtXXXurzunnf.Enabled = False

            txtXXXwandflächen.Appearance = gAppDisabled
            txtXXXwandflächen.Enabled = False

            ' The two building ratios are editable only when PARSY1.x6 is "J". Otherwise they are
            ' locked even for full-access users.
            If Programmoptionen.PARSY1.x6 <> "J" Then
                txtPJbaunutzungsziffer.Enabled = False
                txtPJbaunutzungsziffer.Appearance = gAppDisabled
                txtPJbaumassezahl.Enabled = False
                txtPJbaumassezahl.Appearance = gAppDisabled
            End If
            ' The NFL fields are always displayed read-only.
            NFL1.Enabled = False
            NFL1.Appearance = gAppDisabled
            NFL2.Enabled = False
            NFL2.Appearance = gAppDisabled
            NFL3.Enabled = False
            NFL3.Appearance = gAppDisabled
            NFL4.Enabled = False
            NFL4.Appearance = gAppDisabled
            NFL5.Enabled = False
            NFL5.Appearance = gAppDisabled
            NFLges.Enabled = False
            NFLges.Appearance = gAppDisabled
            ' Grundkosten is locked only when all three conditions hold: PARSY7.x5 is "J", the TOP
            ' check passes for the project number, and the country is not "IT". Because And does
            ' not short-circuit, the TOP check runs even when the option is off. GKsperre is only
            ' set to True here and is never reset in this method.
            If Programmoptionen.PARSY7.x5 = "J" And A_BO.TOP_übergeben_Check(txtPJprojektnr.Value) And txtPJland.Value <> "IT" Then
                GKsperre = True
                txtPJgrundkosten.Enabled = False
                txtPJgrundkosten.Appearance = gAppDisabled
            End If
            ' The currency is locked once the project number passes WVERTRAG_Check or
            ' ER_WVERTRAG_Check returns above 0. Both checks always run, because Or does not
            ' short-circuit.
            If A_BO.WVERTRAG_Check(txtPJprojektnr.Value) Or A_BO.ER_WVERTRAG_Check(txtPJprojektnr.Value) > 0 Then
                txtPJwcd.Enabled = False
                txtPJwcd.Appearance = gAppDisabled
            End If

            ' Without level "2" on USRbersperreVK, the sales lock field is disabled and the
            ' manual-liquidity checkbox and its label are hidden, even for users with full project
            ' access.
            If A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRbersperreVK") <> "2" Then
                txtPJvksperre.Enabled = False
                txtPJvksperre.Appearance = gAppDisabled
                chkPJlqman.Visible = False
                lblPJlqman.Visible = False
            End If
            ' Without level "2" on USRberdb1, the DB1 and financing fields and their labels are
            ' hidden rather than disabled.
            If A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberdb1") <> "2" Then
                lblPJdb1vj.Visible = False
                txtPJdb1vj.Visible = False
                lblPJfinanzierung.Visible = False
                txtPJfinanzierung.Visible = False
            End If
            ' The term date is hidden unless PARSY7.x6 is "J". The month count next to it is not
            ' affected.
            If Programmoptionen.PARSY7.x6 <> "J" Then
                txtPJlaufzeitHb.Visible = False
            End If
            ' lProjektnr takes the number shown in the editor, so it is 0 for a new project unless
            ' automatic numbering produced a number.
            lProjektnr = txtPJprojektnr.Value
            ' PARPC1.x1 is compared as text. For example, "1" > "0" is True and shows the tab,
            ' while "0" or an empty string give False and hide it, unless the web checkbox is
            ' checked.
            If ChkPJweb.Checked = True Or Programmoptionen.PARPC1.x1 > "0" Then TabControl.Tabs("Internet").Visible = True Else TabControl.Tabs("Internet").Visible = False
            ' Portal tabs appear only for a web-enabled project when gPgmIP is above 0. In that
            ' case the Internet tab is hidden again if PARPC1.x1 is exactly "0", and Portal-2 also
            ' needs a non-empty PARWWY.x1.
            If ChkPJweb.Checked = True And gPgmIP > 0 Then
                If Programmoptionen.PARPC1.x1 = "0" Then TabControl.Tabs("Internet").Visible = False
                TabControl.Tabs("Portal").Visible = True
                If PARWWY.x1 <> "" Then
                    TabControl.Tabs("Portal-2").Visible = True
                Else
                    TabControl.Tabs("Portal-2").Visible = False
                End If
            Else
                TabControl.Tabs("Portal").Visible = False
                TabControl.Tabs("Portal-2").Visible = False
            End If
            ' The Liquidität tab is hidden unless gCustOpt41 is "J". A later step may also disable
            ' it.
            If gCustOpt41 <> "J" Then TabControl.Tabs("Liquidität").Visible = False
            ' Portal permission "0" locks the web checkbox and disables, but does not hide, both
            ' portal tabs. Any other level shows cmdOK, which also undoes the hiding from the
            ' read-only block.
            If A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberportal") = "0" Then
                ChkPJweb.Enabled = False
                ChkPJweb.Appearance = gAppDisabled
                TabControl.Tabs("Portal").Enabled = False
                TabControl.Tabs("Portal-2").Enabled = False
            Else
                cmdOK.Visible = True
            End If
            ' gProjektSicherheit decides the permissions tab: "0" hides it, "1" shows it for
            ' authorised users, and "2" shows single permissions only to users with level "2" on
            ' systemverwaltung. Any other value leaves the tab as it was.
            Select Case gProjektSicherheit
                Case "0"
                    TabControl.Tabs("Berechtigungen").Visible = False
                Case "1"
                    TabControl.Tabs("Berechtigungen").Visible = True
                    lblPROJEKT_USR.Text = "Berechtigte Benutzer:"
                Case "2"
                    If A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "systemverwaltung") = "2" Then
                        TabControl.Tabs("Berechtigungen").Visible = True
                        lblPROJEKT_USR.Text = "Einzelberechtigungen:"
                    Else
                        TabControl.Tabs("Berechtigungen").Visible = False
                    End If

            End Select

            ' Portal texts are read only for a nonzero project number. Read_WWW is called with
            ' "P", the number and "*". A Nothing result leaves all WW fields with their previous
            ' contents.
            If lProjektnr <> 0 Then
                ' The new instance serves only to call Read_WWW. It is replaced by the result of
                ' that call.
                Dim xWWW As WWW = New WWW
                xWWW = xWWW.Read_WWW("P", lProjektnr, "*")
                If Not xWWW Is Nothing Then
                    txtWWtext1.Text = xWWW.WWtext1
                    txtWWtext2.Text = xWWW.WWtext2
                    txtWWtext3.Text = xWWW.WWtext3
                    txtWWtext4.Text = xWWW.WWtext4
                    txtWWtext5.Text = xWWW.WWtext5
                    txtWWsort.Value = xWWW.WWsort
                    ' The same five texts are also copied into the "a" set of fields, so both sets
                    ' start with identical content.
                    txtWWtext1a.Text = xWWW.WWtext1
                    txtWWtext2a.Text = xWWW.WWtext2
                    txtWWtext3a.Text = xWWW.WWtext3
                    txtWWtext4a.Text = xWWW.WWtext4
                    txtWWtext5a.Text = xWWW.WWtext5
                    txtWWvktg.Value = xWWW.WWvktg
                    txtWWvkcp.Value = xWWW.WWvkcp
                    txtWWvktopz.Value = xWWW.WWvktopz
                    txtWWgeol.Value = xWWW.WWgeol
                    txtWWgeob.Value = xWWW.WWgeob
                    txtWWadnr.Value = xWWW.WWadnr
                    ' The link value is split at "|". For example, "x|y" gives link1 "x" and link2
                    ' "y", and parts after the second are dropped. Without a separator the whole
                    ' value goes to link1 and link2 is not touched. A Nothing WWlink makes Split
                    ' throw, which reaches the outer handler.
                    If xWWW.WWlink.Split("|").Length > 1 Then
                        txtWWlink1.Text = xWWW.WWlink.Split("|")(0)
                        txtWWlink2.Text = xWWW.WWlink.Split("|")(1)
                    Else
                        txtWWlink1.Text = xWWW.WWlink
                    End If
                    txtWWlift.Text = xWWW.WWlift
                    ' Any lift value other than "J" or "N", including an empty one, is shown as
                    ' "N".
                    If txtWWlift.Text <> "J" And txtWWlift.Text <> "N" Then
                        txtWWlift.Text = "N"
                    End If
                    txtWWstrasse.Text = xWWW.WWstrasse
                    txtWWhnr.Text = xWWW.WWhnr

                End If
            End If
            'Verein
            If gPgmMV Then grpMVdaten.Visible = True
            ' The all-users button is always hidden. cmdSTAMM is enabled only in edit mode,
            ' because a new project has no stored record yet.
            cmdAllUser.Visible = False
            cmdSTAMM.Enabled = False
            If Tag <> "NEU" Then
                cmdSTAMM.Enabled = True
            End If

            ' Both tax-rate labels take their text from globals, so their wording depends on the
            ' installation rather than on the project.
            lblPJmwstProz.Text = gMwStText
            lblPJustproz.Text = gCustOpt38

            ' A non-empty gCustOpt19 renames the built-area label and hides two labels together
            ' with the building-area ratio field.
            If gCustOpt19 <> "" Then
                lblPJbebauteflaeche.Text = gCustOpt19
                UltraLabel65.Visible = False
                UltraLabel68.Visible = False
                txtXXXbauflächenzahl.Visible = False
            End If
            ' The debit-interest field is only ever made visible here, when PARIN1.x1 is "J".
            ' Otherwise it keeps the visibility it had before.
            If Programmoptionen.PARIN1.x1 = "J" Then
                lblPJsollzins.Visible = True
                txtPJsollzins.Visible = True
            End If

            ' LoadData is set only after all fields are filled. An exception earlier skips this
            ' line and leaves the flag at its previous value.
            LoadData = True

            ' The Projekt tab is opened by default. Portal mode below replaces this choice.
            TabControl.Tabs("Projekt").Active = True
            TabControl.Tabs("Projekt").Selected = True

            ' Portal mode selects the Portal tab, hides the data tabs and shows cmdOK whatever the
            ' earlier permission results. It does not make the Portal tab itself visible; that was
            ' decided by the web and portal rules above.
            If xPortal = True Then
                TabControl.Tabs("Portal").Active = True
                TabControl.Tabs("Portal").Selected = True
                ' Portal-2 is set again from PARWWY.x1 here, even if the earlier rule had hidden
                ' it because the project is not web-enabled.
                If PARWWY.x1 <> "" Then
                    TabControl.Tabs("Portal-2").Visible = True
                Else
                    TabControl.Tabs("Portal-2").Visible = False
                End If
                TabControl.Tabs("Basisdaten").Visible = False
                TabControl.Tabs("Kennzahlen").Visible = False
                TabControl.Tabs("Adressen").Visible = False
                TabControl.Tabs("Parameter").Visible = False
                TabControl.Tabs("Vorlagen").Visible = False
                TabControl.Tabs("Projektfortschritt").Visible = False
                TabControl.Tabs("Konten").Visible = False
                TabControl.Tabs("Berechtigungen").Visible = False

                cmdOK.Visible = True

            End If
            ' The Liquidität tab is disabled for new projects and whenever gDBsql is not "S", on
            ' top of the gCustOpt41 rule that may already have hidden it.
            If gDBsql <> "S" Or Tag = "NEU" Then
                TabControl.Tabs("Liquidität").Enabled = False
            End If

            ' The three unit counters are display-only on every call.
            xxxEinheiten.Enabled = False
            xxxEinheitenVerkauft.Enabled = False
            xxxEinheitenOffen.Enabled = False
            xxxEinheiten.Appearance = gAppDisabled
            xxxEinheitenVerkauft.Appearance = gAppDisabled
            xxxEinheitenOffen.Appearance = gAppDisabled

            ' The accounting-interface field and its label are shown whenever PARFB1.x1 is not
            ' "N". This matches the values the new-project branch sets for "V" and "B".
            If Programmoptionen.PARFB1.x1 <> "N" Then
                lblPJvbkbmd.Visible = True
                txtPJvbkbmd.Visible = True
            Else
                lblPJvbkbmd.Visible = False
                txtPJvbkbmd.Visible = False
            End If

            ' The photo is loaded only when txtPJfoto is non-zero. It is set only in the edit
            ' branch. The file name comes from MIVILOR and is placed under gFilePath. A missing
            ' file or unreadable image is ignored, and Fotobox keeps its current image.
            If txtPJfoto.Value <> 0 Then
                Try
                    ' The photo number is converted with CLng before MIVILOR resolves the file
                    ' name, and xFilePath is applied to the combined path before the file is
                    ' opened for reading.
                    Using stream As New FileStream(VELLENIA.syFunktionen.xFilePath(gFilePath & MIVILOR.GetF_STfilename(CLng(txtPJfoto.Value))), FileMode.Open, FileAccess.Read)
                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                            ' The image is copied into a new Bitmap because an image loaded from a
                            ' stream needs that stream to stay open. The copy lets both Using
                            ' blocks close the file and dispose of the original.
                            Fotobox.Image = New System.Drawing.Bitmap(img)
                        End Using
                    End Using
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception
            ' The full exception text is shown, titled with this method's name. No rollback takes
            ' place, so controls changed before the error keep their new state.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in PROJEKT_DTL_show")
        End Try
    End Sub

End Class
