' Prepares the mail-sending user control for a new message. It applies the shared appearance
' settings and chooses the project number from the caller's values and program options. It then
' empties five DataTables for To, Cc, Bcc, copies and attachments, building their columns on the
' first show only, and refills them from address numbers, a group's members and an attachment
' list. Group members go to Bcc only after a consent check, which can cancel the whole group.
' Titled attachments are copied to the user's temp folder, the tables are bound to the grids, and
' any exception ends the method with a message box.
Imports System.IO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Imports Infragistics.Win.UIElement
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl




    '--> Öffnen des Controls
    Public Sub eMailversand_show(ByVal sender As Object, ByVal e As Object, ByVal nProjektnr As Long,
        ByVal nAD As ArrayList, ByVal nGruppe As GBO.GRUPPE, ByVal nATT As ArrayList, ByVal nSubject As String,
        Optional ByVal nMangelId As String = "MG:0", Optional ByVal nMSGvorlage As String = "", Optional ByVal nKOP As ArrayList = Nothing,
        Optional ByVal nGFnummer As Long = 0, Optional ByVal nEinheitennr As String = "",
         Optional ByVal nMSGparms As GBO.MSGparms = Nothing
        )

        ' Path of the temp copy; it is only assigned when an attachment has a title.
        Dim hF As String
        ' Starts as the enum default, which matches none of Yes, No or Cancel, so the first
        ' eligible group member always triggers the consent check.
        Dim nMsgRetVal As MsgBoxResult

        Dim Key(2) As DataColumn
        Dim KeyCc(2) As DataColumn
        Dim KeyBcc(2) As DataColumn
        Dim KeyAtt(1) As DataColumn
        Dim KeyKOP(1) As DataColumn

        ' A missing caller key becomes a single space, so the comparisons with "MAILWL" and "RES"
        ' below compare against a string that never matches.
        If e Is Nothing Then e = " "
        'hier initialisieren wegen .show
        lControlFlag = ""

        Try
            Me.eMailversand_colors()

            '--> Projektnr ermitteln
            If gProjektnrDefault = "J" Or nMangelId <> "MG:0" Or e = "MAILWL" Or e = "RES" Or nMSGvorlage <> "" Then
                ' The caller's project number is taken as given when the default option is "J", a
                ' defect id other than "MG:0" is passed, the caller key is MAILWL or RES, or a
                ' message template is given.
                lProjektnr = nProjektnr
            Else
                ' Any option value other than "N" takes the last project of the first address, and
                ' with an empty address list lProjektnr keeps its earlier value. "N" forces 0.
                If gProjektnrDefault <> "N" Then
                    If nAD.Count > 0 Then lProjektnr = GetLastProjektnr(nAD(0))
                Else
                    lProjektnr = 0
                End If
            End If
            '<--

            lSubject = nSubject
            ' These fields keep the call's values so that the control's other methods can read
            ' them after this method returns.
            lMangelId = nMangelId
            lMSGvorlage = nMSGvorlage
            lGFnummer = nGFnummer           'bei Aufruf aus BOX ! übergeben, nur bei ANWO editieren
            lMSGparms = nMSGparms           'für BOX, RM u.a. (SMS, Fax) , wird übergeben


            '---> Datatable TO
            dTO.Clear()

            ' Columns are created only on the first show. Later shows reuse the schema and only
            ' clear the rows, because adding the columns again would raise a duplicate-name error.
            If dTO.Columns.Count = 0 Then
                dTO.Columns.Add("ADNR", GetType(Long))
                dTO.Columns.Add("Suchbegriff", GetType(String))
                dTO.Columns.Add("Firma", GetType(String))
                dTO.Columns.Add("Funktion", GetType(String))
                dTO.Columns.Add("Tel-Privat", GetType(String))
                dTO.Columns.Add("Tel-Firma", GetType(String))
                dTO.Columns.Add("Mobil Nummer 1", GetType(String))
                dTO.Columns.Add("Mobil Nummer 2", GetType(String))

                dTO.Columns.Add("eMail", GetType(String))

                dTO.Columns.Add("Ort", GetType(String))

                ' The key is ADNR together with eMail, so one address can appear once for each
                ' distinct mail address. Adding the same pair again raises a constraint error,
                ' which the outer Catch reports.
                Key(0) = dTO.Columns("ADNR")
                Key(1) = dTO.Columns("eMail")
                'Die Kombination beider ist ein eindeutiger Key
                dTO.PrimaryKey = Key
            End If
            '---> Datatable CC
            dCC.Clear()

            If dCC.Columns.Count = 0 Then
                dCC.Columns.Add("ADNR", GetType(Long))
                dCC.Columns.Add("Suchbegriff", GetType(String))
                dCC.Columns.Add("Firma", GetType(String))
                dCC.Columns.Add("Funktion", GetType(String))
                dCC.Columns.Add("Tel-Privat", GetType(String))
                dCC.Columns.Add("Tel-Firma", GetType(String))
                dCC.Columns.Add("Mobil Nummer 1", GetType(String))
                dCC.Columns.Add("Mobil Nummer 2", GetType(String))
                dCC.Columns.Add("eMail", GetType(String))

                dCC.Columns.Add("Ort", GetType(String))

                ' Cc uses the same schema and composite key as To.
                KeyCc(0) = dCC.Columns("ADNR")
                KeyCc(1) = dCC.Columns("eMail")
                'Die Kombination beider ist ein eindeutiger Key
                dCC.PrimaryKey = KeyCc
            End If
            '---> Datatable BCC
            dBCC.Clear()

            If dBCC.Columns.Count = 0 Then
                dBCC.Columns.Add("ADNR", GetType(Long))
                dBCC.Columns.Add("Suchbegriff", GetType(String))
                dBCC.Columns.Add("Firma", GetType(String))
                dBCC.Columns.Add("Funktion", GetType(String))
                dBCC.Columns.Add("Tel-Privat", GetType(String))
                dBCC.Columns.Add("Tel-Firma", GetType(String))
                dBCC.Columns.Add("Mobil Nummer 1", GetType(String))
                dBCC.Columns.Add("Mobil Nummer 2", GetType(String))
                dBCC.Columns.Add("eMail", GetType(String))

                dBCC.Columns.Add("Ort", GetType(String))

                ' Bcc uses the same schema and composite key, and it receives the group members
                ' below.
                KeyBcc(0) = dBCC.Columns("ADNR")
                KeyBcc(1) = dBCC.Columns("eMail")
                'Die Kombination beider ist ein eindeutiger Key
                dBCC.PrimaryKey = KeyBcc
            End If
            '---> Datatable ATT
            dATT.Clear()
            If dATT.Columns.Count = 0 Then
                dATT.Columns.Add("Storeid", GetType(Long))
                dATT.Columns.Add("Titel", GetType(String))
                dATT.Columns.Add("Beschreibung", GetType(String))
                dATT.Columns.Add("Dateiname", GetType(String))
                dATT.Columns.Add("Originalname", GetType(String))
                dATT.Columns.Add("File", GetType(String))

                ' Attachments are keyed on the full file path, so passing the same file twice
                ' fails with a constraint error.
                KeyAtt(0) = dATT.Columns("File")
                dATT.PrimaryKey = KeyAtt
            End If
            '---> Datatable KOP
            dKOP.Clear()

            If dKOP.Columns.Count = 0 Then
                dKOP.Columns.Add("ADNR", GetType(Long))
                dKOP.Columns.Add("Suchbegriff", GetType(String))
                dKOP.Columns.Add("Firma", GetType(String))
                dKOP.Columns.Add("Funktion", GetType(String))
                dKOP.Columns.Add("Tel-Privat", GetType(String))
                dKOP.Columns.Add("Tel-Firma", GetType(String))
                dKOP.Columns.Add("Mobil Nummer 1", GetType(String))
                dKOP.Columns.Add("Mobil Nummer 2", GetType(String))
                dKOP.Columns.Add("eMail", GetType(String))

                dKOP.Columns.Add("Ort", GetType(String))

                ' Copies are keyed on ADNR alone, so a duplicate address number in nKOP raises a
                ' constraint error.
                KeyKOP(0) = dKOP.Columns("ADNR")
                dKOP.PrimaryKey = KeyKOP
            End If

            '---> Liste der Empfänger laden
            Dim i, ii As Long

            Dim AD As New GBO.ADRESSE
            Dim nDR As DataRow
            Dim nValue As New ArrayList

            ' The loop counts from 1 over a 0-based list. Entries equal to 0 are skipped.
            For i = 1 To nAD.Count

                If nAD(i - 1) <> 0 Then
                    AD = New GBO.ADRESSE
                    AD = AD.Read_ADRESSE(nAD(i - 1), True)

                    nDR = dTO.NewRow
                    nDR("ADNR") = AD.ADadnr
                    nDR("Suchbegriff") = AD.ADsube
                    nDR("Firma") = AD._ADsube
                    nDR("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", AD.ADfunktion, "A")
                    nDR("Tel-Privat") = AD.ADtelp
                    nDR("Tel-Firma") = AD.ADtelf
                    nDR("Mobil Nummer 1") = AD.ADmobil1
                    nDR("Mobil Nummer 2") = AD.ADmobil2

                    nValue = New ArrayList
                    ' The choice dialog appears only when option PARSY8.x2 is "J", exactly one
                    ' address was passed, and that address has a second or third mail. The first
                    ' chosen address fills this row.
                    If GBO.Programmoptionen.PARSY8.x2 = "J" And nAD.Count = 1 And (AD._Mail2 <> "" Or AD._Mail3 <> "") Then
                        gMousePosX = System.Windows.Forms.Control.MousePosition.X
                        gMousePosY = System.Windows.Forms.Control.MousePosition.Y
                        Dim ADCI As New GUI.AD_CI_Select_show(AD.ADemail, AD._Mail2, AD._Mail3)
                        nValue = ADCI.xAD
                        nDR("eMail") = nValue(0).ToString
                    Else
                        nDR("eMail") = AD.ADemail
                    End If

                    nDR("Ort") = AD.ADort

                    dTO.Rows.Add(nDR)

                    'mehr als eine Mailadresse zur Adresse bearbeiten
                    If nValue.Count > 1 Then

                        ' Every further chosen address gets its own To row with the same ADNR. For
                        ' example, choosing three mails gives the row above plus two rows here,
                        ' which the ADNR+eMail key allows.
                        For ii = 1 To nValue.Count - 1
                            nDR = dTO.NewRow
                            nDR("ADNR") = AD.ADadnr
                            nDR("Suchbegriff") = AD.ADsube
                            nDR("Firma") = AD._ADsube
                            nDR("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", AD.ADfunktion, "A")
                            nDR("Tel-Privat") = AD.ADtelp
                            nDR("Tel-Firma") = AD.ADtelf
                            nDR("Mobil Nummer 1") = AD.ADmobil1
                            nDR("Mobil Nummer 2") = AD.ADmobil2

                            nDR("eMail") = nValue(ii).ToString

                            nDR("Ort") = AD.ADort

                            dTO.Rows.Add(nDR)

                        Next

                    End If
                End If
            Next


            Dim GruppenAD As GBO.GRUPPE_MBR             'Mitglied herauslesen
            Dim GMList As GBO.GRUPPE_MBRListe           'Liste der Mitglieder
            '
            If Not nGruppe Is Nothing Then

                GruppenAD = New GBO.GRUPPE_MBR
                GMList = New GBO.GRUPPE_MBRListe
                gSQLlimit = ""
                ' Filters members by main group, project and group. Single quotes inside the text
                ' values are doubled to keep them inside the SQL string literals, and the project
                ' number is inserted as a number.
                gSQLwhere = "WHERE GRMhgruppe = '" & CStr(nGruppe.GRPhgruppe).Replace("'", "''") & "'" &
                                 " AND GRMprojektnr = " & nGruppe.GRPprojektnr &
                                 " AND GRMgruppe = '" & CStr(nGruppe.GRPgruppe).Replace("'", "''") & "'"
                GMList.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "YES")

                Dim anzahl As Long = GMList.Count_GRUPPE_MBR

                i = 1
                Do While i <= anzahl

                    ' Members are fetched by a 1-based index from 1 to the count.
                    GruppenAD = GMList.Get_GRUPPE_MBR(i)
                    Dim ADGR As New GBO.ADRESSE
                    ADGR = ADGR.Read_ADRESSE(GruppenAD.GRMadnr, False)

                    'wenn nicht ausgeschlossen, aufnehmen
                    If GruppenAD.GRMnomail = 0 And ADGR.ADnomail = 0 Then

                        ' The consent check runs for each member until it answers Yes, and every
                        ' later member is then taken without asking. A No skips only that member,
                        ' so with answers No then Yes, the first member is left out and all the
                        ' rest are added.
                        If nMsgRetVal <> MsgBoxResult.Yes Then
                            nMsgRetVal = GBO.A_BO.ADdsgvo_Check(ADGR, True)
                        End If

                        ' Cancel discards every Bcc row collected so far and stops the loop, so
                        ' the group contributes nothing.
                        If nMsgRetVal = MsgBoxResult.Cancel Then

                            dBCC.Clear()
                            Exit Do

                        Else

                            If nMsgRetVal <> MsgBoxResult.No Then

                                nDR = dBCC.NewRow
                                nDR("ADNR") = ADGR.ADadnr
                                nDR("Suchbegriff") = ADGR.ADsube
                                nDR("Firma") = ADGR._ADsube
                                nDR("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADGR.ADfunktion, "A")
                                nDR("Tel-Privat") = ADGR.ADtelp
                                nDR("Tel-Firma") = ADGR.ADtelf
                                nDR("Mobil Nummer 1") = ADGR.ADmobil1
                                nDR("Mobil Nummer 2") = ADGR.ADmobil2

                                nDR("eMail") = ADGR.ADemail

                                nDR("Ort") = ADGR.ADort

                                dBCC.Rows.Add(nDR)

                            End If

                        End If
                    End If
                    i = i + 1
                Loop

            End If


            '--> Kopie

            If Not nKOP Is Nothing Then

                ' Copy recipients are all read and added as given, with no zero check and no
                ' consent check.
                Dim anzahl As Long = nKOP.Count

                i = 1
                Do While i <= anzahl

                    Dim ADKOP As New GBO.ADRESSE
                    ADKOP = ADKOP.Read_ADRESSE(nKOP(i - 1), True)

                    nDR = dKOP.NewRow
                    nDR("ADNR") = ADKOP.ADadnr
                    nDR("Suchbegriff") = ADKOP.ADsube
                    nDR("Firma") = ADKOP._ADsube
                    nDR("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADKOP.ADfunktion, "A")
                    nDR("Tel-Privat") = ADKOP.ADtelp
                    nDR("Tel-Firma") = ADKOP.ADtelf
                    nDR("Mobil Nummer 1") = ADKOP.ADmobil1
                    nDR("Mobil Nummer 2") = ADKOP.ADmobil2
                    nDR("eMail") = ADKOP.ADemail

                    nDR("Ort") = ADKOP.ADort

                    dKOP.Rows.Add(nDR)

                    i = i + 1
                Loop

            End If



            '--> arraylist mit Parametern laden

            Ultragrid1.DataSource = dTO
            Ultragrid2.DataSource = dCC
            Ultragrid3.DataSource = dBCC
            UltraGrid5.DataSource = dKOP

            For i = 1 To nATT.Count

                Dim ST As New GBO.MIVILOR
                ' nATT items are either MIVILOR objects or plain path strings. A string fails this
                ' assignment, and the catch builds a MIVILOR from the path with no rename or copy.
                Try
                    ST = nATT(i - 1)
                Catch Excp As Exception
                    ST = New GBO.MIVILOR
                    ST.STfileorig = nATT(i - 1)             '---> Dateiname / Pfad
                    ST.STdescription = ST.STfileorig.Substring(ST.STfileorig.LastIndexOf("\") + 1)
                    ST.STfilename = ST.STdescription

                    GoTo ZeileAnfuegen

                End Try


                ' Only titled attachments are renamed after their title and copied. Untitled ones
                ' keep their stored or original path.
                If ST.STtitel.Length > 0 Then       '---> Titel auf das E-Mail umbenennen / kopieren

                    ' ext_i is the position after the last dot. Example: for "plan.pdf", ext_i = 5
                    ' and the extension is "pdf". Without any dot, LastIndexOf returns -1, so
                    ' ext_i = 0 and the whole name is used as the extension.
                    Dim ext_i As Long = ST.STfilename.LastIndexOf(".") + 1
                    Dim ext_length As Long = ST.STfilename.Substring(ext_i).Length

                    Dim ti, tj As Long
                    ti = 1 : tj = ST.STtitel.Length
                    ' Removes or replaces characters that Windows forbids in file names. Example:
                    ' "A/B: C?" becomes "A_B_ C".
                    Dim filename As String = ST.STtitel.Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
                    filename = filename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace("""", "")
                    ' Each "__" pass halves a run of underscores, so "a____b" becomes "a__b" and
                    ' then "a_b". Three passes collapse runs of up to eight.
                    filename = filename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")
                    ' A dot is added before the extension, so a title "Nr." would otherwise give
                    ' "Nr..pdf".
                    If filename.EndsWith(".") Then filename = filename.Substring(0, filename.Length - 1) '---> bei einem Punkt im Titel kommt es hier zu Problemen

                    'neu
                    '---> bei STORE-Id vom MIVILOR aus Pfad laden falls vorhanden
                    If ST.STstoreid > 0 Then
                        ' The temp name is the title, "_[" plus the loop index plus "]", then the
                        ' extension. Example: title "Plan", index 2, pdf gives
                        ' "...\temp\Plan_[2].pdf". The index keeps attachments with the same title
                        ' apart, and an existing file is overwritten.
                        hF = gUserApplPath & "\temp\" & filename & "_[" & i & "]" & "." & ST.STfilename.Substring(ext_i, ext_length)
                        File.Copy(xFilePath((gFilePath & ST.STfilename)), hF, True)
                    End If

                    'alt, aber OK
                    If ST.STstoreid <= 0 Then
                        ' Without a store id, STfilename itself is the source path of the copy.
                        hF = gUserApplPath & "\temp\" & filename & "_[" & i & "]" & "." & ST.STfilename.Substring(ext_i, ext_length)
                        File.Copy(ST.STfilename, hF, True)
                    End If

                    'neu
                    ST.STfileorig = hF
                    ' The row now points at the temp copy. Resetting the store id makes the File
                    ' column use STfileorig instead of gFilePath.
                    ST.STstoreid = 0

                End If

' Reached both by plain path strings from the Catch and by MIVILOR items after any copying, so
' every nATT item adds exactly one row.
ZeileAnfuegen:
                Dim ndr1 As DataRow
                ndr1 = dATT.NewRow
                ndr1("Storeid") = ST.STstoreid
                ndr1("Titel") = ST.STtitel
                ndr1("Beschreibung") = ST.STdescription
                ndr1("Dateiname") = ST.STfilename
                ndr1("Originalname") = ST.STfileorig
                ' Only untitled stored items still have a store id here. Their file is gFilePath
                ' plus the stored name, and all others use STfileorig.
                If ST.STstoreid > 0 Then
                    ndr1("File") = gFilePath & ST.STfilename
                Else
                    ndr1("File") = ST.STfileorig
                End If
                dATT.Rows.Add(ndr1)
            Next
            Ultragrid4.DataSource = dATT


            '--> Header
            Me.Tag = "NEU"
            lblHeader.Text = "Neues eMail"

            '--> Projektnr
            txtProjektnr.Value = lProjektnr

            '--> Werte aus Codetabelle anzeigen
            txtKategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE", "A")

            txtKategorie.Text = "0"             'anyType

            txtGFklasse.DataSource = GBO.A_BO.LadeCodetabelle("GFALLKLASSE", "A")

            txtGFklasse.Text = "0"             'anyType
            txtGFvertraulich.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAULICH", "A")

            txtGFvertraulich.Text = "0"

            ' The project name is looked up from the displayed project number. Text that CLng
            ' cannot convert throws, and the outer Catch reports it.
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(txtProjektnr.Text))
            txtEinheitennr.Text = nEinheitennr

            '--> Einheitennr ja/nein
            If GBO.Programmoptionen.PARSY3.x6 <> "J" Then
                ' When option PARSY3.x6 is not "J", the class combo is hidden and its label is
                ' relabelled for the unit number field.
                lblEinheitGFklasse.Text = "Einheitennummer"
                txtGFklasse.Visible = False
            End If

            '--> Button Werkvertrag bearbeiten nur anzeigen, wenn nSubject "Werkvertrag" enthält
            If Len(nSubject) > 0 Then
                ' The match is case-sensitive. The button is only ever made visible here and never
                ' hidden, so its state from an earlier show persists.
                If nSubject.Contains("Werkvertrag") Then
                    cmdWVcreate.Visible = True
                End If
            End If

        Catch ex As Exception
            ' The full exception text is shown, and tables filled before the error stay as they
            ' are.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_show")
            Exit Sub
        End Try

    End Sub
    '--------------------------------------------------------------------------------------------------Apperance Fine
    Private Sub eMailversand_colors()

        ' Copies the shared global appearance objects onto the header, both tab controls and the
        ' bottom group. It runs at the start of every show.
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        TabControl2.Appearance = gAppTab
        TabControl2.ActiveTabAppearance = gAppTabActiv
        TabControl2.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom

    End Sub
    '--------------------------------------------------------------------------------------------------Control laden Ende

End Class
