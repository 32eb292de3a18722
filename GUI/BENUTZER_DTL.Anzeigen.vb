Imports GBO
Imports VELLENIA

Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    Public Sub BENUTZER_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, Optional TAPIactive As Boolean = True)
        ' pTAPI keeps the TAPI flag for the rest of the method. Its default True disables the TAPI
        ' line field below.
        pTAPI = TAPIactive
        ' PersonalOptions is only set to True here, never reset. A sender other than "MAIN"
        ' therefore keeps whatever value the field already holds.
        If sender = "MAIN" Then PersonalOptions = True
        ShowPassword.Visible = PersonalOptions

        Try
            ' First stays True while the fields are filled. It returns to False only at the end of
            ' a run without exceptions, so an early Exit Sub or a caught error leaves it True.
            First = True
            BENUTZER_DTL_colors()

            ' Project tab by gProjektSicherheit: "0" hides it, "1" and "2" show it with different
            ' label texts, and any other value leaves it as it is.
            Select Case gProjektSicherheit
                Case "0"
                    TabControl.Tabs("Projekte").Visible = False
                Case "1"
                    TabControl.Tabs("Projekte").Visible = True
                    lblPROJEKT_USR.Text = "Berechtigt für die Projekte:"
                Case "2"
                    TabControl.Tabs("Projekte").Visible = True
                    lblPROJEKT_USR.Text = "Einzelberechtigungen:"
            End Select
            ' The trust program hides the Einstellungen and Darstellung tabs whatever the user's
            ' rights.
            If gTHpgm = True Then
                TabControl.Tabs("Einstellungen").Visible = False
                TabControl.Tabs("Darstellung").Visible = False
            End If

            cmdAllprojects.Visible = False

            ' Personal options force the shared global gSec to "2" (editable), so code that reads
            ' gSec later sees that value until it is set again. The rights, licence and project
            ' tabs are hidden, and the area fields are locked.
            If PersonalOptions = True Then
                gSec = "2"
                TabControl.Tabs("Berechtigungen").Visible = False
                TabControl.Tabs("Lizenzschlüssel").Visible = False
                TabControl.Tabs("Projekte").Visible = False
                txtUSRbereich.Enabled = False
                txtUSRbereich.Appearance = gAppDisabled
                txtUSRbereichStd.Enabled = False
                txtUSRbereichStd.Appearance = gAppDisabled
            Else
                ' With rights from the BENUTZER check, "0" leaves the dialog before any field is
                ' filled, and "1" locks the fields one by one and hides cmdOK. "2" and any other
                ' value leave the fields editable.
                gSec = A_BO.GetSecurity(gWinUser, "BENUTZER")
                Select Case gSec
                    Case "0"
                        Exit Sub
                    Case "1"
                        TxtUSRbenutzer.Enabled = False
                        TxtUSRbenutzer.Appearance = gAppDisabled
                        chkUSRinaktiv.Enabled = False
                        chkUSRinaktiv.Appearance = gAppDisabled
                        TxtUSRname.Enabled = False
                        TxtUSRname.Appearance = gAppDisabled
                        txtUSRkurzz.Enabled = False
                        txtUSRkurzz.Appearance = gAppDisabled
                        TxtUSRpassword.Enabled = False
                        TxtUSRpassword.Appearance = gAppDisabled
                        TxtUSRemail.Enabled = False
                        TxtUSRemail.Appearance = gAppDisabled
                        TxtUSRbersystem.Enabled = False
                        TxtUSRbersystem.Appearance = gAppDisabled
                        TxtUSRberbenutzer.Enabled = False
                        TxtUSRberbenutzer.Appearance = gAppDisabled
                        TxtUSRberbasis.Enabled = False
                        TxtUSRberbasis.Appearance = gAppDisabled
                        TxtUSRberadresse.Enabled = False
                        TxtUSRberadresse.Appearance = gAppDisabled
                        TxtUSRbercrm.Enabled = False
                        TxtUSRbercrm.Appearance = gAppDisabled
                        TxtUSRberkvertrag.Enabled = False
                        TxtUSRberkvertrag.Appearance = gAppDisabled
                        TxtUSRberar.Enabled = False
                        TxtUSRberar.Appearance = gAppDisabled
                        TxtUSRberprojekt.Enabled = False
                        TxtUSRberprojekt.Appearance = gAppDisabled
                        TxtUSRberwvertrag.Enabled = False
                        TxtUSRberwvertrag.Appearance = gAppDisabled
                        TxtUSRberer.Enabled = False
                        TxtUSRberer.Appearance = gAppDisabled
                        TxtUSRbermaengel.Enabled = False
                        TxtUSRbermaengel.Appearance = gAppDisabled
                        TxtUSRbermietverwaltung.Enabled = False
                        TxtUSRbermietverwaltung.Appearance = gAppDisabled
                        txtUSRberelba.Enabled = False
                        txtUSRberelba.Appearance = gAppDisabled
                        txtUSRberERctl.Enabled = False
                        txtUSRberERctl.Appearance = gAppDisabled
                        txtUSRberERfrei.Enabled = False
                        txtUSRberERfrei.Appearance = gAppDisabled
                        txtUSRbersperreVK.Enabled = False
                        txtUSRbersperreVK.Appearance = gAppDisabled
                        txtUSRbersperrePR.Enabled = False
                        txtUSRbersperrePR.Appearance = gAppDisabled
                        txtUSRberdb1.Enabled = False
                        txtUSRberdb1.Appearance = gAppDisabled
                        txtUSRberreport.Enabled = False
                        txtUSRberreport.Appearance = gAppDisabled
                        txtUSRbererbuch.Enabled = False
                        txtUSRbererbuch.Appearance = gAppDisabled
                        txtUSRberportal.Enabled = False
                        txtUSRberportal.Appearance = gAppDisabled
                        ChkUSRwvoutlook.Enabled = False
                        ChkUSRwvoutlook.Appearance = gAppDisabled
                        TxtUSRchdr1.Enabled = False
                        TxtUSRchdr1.Appearance = gAppDisabled
                        TxtUSRchdr2.Enabled = False
                        TxtUSRchdr2.Appearance = gAppDisabled
                        TxtUSRcgridh1.Enabled = False
                        TxtUSRcgridh1.Appearance = gAppDisabled
                        TxtUSRcgridh2.Enabled = False
                        TxtUSRcgridh2.Appearance = gAppDisabled
                        TxtUSRcgridr.Enabled = False
                        TxtUSRcgridr.Appearance = gAppDisabled
                        TxtUSRcbot1.Enabled = False
                        TxtUSRcbot1.Appearance = gAppDisabled
                        TxtUSRcbot2.Enabled = False
                        TxtUSRcbot2.Appearance = gAppDisabled
                        TxtUSRctab1.Enabled = False
                        TxtUSRctab1.Appearance = gAppDisabled
                        TxtUSRctab2.Enabled = False
                        TxtUSRctab2.Appearance = gAppDisabled
                        TxtUSRctaba1.Enabled = False
                        TxtUSRctaba1.Appearance = gAppDisabled
                        TxtUSRctaba2.Enabled = False
                        TxtUSRctaba2.Appearance = gAppDisabled
                        TxtUSRctabc1.Enabled = False
                        TxtUSRctabc1.Appearance = gAppDisabled
                        TxtUSRctabc2.Enabled = False
                        TxtUSRctabc2.Appearance = gAppDisabled
                        TxtUSRdrucker.Enabled = False
                        TxtUSRdrucker.Appearance = gAppDisabled
                        txtUSRtapiline.Enabled = False
                        txtUSRtapiline.Appearance = gAppDisabled
                        TxtUSRmailsig.Enabled = False
                        TxtUSRmailsig.Appearance = gAppDisabled
                        txtUSRinfo.Enabled = False
                        txtUSRinfo.Appearance = gAppDisabled
                        txtUSRunterschrift.Enabled = False
                        txtUSRunterschrift.Appearance = gAppDisabled
                        TxtUSRloek.Enabled = False
                        TxtUSRloek.Appearance = gAppDisabled
                        txtUSRlickey.Enabled = False
                        txtUSRlickey.Appearance = gAppDisabled
                        txtUSRlickey2.Enabled = False
                        txtUSRlickey2.Appearance = gAppDisabled
                        txtUSRpdf.Enabled = False
                        txtUSRpdf.Appearance = gAppDisabled
                        txtUSRland.Enabled = False
                        txtUSRland.Appearance = gAppDisabled
                        txtUSRwvctl.Enabled = False
                        txtUSRwvctl.Appearance = gAppDisabled
                        txtUSRmailsubject.Enabled = False
                        txtUSRmailsubject.Appearance = gAppDisabled
                        txtUSRkategorie.Enabled = False
                        txtUSRkategorie.Appearance = gAppDisabled
                        txtUSRdokklasse.Enabled = False
                        txtUSRdokklasse.Appearance = gAppDisabled
                        txtUSRbereich.Enabled = False
                        txtUSRbereich.Appearance = gAppDisabled
                        txtUSRbereichStd.Enabled = False
                        txtUSRbereichStd.Appearance = gAppDisabled
                        txtUSRvertraulich.Enabled = False
                        txtUSRvertraulich.Appearance = gAppDisabled
                        txtUSRabteilung.Enabled = False
                        txtUSRabteilung.Appearance = gAppDisabled
                        groupCRM.Enabled = False
                        groupFT.Enabled = False
                        groupOL1.Enabled = False
                        groupOL2.Enabled = False
                        groupVKM.Enabled = False
                        groupTAPI.Enabled = False
                        cmdOK.Visible = False
                End Select
            End If

            ' The TAPI line field is locked whenever pTAPI is True, even in personal options.
            If pTAPI = True Then
                txtUSRtapiline.Enabled = False
                txtUSRtapiline.Appearance = gAppDisabled
            End If
            ' Outside personal options, the printer, TAPI line, mail signature, add-in setting and
            ' contact folder are always locked, so these settings can only be changed in the
            ' user's own options.
            If PersonalOptions = False Then
                TxtUSRdrucker.Enabled = False
                TxtUSRdrucker.Appearance = gAppDisabled
                txtUSRtapiline.Enabled = False
                txtUSRtapiline.Appearance = gAppDisabled
                TxtUSRmailsig.Enabled = False
                TxtUSRmailsig.Appearance = gAppDisabled
                AddInConfig1.Enabled = False
                AddInConfig1.Appearance = gAppDisabled
                txtUSRcontactFolder.Enabled = False
                txtUSRcontactFolder.Appearance = gAppDisabled
            End If
            ' The EventArgs must be a BENUTZER_Args. A record of Nothing means a new user; any
            ' record means the existing user is edited.
            Dim mArgs As BENUTZER_Args = e
            mRec = mArgs.BENUTZER_Get()
            Dim mDrucker As String
            If mRec Is Nothing Then
                ' Tag records the mode, "NEU" here and "UPD" in the other branch.
                Me.Tag = "NEU"
                lblHeader.Text = "Neuer Benutzer"
                TxtUSRbenutzer.Text = Nothing
                TxtUSRname.Text = Nothing
                txtUSRkurzz.Text = Nothing
                TxtUSRpassword.Text = Nothing
                ' The printer list is filled with the current text of the printer field as its
                ' argument.
                TxtUSRdrucker.DataSource = syFunktionen.GetPrinters(TxtUSRdrucker.Text)
                txtUSRtapiline.DataSource = syFunktionen.GetTAPIlines()
                ' The first TAPI line is preselected for a new user.
                txtUSRtapiline.SelectedIndex = 0
                ' Each permission box gets its own code table from a separate call rather than a
                ' shared table.
                TxtUSRbersystem.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberbenutzer.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberbasis.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberadresse.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbercrm.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberkvertrag.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberar.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberprojekt.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberwvertrag.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberer.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberelba.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberERctl.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberERfrei.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbermaengel.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbermietverwaltung.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRland.DataSource = A_BO.LadeCodetabelle("LAND", "A")
                txtUSRkategorie.DataSource = A_BO.LadeCodetabelle("KATEGORIE", "A")
                txtUSRdokklasse.DataSource = A_BO.LadeCodetabelle("DOKUMENTKLASSE", "A")
                txtUSRbereich.DataSource = A_BO.LadeCodetabelle_BEREICH("ALL")
                txtUSRbereichStd.DataSource = A_BO.LadeCodetabelle_BEREICH("ALL0")
                txtUSRvertraulich.DataSource = A_BO.LadeCodetabelle("VERTRAULICH", "A")
                txtUSRabteilung.DataSource = A_BO.LadeCodetabelle("ABTEILUNG", "A")
                txtUSRbererbuch.DataSource = A_BO.LadeCodetabelle("ER_BARCODE", "A")
                ' Default rights for a new user: system and user management "0", basis "1", most
                ' business areas "2", and the special switches "0".
                TxtUSRbersystem.Text = "0"
                TxtUSRberbenutzer.Text = "0"
                TxtUSRberbasis.Text = "1"
                TxtUSRberadresse.Text = "2"
                TxtUSRbercrm.Text = "2"
                TxtUSRberkvertrag.Text = "2"
                TxtUSRberar.Text = "2"
                TxtUSRberprojekt.Text = "2"
                TxtUSRberwvertrag.Text = "2"
                TxtUSRberer.Text = "2"
                txtUSRberelba.Text = "1"
                txtUSRberERctl.Text = "0"
                txtUSRberERfrei.Text = "0"
                txtUSRbersperreVK.Text = "0"
                txtUSRbersperrePR.Text = "0"
                txtUSRberdb1.Text = "0"
                txtUSRberreport.Text = "0"
                txtUSRbererbuch.Text = "0"
                txtUSRberportal.Text = "0"
                TxtUSRbermaengel.Text = "2"
                TxtUSRbermietverwaltung.Text = "0"
                txtUSRland.Text = "A"
                txtUSRpdf.Text = "pdf"
                txtUSRwvctl.Text = "C"
                txtUSRmailsubject.Text = "N"
                txtUSRkategorie.Text = "0"
                txtUSRdokklasse.Text = "0"
                ' The area field starts with a single blank rather than a code, while the default
                ' area is set to "0" and then moved to the first entry of its list.
                txtUSRbereich.Text = " "
                txtUSRbereichStd.Text = "0"
                txtUSRbereichStd.SelectedIndex = 0
                txtUSRvertraulich.Text = "0"
                txtUSRabteilung.Text = "0"
                ' A new user starts with the colours currently in effect, taken from the shared
                ' appearance objects.
                TxtUSRchdr1.Color = gAppHeader.BackColor
                TxtUSRchdr2.Color = gAppHeader.BackColor2
                TxtUSRcgridh1.Color = gappGridHdr.BackColor
                TxtUSRcgridh2.Color = gappGridHdr.BackColor2
                TxtUSRcgridr.Color = gappGridRow.BackColor
                TxtUSRcbot1.Color = gAppBottom.BackColor
                TxtUSRcbot2.Color = gAppBottom.BackColor2
                TxtUSRctab1.Color = gAppTab.BackColor
                TxtUSRctab2.Color = gAppTab.BackColor2
                TxtUSRctaba1.Color = gAppTabActiv.BackColor
                TxtUSRctaba2.Color = gAppTabActiv.BackColor2
                TxtUSRctabc1.Color = gAppTabClient.BackColor
                TxtUSRctabc2.Color = gAppTabClient.BackColor2
                ' A new user gets the default style name, the same one used at 795 when a stored
                ' style is empty.
                txtColorDefault.Text = "Pelvetor"
                txtUSRlickey.Text = Nothing
                txtUSRlickey2.Text = Nothing
                TxtUSRloek.Text = Nothing
                ' Creator and last editor are both preset to the Windows user, and both date
                ' fields stay empty until the record is saved.
                TxtUSReruser.Text = gWinUser
                TxtUSRerda.Text = Nothing
                TxtUSRaeuser.Text = gWinUser
                TxtUSRaeda.Text = Nothing
                ' The user options start from the program-wide defaults in Programmoptionen, while
                ' the twelve USOft fields start at "000".
                txtUSOcrm1.Text = "N"
                txtUSOcrm2.Text = Programmoptionen.PARSY1.x2
                txtUSOcrm3.Text = Programmoptionen.PARSY1.x4
                txtUSOcrm4.Text = Programmoptionen.PARSY2.x4
                txtUSOcrm5.Text = ""
                txtUSOcrm6.Text = "3"
                txtUSOvkm1.Text = Programmoptionen.PARVK0.x4
                txtUSOout1.Text = Programmoptionen.PAROL1.x1
                txtUSOout2.Text = Programmoptionen.PAROL1.x2
                txtUSOout3.Text = Programmoptionen.PAROL1.x4
                txtUSOout4.Text = ""
                txtUSOout4button.Text = ""
                txtCFGout1.Text = ""
                txtCFGout1button.Text = ""
                txtCFGout2.Text = ""
                txtCFGout2button.Text = ""
                txtCFGout3.Text = ""
                txtCFGout3button.Text = ""
                txtUSOtap1.Text = Programmoptionen.PARTAP.x1
                txtUSOtap2.Text = Programmoptionen.PARTAP.x4
                txtUSOtap3.Text = "N"
                txtUSOft01.Text = "000"
                txtUSOft02.Text = "000"
                txtUSOft03.Text = "000"
                txtUSOft04.Text = "000"
                txtUSOft05.Text = "000"
                txtUSOft06.Text = "000"
                txtUSOft07.Text = "000"
                txtUSOft08.Text = "000"
                txtUSOft09.Text = "000"
                txtUSOft10.Text = "000"
                txtUSOft11.Text = "000"
                txtUSOft12.Text = "000"
                txtUSOols1.Text = "L"
                txtUSOols2.Text = "N"
                txtUSRcontactFolder.Text = ""
                txtUSOols3.Text = "00"
                txtUSOvkm2.Text = "0"

            Else
                ' In update mode the user name is locked because the options record below is read
                ' by it.
                Me.Tag = "UPD"
                lblHeader.Text = "Benutzer » " & mRec.USRbenutzer & " «"
                TxtUSRbenutzer.Enabled = False
                TxtUSRbenutzer.Appearance = gAppDisabled
                TxtUSRbenutzer.Text = mRec.USRbenutzer
                TxtUSRname.Text = mRec.USRname
                txtUSRkurzz.Text = mRec.USRkurzz
                TxtUSRpassword.Text = mRec.USRpassword
                TxtUSRemail.Text = mRec.USRemail
                ' Printer and TAPI lists are loaded only in personal options. Otherwise both boxes
                ' get no list and are already locked.
                If PersonalOptions = True Then
                    TxtUSRdrucker.DataSource = syFunktionen.GetPrinters(mDrucker)
                    TxtUSRdrucker.Text = mRec.USRdrucker
                    txtUSRtapiline.DataSource = syFunktionen.GetTAPIlines()
                    txtUSRtapiline.Text = mRec.USRtapiline
                End If
                TxtUSRmailsig.Text = mRec.USRmailsig
                txtUSRinfo.Text = mRec.USRinfo
                txtUSRunterschrift.Text = mRec.USRunterschrift
                txtUSRpdf.Text = mRec.USRpdf
                txtUSRwvctl.Text = mRec.USRwvctl
                txtUSRmailsubject.Text = mRec.USRmailsubject
                txtUSRland.DataSource = A_BO.LadeCodetabelle("LAND", "A")
                txtUSRland.Text = mRec.USRland
                txtUSRkategorie.DataSource = A_BO.LadeCodetabelle("KATEGORIE", "A")
                txtUSRkategorie.Text = mRec.USRkategorie
                txtUSRdokklasse.DataSource = A_BO.LadeCodetabelle("DOKUMENTKLASSE", "A")
                txtUSRdokklasse.Text = mRec.USRdokklasse
                txtUSRbereich.DataSource = A_BO.LadeCodetabelle_BEREICH("ALL")
                txtUSRbererbuch.DataSource = A_BO.LadeCodetabelle("ER_BARCODE", "A")
                ' USRbereich holds area codes separated by "|", and each is shown as its
                ' description, joined again with "|". For example, "A|B" becomes the description
                ' of A, then "|", then the description of B. A single code, including an empty
                ' string, gives one lookup.
                Dim BEREICH() As String = mRec.USRbereich.Split("|")
                If BEREICH.Length = 1 Then
                    txtUSRbereich.Text = A_BO.LadeCodebezeichnung("BEREICH", BEREICH(0), "A")
                Else
                    Dim S As String = A_BO.LadeCodebezeichnung("BEREICH", BEREICH(0), "A")
                    For i As Long = 1 To BEREICH.Length - 1
                        S = S & "|" & A_BO.LadeCodebezeichnung("BEREICH", BEREICH(i), "A")
                    Next
                    txtUSRbereich.Text = S
                End If
                txtUSRbereichStd.DataSource = A_BO.LadeCodetabelle_BEREICH("ALL0")
                txtUSRbereichStd.Text = mRec.USRbereichStd
                txtUSRvertraulich.DataSource = A_BO.LadeCodetabelle("VERTRAULICH", "A")
                txtUSRvertraulich.Text = mRec.USRvertraulich
                txtUSRabteilung.DataSource = A_BO.LadeCodetabelle("ABTEILUNG", "A")
                txtUSRabteilung.Text = mRec.USRabteilung
                TxtUSRbersystem.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbersystem.Text = mRec.USRbersystem
                TxtUSRberbenutzer.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberbenutzer.Text = mRec.USRberbenutzer
                TxtUSRberbasis.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberbasis.Text = mRec.USRberbasis
                TxtUSRberadresse.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberadresse.Text = mRec.USRberadresse
                TxtUSRbercrm.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbercrm.Text = mRec.USRbercrm
                TxtUSRberkvertrag.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberkvertrag.Text = mRec.USRberkvertrag
                TxtUSRberar.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberar.Text = mRec.USRberar
                TxtUSRberprojekt.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberprojekt.Text = mRec.USRberprojekt
                TxtUSRberwvertrag.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberwvertrag.Text = mRec.USRberwvertrag
                TxtUSRberer.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRberer.Text = mRec.USRberer
                txtUSRberelba.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberelba.Text = mRec.USRberelba
                txtUSRberERctl.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberERctl.Text = mRec.USRberERctl
                txtUSRberERfrei.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                txtUSRberERfrei.Text = mRec.USRberERfrei
                TxtUSRbermaengel.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbermaengel.Text = mRec.USRbermaengel
                TxtUSRbermietverwaltung.DataSource = A_BO.LadeCodetabelle("BERECHTIGUNG", "A")
                TxtUSRbermietverwaltung.Text = mRec.USRbermietverwaltung
                ' Empty stored values for rent management and the four switches below are shown as
                ' "0", the same default a new user gets.
                If mRec.USRbermietverwaltung = "" Then
                    TxtUSRbermietverwaltung.Text = "0"
                End If
                txtUSRbersperreVK.Text = mRec.USRbersperreVK
                If mRec.USRbersperreVK = "" Then
                    txtUSRbersperreVK.Text = "0"
                End If
                txtUSRbersperrePR.Text = mRec.USRbersperrePR
                If mRec.USRbersperrePR = "" Then
                    txtUSRbersperrePR.Text = "0"
                End If
                txtUSRberdb1.Text = mRec.USRberdb1
                If mRec.USRberdb1 = "" Then
                    txtUSRberdb1.Text = "0"
                End If
                txtUSRberreport.Text = mRec.USRberreport
                If mRec.USRberreport = "" Then
                    txtUSRberreport.Text = "0"
                End If
                ' USRbererbuch uses the same "|" format. Only a single entry is guarded by Try,
                ' which blanks the field when its lookup fails; with two or more entries a failed
                ' lookup reaches the outer Catch.
                BEREICH = mRec.USRbererbuch.Split("|")
                If BEREICH.Length < 2 Then
                    Try
                        txtUSRbererbuch.Text = A_BO.LadeCodebezeichnung("ER_BARCODE", BEREICH(0), "A")
                    Catch
                        txtUSRbererbuch.Text = ""
                    End Try
                Else
                    Dim S As String = A_BO.LadeCodebezeichnung("ER_BARCODE", BEREICH(0), "A")
                    For i As Long = 1 To BEREICH.Length - 1
                        S = S & "|" & A_BO.LadeCodebezeichnung("ER_BARCODE", BEREICH(i), "A")
                    Next
                    txtUSRbererbuch.Text = S
                End If
                txtUSRberportal.Text = mRec.USRberportal
                If mRec.USRberportal = "" Then
                    txtUSRberportal.Text = "0"
                End If
                ChkUSRwvoutlook.Checked = mRec.USRwvoutlook
                chkUSRinaktiv.Checked = mRec.USRinaktiv
                txtUSRcontactFolder.Text = mRec.USRcontactFolder

                ' The colours are stored as integer ARGB values and rebuilt with Color.FromArgb.
                TxtUSRchdr1.Color = Color.FromArgb(mRec.USRchdr1)
                TxtUSRchdr2.Color = Color.FromArgb(mRec.USRchdr2)
                TxtUSRcgridh1.Color = Color.FromArgb(mRec.USRcgridh1)
                TxtUSRcgridh2.Color = Color.FromArgb(mRec.USRcgridh2)
                TxtUSRcgridr.Color = Color.FromArgb(mRec.USRcgridr)
                TxtUSRcbot1.Color = Color.FromArgb(mRec.USRcbot1)
                TxtUSRcbot2.Color = Color.FromArgb(mRec.USRcbot2)
                TxtUSRctab1.Color = Color.FromArgb(mRec.USRctab1)
                TxtUSRctab2.Color = Color.FromArgb(mRec.USRctab2)
                TxtUSRctaba1.Color = Color.FromArgb(mRec.USRctaba1)
                TxtUSRctaba2.Color = Color.FromArgb(mRec.USRctaba2)
                TxtUSRctabc1.Color = Color.FromArgb(mRec.USRctabc1)
                TxtUSRctabc2.Color = Color.FromArgb(mRec.USRctabc2)

                txtColorDefault.Text = mRec.USRstyle
                If txtColorDefault.Text = "" Then
                    txtColorDefault.Text = "Pelvetor"
                End If
                txtUSRlickey.Text = mRec.USRlickey
                txtUSRlickey2.Text = mRec.USRlickey2
                ' Dates on or before 1 January 1900 are treated as unset and leave their fields
                ' empty.
                If mRec.USRlastlogin > #1/1/1900# Then txtUSRlastlogin.Text = mRec.USRlastlogin
                TxtUSRloek.Text = mRec.USRloek
                TxtUSReruser.Text = mRec.USReruser
                If mRec.USRerda > #1/1/1900# Then TxtUSRerda.Text = mRec.USRerda
                TxtUSRaeuser.Text = mRec.USRaeuser
                If mRec.USRaeda > #1/1/1900# Then TxtUSRaeda.Text = mRec.USRaeda

                ' The per-user options come from a separate record keyed by the user name. If none
                ' exists, the defaults of a new user are used.
                Dim mOpt As New GBO.BENUTZER_OPT
                mOpt = mOpt.Read_BENUTZER_OPT(mRec.USRbenutzer)
                If mOpt IsNot Nothing Then
                    txtUSOcrm1.Text = mOpt.USOcrm1
                    txtUSOcrm2.Text = mOpt.USOcrm2
                    txtUSOcrm3.Text = mOpt.USOcrm3
                    txtUSOcrm4.Text = mOpt.USOcrm4
                    txtUSOcrm5.Text = mOpt.USOcrm5
                    ' An empty USOcrm6 is shown as "0", whereas a new user or a missing options
                    ' record gets "3".
                    txtUSOcrm6.Text = IIf(mOpt.USOcrm6 = "", "0", mOpt.USOcrm6)
                    txtUSOvkm1.Text = mOpt.USOvkm1
                    txtUSOout1.Text = mOpt.USOout1
                    txtUSOout2.Text = mOpt.USOout2
                    txtUSOout3.Text = mOpt.USOout3
                    txtUSOtap1.Text = mOpt.USOtap1
                    txtUSOtap2.Text = mOpt.USOtap2
                    txtUSOtap3.Text = mOpt.USOtap3
                    txtUSOft01.Text = mOpt.USOft01
                    txtUSOft02.Text = mOpt.USOft02
                    txtUSOft03.Text = mOpt.USOft03
                    txtUSOft04.Text = mOpt.USOft04
                    txtUSOft05.Text = mOpt.USOft05
                    txtUSOft06.Text = mOpt.USOft06
                    txtUSOft07.Text = mOpt.USOft07
                    txtUSOft08.Text = mOpt.USOft08
                    txtUSOft09.Text = mOpt.USOft09
                    txtUSOft10.Text = mOpt.USOft10
                    txtUSOft11.Text = mOpt.USOft11
                    txtUSOft12.Text = mOpt.USOft12
                    ' Any USOols1 other than "L" or "S" is corrected to "L" on the in-memory
                    ' record before it is shown.
                    If mOpt.USOols1 <> "L" And mOpt.USOols1 <> "S" Then mOpt.USOols1 = "L"
                    txtUSOols1.Text = mOpt.USOols1
                    txtUSOols2.Text = mOpt.USOols2
                    txtUSOols3.Text = mOpt.USOols3
                    txtUSOvkm2.Text = mOpt.USOvkm2
                Else
                    ' Unlike the new-user branch, this fallback leaves txtUSOout4, the txtCFGout
                    ' fields and their button texts untouched.
                    txtUSOcrm1.Text = "N"
                    txtUSOcrm2.Text = Programmoptionen.PARSY1.x2
                    txtUSOcrm3.Text = Programmoptionen.PARSY1.x4
                    txtUSOcrm4.Text = Programmoptionen.PARSY2.x4
                    txtUSOcrm5.Text = ""
                    txtUSOcrm6.Text = "3"
                    txtUSOvkm1.Text = Programmoptionen.PARVK0.x4
                    txtUSOout1.Text = Programmoptionen.PAROL1.x1
                    txtUSOout2.Text = Programmoptionen.PAROL1.x2
                    txtUSOout3.Text = Programmoptionen.PAROL1.x4
                    txtUSOtap1.Text = Programmoptionen.PARTAP.x1
                    txtUSOtap2.Text = Programmoptionen.PARTAP.x4
                    txtUSOtap3.Text = "N"
                    txtUSOft01.Text = "000"
                    txtUSOft02.Text = "000"
                    txtUSOft03.Text = "000"
                    txtUSOft04.Text = "000"
                    txtUSOft05.Text = "000"
                    txtUSOft06.Text = "000"
                    txtUSOft07.Text = "000"
                    txtUSOft08.Text = "000"
                    txtUSOft09.Text = "000"
                    txtUSOft10.Text = "000"
                    txtUSOft11.Text = "000"
                    txtUSOft12.Text = "000"
                    txtUSOols1.Text = "L"
                    txtUSOols2.Text = "N"
                    txtUSOols3.Text = "00"
                    txtUSOvkm2.Text = "0"
                End If
            End If

            ' The table is new, so Clear has no effect and the column check is always true. VSgrid
            ' always receives the same two fixed sample rows, whatever the user.
            Dim mDT As New DataTable
            mDT.Clear()
            If mDT.Columns.Count = 0 Then
                mDT.Columns.Add("Vorname", GetType(String))
                mDT.Columns.Add("Nachname", GetType(String))
            End If
            Dim roww As DataRow
            roww = mDT.NewRow
            roww.Item("Vorname") = "Max"
            roww.Item("Nachname") = "Mustermann"
            mDT.Rows.Add(roww)

            roww = mDT.NewRow
            roww.Item("Vorname") = "Moritz"
            roww.Item("Nachname") = "Mustermann"
            mDT.Rows.Add(roww)

            VSgrid.DataSource = mDT


            ' Without the rent-management program (gPgmMV False) its permission box is locked in
            ' every mode.
            If gPgmMV = False Then
                TxtUSRbermietverwaltung.Appearance = gAppDisabled
                TxtUSRbermietverwaltung.Enabled = False
            End If
            ' The label takes its wording from the program option PARKM9.x3.
            lblUSRbersperrePR.Text = Programmoptionen.PARKM9.x3 & " verwalten"
            ' These four fields only get the disabled look; their Enabled state is not changed
            ' here.
            txtUSOout4.Appearance = gAppDisabled
            txtCFGout1.Appearance = gAppDisabled
            txtCFGout2.Appearance = gAppDisabled
            txtCFGout3.Appearance = gAppDisabled
            ' In personal options the add-in settings are read from a config file in the user's
            ' application folder.
            If PersonalOptions = True Then
                Try
                    ' The defaults "N" and "J" apply whenever the file cannot be read or lacks the
                    ' matching element.
                    AddInConfig1.Text = "N"
                    AddInConfig2.Text = "J"
                    Dim Doc As New System.Xml.XmlDocument
                    If System.IO.File.Exists(gUserApplPath & "\Pelvetor OutlookAddin.config") Then
                        Doc.Load(gUserApplPath & "\Pelvetor OutlookAddin.config")
                    Else
                        ' A missing file is first written with default elements and then loaded,
                        ' so the reads below always see the same structure.
                        Dim xw As New System.Xml.XmlTextWriter(gUserApplPath & "\Pelvetor OutlookAddin.config", System.Text.Encoding.UTF8)
                        xw.Formatting = Xml.Formatting.Indented
                        xw.WriteStartDocument(True)
                        xw.WriteStartElement("Config")
                        xw.WriteElementString("OutgoingMail", "False")
                        xw.WriteElementString("PelvetorContactsOnly", "True")
                        xw.WriteElementString("CheckReceivedByProp", "True")
                        xw.WriteElementString("DoneBox", "")
                        xw.WriteElementString("Outbox1", "")
                        xw.WriteElementString("Outbox2", "")
                        xw.WriteElementString("Outbox3", "")
                        xw.WriteEndElement()
                        xw.WriteEndDocument()
                        xw.Close()
                        Doc.Load(gUserApplPath & "\Pelvetor OutlookAddin.config")
                    End If
                    Try
                        ' SelectSingleNode returns Nothing for a missing element, and the
                        ' resulting exception falls back to "N". Only the exact text "True" gives
                        ' "J".
                        If Doc.SelectSingleNode("/Config/OutgoingMail").InnerText = "True" Then
                            AddInConfig1.Text = "J"
                        End If
                    Catch ex As Exception
                        AddInConfig1.Text = "N"
                    End Try
                    Try
                        ' Only the exact text "False" turns this off; any other text keeps "J".
                        If Doc.SelectSingleNode("/Config/CheckReceivedByProp").InnerText = "False" Then
                            AddInConfig2.Text = "N"
                        End If
                    Catch ex As Exception
                        AddInConfig2.Text = "J"
                    End Try
                    Try
                        ' The relative path "Config/DoneBox" is evaluated from the document node,
                        ' so it finds the same element as "/Config/DoneBox". A missing element
                        ' leaves the field unchanged.
                        txtUSOout4button.Text = Doc.SelectSingleNode("Config/DoneBox").InnerText
                    Catch
                    End Try
                    Try
                        txtCFGout1button.Text = Doc.SelectSingleNode("Config/Outbox1").InnerText
                    Catch
                    End Try
                    Try
                        txtCFGout2button.Text = Doc.SelectSingleNode("Config/Outbox2").InnerText
                    Catch
                    End Try
                    Try
                        txtCFGout3button.Text = Doc.SelectSingleNode("Config/Outbox3").InnerText
                    Catch
                    End Try
                Catch ex As Exception

                End Try
            End If
            First = False
        Catch ex As Exception
            ' Any other error shows the full exception text and leaves First as True.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in BENUTZER_DTL_show")
        End Try
    End Sub
End Class
