' Sets up and confirms a new email form. eMailversand_show fills five DataTables, one each for To,
' CC, BCC, attachments and contacts, from address numbers, an optional group and attachment items,
' binds them to the grids and presets the project, unit and code-table fields. cmdOK_Click checks
' the project and unit, flattens the tables into the fields lTO, lCC, lBCC, lATT and lKOP, builds
' the HTML signature into lBody and sets gCmdRC to "ok" before disposing the parent. cmdExit_Click
' only sets gCmdRC to "exit". eMailversand_show must run first, because it creates the table
' columns that cmdOK_Click reads.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GBO.ADRESSE
Imports GBO.PROJEKT
Imports GBO.Programmoptionen
Imports GBO.A_BO

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' nAD holds address numbers and nGruppe is optional. The project number is kept when AW or WG
    ''' is set, or when gProjektnrDefault is "J"; otherwise lProjektnr becomes 0. Any exception
    ''' shows a message box and leaves the tables filled only as far as the code got.
    ''' </summary>
    Public Sub eMailversand_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal AW As Boolean, ByVal WG As Boolean, ByVal nProjektnr As Long, ByVal nAD As Collections.ArrayList, ByVal nGruppe As GBO.GRUPPE, ByVal nATT As Collections.ArrayList, Optional ByVal nSubject As String = "", Optional ByVal nBody As String = "", Optional ByVal nMangelId As Long = 0, Optional ByVal nVertraulich As String = "0", Optional ByVal nKategorie As String = "0", Optional ByVal nKlasse As String = "0", Optional ByVal nEinheitennr As String = "")
        Dim c(1) As DataColumn
        Dim cc(1) As DataColumn
        Dim bcc(1) As DataColumn
        Dim att(1) As DataColumn
        Dim kop(1) As DataColumn
        Dim filename As String

        Try
            Call eMailversand_colors()

            If gProjektnrDefault = "J" Or AW Or WG Then
                lProjektnr = nProjektnr
            Else
                lProjektnr = 0
            End If
            lSubject = nSubject
            lBody = nBody
            lMangelId = nMangelId
            lVertraulich = nVertraulich

            ' Clear removes rows but keeps columns, so each schema block runs only on the first
            ' call, and later calls reuse the existing columns and key.
            Call dTO.Clear()
            If dTO.Columns.Count = 0 Then
                Call dTO.Columns.Add("ADNR", GetType(Long))
                Call dTO.Columns.Add("Suchbegriff", GetType(String))
                Call dTO.Columns.Add("Firma", GetType(String))
                Call dTO.Columns.Add("Funktion", GetType(String))
                Call dTO.Columns.Add("Tel-Privat", GetType(String))
                Call dTO.Columns.Add("Fax-Privat", GetType(String))
                Call dTO.Columns.Add("Tel-Firma", GetType(String))
                Call dTO.Columns.Add("Fax-Firma", GetType(String))
                Call dTO.Columns.Add("Mobil Nummer 1", GetType(String))
                Call dTO.Columns.Add("Mobil Nummer 2", GetType(String))
                Call dTO.Columns.Add("eMail", GetType(String))
                Call dTO.Columns.Add("Ort", GetType(String))
                ' With ADNR as the primary key, Rows.Contains(adnr) can be used below to look up a
                ' row by address number.
                c(0) = dTO.Columns("ADNR")
                dTO.PrimaryKey = c
            End If

            Call dCC.Clear()
            If dCC.Columns.Count = 0 Then
                Call dCC.Columns.Add("ADNR", GetType(Long))
                Call dCC.Columns.Add("Suchbegriff", GetType(String))
                Call dCC.Columns.Add("Firma", GetType(String))
                Call dCC.Columns.Add("Funktion", GetType(String))
                Call dCC.Columns.Add("Tel-Privat", GetType(String))
                Call dCC.Columns.Add("Fax-Privat", GetType(String))
                Call dCC.Columns.Add("Tel-Firma", GetType(String))
                Call dCC.Columns.Add("Fax-Firma", GetType(String))
                Call dCC.Columns.Add("Mobil Nummer 1", GetType(String))
                Call dCC.Columns.Add("Mobil Nummer 2", GetType(String))
                Call dCC.Columns.Add("eMail", GetType(String))
                Call dCC.Columns.Add("Ort", GetType(String))
                cc(0) = dCC.Columns("ADNR")
                dCC.PrimaryKey = cc
            End If

            Call dBCC.Clear()
            If dBCC.Columns.Count = 0 Then
                Call dBCC.Columns.Add("ADNR", GetType(Long))
                Call dBCC.Columns.Add("Suchbegriff", GetType(String))
                Call dBCC.Columns.Add("Firma", GetType(String))
                Call dBCC.Columns.Add("Funktion", GetType(String))
                Call dBCC.Columns.Add("Tel-Privat", GetType(String))
                Call dBCC.Columns.Add("Fax-Privat", GetType(String))
                Call dBCC.Columns.Add("Tel-Firma", GetType(String))
                Call dBCC.Columns.Add("Fax-Firma", GetType(String))
                Call dBCC.Columns.Add("Mobil Nummer 1", GetType(String))
                Call dBCC.Columns.Add("Mobil Nummer 2", GetType(String))
                Call dBCC.Columns.Add("eMail", GetType(String))
                Call dBCC.Columns.Add("Ort", GetType(String))
                bcc(0) = dBCC.Columns("ADNR")
                dBCC.PrimaryKey = bcc
            End If

            ' The attachment table is keyed on the File path, so two items that resolve to the
            ' same path make Rows.Add raise a constraint error, which the outer Catch reports.
            Call dATT.Clear()
            If dATT.Columns.Count = 0 Then
                Call dATT.Columns.Add("Storeid", GetType(Long))
                Call dATT.Columns.Add("Titel", GetType(String))
                Call dATT.Columns.Add("Beschreibung", GetType(String))
                Call dATT.Columns.Add("Dateiname", GetType(String))
                Call dATT.Columns.Add("Originalname", GetType(String))
                Call dATT.Columns.Add("File", GetType(String))
                att(0) = dATT.Columns("File")
                dATT.PrimaryKey = att
            End If

            ' dKOP is only given its columns here and starts empty; cmdOK_Click reads whatever
            ' rows it holds when OK is pressed.
            Call dKOP.Clear()
            If dKOP.Columns.Count = 0 Then
                Call dKOP.Columns.Add("ADNR", GetType(Long))
                Call dKOP.Columns.Add("Suchbegriff", GetType(String))
                Call dKOP.Columns.Add("Firma", GetType(String))
                Call dKOP.Columns.Add("Funktion", GetType(String))
                Call dKOP.Columns.Add("Tel-Privat", GetType(String))
                Call dKOP.Columns.Add("Fax-Privat", GetType(String))
                Call dKOP.Columns.Add("Tel-Firma", GetType(String))
                Call dKOP.Columns.Add("Fax-Firma", GetType(String))
                Call dKOP.Columns.Add("Mobil Nummer 1", GetType(String))
                Call dKOP.Columns.Add("Mobil Nummer 2", GetType(String))
                Call dKOP.Columns.Add("eMail", GetType(String))
                Call dKOP.Columns.Add("Ort", GetType(String))
                kop(0) = dKOP.Columns("ADNR")
                dKOP.PrimaryKey = kop
            End If

            Dim i As Long
            Dim nrc As Long
            ' The counter runs from 1 to Count over a zero-based ArrayList, hence the index i - 1.
            nrc = nAD.Count
            i = 1
            Do While i <= nrc
                Dim ad As New GBO.ADRESSE

                ad = GBO.ADRESSE.Read_ADRESSE(CLng(nAD(i - 1)), False)
                Dim row As DataRow = dTO.NewRow()
                row("ADNR") = ad.ADadnr
                row("Suchbegriff") = ad.ADsube
                row("Firma") = ad._ADsube
                ' The Funktion column shows the description looked up in the FUNKTION code table,
                ' not the raw code.
                row("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", ad.ADfunktion, "A")
                row("Tel-Privat") = ad.ADtelp
                row("Fax-Privat") = ad.ADfaxp
                row("Tel-Firma") = ad.ADtelf
                row("Fax-Firma") = ad.ADfaxf
                row("Mobil Nummer 1") = ad.ADmobil1
                row("Mobil Nummer 2") = ad.ADmobil2
                row("eMail") = ad.ADemail
                row("Ort") = ad.ADort
                ' ADNR is the primary key of dTO, so an address that comes twice (twice in nAD, or
                ' in nAD and again as a group member) is added only once.
                If Not dTO.Rows.Contains(ad.ADadnr) Then Call dTO.Rows.Add(row)

                i = i + 1
            Loop

            ' A group adds its members to the To table, after the addresses from nAD.
            If Not nGruppe Is Nothing Then
                Dim gmbr As New GBO.GRUPPE_MBR
                Dim gmbr_liste As New GBO.GRUPPE_MBRListe

                gSQLlimit = ""
                ' gSQLlimit and gSQLwhere are shared globals set just before the load that uses
                ' them. Single quotes are doubled so that a name such as O'Neil stays inside the
                ' SQL literal as O''Neil. The project number is numeric and goes in without
                ' quotes.
                gSQLwhere = "WHERE GRMhgruppe = '" & Replace(nGruppe.GRPhgruppe, "'", "''") & "' AND GRMprojektnr = " & nGruppe.GRPprojektnr & " AND GRMgruppe = '" & Replace(nGruppe.GRPgruppe, "'", "''") & "'"
                Call gmbr_liste.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "YES")

                Dim ii As Long
                Dim nrcc As Long
                nrcc = gmbr_liste.Count_GRUPPE_MBR
                ii = 1
                ' Get_GRUPPE_MBR is indexed from 1 to Count_GRUPPE_MBR.
                Do While ii <= nrcc
                    Dim ad As New GBO.ADRESSE

                    gmbr = gmbr_liste.Get_GRUPPE_MBR(ii)
                    ad = GBO.ADRESSE.Read_ADRESSE(gmbr.GRMadnr, False)
                    Dim row As DataRow = dTO.NewRow()
                    row("ADNR") = ad.ADadnr
                    row("Suchbegriff") = ad.ADsube
                    row("Firma") = ad._ADsube
                    row("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", ad.ADfunktion, "A")
                    row("Tel-Privat") = ad.ADtelp
                    row("Fax-Privat") = ad.ADfaxp
                    row("Tel-Firma") = ad.ADtelf
                    row("Fax-Firma") = ad.ADfaxf
                    row("Mobil Nummer 1") = ad.ADmobil1
                    row("Mobil Nummer 2") = ad.ADmobil2
                    row("eMail") = ad.ADemail
                    row("Ort") = ad.ADort
                    If Not dTO.Rows.Contains(ad.ADadnr) Then Call dTO.Rows.Add(row)

                    ii = ii + 1
                Loop
            End If

            ' The grids are bound after filling; CC, BCC and contacts start empty.
            Ultragrid1.DataSource = dTO
            Ultragrid2.DataSource = dCC
            Ultragrid3.DataSource = dBCC
            UltraGrid5.DataSource = dKOP

            Dim tAT As Long
            tAT = nATT.Count
            i = 1
            Do While i <= tAT
                Dim at As New GBO.MIVILOR
                Dim row As DataRow

                ' nATT may hold MIVILOR objects or plain path strings. A string fails the CType
                ' and is handled in the Catch as a file path, with its file name used as
                ' description and file name.
                Try
                    at = CType(nATT(i - 1), GBO.MIVILOR)
                    ' Only items with a title are copied to the temp folder under a name built
                    ' from the title. Items without a title keep their own fields unchanged.
                    If at.STtitel.Length > 0 Then
                        Dim p As Long
                        Dim l As Long

                        ' p is the position after the last dot. For "plan.v2.pdf" that is 8, so l
                        ' is 3 and the extension is "pdf". With no dot, LastIndexOf gives -1, p
                        ' becomes 0 and the whole file name is used as the extension.
                        p = at.STfilename.LastIndexOf(".") + 1
                        l = at.STfilename.Substring(p).Length
                        Dim counter As Long = 1
                        Dim maxleng As Long = at.STtitel.Length
                        ' The title becomes a file name: spaces and path separators turn into
                        ' underscores and characters that Windows rejects are removed or replaced.
                        ' "Plan A/B: rev*" becomes "Plan_A_B__rev".
                        Dim newFile As String = at.STtitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
                        newFile = newFile.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "")
                        ' Each pass roughly halves a run of underscores: 8 become 4, then 2, then
                        ' 1. A run of up to eight ends as one, so "Plan_A_B__rev" becomes
                        ' "Plan_A_B_rev".
                        newFile = newFile.Replace("__", "_").Replace("__", "_").Replace("__", "_")
                        ' A stored document is copied from gFilePath plus its stored name, with
                        ' the store id in brackets so same-titled documents do not overwrite each
                        ' other. Title "Plan", id 42 and file "x.pdf" give temp\Plan_[42].pdf. An
                        ' existing copy is overwritten.
                        If at.STstoreid > 0 Then
                            filename = gUserApplPath & "\temp\" & newFile & "_[" & at.STstoreid.ToString & "]." & at.STfilename.Substring(p, l)
                            Call File.Copy(gFilePath & at.STfilename, filename, True)
                        End If
                        ' Without a store id, STfilename is used as a full path and copied
                        ' directly.
                        If at.STstoreid <= 0 Then
                            filename = gUserApplPath & "\temp\" & newFile & "." & at.STfilename.Substring(p, l)
                            Call File.Copy(at.STfilename, filename, True)
                        End If
                        ' The temp copy becomes the original and the store id is reset to 0, so
                        ' the row below takes its File column from STfileorig, which is the temp
                        ' copy.
                        at.STfileorig = filename
                        at.STstoreid = 0
                    End If
                Catch ex As Exception When TypeOf nATT(i - 1) Is String
                    at = New GBO.MIVILOR
                    at.STfileorig = CStr(nATT(i - 1))
                    ' The file name is the text after the last backslash. With no backslash,
                    ' LastIndexOf gives -1 and the whole string is used.
                    at.STdescription = at.STfileorig.Substring(at.STfileorig.LastIndexOf("\") + 1)
                    at.STfilename = at.STdescription
                End Try

                row = dATT.NewRow()
                row("Storeid") = at.STstoreid
                row("Titel") = at.STtitel
                row("Beschreibung") = at.STdescription
                row("Dateiname") = at.STfilename
                row("Originalname") = at.STfileorig
                ' File holds the full path: the stored path for a store id above 0, otherwise the
                ' original or temp path.
                If at.STstoreid > 0 Then
                    row("File") = gFilePath & at.STfilename
                Else
                    row("File") = at.STfileorig
                End If
                Call dATT.Rows.Add(row)
                i = i + 1
            Loop

            Ultragrid4.DataSource = dATT

            Me.Tag = "NEU"
            lblHeader.Text = "Neues eMail"

            txtProjektnr.Value = lProjektnr

            ' Each combo gets its code table first and then the passed code as text. cmdOK_Click
            ' later reads SelectedItem.DataValue from these combos.
            txtKategorie.DataSource = LadeCodetabelle("KATEGORIE", "A")
            txtKategorie.Text = nKategorie
            txtGFklasse.DataSource = LadeCodetabelle("GFALLKLASSE", "A")
            txtGFklasse.Text = nKlasse
            txtGFvertraulich.DataSource = LadeCodetabelle("VERTRAULICH", "A")
            txtGFvertraulich.Text = lVertraulich

            ' txtProjektnr was just set from lProjektnr, so the text converts to a Long, 0 when no
            ' project applies.
            txtPJNAME.Text = GetF_PJname(CType(txtProjektnr.Text, Long))

            txtEinheitennr.Text = nEinheitennr

            ' Unless option x6 is "J", the class combo is hidden and its label is reused for the
            ' unit number. cmdOK_Click still reads the hidden combo.
            If Programmoptionen.PARSY3.x6 <> "J" Then
                lblEinheitGFklasse.Text = "Einheitennummer"
                txtGFklasse.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_show")
            Exit Sub
        End Try
    End Sub

    Private Sub eMailversand_colors()
        'Kopfdaten
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        TabControl2.Appearance = gAppTab
        TabControl2.ActiveTabAppearance = gAppTabActiv
        TabControl2.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom
    End Sub

    ''' <summary>
    ''' On Error routes any runtime error to Err_Comm, which shows it and leaves the form open with
    ''' gCmdRC unchanged.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim message As String
        Dim i As Long
        Dim tx1 As String
        Dim tx2 As String

        On Error GoTo Err_Comm

        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtProjektnr.Value)
        ' Project 0 means no project. A nonzero number whose name lookup comes back empty is
        ' reported as invalid.
        If txtProjektnr.Value <> 0 And Len(txtPJNAME.Text) = 0 Then
            ' Focus goes only to the first invalid field, because message is still empty at that
            ' point.
            If Len(message) = 0 Then txtProjektnr.Focus()
            message = message & "- Projektnummer ungültig" & vbCrLf
        End If

        If txtEinheitennr.Text <> "" Then
            Dim tops As New GBO.TOPS

            ' Read_TOPS gives Nothing when the unit does not exist in the project.
            tops = tops.Read_TOPS(txtProjektnr.Value, txtEinheitennr.Value, "")
            If tops Is Nothing Then
                If Len(message) = 0 Then txtEinheitennr.Focus()
                message = message & "- Einheit ist ungültig" & vbCrLf
            End If
        End If

        ' Validation errors stop here, before any output field is written.
        If Len(message) > 0 Then
            message = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & message
            MsgBox(message, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' The output fields are reset so that pressing OK again after cancelling the
        ' missing-address prompt does not pile up recipients.
        lTO = ""
        lCC = ""
        lBCC = ""
        lKOP = ""
        lATT.Clear()
        For i = 0 To dTO.Rows.Count - 1
            If CheckDBNull(dTO.Rows(i).Item("eMail")) <> "" Then
                If lTO = "" Then
                    lTO = "'" & dTO.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dTO.Rows(i).Item("eMail") & ")"
                    lAdresse = dTO.Rows(i).Item("ADNR")
                Else
                    lTO = Trim(lTO) & "; '" & dTO.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dTO.Rows(i).Item("eMail") & ")"
                End If
            Else
                ' Rows without an email address are collected by name and offered for confirmation
                ' further down. message is empty here because validation failures have already
                ' left the method.
                message = message & vbCrLf & "- " & dTO.Rows(i).Item("Suchbegriff")
            End If
        Next

        For i = 0 To dCC.Rows.Count - 1
            If CheckDBNull(dCC.Rows(i).Item("eMail")) <> "" Then
                If lCC = "" Then
                    lCC = "'" & dCC.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dCC.Rows(i).Item("eMail") & ")"
                Else
                    lCC = Trim(lCC) & "; '" & dCC.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dCC.Rows(i).Item("eMail") & ")"
                End If
            Else
                message = message & vbCrLf & "- " & dCC.Rows(i).Item("Suchbegriff")
            End If
        Next

        For i = 0 To dBCC.Rows.Count - 1
            If CheckDBNull(dBCC.Rows(i).Item("eMail")) <> "" Then
                If lBCC = "" Then
                    lBCC = "'" & dBCC.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dBCC.Rows(i).Item("eMail") & ")"
                Else
                    lBCC = Trim(lBCC) & "; '" & dBCC.Rows(i).Item("Suchbegriff").replace(",", "") & "' (" & dBCC.Rows(i).Item("eMail") & ")"
                End If
            Else
                message = message & vbCrLf & "- " & dBCC.Rows(i).Item("Suchbegriff")
            End If
        Next

        For i = 0 To dATT.Rows.Count - 1
            ' When gMsgfileForward is set, a .msg file becomes ForwardMail instead of an
            ' attachment. If there are several, only the last one is kept.
            If dATT.Rows(i).Item("File").endswith(".msg") And gMsgfileForward Then
                ForwardMail = dATT.Rows(i).Item("File")
            Else
                lATT.Add(dATT.Rows(i).Item("File"))
            End If
        Next

        ' Contacts are joined as bare address numbers with ";", for example "12;45".
        For i = 0 To dKOP.Rows.Count - 1
            If lKOP = "" Then
                lKOP = dKOP.Rows(i).Item("ADNR")
            Else
                lKOP = Trim(lKOP) & ";" & dKOP.Rows(i).Item("ADNR")
            End If
        Next

        'Unterschrift ermitteln
        tx1 = gUSR.USRmailsig
        ' The salutation goes into the signature only when the To table has exactly one row,
        ' counting rows without an email address.
        If dTO.Rows.Count = 1 Then
            Dim d_a As New GBO.Adresse_aufbereitet(CLng(dTO.Rows(0).Item("ADNR")), "P", False, True)

            ' USRmailsig is used either as the path of a signature file or as literal text.
            ' Literal text has its CRLFs turned into <br> and is wrapped in HTML using gMailFont.
            If FileExists(tx1) Then
                tx2 = SigFileRead(tx1, d_a.aaAnrede)
            Else
                tx1 = tx1.Replace(Chr(13) & Chr(10), "<br>")
                tx2 = "<HTML><BODY>" & "<FONT face=" & gMailFont & " size=2>" & "" & d_a.aaAnrede & "<br><br>" & tx1 & "</FONT></BODY></HTML>"
            End If
        Else
            If FileExists(tx1) Then
                tx2 = SigFileRead(tx1, "")
            Else
                tx1 = tx1.Replace(Chr(13) & Chr(10), "<br>")
                tx2 = "<HTML><BODY>" & "<FONT face=" & gMailFont & " size=2>" & "<br><br>" & tx1 & "</FONT></BODY></HTML>"
            End If
        End If

        ' OK continues without the listed contacts; Cancel returns and keeps the form open.
        If Len(message) > 0 Then
            message = "Folgende Kontakte haben keine Mailadresse:" & vbCrLf & message & vbCrLf
            rC = MsgBox(message, MsgBoxStyle.OkCancel, Me.ParentForm.Text)
            If rC = MsgBoxResult.Cancel Then Exit Sub
        End If

        ' Under option B or K, the project name or short code is used only when no subject was
        ' passed to eMailversand_show. Option N and any other value leave lSubject as it is.
        Select Case gMailsubject
            Case "B" 'Der Betreff soll immer dem Projektbetreff entsprechen
                If lSubject = "" Then
                    lSubject = txtPJNAME.Text
                End If
            Case "K" 'Der Betreff soll immer dem Kurzbegriff des Projekts entsprechen (PJkurzzeichen)
                If lSubject = "" Then
                    lSubject = GBO.PROJEKT.GetF_PJkurzzeichen(CType(txtProjektnr.Value, Long))
                End If
            Case "N" 'Der Betreff bleibt immer leer (dient nur der Ablage)
            Case Else
        End Select

        ' The body passed to eMailversand_show is replaced here by the signature.
        lBody = tx2 'für diesen Fall nur die Signatur
        lProjektnr = txtProjektnr.Value
        lEinheitennr = txtEinheitennr.Value
        lKategorie = txtKategorie.SelectedItem.DataValue
        lKlasse = txtGFklasse.SelectedItem.DataValue
        lVertraulich = txtGFvertraulich.SelectedItem.DataValue

        ' The caller reads gCmdRC to tell confirm from cancel. Disposing the parent closes the
        ' container that hosts this control.
        gCmdRC = "ok"
        Me.Parent.Dispose() 'Aufräumen
        Exit Sub

Err_Comm:
        MsgBox(Err().Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in eMailversand_cmdOK_Click")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Cancelling writes no output fields. It only sets gCmdRC to "exit" and closes the host.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose() 'Aufräumen
    End Sub

End Class
