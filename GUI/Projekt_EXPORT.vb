' Exports every stored document of one project into a folder tree on disk. Projekt_EXPORT_show
' takes the project from its event arguments into rPJ and shows its number and name read-only. The
' OutDir button lets the user pick a target folder. cmdOK_Click then walks the project's records
' in six sections, creating one numbered subfolder per section and passing each store id to
' Export_Document. Export_Document builds a file name and copies the stored file out of gFilePath.
' rPJ must be set by the show routine before OK is pressed, and DIR and PJ are set at the start of
' cmdOK_Click and read by every section after that.
Imports System.IO
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten


Public Class Projekt_EXPORT

    Dim gSec As String
    ''' <summary>
    ''' Holds the project to export; Projekt_EXPORT_show replaces this placeholder instance with the
    ''' one carried by the event arguments.
    ''' </summary>
    Dim rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Target root folder, copied from OutDir when OK is pressed; every section folder is built
    ''' beneath it.
    ''' </summary>
    Dim DIR As String

    ''' <summary>
    ''' Project number taken from rPJ, concatenated into the WHERE clause of every list query in
    ''' cmdOK_Click.
    ''' </summary>
    Dim PJ As Long
    Dim ErrorFiles As String

    Public Sub Projekt_EXPORT_show(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Any error in this routine, including a failed cast of the arguments, ends in a message
        ' box and leaves the form showing.
        On Error GoTo ErrHandler
        Projekt_EXPORT_colors()

        ' The caller must pass a PROJEKT_Args; any other EventArgs type makes DirectCast throw and
        ' jumps to ErrHandler.
        rPJ = DirectCast(e, PROJEKT_Args).PROJEKT_Get

        Me.Tag = "NEU"
        lblHeader.Text = "Projekt exportieren"


        TxtPJprojektnr.Value = rPJ.PJprojektnr
        ' Number and name are shown for confirmation only and cannot be edited here.
        TxtPJprojektnr.Enabled = False
        TxtPJprojektnr.Appearance = gAppDisabled

        TxtPJname.Value = rPJ.PJname
        TxtPJname.Enabled = False
        TxtPJname.Appearance = gAppDisabled


        Exit Sub


ErrHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Projekt_EXPORT_show")

    End Sub

    ''' <summary>
    ''' Applies the shared appearance objects to header, tabs and bottom bar so the form matches the
    ''' rest of the application.
    ''' </summary>
    Private Sub Projekt_EXPORT_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim i As Long
        ' An empty target stops the export before any folder is created; a non-empty path is used
        ' as typed, without checking that it exists.
        If OutDir.Text = "" Then
            MsgBox("Zielverzeichnis fehlt", MsgBoxStyle.Exclamation, "Projekt exportieren")
            Exit Sub
        End If

        DIR = OutDir.Text
        PJ = rPJ.PJprojektnr

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Writes a log entry before any files are copied.
            PelvetorLog("Projekt " & PJ & " exportieren ", "EXPORT")

            'Projekt ------------------------------------------------------------------------------
            CreateDirectory(DIR & "\1 Projekt")
            ' Master sheet and cost estimate are store ids on the project itself; Export_Document
            ' returns without copying when an id is 0 or has no store record.
            Export_Document(DIR & "\1 Projekt", rPJ.PJstamm, "1_Stammblatt " & rPJ.PJname, 0, 0)
            Export_Document(DIR & "\1 Projekt", rPJ.PJvorkalk, "1_Vorkalkulation " & rPJ.PJname, 0, 0)

            Dim rDOK_PJ As New DOK_PJListe
            rDOK_PJ.Load_DOK_PJ_Liste("", "WHERE DPJprojektnr = " & PJ, False)
            Dim dmax As Long = rDOK_PJ.Count_DOK_PJ

            For i = 1 To dmax
                ' The loop index becomes the " [i] " suffix, so attachments that share a title
                ' still get distinct file names.
                Export_Document(DIR & "\1 Projekt", rDOK_PJ.Get_DOK_PJ(i).DPJstoreid, "2_" & rDOK_PJ.Get_DOK_PJ(i)._STtitel, 0, i)
            Next i

            'Einheiten ------------------------------------------------------------------------------
            Dim j As Long
            CreateDirectory(DIR & "\2 Einheiten")

            Dim rTOP As New TOPSListe
            rTOP.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & PJ, False)


            Dim rDOK_TOP As DOK_TOPListe
            Dim tmax As Long = rTOP.Count_TOPS
            For i = 1 To tmax
                rDOK_TOP = New DOK_TOPListe
                ' Single quotes in the unit number are doubled so that it can sit inside the
                ' quoted SQL literal.
                rDOK_TOP.Load_DOK_TOP_Liste("", "WHERE DTOprojektnr = " & PJ & " AND DTOeinheitennr = '" & Replace(rTOP.Get_TOPS(i).TOPeinheitennr, "'", "''") & "'", False)

                Dim tdmax As Long = rDOK_TOP.Count_DOK_TOP
                For j = 1 To tdmax
                    ' File names start with the unit number, and the suffix restarts at 1 for each
                    ' unit, so names stay distinct across units.
                    Export_Document(DIR & "\2 Einheiten", rDOK_TOP.Get_DOK_TOP(j).DTOstoreid, rDOK_TOP.Get_DOK_TOP(j).DTOeinheitennr & " " & rDOK_TOP.Get_DOK_TOP(j)._STtitel, 0, j)
                Next j

            Next i

            'Verkaufsmanagement -----------------------------------------------------------------------
            Dim kj As Long
            Dim strExport As String
            CreateDirectory(DIR & "\3 Verkaufsmanagement")
            Dim rKVertrag As New KVERTRAGListe

            rKVertrag.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & PJ)
            Dim kvmax As Long = rKVertrag.Count_KVERTRAG
            For i = 1 To kvmax
                Dim rKV As New KVERTRAG
                rKV = rKVertrag.Get_KVERTRAG(i)

                Dim rGFALL As New GFALL
                ' Read_GFALL is checked against Nothing below, so a contract whose business case
                ' is not found exports no main document but its attachments and AR entries are
                ' still processed.
                rGFALL = rGFALL.Read_GFALL(rKVertrag.Get_KVERTRAG(i).KVKkvgfnummer)

                If Not rGFALL Is Nothing Then
                    ' The file name depends on KVKvertragsart: "1" and "2" each get their own
                    ' prefix, and a second _ADsube2 name is appended with " + ".
                    If rKV.KVKvertragsart = "1" Then strExport = "1 Kaufvertrag " & rKV._ADsube
                    If rKV.KVKvertragsart = "2" Then strExport = "1 GU-Auftrag " & rKV._ADsube
                    If rKV._ADsube2 <> "" Then strExport = strExport & " + " & rKV._ADsube2

                    ' Passing the contract number as nNr prefixes the file with that number padded
                    ' to seven digits, grouping each contract's files together in the shared
                    ' folder.
                    Export_Document(DIR & "\3 Verkaufsmanagement", rGFALL.GFAstoreid, strExport, rKV.KVKvertragsnr, 0)

                End If
                Dim rDOK_KV As New DOK_KVListe
                rDOK_KV.Load_DOK_KV_Liste("", "WHERE DVKvertragsnr = " & rKV.KVKvertragsnr)
                Dim kvdmax As Long = rDOK_KV.Count_DOK_KV
                For j = 1 To kvdmax
                    Export_Document(DIR & "\3 Verkaufsmanagement", rDOK_KV.Get_DOK_KV(j).DVKstoreid, "2 Anhang " & rDOK_KV.Get_DOK_KV(j)._STtitel, rKV.KVKvertragsnr, j)
                Next j


                Dim rAR As New ARListe
                ' AR entries with status '4' are left out of the export.
                rAR.Load_AR_Liste("", "WHERE ARKvertragsnr = " & rKV.KVKvertragsnr & " and ARKstatus <> '4'")
                Dim armax As Long = rAR.Count_AR

                For j = 1 To armax
                    Dim rSTO As New MIVILOR
                    rSTO = rSTO.Read_MIVILOR(rAR.Get_AR(j).ARKstoreid)
                    If Not rSTO Is Nothing Then
                        ' Each AR file is named "3-j" followed by its store title, and its own
                        ' attachments follow as "3-j-kj", keeping them sorted under the AR entry.
                        Export_Document(DIR & "\3 Verkaufsmanagement", rAR.Get_AR(j).ARKstoreid, "3-" & j & " " & rSTO.STtitel, rKV.KVKvertragsnr, 0)

                        Dim rDOK_AR As New DOK_ARListe
                        rDOK_AR.Load_DOK_AR_Liste("", "WHERE DARrechnungsnr = " & rAR.Get_AR(j).ARKarechnungsnr)
                        Dim ardmax As Long = rDOK_AR.Count_DOK_AR
                        For kj = 1 To ardmax
                            Export_Document(DIR & "\3 Verkaufsmanagement", rDOK_AR.Get_DOK_AR(kj).DARstoreid, "3-" & j & "-" & kj & " " & rDOK_AR.Get_DOK_AR(kj)._STtitel, rKV.KVKvertragsnr, 0)

                        Next kj
                    End If

                Next j


            Next i

            'Kostenverwaltung ------------------------------------------------------------------------------
            CreateDirectory(DIR & "\4 Kostenmanagement")
            Dim rGewerke As New GEWERKEListe


            rGewerke.Load_GEWERKE_Liste("", "WHERE GEWprojektnr = " & PJ)
            Dim gmax As Long = rGewerke.Count_GEWERKE
            For i = 1 To gmax
                Dim rGEW As New GEWERKE
                rGEW = rGewerke.Get_GEWERKE(i)

                Dim rDOK_GEW As New DOK_GEWListe
                ' Attachments are matched on the three-part key of baulos, gewerk group and gewerk
                ' number, with quotes doubled in each part.
                rDOK_GEW.Load_DOK_GEW_Liste("", "WHERE DGWprojektnr = " & PJ & " and DGWbaulos = '" & Replace(rGEW.GEWbaulos, "'", "''") &
                  "' and DGWgewgruppe = '" & Replace(rGEW.GEWgewgruppe, "'", "''") & "' and DGWgewerknr = '" & Replace(rGEW.GEWgewerknr, "'", "''") & "'")
                Dim gdmax As Long = rDOK_GEW.Count_DOK_GEW
                For j = 1 To gdmax
                    Dim rGEWdok As New DOK_GEW
                    rGEWdok = rDOK_GEW.Get_DOK_GEW(j)
                    Export_Document(DIR & "\4 Kostenmanagement", rGEWdok.DGWstoreid, rGEWdok.DGWgewgruppe & "." & rGEWdok.DGWgewerknr & " " & rGEWdok._STtitel, 0, j)
                Next

                Dim rErliste As New ERListe
                ' ERwvnr = 0 limits this list to ER rows not tied to a WV row; rows that are tied
                ' are exported per WV further down. Rows with neither store id set are excluded.
                rErliste.Load_ER_Liste("", "WHERE ERprojektnr = " & PJ & " and ERbaulos = '" & Replace(rGEW.GEWbaulos, "'", "''") &
                               "' and ERgewgruppe = '" & Replace(rGEW.GEWgewgruppe, "'", "''") & "' and ERgewerknr = '" & Replace(rGEW.GEWgewerknr, "'", "''") & "' and ERwvnr = 0 and (Erstoreid > 0 or ERstoreid2 > 0)", False)
                Dim ermax As Long = rErliste.Count_ER
                Dim strErg, strRech As String
                For j = 1 To ermax
                    Dim rErRech As New ER
                    rErRech = rErliste.Get_ER(j)
                    ' An ER row can carry two files. The first is named "group.number name ER
                    ' wv-pos", and the second gets the same name plus " Freigabe".
                    If rErRech.ERstoreid > 0 Then
                        strRech = rGEW.GEWgewgruppe & "." & rGEW.GEWgewerknr & " " & rErRech._ADsube & " ER " &
                                            rErRech.ERwvnr & "-" & rErRech.ERposnr
                        Export_Document(DIR & "\4 Kostenmanagement", rErRech.ERstoreid, strRech, 0, 0)

                    End If
                    If rErRech.ERstoreid2 > 0 Then
                        strErg = rGEW.GEWgewgruppe & "." & rGEW.GEWgewerknr & " " & rErRech._ADsube & " ER " & rErRech.ERwvnr & "-" & rErRech.ERposnr & " Freigabe"
                        Export_Document(DIR & "\4 Kostenmanagement", rErRech.ERstoreid2, strErg, 0, 0)
                    End If
                Next j

                ' The Nachtrag counter is set back to 0 for each gewerk and keeps counting across
                ' all WV rows of that gewerk.
                Dim j1 As Long = 0
                Dim wvmax As Long
                Dim rWVliste As New WVERTRAGListe
                rWVliste.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & PJ & " and WVbaulos = '" & Replace(rGEW.GEWbaulos, "'", "''") &
                      "' and WVgewgruppe = '" & Replace(rGEW.GEWgewgruppe, "'", "''") & "' and WVgewerknr = '" & Replace(rGEW.GEWgewerknr, "'", "''") & "'")
                wvmax = rWVliste.Count_WVERTRAG
                For j = 1 To wvmax
                    Dim rWV As New WVERTRAG
                    rWV = rWVliste.Get_WVERTRAG(j)
                    Dim rGFALL As New GFALL
                    ' The first business case of a WV row is its main document, exported without a
                    ' suffix.
                    rGFALL = rGFALL.Read_GFALL(rWV.WVgfnummer)
                    If Not rGFALL Is Nothing Then
                        Dim strWV As String
                        strWV = rWV.WVgewgruppe & "." & rWV.WVgewerknr & " " & rWV._ADsube & " WV " & rWV.WVwvnr
                        Export_Document(DIR & "\4 Kostenmanagement", rGFALL.GFAstoreid, strWV, 0, 0)
                    End If
                    ' A fresh GFALL instance is used before each further Read_GFALL, so the
                    ' Nothing check looks only at the new result.
                    rGFALL = New GFALL
                    rGFALL = rGFALL.Read_GFALL(rWV.WVgfnummer2)
                    If Not rGFALL Is Nothing Then
                        ' The counter is only raised when the second business case exists.
                        ' Example: j1 = 1 after this file, so that WV row's own Nachtrag documents
                        ' k = 1 and 2 get suffixes [2] and [3].
                        j1 = j1 + 1
                        Dim strWV As String
                        strWV = rWV.WVgewgruppe & "." & rWV.WVgewerknr & " " & rWV._ADsube & " WV " & rWV.WVwvnr & " Nachtrag"
                        Export_Document(DIR & "\4 Kostenmanagement", rGFALL.GFAstoreid, strWV, 0, j1)
                    End If
                    Dim rWVNachtrag As New WVERTRAG_NACHTRAGListe
                    ' Only Nachtrag rows that point to a business case (WVNgfnummer > 0) are
                    ' loaded.
                    rWVNachtrag.Load_WVERTRAG_NACHTRAG_Liste("", "WHERE WVNwvnr = " & rWV.WVwvnr & " and WVNgfnummer > 0", False)
                    Dim nmax As Long = rWVNachtrag.Count_WVERTRAG_NACHTRAG
                    For k = 1 To nmax
                        rGFALL = New GFALL
                        rGFALL = rGFALL.Read_GFALL(rWVNachtrag.Get_WVERTRAG_NACHTRAG(k).WVNgfnummer)
                        If Not rGFALL Is Nothing Then
                            Dim strWV As String
                            strWV = rWV.WVgewgruppe & "." & rWV.WVgewerknr & " " & rWV._ADsube & " WV " & rWV.WVwvnr & " Nachtrag"
                            Export_Document(DIR & "\4 Kostenmanagement", rGFALL.GFAstoreid, strWV, 0, j1 + k)
                        End If
                    Next k

                    Dim rDOK_WV As New DOK_WVListe
                    rDOK_WV.Load_DOK_WV_Liste("", "WHERE DWVwvnr = " & rWV.WVwvnr)
                    Dim wvdmax As Long = rDOK_WV.Count_DOK_WV
                    For k = 1 To wvdmax
                        Dim rWVdok As New DOK_WV
                        rWVdok = rDOK_WV.Get_DOK_WV(k)
                        Dim strWV As String
                        strWV = rWV.WVgewgruppe & "." & rWV.WVgewerknr & " " & rWV._ADsube & " WV " & rWV.WVwvnr & " Anhang " & rWVdok._STtitel
                        Export_Document(DIR & "\4 Kostenmanagement", rWVdok.DWVstoreid, strWV, 0, k)
                    Next k

                    ' rErliste is reused to load the ER rows of this WV number. The names still
                    ' use the gewerk group and number of the outer gewerk row.
                    rErliste.Load_ER_Liste("", "WHERE ERprojektnr = " & PJ & " and ERwvnr = " & rWV.WVwvnr, False)
                    Dim wvermax As Long = rErliste.Count_ER
                    For k = 1 To wvermax
                        Dim rErRech As New ER
                        rErRech = rErliste.Get_ER(k)
                        If rErRech.ERstoreid > 0 Then
                            strRech = rGEW.GEWgewgruppe & "." & rGEW.GEWgewerknr & " " & rErRech._ADsube & " ER " &
                                                rErRech.ERwvnr & "-" & rErRech.ERposnr
                            Export_Document(DIR & "\4 Kostenmanagement", rErRech.ERstoreid, strRech, 0, 0)

                        End If
                        If rErRech.ERstoreid2 > 0 Then
                            strErg = rGEW.GEWgewgruppe & "." & rGEW.GEWgewerknr & " " & rErRech._ADsube & " ER " & rErRech.ERwvnr & "-" & rErRech.ERposnr & " Freigabe"
                            Export_Document(DIR & "\4 Kostenmanagement", rErRech.ERstoreid2, strErg, 0, 0)
                        End If
                    Next k

                Next j

            Next i

            ' Mängel ------------------------------------------------------------------------------------------
            CreateDirectory(DIR & "\5 Mängel")

            Dim rMaListe As New MAENGELListe
            rMaListe.Load_MAENGEL_Liste("", "WHERE MNGprojektnr = " & PJ)
            Dim mmax As Long = rMaListe.Count_MAENGEL
            For i = 1 To mmax
                Dim anz As Long = 0
                ' Attachments are only loaded when the defect reports a document count above zero.
                If rMaListe.Get_MAENGEL(i)._Docs > 0 Then
                    Dim rDOK_MNG As New DOK_MNGListe
                    rDOK_MNG.Load_DOK_MNG_Liste("", "WHERE DMGmngid= " & rMaListe.Get_MAENGEL(i).MNGid)
                    Dim amax As Long = rDOK_MNG.Count_DOK_MNG
                    For j = 1 To amax
                        Dim rMngDok As New DOK_MNG
                        rMngDok = rDOK_MNG.Get_DOK_MNG(j)
                        ' The defect id as nNr gives every file of one defect the same seven-digit
                        ' prefix.
                        Export_Document(DIR & "\5 Mängel", rDOK_MNG.Get_DOK_MNG(j).DMGstoreid, rDOK_MNG.Get_DOK_MNG(j)._STtitel, rDOK_MNG.Get_DOK_MNG(j).DMGmngid, j)
                    Next j
                End If
                ' The numbering of business case files continues after the reported document
                ' count. Example: with _Docs = 2, attachments are [1] and [2], and the first
                ' business case file is [3].
                anz = rMaListe.Get_MAENGEL(i)._Docs

                Dim rGFall As New GFALLListe
                rGFall.Load_GFALL_Liste_MNG("", "WHERE GFmangelid = " & rMaListe.Get_MAENGEL(i).MNGid)
                Dim gfmax As Long = rGFall.Count_GFALL
                For j = 1 To gfmax
                    Dim rGF As New GFALL
                    rGF = rGFall.Get_GFALL(j)
                    If rGF.GFAstoreid > 0 Then
                        anz = anz + 1
                        Export_Document(DIR & "\5 Mängel", rGF.GFAstoreid, rGF.GFbezeichnung, rGF.GFmangelId, anz)
                    End If
                    ' Attachments of a business case are exported even when the business case
                    ' itself has no store id.
                    Dim rDOK_GF As New DOK_GFListe
                    rDOK_GF.Load_DOK_GF_Liste("", "WHERE DGFgfnummer = " & rGF.GFgfnummer)
                    Dim dgfmax As Long = rDOK_GF.Count_DOK_GF
                    For v = 1 To dgfmax
                        anz = anz + 1
                        Export_Document(DIR & "\5 Mängel", rDOK_GF.Get_DOK_GF(v).DGFstoreid, rDOK_GF.Get_DOK_GF(v)._STtitel, rGF.GFmangelId, anz)
                    Next v


                Next j
            Next i

            'Dokumente---------------------------------------------------------------------------------------------
            CreateDirectory(DIR & "\6 Dokumente")
            Dim firstDoc As Boolean = True

            Dim rGFALL1 As New GFALLListe
            ' Only business cases of the project that have a store id are loaded here, so each has
            ' a main document.
            rGFALL1.Load_GFALL_Liste_PUR("", "WHERE GFprojektnr = " & PJ & " AND GFAstoreid > 0")
            Dim gmax1 As Long = rGFALL1.Count_GFALL
            For i = 1 To gmax1

                Export_Document(DIR & "\6 Dokumente", rGFALL1.Get_GFALL(i).GFAstoreid, rGFALL1.Get_GFALL(i).GFbezeichnung, rGFALL1.Get_GFALL(i).GFgfnummer, 0)

                Dim rDOK_GFALL1 As New DOK_GFListe
                rDOK_GFALL1.Load_DOK_GF_Liste("", "WHERE DGFgfnummer = " & rGFALL1.Get_GFALL(i).GFgfnummer)
                Dim dgfmax As Long = rDOK_GFALL1.Count_DOK_GF
                For j = 1 To dgfmax
                    ' Attachments reuse the business case description and number. Only the " [j] "
                    ' suffix sets them apart from the main file, which has none.
                    Export_Document(DIR & "\6 Dokumente", rDOK_GFALL1.Get_DOK_GF(j).DGFstoreid, rGFALL1.Get_GFALL(i).GFbezeichnung, rGFALL1.Get_GFALL(i).GFgfnummer, j)
                Next j

            Next i


            ' All six sections are done. gCmdRC tells the caller the outcome, and the parent
            ' container is disposed, which closes the form.
            Me.Cursor = Cursors.Default
            MsgBox("Dokumente für Projekt " & PJ & " erfolgreich exportiert.", MsgBoxStyle.Information, "Projekt exportieren")
            gCmdRC = "ok"
            Me.Parent.Dispose()

        Catch ex As Exception

            ' Any exception not caught inside Export_Document's own Try stops the remaining
            ' sections. Files already copied stay in the target folder, and the form stays open.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Projekt exportieren")

        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Cancelling sets gCmdRC to "exit" and closes the parent container without exporting
        ' anything.
        gCmdRC = "exit"
        Me.Parent.Dispose()


    End Sub


    Private Sub OutDir_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles OutDir.EditorButtonClick

        FolderBrowser.Description = "Verzeichnis auswählen"
        ' The last chosen folder is kept in the VB application settings under "Pelvetor". A failed
        ' save is ignored, and the chosen path still applies.
        FolderBrowser.SelectedPath = GetSetting("Pelvetor", "Folder", "Projekt_EXPORT", "")

        ' OutDir and the stored setting change only when the dialog is confirmed with OK.
        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            OutDir.Text = FolderBrowser.SelectedPath

            Try
                SaveSetting("Pelvetor", "Folder", "Projekt_EXPORT", FolderBrowser.SelectedPath)
            Catch ex As Exception

            End Try

        End If

    End Sub


    '---------------------------------------------------------------------------------------------------------
    Private Sub Export_Document(nDir As String, nStoreid As Long, nBez As String, nNr As Long, Optional nSub As Long = 0)
        '---------------------------------------------------------------------------------------------------------
        Dim strTo As String = ""
        ' A zero store id means there is no document, so nothing is copied and nothing is logged.
        If nStoreid = 0 Then Exit Sub

        Dim rSYS As New MIVILOR
        rSYS = rSYS.Read_MIVILOR(nStoreid)
        ' A store id without a store record is skipped silently as well.
        If rSYS Is Nothing Then Exit Sub

        Try
            strTo = nDir & "\"
            ' A positive nNr is written as a seven-digit, zero-padded prefix (42 becomes "0000042
            ' "). Zero or negative values add no prefix.
            If nNr > 0 Then strTo = strTo & Format(nNr, "0000000") & " "

            ' An empty description falls back to the stored title of the document.
            If nBez = "" Then nBez = rSYS.STtitel

            ' Tabs and line breaks are removed, and runs of spaces are shortened by replacing
            ' three spaces, then two, with one.
            nBez = nBez.Replace(vbTab, "").Replace(vbCr, "").Replace(vbLf, "").Replace("   ", " ").Replace("  ", " ")
            ' replacing invalid file name characters
            nBez = System.Text.RegularExpressions.Regex.Replace(nBez, "[\\/:*?""<>|]", String.Empty)

            strTo = strTo & nBez

            ' Example: nNr 42, nBez "Rechnung: 5/2", nSub 3 and file type "pdf" give nDir\0000042
            ' Rechnung 52 [3] .pdf, since the colon and slash are stripped and the suffix ends
            ' with a space.
            If nSub > 0 Then strTo = strTo & " [" & nSub & "] "
            ' A single trailing dot is dropped before the extension is added, so the name does not
            ' end in a double dot. This cannot apply when a suffix was added, because the suffix
            ' ends with a space.
            If strTo.EndsWith(".") Then strTo = strTo.Substring(0, strTo.Length - 1)
            strTo = strTo & "." & rSYS.STfiletype

            ' The source is the global file root joined with the stored file name, and the
            ' extension comes from the store record's file type.
            FileCopy(gFilePath & rSYS.STfilename, strTo)

        Catch ex As Exception
            ' A failed copy is only logged, with store id, source and target, so one bad file does
            ' not stop the whole export.
            PelvetorLog(rSYS.STstoreid & " | " & gFilePath & rSYS.STfilename & " | " & strTo, "EXPORT")
        End Try

    End Sub

End Class
