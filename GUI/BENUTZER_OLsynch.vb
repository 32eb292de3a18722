''' <summary>
''' Copies addresses from the application's database into a chosen Outlook contact folder for one
''' user, and removes contacts that no longer belong there. BENUTZER_OLsynch_show must run first: it
''' attaches to Outlook through late-bound COM, keeps the application and MAPI namespace in fields,
''' and loads the user's saved folder path and "all addresses" flag. cmdSelect_Click stores project
''' selections as BENUTZER_GRP rows with "##" or "**PJA" group markers. cmdOK_Click validates and
''' saves the settings, then either stops and leaves a background hand-off or does the whole run
''' itself. In that run it expands the groups into temporary BENUTZER_AD rows marked "A", writes one
''' contact per address linked through its User1 field, prunes stale contacts and deletes the
''' temporary rows. The folder picker, the folder search and cmdExit_Click all reuse the shared
''' Outlook fields.
''' </summary>
Public Class BENUTZER_OLsynch
    ''' <summary>
    ''' Set by cmdOK_Click only when the background option is chosen, so it can still be read after
    ''' the parent is disposed. Inside cmdOK_Click a local variable with the same name hides this
    ''' field.
    ''' </summary>
    Public ALLEsynch As Boolean
    Dim OutlookApp As Object
    Dim OutlookNs As Object
    Dim lUSGbenutzer As String
    Dim gSec As String
    Dim mRec As GBO.GRUPPE

    ''' <summary>
    ''' Also fills both list controls and the selection inputs from the stored user record. If
    ''' anything throws, both Outlook fields are cleared, so later handlers that use OutlookNs fail
    ''' until the form is shown again.
    ''' </summary>
    Sub BENUTZER_OLsynch_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nUSGbenutzer As String)
        Try
            Call BENUTZER_OLsynch_colors()
            lUSGbenutzer = nUSGbenutzer

            Dim rBenutzer As New GBO.BENUTZER

            Try
                ' GetObject with no path attaches to an Outlook instance that is already running
                ' and throws if there is none. The error is swallowed so that CreateObject below
                ' can start a new instance.
                OutlookApp = GetObject(, "Outlook.Application")
            Catch
            End Try
            If OutlookApp Is Nothing Then
                OutlookApp = CreateObject("Outlook.Application")
            End If
            OutlookNs = OutlookApp.GetNamespace("MAPI")
            ' Logon with no arguments uses the default profile or the session that is already
            ' open. FindContactFolder and the folder picker both need this namespace.
            OutlookNs.Logon()

            Benutzer_grp_LST_USGbenutzer1.Benutzer_grp_LST_USGbenutzer_show(lUSGbenutzer)
            Benutzer_ad_LST_USAbenutzer1.Benutzer_ad_LST_USAbenutzer_show(lUSGbenutzer)

            rBenutzer = rBenutzer.Read_BENUTZER(lUSGbenutzer, False)
            txtUSRcontactFolder.Value = rBenutzer.USRcontactFolder
            chkUSRalle.Checked = False
            ' The flag is stored as "J" or an empty string. cmdOK_Click writes it back in the same
            ' form.
            If rBenutzer.USRcontactSelect = "J" Then chkUSRalle.Checked = True
            ' Background execution is preselected. cmdOK_Click then hands off and does not
            ' synchronise in this form.
            chkBackground.Checked = True

            TxtXXXProjektnr.Value = 0
            ' A value of 0 counts as "no project" in cmdSelect_Click. The status list supplies the
            ' one-character code that becomes part of a "##" group name.
            TxtXXXvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")

            ' Bei PARSY
            If GBO.Programmoptionen.PARSY2.x6 = "N" Then
                ' When this option is "N", the all-addresses mode is switched off and hidden, so
                ' cmdOK_Click only synchronises the selected groups and addresses.
                chkUSRalle.Checked = False
                lblUSRalle.Visible = False
                chkUSRalle.Visible = False
            End If

        Catch ex As Exception
            OutlookApp = Nothing
            OutlookNs = Nothing
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in BENUTZER_OLsynch_show")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared appearance objects from syKonstanten to the header, the footer and all
    ''' three tab controls.
    ''' </summary>
    Private Sub BENUTZER_OLsynch_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        TabControl2.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl2.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl2.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        TabControl3.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl3.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl3.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub


    ''' <summary>
    ''' Runs the synchronisation in phases. First it validates and saves the settings. It then
    ''' either hands off to the background or rebuilds the "A" rows, writes the contacts, prunes the
    ''' folder and deletes the "A" rows again. Any exception resets the cursor and is shown in a
    ''' message box, and the Outlook session is left open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rC As String
        Dim i As Long, i1 As Long, i2 As Long
        Dim gCount As Long
        ' Number of addresses processed before the Outlook session is dropped and opened again
        ' inside the main loop.
        Dim lCount As Long = 200
        Dim rBenutzer_grpListe As New GBO.BENUTZER_GRPListe
        Dim rBenutzer_grp As New GBO.BENUTZER_GRP
        Dim rGruppe_MbrListe As New GBO.GRUPPE_MBRListe
        Dim rGruppe_Mbr As New GBO.GRUPPE_MBR
        Dim rBenutzer_adListe As New GBO.BENUTZER_ADListe
        Dim rBenutzer_ad As New GBO.BENUTZER_AD
        Dim rTop_statusListe As New GBO.TOP_STATUSListe
        Dim rAdresseListe As New GBO.ADRESSEListe
        Dim rProjekt_adListe As New GBO.PROJEKT_ADListe
        Dim ALLEsynch As Boolean = chkUSRalle.Checked

        Try
            rC = ""
            ' These lists are loaded only to check that the user has something selected. The
            ' non-all path reloads BENUTZER_AD later, after the automatic rows have been rebuilt.
            rBenutzer_grpListe.Load_BENUTZER_GRP_Liste("", "WHERE USGbenutzer ='" & Replace(lUSGbenutzer, "'", "''") & "'", VELLENIA.syKonstanten.gCnn)
            rBenutzer_adListe.Load_BENUTZER_AD_Liste("", "WHERE USAbenutzer = '" & Replace(lUSGbenutzer, "'", "''") & "'", VELLENIA.syKonstanten.gCnn)
            ' Without the all flag, the user needs at least one group or address row; otherwise
            ' there is nothing to synchronise.
            If rBenutzer_grpListe.Count_BENUTZER_GRP = 0 And rBenutzer_adListe.Count_BENUTZER_AD = 0 And ALLEsynch = False Then rC = "- Keine Gruppe(n) / Adressen ausgewählt"

            ' Outlook Kontakt-Ordner suchen
            Dim rKontaktOrdner As Object = FindContactFolder(OutlookNs.Folders)
            If rKontaktOrdner Is Nothing Then
                If rC.Length = 0 Then
                    rC = "- Kontaktordner nicht gefunden"
                Else
                    rC &= vbNewLine & "- Kontaktordner nicht gefunden"
                End If
            Else
                ' "IPM.Contact" is Outlook's message class for contact items, so any other default
                ' class means the chosen folder cannot hold contacts.
                If rKontaktOrdner.DefaultMessageClass <> "IPM.Contact" Then
                    If rC.Length = 0 Then
                        rC = "- Ausgewählter Ordner ist kein Kontaktordner"
                    Else
                        rC &= vbNewLine & "- Ausgewählter Ordner ist kein Kontaktordner"
                    End If
                End If
            End If

            ' All validation messages are gathered and shown together. Nothing is saved and
            ' Outlook is not changed.
            If rC.Length > 0 Then
                rC = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & rC
                MsgBox(rC, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            ' Parameter speichern
            Dim rBenutzer As New GBO.BENUTZER
            Dim rKontakt As Object

            ' Saves the folder path and the all flag before the run, so they persist even if the
            ' synchronisation fails later.
            rBenutzer = rBenutzer.Read_BENUTZER(lUSGbenutzer, False)
            rBenutzer.USRcontactFolder = txtUSRcontactFolder.Text
            rBenutzer.USRcontactSelect = ""
            If chkUSRalle.Checked = True Then rBenutzer.USRcontactSelect = "J"
            rBenutzer.Update_BENUTZER(rBenutzer)

            ' Im Backgound ausführen
            If chkBackground.Checked = True Then
                ' Logs off and releases Outlook before handing off. The result code "ok" and the
                ' public ALLEsynch field are all that stay behind once the parent is disposed.
                OutlookApp = Nothing
                OutlookNs.Logoff()
                OutlookNs = Nothing
                VELLENIA.syKonstanten.rC = MsgBox("Synchronisation wird im Hintergrund gestartet", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Outlook-Synchronisation")
                VELLENIA.syKonstanten.gCmdRC = "ok"
                Me.ALLEsynch = ALLEsynch
                Me.Parent.Dispose()
                Exit Sub
            End If

            ' The background option is hidden because from here on the run happens synchronously
            ' in this form.
            Cursor = Cursors.WaitCursor
            lblBackground.Visible = False
            chkBackground.Visible = False
            Refresh()

            ' Adressen löschen
            GBO.A_BO.Delete_ALL("BENUTZER_AD", "USAbenutzer = '" & Replace(lUSGbenutzer, "'", "''") & "' AND USAmanuell='A'")

            ' Gruppen / Projekt als Gruppe einlesen
            If ALLEsynch = False Then
                gCount = rBenutzer_grpListe.Count_BENUTZER_GRP
                For i = 1 To gCount
                    rBenutzer_grp = rBenutzer_grpListe.Get_BENUTZER_GRP(i)
                    ' A "##" group stands for a project filtered by sales status. The status code
                    ' is the single character after the marker: Substring(2, 1) of "##" plus a
                    ' code gives the first character of that code.
                    If rBenutzer_grp.USGgruppe.StartsWith("##") = True Then
                        ' Projekte nach VK-Status
                        rTop_statusListe.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & rBenutzer_grp.USGprojektnr & " AND TSTvkstatus = '" & rBenutzer_grp.USGgruppe.Substring(2, 1) & "'", Nothing)
                        If rTop_statusListe.Count_TOP_STATUS > 0 Then
                            ProgressInfo.Text = "Projekt:" & rBenutzer_grp.USGprojektnr & ", Verkaufsstatus:" & GBO.A_BO.LadeCodebezeichnung("VKSTATUS", rBenutzer_grp.USGgruppe.Substring(2, 1), "A") & " verarbeiten ..."
                            ProgressInfo.Visible = True
                            ProgressInfo.Refresh()
                            Progress.Maximum = rTop_statusListe.Count_TOP_STATUS
                            Progress.Visible = True
                            i2 = rTop_statusListe.Count_TOP_STATUS
                            For i1 = 1 To i2
                                Progress.Value = i1
                                Progress.Refresh()

                                ' rBenutzer_ad is one object that is reused; each Insert stores
                                ' its current field values as a new row marked "A".
                                rBenutzer_ad.USAbenutzer = rBenutzer_grp.USGbenutzer
                                rBenutzer_ad.USAadnr = rTop_statusListe.Get_TOP_STATUS(i1).TSTadnr
                                rBenutzer_ad.USAmanuell = "A"
                                rBenutzer_ad.Insert_BENUTZER_AD(rBenutzer_ad, VELLENIA.syKonstanten.gCnn)
                            Next
                        End If
                    ElseIf rBenutzer_grp.USGgruppe.StartsWith("**") = True Then
                        ' Projektadressen
                        rProjekt_adListe.Load_PROJEKT_AD_Liste("", "WHERE PJAprojektnr = " & rBenutzer_grp.USGprojektnr, Nothing, "A")
                        If rProjekt_adListe.Count_PROJEKT_AD > 0 Then
                            ProgressInfo.Text = "Projekt:" & rBenutzer_grp.USGprojektnr & ", Projektadressen verarbeiten ..."
                            ProgressInfo.Visible = True
                            ProgressInfo.Refresh()
                            Progress.Maximum = rProjekt_adListe.Count_PROJEKT_AD
                            Progress.Visible = True
                            i2 = rProjekt_adListe.Count_PROJEKT_AD
                            For i1 = 1 To i2
                                Progress.Value = i1
                                Progress.Refresh()

                                rBenutzer_ad.USAbenutzer = rBenutzer_grp.USGbenutzer
                                ' The second address number takes precedence when it is above
                                ' zero; otherwise the first one is used.
                                If rProjekt_adListe.Get_PROJEKT_AD(i1).PJAadnr2 > 0 Then
                                    rBenutzer_ad.USAadnr = rProjekt_adListe.Get_PROJEKT_AD(i1).PJAadnr2
                                Else
                                    rBenutzer_ad.USAadnr = rProjekt_adListe.Get_PROJEKT_AD(i1).PJAadnr
                                End If
                                rBenutzer_ad.USAmanuell = "A"
                                rBenutzer_ad.Insert_BENUTZER_AD(rBenutzer_ad, VELLENIA.syKonstanten.gCnn)
                            Next
                        End If
                    Else

                        ' normale Gruppe
                        rGruppe_MbrListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMprojektnr = " & rBenutzer_grp.USGprojektnr & " AND GRMgruppe = '" & Replace(rBenutzer_grp.USGgruppe, "'", "''") & "' AND GRMhgruppe = '" & Replace(rBenutzer_grp.USGhgruppe, "'", "''") & "'", "YES")
                        If rGruppe_MbrListe.Count_GRUPPE_MBR > 0 Then
                            ProgressInfo.Text = "Gruppe »" & rBenutzer_grp._GRPbezeichnung & "« verarbeiten ..."
                            ProgressInfo.Visible = True
                            ProgressInfo.Refresh()
                            Progress.Maximum = rGruppe_MbrListe.Count_GRUPPE_MBR
                            Progress.Visible = True
                            i2 = rGruppe_MbrListe.Count_GRUPPE_MBR
                            For i1 = 1 To i2
                                Progress.Value = i1
                                Progress.Refresh()

                                rGruppe_Mbr = rGruppe_MbrListe.Get_GRUPPE_MBR(i1)
                                rBenutzer_ad.USAbenutzer = rBenutzer_grp.USGbenutzer
                                rBenutzer_ad.USAadnr = rGruppe_Mbr.GRMadnr
                                rBenutzer_ad.USAmanuell = "A"
                                rBenutzer_ad.Insert_BENUTZER_AD(rBenutzer_ad, VELLENIA.syKonstanten.gCnn)
                            Next
                        End If
                    End If
                Next
            End If

            ProgressInfo.Visible = True
            ProgressInfo.Text = "Adressen laden ..."
            ProgressInfo.Refresh()
            Progress.Visible = True
            ' In all mode every address is loaded, no matter what the user selected. Otherwise the
            ' freshly reloaded BENUTZER_AD list holds the manual rows plus the "A" rows inserted
            ' above.
            If ALLEsynch = True Then
                rAdresseListe.Load_ADRESSE_Liste("", "WHERE 1=1", #1/1/1900#)
                Progress.Maximum = rAdresseListe.Count_ADRESSE
            Else
                rBenutzer_adListe.Load_BENUTZER_AD_Liste("", "WHERE USAbenutzer = '" & Replace(lUSGbenutzer, "'", "''") & "'", VELLENIA.syKonstanten.gCnn)
                Progress.Maximum = rBenutzer_adListe.Count_BENUTZER_AD
            End If

            ProgressInfo.Text = Progress.Maximum & " Adressen synchronisieren ..."
            ProgressInfo.Refresh()

            gCount = 0
            ' Progress.Maximum doubles as the item count, so both list types share one loop.
            i2 = Progress.Maximum
            For i = 1 To i2
                gCount += 1
                ' gCount passes lCount at i = 201, is reset to 0, and passes it again at i = 402,
                ' and so on. Each time, all Outlook references are released, a garbage collection
                ' is forced and the session and folder are opened again. Errors in the reconnect
                ' are swallowed.
                If gCount > lCount Then
                    gCount = 0
                    Try
                        rKontaktOrdner = Nothing
                        rKontakt = Nothing
                        OutlookApp = Nothing
                        OutlookNs.Logoff()
                        OutlookNs = Nothing
                        GC.Collect()
                        Try
                            OutlookApp = GetObject(, "Outlook.Application")
                        Catch
                        End Try
                        If OutlookApp Is Nothing Then
                            OutlookApp = CreateObject("Outlook.Application")
                        End If
                        OutlookNs = OutlookApp.GetNamespace("MAPI")
                        OutlookNs.Logon()
                        rKontaktOrdner = FindContactFolder(OutlookNs.Folders)
                    Catch
                    End Try
                End If

                Progress.Value = i
                Progress.Refresh()

                Dim rAdresse As New GBO.ADRESSE

                If ALLEsynch = True Then
                    rAdresse = rAdresseListe.Get_ADRESSE(i)
                Else
                    rBenutzer_ad = rBenutzer_adListe.Get_BENUTZER_AD(i)
                    ' The non-all path reads every address record fresh by its number. The all
                    ' path uses the record already held in the loaded list.
                    rAdresse = rAdresse.Read_ADRESSE(rBenutzer_ad.USAadnr, False)
                End If
                Trace.WriteLine("OLSYNCH: " & rAdresse.ADsube)

                ' User1 holds the address number (set below), and that is what ties a contact to
                ' its address. Find returns Nothing when no contact carries this number.
                rKontakt = rKontaktOrdner.Items.Find("[User1] = '" & rAdresse.ADadnr & "'")

                If rKontakt Is Nothing Then
                    ' An address marked "*" with no contact is skipped. If it already has a
                    ' contact, that contact is deleted below.
                    If rAdresse.ADloek = "*" Then GoTo nxt
                    rKontakt = rKontaktOrdner.Items.Add
                End If

                With rKontakt
                    If rAdresse.ADloek = "*" Then
                        .delete()
                        GoTo nxt
                    End If
                    ' These fields are cleared first because the code below fills several of them
                    ' only when there is a source value. Otherwise values from an earlier run
                    ' would stay on the contact.
                    .Email2Address = ""
                    .Email3Address = ""
                    .HomeTelephoneNumber = ""
                    .Home2TelephoneNumber = ""
                    .HomeFaxNumber = ""
                    .BusinessTelephoneNumber = ""
                    .Business2TelephoneNumber = ""
                    .BusinessFaxNumber = ""
                    .MobileTelephoneNumber = ""
                    .CarTelephoneNumber = ""
                    .OtherTelephoneNumber = ""
                    .CompanyMainTelephoneNumber = ""

                    .User1 = rAdresse.ADadnr
                    .Lastname = rAdresse.ADznf1
                    .FirstName = rAdresse.ADvnf2
                    .Title = GBO.A_BO.LadeCodebezeichnung("TITEL", rAdresse.ADtitel, "A")
                    .Suffix = GBO.A_BO.LadeCodebezeichnung("TITELB", rAdresse.ADtitelB, "A")
                    .CompanyName = rAdresse._ADsube
                    .FileAs = rAdresse.ADznf1 & ", " & rAdresse.ADvnf2
                    .Body = rAdresse.ADbemerkung
                    .Email1Address = rAdresse.ADemail
                    ' 1/1/4501 is Outlook's "no date" value. The real birthday replaces it only
                    ' when the contact's Sensitivity is above zero and the stored date is after
                    ' 1/1/1900.
                    .Birthday = #1/1/4501#
                    If .Sensitivity > 0 And rAdresse.ADgebdatum > #1/1/1900# Then
                        .Birthday = rAdresse.ADgebdatum
                    End If
                    ' Type "F" fills only the business address from the AD fields. Any other type
                    ' fills the home address from the AD fields and the business address from the
                    ' underscore-prefixed fields. A country code of "A" leaves the country field
                    ' unset.
                    If rAdresse.ADadtype <> "F" Then
                        .HomeAddressStreet = rAdresse.ADstrasse
                        If rAdresse.ADland <> "A" Then .HomeAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", rAdresse.ADland, "A")
                        .HomeAddressPostalCode = rAdresse.ADplz
                        .HomeAddressCity = rAdresse.ADort

                        .BusinessAddressStreet = rAdresse._ADstrasse
                        If rAdresse._ADland <> "A" Then .BusinessAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", rAdresse._ADland, "A")
                        .BusinessAddressPostalCode = rAdresse._ADplz
                        .BusinessAddressCity = rAdresse._ADort
                    Else
                        .BusinessAddressStreet = rAdresse.ADstrasse
                        If rAdresse.ADland <> "A" Then .BusinessAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", rAdresse.ADland, "A")
                        .BusinessAddressPostalCode = rAdresse.ADplz
                        .BusinessAddressCity = rAdresse.ADort
                    End If

                    .HomeTelephoneNumber = rAdresse.ADtelp
                    .HomeFaxNumber = rAdresse.ADfaxp
                    .Home2TelephoneNumber = rAdresse.ADmobil1

                    .BusinessTelephoneNumber = rAdresse.ADtelf
                    .BusinessFaxNumber = rAdresse.ADfaxf
                    ' If the address has its own second mobile number, it is cleared when it
                    ' equals the underscore value and the user has a BENUTZER_AD row for ADfadnr.
                    ' Without its own number, the underscore value is used.
                    If rAdresse.ADmobil2 <> "" Then
                        Dim sBENUTZER_AD = New GBO.BENUTZER_AD
                        sBENUTZER_AD = sBENUTZER_AD.Read_BENUTZER_AD(lUSGbenutzer, rAdresse.ADfadnr, VELLENIA.syKonstanten.gCnn)
                        If Not sBENUTZER_AD Is Nothing And rAdresse.ADmobil2 = rAdresse._ADmobil2 Then rAdresse.ADmobil2 = ""
                        .MobileTelephoneNumber = rAdresse.ADmobil2
                    Else
                        .MobileTelephoneNumber = rAdresse._ADmobil2
                    End If

                    Dim rAD_CIListe As New GBO.AD_CIListe
                    ' Loads extra contact entries with a type above "000". Types 001–004 and 006
                    ' map to single Outlook fields; other types are ignored, and a later entry of
                    ' the same type overwrites an earlier one.
                    rAD_CIListe.Load_AD_CI_Liste("", "WHERE ACIadnr = " & rAdresse.ADadnr & " AND ACIart > '000'")
                    If rAD_CIListe.Count_AD_CI > 0 Then
                        Dim k1 As Long, k2 As Long
                        Dim rAD_CI As GBO.AD_CI
                        k2 = rAD_CIListe.Count_AD_CI
                        For k1 = 1 To k2
                            rAD_CI = New GBO.AD_CI
                            rAD_CI = rAD_CIListe.Get_AD_CI(k1)
                            If rAD_CI.ACIart = "001" Then .OtherTelephoneNumber = rAD_CI.ACIkontakt
                            If rAD_CI.ACIart = "002" Then .CarTelephoneNumber = rAD_CI.ACIkontakt
                            If rAD_CI.ACIart = "003" Then .Email2Address = rAD_CI.ACIkontakt
                            If rAD_CI.ACIart = "004" Then .Email3Address = rAD_CI.ACIkontakt
                            If rAD_CI.ACIart = "006" Then .CompanyMainTelephoneNumber = rAD_CI.ACIkontakt
                        Next
                    End If

                    .Save()
                End With
nxt:
            Next

            'Outlook - Kontakt-Ordner auflisten...
            If ALLEsynch = False Then

                ProgressInfo.Text = rKontaktOrdner.Items.Count & " Outlook-Kontakte verdichten ..."
                ProgressInfo.Refresh()
                Progress.Maximum = rKontaktOrdner.Items.Count
                Dim l As Long = rKontaktOrdner.Items.Count
                For i = l To 1 Step -1
                    rKontakt = rKontaktOrdner.Items(i)
                    ' Turns the descending index into forward progress: i = l shows 1, and i = 1
                    ' shows l.
                    Progress.Value = Progress.Maximum - i + 1
                    Progress.Refresh()
                    Try
                        If rKontakt.User1.Length > 0 Then
                            Dim rAktenradAD As New GBO.BENUTZER_AD
                            ' The lookup runs before the "A" rows are deleted, so contacts from
                            ' selected groups survive. A contact is removed when the user has no
                            ' row for its number. Contacts with an empty User1 are never touched.
                            rAktenradAD = rAktenradAD.Read_BENUTZER_AD(lUSGbenutzer, rKontakt.User1, VELLENIA.syKonstanten.gCnn)
                            If rAktenradAD Is Nothing Then rKontakt.Delete()
                        End If
                    Catch ex As Exception

                    End Try
                Next
            Else

                ' In all mode a contact is removed only if its address is missing or marked "*".
                ' Errors on single items, such as items that are not contacts, are swallowed.
                ProgressInfo.Text = rKontaktOrdner.Items.Count & " Outlook-Kontakte verdichten ..."
                ProgressInfo.Refresh()
                Progress.Maximum = rKontaktOrdner.Items.Count
                Dim l As Long = rKontaktOrdner.Items.Count
                For i = l To 1 Step -1
                    rKontakt = rKontaktOrdner.Items(i)
                    Progress.Value = Progress.Maximum - i + 1
                    Progress.Refresh()
                    Try
                        If rKontakt.User1.Length > 0 Then
                            Dim rAdresse As New GBO.ADRESSE
                            rAdresse = rAdresse.Read_ADRESSE(rKontakt.User1, False)
                            If rAdresse Is Nothing Then
                                rKontakt.Delete()
                            Else
                                If rAdresse.ADloek = "*" Then rKontakt.Delete()
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If

            OutlookApp = Nothing
            OutlookNs.Logoff()
            OutlookNs = Nothing

            ' Adressen löschen
            GBO.A_BO.Delete_ALL("BENUTZER_AD", "USAbenutzer = '" & Replace(lUSGbenutzer, "'", "''") & "' AND USAmanuell='A'")

            Cursor = Cursors.Default
            VELLENIA.syKonstanten.rC = MsgBox("Synchronisation beendet", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Outlook-Synchronisation")
            ' "okx" marks a completed run in this form, "ok" marks the background hand-off, and
            ' "exit" marks a cancel.
            VELLENIA.syKonstanten.gCmdRC = "okx"
            Me.Parent.Dispose()


        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in BENUTZER_OLsynch_cmdOK_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Adds up to two selection rows for the chosen project in one click: one sales-status row and
    ''' one project-address row. cmdOK_Click later expands them.
    ''' </summary>
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim rC As String

        ' rC starts as Nothing; Len returns 0 for it, so the checks below work without an explicit
        ' empty string.
        If TxtXXXProjektnr.Value = 0 Then rC = "- Projektnummer fehlt"
        If TxtXXXvkstatus.SelectedItem Is Nothing And txtXXXpja.Checked = False Then
            If Len(rC) = 0 Then
                rC = "- Auswahl fehlt"
            Else
                rC &= vbNewLine & "- Auswahl fehlt"
            End If
        End If

        If Len(rC) > 0 Then
            rC = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & rC
            MsgBox(rC, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        If TxtXXXvkstatus.SelectedItem Is Nothing = False Then

            Dim rBenutzer_grp As New GBO.BENUTZER_GRP
            ' Looks up the same user, project, group and parent group "0" first, so the same
            ' selection is never stored twice.
            rBenutzer_grp = rBenutzer_grp.Read_BENUTZER_GRP(lUSGbenutzer, TxtXXXProjektnr.Value, "##" & TxtXXXvkstatus.SelectedItem.DataValue, "0")
            If rBenutzer_grp Is Nothing Then
                rBenutzer_grp = New GBO.BENUTZER_GRP
                rBenutzer_grp.USGbenutzer = lUSGbenutzer
                rBenutzer_grp.USGprojektnr = TxtXXXProjektnr.Value
                rBenutzer_grp.USGgruppe = "##" & TxtXXXvkstatus.SelectedItem.DataValue
                rBenutzer_grp.USGhgruppe = "0"
                rBenutzer_grp.Insert_BENUTZER_GRP(rBenutzer_grp)
                Benutzer_grp_LST_USGbenutzer1.Benutzer_grp_LST_USGbenutzer_show(lUSGbenutzer)
                MsgBox("Selektion wurde übernommen", MsgBoxStyle.OkOnly, "Projektadressen")
            Else
                MsgBox("Selektion ist bereits vorhanden", MsgBoxStyle.OkOnly, "Projektadressen")
            End If
        End If

        ' The "**PJA" marker is what cmdOK_Click recognises through its "**" prefix. The checkbox
        ' is reset so the next click does not add it again.
        If txtXXXpja.Checked = True Then

            Dim rBenutzer_grp As New GBO.BENUTZER_GRP
            rBenutzer_grp = rBenutzer_grp.Read_BENUTZER_GRP(lUSGbenutzer, TxtXXXProjektnr.Value, "**PJA", "0")
            If rBenutzer_grp Is Nothing Then
                rBenutzer_grp = New GBO.BENUTZER_GRP
                rBenutzer_grp.USGbenutzer = lUSGbenutzer
                rBenutzer_grp.USGprojektnr = TxtXXXProjektnr.Value
                rBenutzer_grp.USGgruppe = "**PJA"
                rBenutzer_grp.USGhgruppe = "0"
                rBenutzer_grp.Insert_BENUTZER_GRP(rBenutzer_grp)
                Benutzer_grp_LST_USGbenutzer1.Benutzer_grp_LST_USGbenutzer_show(lUSGbenutzer)
                MsgBox("Selektion wurde übernommen", MsgBoxStyle.OkOnly, "Projektadressen")
            Else
                MsgBox("Selektion ist bereits vorhanden", MsgBoxStyle.OkOnly, "Projektadressen")
            End If
            txtXXXpja.Checked = False
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Logoff throws if OutlookNs is already Nothing, for example after a failed show; the
        ' error is swallowed so the form still closes.
        Try
            OutlookApp = Nothing
            OutlookNs.Logoff()
            OutlookNs = Nothing
        Catch ex As Exception

        End Try
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' F4 opens the picker of whichever lookup field has focus. The key is still passed to the base
    ''' class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If TxtXXXProjektnr.Focused = True Then Call TxtXXXProjektnr_EditorButtonClick("", Nothing)
            If txtUSRcontactFolder.Focused = True Then Call txtUSRcontactFolder_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub TxtXXXProjektnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXProjektnr.EditorButtonClick
        ' The current mouse position is stored in the shared constants before the project
        ' selection form is created.
        VELLENIA.syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y
        Dim rProjektAuswahl As New Projekt_SEL_PJname_show
        ' An empty ErgPJname means no project came back, and the field keeps its value.
        If Len(rProjektAuswahl.ErgPJname) = 0 Then Exit Sub
        TxtXXXProjektnr.Text = rProjektAuswahl.ErgPJprojektnr
    End Sub


    ''' <summary>
    ''' Uses Outlook's folder dialog from the namespace that BENUTZER_OLsynch_show opened. The full
    ''' path it stores is the value FindContactFolder compares against.
    ''' </summary>
    Private Sub txtUSRcontactFolder_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSRcontactFolder.EditorButtonClick
        Dim rOlFolder As Object = OutlookNs.pickfolder
        If rOlFolder Is Nothing Then Exit Sub
        txtUSRcontactFolder.Value = rOlFolder.FullFolderPath
    End Sub

    Private Sub TxtXXXProjektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtXXXProjektnr.GotFocus
        TxtXXXProjektnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Searches depth-first through the folders and returns the first one whose full path equals
    ''' the text box value, or Nothing. An error inside a subtree is traced and that subtree counts
    ''' as "not found", so the search goes on with the next sibling.
    ''' </summary>
    Private Function FindContactFolder(ByVal F As Object) As Object
        Dim f1 As Object
        Dim mFolder As Object
        For Each f1 In F
            Trace.WriteLine(f1.FullFolderPath & " | Anzahl Ordner=" & f1.folders.count)
            If f1.FullFolderPath = txtUSRcontactFolder.Value Then Return f1
            If f1.Folders.Count > 0 Then
                Try
                    mFolder = FindContactFolder(f1.Folders)
                Catch ex As Exception
                    Trace.WriteLine(ex.ToString)
                End Try
                If mFolder Is Nothing = False Then Return mFolder
            End If
        Next
        Return Nothing
    End Function

End Class
