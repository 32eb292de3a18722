' Prepares the address detail control each time it is shown. First it applies program options to
' tab visibility and layout, sets colors, and looks up the user's permission level, which can stop
' the method early or lock every edit field. Next it either fills blank and default values for a
' new address, or copies each field from the record carried in the event arguments. Finally it
' fills in company phone numbers, loads contact infos and attachments, the photo and the optional
' interested-party tab. Class fields set here (xAbsage, mRec, gSec, PlugInInt, TabdataINT and Tag)
' carry this state to the control's other members.
Imports GBO.DB2
Imports System.Math
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml.XPath
Imports System.Drawing.Pen
Imports Vintasoft.Shared
Imports Infragistics.Win
Imports VELLENIA.syFunktionen.syRound
Imports VELLENIA.syFunktionen.syMODULUS
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' e must hold an ADRESSE_Args, because it is converted to that type further down. lADfadnr is
    ''' used only when a new address is created, as the prefilled value for txtADfadnr. lAbsage
    ''' switches the control into the mode handled at the end of the method.
    ''' </summary>
    Public Sub ADRESSE_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lADfadnr As Long, Optional ByVal lAbsage As Boolean = False)

        Dim o As ADRESSE_Args

        ' The flag is stored in a class field so that other members can see which mode the control
        ' was opened in after this call returns.
        xAbsage = lAbsage

        Try
            ' The grid is resized only when this option is not "J" and the control is not in
            ' lAbsage mode; in every other case it keeps its designer size.
            If GBO.Programmoptionen.PARSY7.x1 <> "J" And lAbsage = False Then
                Me.Gruppe_mbr_LST_GRMadnr2.Size = New System.Drawing.Size(695, 439)
            End If

            ' Two separate checks can hide "Eigene Daten". When gPgmEF is False, the tab and
            ' ZusatzFelder are hidden. When PARSY3.x5 is non-empty, the Else branch only sets the
            ' caption and never sets Visible back, so the tab stays hidden with its new caption.
            If VELLENIA.syKonstanten.gPgmEF = False Then
                Me.TabControl.Tabs("Eigene Daten").Visible = False
                Me.ZusatzFelder.Visible = False
            End If

            If GBO.Programmoptionen.PARSY3.x5 = "" Then
                Me.TabControl.Tabs("Eigene Daten").Visible = False
            Else
                Me.TabControl.Tabs("Eigene Daten").Text = GBO.Programmoptionen.PARSY3.x5
            End If

            ' PlugInInt is stored so that the Init call further down runs only when the option is
            ' "J".
            If GBO.Programmoptionen.PARSY5.x6 = "J" Then
                Me.TabControl.Tabs("Interessent").Visible = True
                Me.PlugInInt = True
            Else
                Me.TabControl.Tabs("Interessent").Visible = False
                Me.PlugInInt = False
            End If


            ADRESSE_DTL_colors()


            ' The permission code from the security lookup is kept in gSec, which is later passed
            ' to Adresse_INT11.Show. "0" leaves the method before any data is loaded. "1" locks
            ' the fields below. Any other value leaves the control editable.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ADRESSE")
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    ' Each line disables one input and gives it the shared disabled appearance, so
                    ' the field looks read-only as well as being read-only.
                    Me.txtADadtype.Enabled = False : Me.txtADadtype.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADanrede.Enabled = False : Me.txtADanrede.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbriefa.Enabled = False : Me.txtADbriefa.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADtitel.Enabled = False : Me.txtADtitel.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADtitelB.Enabled = False : Me.txtADtitelB.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADsprache.Enabled = False : Me.txtADsprache.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADznf1.Enabled = False : Me.txtADznf1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADvnf2.Enabled = False : Me.txtADvnf2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADsube.Enabled = False : Me.txtADsube.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADstrasse.Enabled = False : Me.txtADstrasse.Appearance = VELLENIA.syKonstanten.gAppDisabled  'colors
                    Me.txtADstrobjekt.Enabled = False : Me.txtADstrobjekt.Appearance = VELLENIA.syKonstanten.gAppDisabled  'colors
                    Me.txtADland.Enabled = False : Me.txtADland.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADplz.Enabled = False : Me.txtADplz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADort.Enabled = False : Me.txtADort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADzuskennz.Enabled = False : Me.txtADzuskennz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfunktion.Enabled = False : Me.txtADfunktion.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADquelle.Enabled = False : Me.txtADquelle.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.ChkADnomail.Enabled = False : Me.ChkADnomail.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADledname.Enabled = False : Me.txtADledname.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADgebort.Enabled = False : Me.txtADgebort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADsvnr.Enabled = False : Me.txtADsvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADberuf.Enabled = False : Me.txtADberuf.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADtelp.Enabled = False : Me.txtADtelp.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfaxp.Enabled = False : Me.txtADfaxp.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADtelf.Enabled = False : Me.txtADtelf.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfaxf.Enabled = False : Me.txtADfaxf.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADsipnr.Enabled = False : Me.txtADsipnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADmobil1.Enabled = False : Me.txtADmobil1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADmobil2.Enabled = False : Me.txtADmobil2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADgebdatum.Enabled = False : Me.txtADgebdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfamstand.Enabled = False : Me.txtADfamstand.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADstaatsb.Enabled = False : Me.txtADstaatsb.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADemail.Enabled = False : Me.txtADemail.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADinternet.Enabled = False : Me.txtADinternet.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfadnr.Enabled = False : Me.txtADfadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbemerkung.Enabled = False : Me.txtADbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfoto.Enabled = False : Me.txtADfoto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbankblz.Enabled = False : Me.txtADbankblz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbank.Enabled = False : Me.txtADbank.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbankbic.Enabled = False : Me.txtADbankbic.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbankkonto.Enabled = False : Me.txtADbankkonto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADbankiban.Enabled = False : Me.txtADbankiban.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADfinummer.Enabled = False : Me.txtADfinummer.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADuid.Enabled = False : Me.txtADuid.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADloek.Enabled = False : Me.txtADloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADxid.Enabled = False : Me.txtADxid.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADxname.Enabled = False : Me.txtADxname.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADzustaendig.Enabled = False : Me.txtADzustaendig.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADkonto.Enabled = False : Me.txtADkonto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADkontoDeb.Enabled = False : Me.txtADkontoDeb.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtADdgnr.Enabled = False : Me.txtADdgnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.chkADrevCharge.Enabled = False : Me.chkADrevCharge.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.chkADdsgvo.Enabled = False : Me.chkADdsgvo.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    ' Contact infos are locked and the OK button is hidden, so a user at level "1"
                    ' has no way to save from this control.
                    Me.Kontaktinfos.Enabled = False
                    Me.cmdOK.Visible = False

            End Select

            ' The implicit conversion throws if e is not an ADRESSE_Args; the outer Catch then
            ' shows the error box.
            o = e
            mRec = o.ADRESSE_Get

            ' A record of Nothing means a new address. Tag keeps the mode as "NEU" or "UPD" for
            ' the control's other members.
            If mRec Is Nothing Then   'neue Adresse
                Me.Tag = "NEU"

                Me.lblHeader.Text = "Neue Adresse"

                Me.TabControl.Tabs("Kontaktpersonen").Visible = False
                Me.lbl_projekt_ad.Visible = False : Projekt_ad_LST_PJAadnr2.Visible = False

                ' The new address number comes from GetNewRecordID with the key "AD".
                Me.txtADadnr.Text = GBO.A_BO.GetNewRecordID("AD")

                Me.txtADadtype.Text = Nothing
                ' For each code-table combo the DataSource is assigned first, so the default value
                ' that follows is matched against the freshly loaded list.
                Me.txtADanrede.DataSource = GBO.A_BO.LadeCodetabelle("ANREDE", "A") : Me.txtADanrede.Value = "1"
                Me.txtADbriefa.Value = Nothing
                Me.txtADtitel.DataSource = GBO.A_BO.LadeCodetabelle("TITEL", "A") : Me.txtADtitel.Value = "0"
                Me.txtADtitelB.DataSource = GBO.A_BO.LadeCodetabelle("TITELB", "A") : Me.txtADtitelB.Value = "0"
                Me.txtADsprache.DataSource = GBO.A_BO.LadeCodetabelle("SPRACHE", "A") : Me.txtADsprache.Value = "0"
                Me.txtADznf1.Text = Nothing
                Me.txtADvnf2.Text = Nothing
                Me.txtADsube.Text = Nothing
                Me.txtADstrasse.Text = Nothing
                Me.txtADstrobjekt.Text = Nothing
                Me.txtADland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A") : Me.txtADland.Value = VELLENIA.syKonstanten.gUSRland
                Me.txtADplz.Text = Nothing
                Me.txtADort.Text = Nothing
                ' New addresses load the send-flag list through
                ' LadeCodetabelle_ZUSENDEKENNZEICHEN("F"), while existing ones use
                ' LadeCodetabelle("ZUSENDEKENNZEICHEN", "A"). The default "P" is replaced by "H" a
                ' few lines below when a company number is passed in.
                Me.txtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("F") : Me.txtADzuskennz.Text = "P"
                Me.txtADfunktion.DataSource = GBO.A_BO.LadeCodetabelle("FUNKTION", "A") : Me.txtADfunktion.Value = "0"
                Me.txtADquelle.DataSource = GBO.A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A")
                ' The source combo starts empty when gCustOpt03 is "J", and otherwise at "0".
                If VELLENIA.syKonstanten.gCustOpt03 = "J" Then
                    Me.txtADquelle.Value = ""
                Else
                    Me.txtADquelle.Value = "0"
                End If

                Me.txtADledname.Text = Nothing
                Me.txtADberuf.Text = Nothing
                Me.txtADgebort.Text = Nothing
                Me.txtADsvnr.Text = Nothing
                Me.txtADtelp.Text = Nothing
                Me.txtADfaxp.Text = Nothing
                Me.txtADtelf.Text = Nothing
                Me.txtADfaxf.Text = Nothing
                Me.txtADsipnr.Text = Nothing
                Me.txtADmobil1.Text = Nothing
                Me.txtADmobil2.Text = Nothing
                Me.txtADgebdatum.Text = Nothing
                Me.txtADfamstand.DataSource = GBO.A_BO.LadeCodetabelle("FAMILIENSTAND", "A") : Me.txtADfamstand.Value = "0"
                Me.txtADstaatsb.DataSource = GBO.A_BO.LadeCodetabelle("STAATSBÜRGERSCH", "A") : Me.txtADstaatsb.Value = "0"
                Me.txtADemail.Text = Nothing
                Me.txtADinternet.Text = Nothing
                ' Example: called with lADfadnr = 4711, the field shows 4711 and the send flag
                ' becomes "H"; called with 0, the field shows 0 and the flag stays "P".
                Me.txtADfadnr.Text = lADfadnr
                If lADfadnr <> 0 Then Me.txtADzuskennz.Text = "H"

                Me.txtADbemerkung.Text = Nothing
                ' A photo id of 0 means the photo block further down skips loading any image.
                Me.txtADfoto.Text = 0
                Me.txtADbankblz.Text = Nothing
                Me.txtADbank.Text = Nothing
                Me.txtADbankbic.Text = Nothing
                Me.txtADbankkonto.Text = Nothing
                Me.txtADbankiban.Text = Nothing
                Me.txtADfinummer.Text = Nothing

                Me.txtADuid.Text = Nothing

                Me.txtADxname.Value = Nothing
                Me.txtADxid.Value = Nothing
                Me.txtADdoklink.Value = Nothing
                ' The responsible user and both user stamps are set to the current Windows user,
                ' while both date fields stay empty until the record is saved.
                Me.txtADzustaendig.Value = VELLENIA.syKonstanten.gWinUser
                Me.txtADkonto.Value = Nothing
                Me.txtADkontoDeb.Value = Nothing
                Me.chkADrevCharge.Checked = False
                Me.chkADdsgvo.Checked = False
                Me.txtADdgnr.Value = Nothing

                Me.txtADloek.Text = Nothing
                Me.txtADaeda.Text = Nothing : Me.txtADaeuser.Text = VELLENIA.syKonstanten.gWinUser
                Me.txtADerda.Text = Nothing : Me.txtADeruser.Text = VELLENIA.syKonstanten.gWinUser

                ' newMail, newTel, newVName and newFName are class fields that are filled before
                ' this call. Only non-empty values replace the blanks set above, which is why
                ' these lines come last in this branch.
                If newMail <> "" Then Me.txtADemail.Text = newMail
                If newTel <> "" Then Me.txtADtelp.Text = newTel
                If newVName <> "" Then Me.txtADvnf2.Text = newVName
                If newFName <> "" Then Me.txtADznf1.Text = newFName

            Else                        'existierende Adresse
                ' When the parent's caption is "Neuanlage aus Bankenstamm", an existing record is
                ' still treated as new: Tag becomes "NEU" and the project list is hidden, but the
                ' fields below are filled from mRec. Without a parent, or with any other caption,
                ' the mode is "UPD".
                If Me.Parent IsNot Nothing Then
                    If Trim(Me.Parent.Text) = "Neuanlage aus Bankenstamm" Then
                        Me.Tag = "NEU"
                        Me.lblHeader.Text = "Neue Adresse (Bank)"
                        Me.lbl_projekt_ad.Visible = False : Projekt_ad_LST_PJAadnr2.Visible = False
                    Else
                        Me.Tag = "UPD"
                        Me.lblHeader.Text = "Adresse » " & Trim(mRec.ADsube) & " «"
                    End If
                Else
                    Me.Tag = "UPD"
                    Me.lblHeader.Text = "Adresse » " & Trim(mRec.ADsube) & " «"
                End If

                Me.txtADadnr.Text = mRec.ADadnr

                Me.txtADadtype.Text = mRec.ADadtype

                ' Some combos are set through Text (Anrede, Titel, Land and others) and some
                ' through Value (TitelB, Sprache), so each one matches the stored record value
                ' either by display text or by key.
                Me.txtADanrede.DataSource = GBO.A_BO.LadeCodetabelle("ANREDE", "A") : Me.txtADanrede.Text = mRec.ADanrede
                Me.txtADbriefa.Value = mRec.ADbriefa
                Me.txtADtitel.DataSource = GBO.A_BO.LadeCodetabelle("TITEL", "A") : Me.txtADtitel.Text = mRec.ADtitel
                Me.txtADtitelB.DataSource = GBO.A_BO.LadeCodetabelle("TITELB", "A") : Me.txtADtitelB.Value = mRec.ADtitelB
                Me.txtADsprache.DataSource = GBO.A_BO.LadeCodetabelle("SPRACHE", "A") : Me.txtADsprache.Value = mRec.ADsprache
                Me.txtADznf1.Text = mRec.ADznf1
                Me.txtADvnf2.Text = mRec.ADvnf2
                Me.txtADsube.Text = mRec.ADsube
                Me.txtADstrasse.Text = mRec.ADstrasse
                Me.txtADstrobjekt.Text = mRec.ADstrobjekt
                Me.txtADland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A") : Me.txtADland.Text = mRec.ADland
                Me.txtADplz.Text = mRec.ADplz
                Me.txtADort.Text = mRec.ADort
                Me.txtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A") : Me.txtADzuskennz.Text = mRec.ADzuskennz
                Me.txtADfunktion.DataSource = GBO.A_BO.LadeCodetabelle("FUNKTION", "A") : Me.txtADfunktion.Text = mRec.ADfunktion
                Me.txtADquelle.DataSource = GBO.A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A") : Me.txtADquelle.Text = mRec.ADquelle

                Me.ChkADnomail.Checked = mRec.ADnomail   'CheckBoxen

                Me.txtADledname.Text = mRec.ADledname
                Me.txtADberuf.Text = mRec.ADberuf
                Me.txtADgebort.Text = mRec.ADgebort
                Me.txtADsvnr.Text = mRec.ADsvnr
                Me.txtADtelp.Text = mRec.ADtelp
                Me.txtADfaxp.Text = mRec.ADfaxp
                Me.txtADtelf.Text = mRec.ADtelf
                Me.txtADfaxf.Text = mRec.ADfaxf
                Me.txtADsipnr.Text = mRec.ADsipnr
                Me.txtADmobil1.Text = mRec.ADmobil1
                Me.txtADmobil2.Text = mRec.ADmobil2
                ' Dates are shown only when later than 1 Jan 1900. A default such as
                ' DateTime.MinValue fails the test and leaves the box blank. The same rule applies
                ' to the change and creation dates below.
                If mRec.ADgebdatum > #1/1/1900# Then Me.txtADgebdatum.Text = mRec.ADgebdatum
                Me.txtADfamstand.DataSource = GBO.A_BO.LadeCodetabelle("FAMILIENSTAND", "A") : Me.txtADfamstand.Text = mRec.ADfamstand
                Me.txtADstaatsb.DataSource = GBO.A_BO.LadeCodetabelle("STAATSBÜRGERSCH", "A") : Me.txtADstaatsb.Text = mRec.ADstaatsb
                Me.txtADemail.Text = mRec.ADemail
                Me.txtADinternet.Text = mRec.ADinternet
                Me.txtADfadnr.Text = mRec.ADfadnr
                Me.txtADbemerkung.Text = mRec.ADbemerkung
                Me.txtADfoto.Text = mRec.ADfoto
                Me.txtADbankblz.Text = mRec.ADbankblz
                Me.txtADbank.Text = mRec.ADbank
                Me.txtADbankbic.Text = mRec.ADbankbic
                Me.txtADbankkonto.Text = mRec.ADbankkonto
                Me.txtADbankiban.Text = mRec.ADbankiban
                Me.txtADfinummer.Text = mRec.ADfinummer

                Me.txtADuid.Text = mRec.ADuid

                Me.txtADxid.Text = mRec.ADxid
                Me.txtADxname.Text = mRec.ADxname
                Me.txtADzustaendig.Text = mRec.ADzustaendig

                Me.txtADdoklink.Value = mRec.ADdoklink

                Me.txtADkonto.Value = mRec.ADkonto
                Me.txtADkontoDeb.Value = mRec.ADkontoDeb
                Me.txtADdgnr.Value = mRec.ADdgnr
                ' The reverse-charge box is cleared first and then set when the stored flag is
                ' "J". The DSGVO box is only ever set to True here, so when ADdsgvo is not "J" it
                ' keeps whatever state it already had.
                Me.chkADrevCharge.Checked = False
                If mRec.ADrevCharge = "J" Then Me.chkADrevCharge.Checked = True
                If mRec.ADdsgvo = "J" Then Me.chkADdsgvo.Checked = True


                Me.txtADloek.Text = mRec.ADloek
                Me.txtADaeuser.Text = mRec.ADaeuser
                Me.txtADeruser.Text = mRec.ADeruser
                If mRec.ADaeda > #1/1/1900# Then Me.txtADaeda.Text = mRec.ADaeda
                If mRec.ADerda > #1/1/1900# Then Me.txtADerda.Text = mRec.ADerda

                ' txtSUBE is filled from _ADsube, not from ADsube.
                Me.txtSUBE.Text = mRec._ADsube

            End If

            'Kontaktinfos anzeigen
            If Me.txtADfadnr.Value <> 0 And kzFirma <> "F" Then
                ' Blank company phone, fax and second mobile fields are filled from the linked
                ' address, but only when that address exists and has type "F". Values already
                ' present are never overwritten. Example: with txtADtelf empty and the linked
                ' firm's ADtelf filled, the firm's number is shown. The whole block is skipped
                ' when txtADfadnr is 0 or kzFirma is "F".
                Dim Firma As New GBO.ADRESSE
                Firma = Firma.Read_ADRESSE(Me.txtADfadnr.Value, False)
                If Firma IsNot Nothing Then
                    If Firma.ADadtype = "F" Then
                        If Me.txtADtelf.Text = "" Then Me.txtADtelf.Text = Firma.ADtelf
                        If Me.txtADfaxf.Text = "" Then Me.txtADfaxf.Text = Firma.ADfaxf
                        If Me.txtADmobil2.Text = "" Then Me.txtADmobil2.Text = Firma.ADmobil2
                    End If
                End If
            End If

            ' The contact-type list is bound before Kontaktinfos_einlesen runs, so the rows that
            ' are read in can show their type.
            ec_Kontaktart.DataSource = GBO.A_BO.LadeCodetabelle("KONTAKTART", "A")
            Kontaktinfos_einlesen()

            ' Dokument_Anhänge_show returns the attachment count for this address. The caption
            ' keeps its "Vertrag / Anlagen" prefix if it already has one. Example: with 3
            ' documents the caption becomes "Anlagen (3)"; on a later show the StartsWith test
            ' still finds the prefix, so the count is replaced rather than added a second time.
            Dim AnzDok As Long = Dokument_Anhänge.Dokument_Anhänge_show("AD", 0, Me.txtADadnr.Value, "")
            If Me.TabControl.Tabs("Anlagen").Text.StartsWith("Vertrag / Anlagen") Then
                If AnzDok > 0 Then Me.TabControl.Tabs("Anlagen").Text = "Vertrag / Anlagen (" & AnzDok & ")"
                If AnzDok = 0 Then Me.TabControl.Tabs("Anlagen").Text = "Vertrag / Anlagen"
            Else
                If AnzDok > 0 Then Me.TabControl.Tabs("Anlagen").Text = "Anlagen (" & AnzDok & ")"
                If AnzDok = 0 Then Me.TabControl.Tabs("Anlagen").Text = "Anlagen"
            End If

            ' The extra-field names are loaded only when gPgmEF is set, which is the same flag
            ' that hid ZusatzFelder above.
            If VELLENIA.syKonstanten.gPgmEF Then
                Me.ec_Feldname.DataSource = GBO.A_BO.LadeZusatzfelder()
            End If

            ' The interested-party control is initialised only when the option read above turned
            ' it on.
            If PlugInInt Then Adresse_INT11.Init()

            ' Without active TAPI, the dial buttons on all four phone fields are hidden.
            If VELLENIA.syKonstanten.gTAPIactive = False Then
                Me.txtADtelf.ButtonsRight("TEL").Visible = False
                Me.txtADtelp.ButtonsRight("TEL").Visible = False
                Me.txtADmobil1.ButtonsRight("TEL").Visible = False
                Me.txtADmobil2.ButtonsRight("TEL").Visible = False
            End If

            'Button Dokumentlink für die Zukunft vorbereit, bis das zustande kommt, ist der Button deaktiviert.
            cmdDokLink.Visible = False : cmdDokLink.SendToBack()

            ' The file path is built from gFilePath plus the file name looked up by photo id. The
            ' image is copied into a new Bitmap, so it stays usable after the Using blocks dispose
            ' the stream and the source image. If the file cannot be opened or decoded, the
            ' Fotobox is left unchanged and the method carries on.
            If Me.txtADfoto.Value <> 0 Then
                Try
                    Using fs As FileStream = New FileStream(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & GBO.MIVILOR.GetF_STfilename(Me.txtADfoto.Value)),
                                                        FileMode.Open, FileAccess.Read)
                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                            Me.Fotobox.Image = New System.Drawing.Bitmap(img)
                        End Using
                    End Using
                Catch ex As Exception
                End Try
            End If

            ' The DSGVO label and checkbox are shown only when PARSY1.z1 is above 0; otherwise
            ' they keep their designer visibility.
            If GBO.Programmoptionen.PARSY1.z1 > 0 Then
                Me.lblADdsgvo.Visible = True : Me.chkADdsgvo.Visible = True
            End If


            ' In lAbsage mode the contact-person and attachment tabs are hidden and the
            ' interested-party tab is selected. That tab's visibility is not changed here, so it
            ' still depends on the PARSY5.x6 setting. TabdataINT records that the interested-party
            ' data has been shown with the current permission level and address number.
            If lAbsage Then
                Me.TabControl.Tabs("Kontaktpersonen").Visible = False
                Me.TabControl.Tabs("Anlagen").Visible = False
                Me.TabControl.Tabs("Interessent").Active = True
                Me.TabControl.Tabs("Interessent").Selected = True

                Me.Adresse_INT11.Show(gSec, Me.txtADadnr.Value)
                Me.TabdataINT = True
            End If
            ' Focus is set last, so the cursor lands on the salutation field after all the data
            ' has been filled in.
            Me.txtADanrede.Focus()


        Catch ex As Exception
            ' Any exception, including the failed conversion of e, is shown in full. The method
            ' then ends without rethrowing, so the control stays filled only up to the step that
            ' failed.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ADRESSE_DTL_show")
        End Try
    End Sub


End Class
