Imports System.IO
Imports OleDb
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Gemeinsame Funktionen zu Adressen, Geschäftsfällen, Dokumenten und Wiedervorlagen.
''' </summary>
Partial Public Class A_BO

#Region "Adressen"

    ''' <summary>
    ''' Setzt das Löschkennzeichen der Adresse (sie bleibt in den Listen mit "*" sichtbar) und
    ''' nimmt sie aus Gruppen und Suchtreffern. nMeldung: Hinweis, wenn es die Adresse nicht gibt.
    ''' </summary>
    Public Shared Function Adresse_löschen(ByVal nADadnr As Long, ByVal nMeldung As Boolean) As Boolean
        If ADRESSE.Read_ADRESSE(nADadnr) Is Nothing Then
            If nMeldung Then MessageBox.Show("Adresse " & nADadnr & " nicht vorhanden", "Adresse löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If Not Ausführen(gCnn, "UPDATE ADRESSE SET ADloek = '*', ADaeuser = ?, ADaeda = ? WHERE ADadnr = ?", "ADRESSE", gWinUser, Now, nADadnr) Then Return False
        If Not Ausführen(gCnn, "DELETE FROM GRUPPE_MBR WHERE GRMadnr = ?", "GRUPPE_MBR", nADadnr) Then Return False
        Return Ausführen(gCnn, "DELETE FROM AD_SUC WHERE ADSadnr = ?", "AD_SUC", nADadnr)
    End Function

    ''' <summary>
    ''' Prüft die Zustimmung nach DSGVO (ADdsgvo = "J") vor dem Versand. Mit Zustimmung: Ok. Ohne:
    ''' mit nFrage die Rückfrage Ja (diese und alle weiteren ohne Rückfrage) / Nein (Adresse
    ''' auslassen) / Abbrechen, sonst ein Hinweis und Ok. nAdresse ist eine ADRESSE oder ihre Nummer.
    ''' </summary>
    Public Shared Function ADdsgvo_Check(ByVal nAdresse As Object, ByVal nFrage As Boolean) As MsgBoxResult
        Dim a As ADRESSE = TryCast(nAdresse, ADRESSE)
        If a Is Nothing AndAlso nAdresse IsNot Nothing AndAlso IsNumeric(nAdresse) Then a = ADRESSE.Read_ADRESSE(CLng(nAdresse))
        If a Is Nothing Then Return If(nFrage, MsgBoxResult.No, MsgBoxResult.Ok)
        If a.ADdsgvo = "J" Then Return MsgBoxResult.Ok
        If nFrage Then
            Return MsgBox("Für » " & a.ADsube & " « liegt keine Zustimmung nach DSGVO vor." & vbCrLf & vbCrLf &
                          "JA = trotzdem aufnehmen (auch alle weiteren ohne Rückfrage)" & vbCrLf &
                          "NEIN = Adresse auslassen" & vbCrLf & "ABBRECHEN = Auswahl beenden",
                          MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "DSGVO")
        End If
        MsgBox("Für » " & a.ADsube & " « liegt keine Zustimmung nach DSGVO vor.", MsgBoxStyle.Information, "DSGVO")
        Return MsgBoxResult.Ok
    End Function

    ''' <summary>
    ''' Nächste Position eines eigenen Feldes der Adresse.
    ''' </summary>
    Public Shared Function ADF_GetPosnr(ByVal nADFadnr As Long, ByVal nADFnr As Long) As Long
        Return Adressen_Nächste(gCnn, "SELECT MAX(ADFpos) FROM AD_FLD WHERE ADFadnr = ? AND ADFnr = ?", "AD_FLD", nADFadnr, nADFnr)
    End Function

    ''' <summary>
    ''' Verbindet einen Partner (nPartner, keine Firma, noch ohne Verweis) mit der Adresse: er
    ''' verweist dann seinerseits auf sie.
    ''' </summary>
    Public Shared Sub Partner_verknüpfen(ByVal nAdresse As ADRESSE, ByVal nPartner As ADRESSE)
        If nAdresse Is Nothing OrElse nPartner Is Nothing Then Exit Sub
        If nPartner.ADadtype = "F" OrElse nPartner.ADadnr = nAdresse.ADadnr OrElse nPartner.ADfadnr <> 0 Then Exit Sub
        Ausführen(gCnn, "UPDATE ADRESSE SET ADfadnr = ?, ADaeuser = ?, ADaeda = ? WHERE ADadnr = ?", "ADRESSE", nAdresse.ADadnr, gWinUser, Now, nPartner.ADadnr)
    End Sub

    ''' <summary>
    ''' Protokolliert An- ("+") und Abmeldungen ("-") einer Adresse zur Newsletter-Liste nAuto
    ''' einer Gruppe (Tabelle NEWSLETTER_LOG); ohne Liste nichts.
    ''' </summary>
    Public Shared Sub Newsletter_Log(ByVal nAuto As String, ByVal nADadnr As Long, ByVal nAktion As String)
        If Trim(If(nAuto, "")) = "" Then Exit Sub
        Ausführen(gCnn, "INSERT INTO NEWSLETTER_LOG (NLauto, NLadnr, NLemail, NLaktion, NLuser, NLdatum) VALUES (?, ?, ?, ?, ?, ?)", "NEWSLETTER_LOG",
                  nAuto, nADadnr, ADRESSE.GetF_ADemail(nADadnr), nAktion, gWinUser, Now)
    End Sub

#End Region

#Region "Geschäftsfälle"

    ''' <summary>
    ''' Löscht den Geschäftsfall mit Aktivitäten, Empfängern, Mängel-Zuordnungen, Dokument-Verknüpfungen und
    ''' Wiedervorlagen (deren Outlook-Aufgaben werden zum Löschen vorgemerkt). Die Vorlagenummer
    ''' der Aufrufer ändert daran nichts.
    ''' </summary>
    Public Shared Function Geschäftsfall_löschen(ByVal nGFgfnummer As Long, Optional ByVal nVorlagenr As Object = Nothing) As Boolean
        If nGFgfnummer = 0 Then Return False
        For Each w As WIEDERVORLAGE In Lesen(Of WIEDERVORLAGE)(gCnn, "SELECT * FROM WIEDERVORLAGE WHERE TMNgfnummer = ? AND TMNentryid <> ''", "WIEDERVORLAGE", nGFgfnummer)
            Ausführen(gCnn, "INSERT INTO WIEDERVORLAGE_SYNCH (TMSid, TMSbenutzer, TMSbenutzervon, TMSaktion, TMSentryid) VALUES (?, ?, ?, '3', ?)", "WIEDERVORLAGE_SYNCH",
                      w.TMNid, w.TMNbenutzer, gWinUser, w.TMNentryid)
        Next
        Dim ok As Boolean = True
        ok = Ausführen(gCnn, "DELETE FROM GFALL_VTL WHERE GFVgfnummer = ?", "GFALL_VTL", nGFgfnummer) And ok
        ok = Ausführen(gCnn, "DELETE FROM GFALL_MG WHERE GFMgfnummer = ?", "GFALL_MG", nGFgfnummer) And ok
        ok = Ausführen(gCnn, "DELETE FROM DOK_GF WHERE DGFgfnummer = ?", "DOK_GF", nGFgfnummer) And ok
        ok = Ausführen(gCnn, "DELETE FROM WIEDERVORLAGE WHERE TMNgfnummer = ?", "WIEDERVORLAGE", nGFgfnummer) And ok
        ok = Ausführen(gCnn, "DELETE FROM GFALL_AKT WHERE GFAgfnummer = ?", "GFALL_AKT", nGFgfnummer) And ok
        ok = Ausführen(gCnn, "DELETE FROM GFALL WHERE GFgfnummer = ?", "GFALL", nGFgfnummer) And ok
        Return ok
    End Function

    ''' <summary>
    ''' Kopiert einen Geschäftsfall mit Empfängern, Mängel-Zuordnungen und einer Kopie seines
    ''' Dokuments unter neuer Nummer (Datum heute); liefert die neue Nummer, 0 bei einem Fehler.
    ''' </summary>
    Public Shared Function Geschäftsfall_kopieren(ByVal nGFALL As GFALL) As Long
        Dim alt As GFALL = New GFALL().Read_GFALL(nGFALL.GFgfnummer)
        If alt Is Nothing Then Return 0
        Dim neu As GFALL = New GFALL().Read_GFALL(alt.GFgfnummer)
        neu.GFgfnummer = GetNewRecordID("GF")
        neu.GFdatum = Now
        neu.GFaeuser = "" : neu.GFaeda = Date.MinValue
        Try
            If alt.GFAstoreid > 0 Then neu.GFAstoreid = Dokument_kopieren(alt.GFAstoreid, alt.GFprojektnr, neu.GFgfnummer)
            If Not neu.Insert_GFALL(neu) Then Throw New IOException("GFALL " & neu.GFgfnummer)
            For Each v As GFALL_VTL In Lesen(Of GFALL_VTL)(gCnn, "SELECT * FROM GFALL_VTL WHERE GFVgfnummer = ?", "GFALL_VTL", alt.GFgfnummer)
                v.GFVgfnummer = neu.GFgfnummer
                If Not v.Insert_GFALL_VTL_nocheck(v) Then Throw New IOException("GFALL_VTL " & neu.GFgfnummer)
            Next
            For Each m As GFALL_MG In Lesen(Of GFALL_MG)(gCnn, "SELECT * FROM GFALL_MG WHERE GFMgfnummer = ?", "GFALL_MG", alt.GFgfnummer)
                m.GFMgfnummer = neu.GFgfnummer
                If Not m.Insert_GFALL_MG(m) Then Throw New IOException("GFALL_MG " & neu.GFgfnummer)
            Next
            Return neu.GFgfnummer
        Catch ex As Exception
            MessageBox.Show("Geschäftsfall kann nicht kopiert werden" & vbCrLf & ex.Message, "Geschäftsfall kopieren", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Geschäftsfall_löschen(neu.GFgfnummer)
            If neu.GFAstoreid > 0 AndAlso neu.GFAstoreid <> alt.GFAstoreid Then miviLor_löschen(neu.GFAstoreid)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Neue Ablage mit einer Kopie der Datei des Dokuments nStoreid; liefert die neue Nummer.
    ''' </summary>
    Private Shared Function Dokument_kopieren(ByVal nStoreid As Long, ByVal nProjektnr As Long, ByVal nGFgfnummer As Long) As Long
        Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
        If st Is Nothing Then Return 0
        Dim quelle As String = gFilePath & st.STfilename
        Dim ext As String = Path.GetExtension(st.STfilename.Replace("\", "/"))
        st.STstoreid = GetNewRecordID("ST")
        st.STfilename = syFunktionen.CreateFileName(nProjektnr, nGFgfnummer, st.STstoreid, "GF", st.STtitel) & ext
        File.Copy(quelle, gFilePath & st.STfilename, True)
        st.STdatum = Now
        st.STaeuser = "" : st.STaeda = Date.MinValue
        If Not st.Insert_MIVILOR(st) Then Throw New IOException("MIVILOR " & st.STstoreid)
        Return st.STstoreid
    End Function

    ''' <summary>
    ''' Nächste Nummer einer Geschäftsfall-Vorlage.
    ''' </summary>
    Public Shared Function GFV_GetPosnr() As Long
        Return Adressen_Nächste(gCnn, "SELECT MAX(GVLgfvorlagenr) FROM GFALL_VORLAGE", "GFALL_VORLAGE")
    End Function

    ''' <summary>
    ''' Vorlagen der Kategorie für die Auswahl (Spalten Vorlage, Bezeichnung); "PROG" nur die für
    ''' Benutzer (ohne die Vorlagen des Programms, GVLkzprog), "ALLE" alle. nKategorie ist der Code
    ''' oder, wie GFALL_DTL beim Öffnen den Text der Auswahl gibt, seine Bezeichnung.
    ''' </summary>
    Public Shared Function LadeGeschäftsfälle(ByVal nArt As String, ByVal nKategorie As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Vorlage", GetType(Long))
        dt.Columns.Add("Bezeichnung", GetType(String))
        Dim sql As String = "SELECT * FROM GFALL_VORLAGE WHERE (GVLkategorie = ? OR GVLkategorie IN (SELECT CTPindex FROM CODE_POS WHERE CTPcodename = 'KATEGORIE' AND CTPtxt1 = ?)) AND (GVLloek IS NULL OR GVLloek <> '*')"
        If nArt = "PROG" Then sql &= " AND GVLkzprog = 0"
        For Each v As GFALL_VORLAGE In Lesen(Of GFALL_VORLAGE)(gCnn, sql & " ORDER BY GVLsort, GVLbezeichnung", "GFALL_VORLAGE", If(nKategorie, ""), If(nKategorie, ""))
            dt.Rows.Add(v.GVLgfvorlagenr, v.GVLbezeichnung)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Vorlagen der Kategorie für das Kontextmenü einer Liste (Projekt 0 oder nProjektnr, Bereich
    ''' "0" = alle): Spalten Bezeichnung, Kategorie, Vorlage, Vorlagedokument.
    ''' </summary>
    Public Shared Function LadeGeschäftsfälle_Kontextmenü(ByVal nKategorie As String, ByVal nProjektnr As Long, ByVal nBereich As Object) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Bezeichnung", GetType(String))
        dt.Columns.Add("Kategorie", GetType(String))
        dt.Columns.Add("Vorlage", GetType(Long))
        dt.Columns.Add("Vorlagedokument", GetType(String))
        Dim bereich As String = CStr(If(nBereich, ""))
        Dim sql As String = "SELECT GFALL_VORLAGE.*, (SELECT GVAvorlagedok FROM GFALL_VORLAGE_AKT WHERE GVAgfvorlagenr = GFALL_VORLAGE.GVLgfvorlagenr AND GVApos = 1) AS _GVAvorlagedok" &
            " FROM GFALL_VORLAGE WHERE GVLkategorie = ? AND (GVLprojektnr = 0 OR GVLprojektnr = ?) AND (GVLloek IS NULL OR GVLloek <> '*')"
        Dim liste As List(Of GFALL_VORLAGE)
        If bereich = "" OrElse bereich = "0" Then
            liste = Lesen(Of GFALL_VORLAGE)(gCnn, sql & " ORDER BY GVLsort, GVLbezeichnung", "GFALL_VORLAGE", If(nKategorie, ""), nProjektnr)
        Else
            liste = Lesen(Of GFALL_VORLAGE)(gCnn, sql & " AND (GVLbereich = ? OR GVLbereich = '0' OR GVLbereich = '' OR GVLbereich IS NULL) ORDER BY GVLsort, GVLbezeichnung",
                                            "GFALL_VORLAGE", If(nKategorie, ""), nProjektnr, bereich)
        End If
        For Each v As GFALL_VORLAGE In liste
            dt.Rows.Add(v.GVLbezeichnung, v.GVLkategorie, v.GVLgfvorlagenr, v._GVAvorlagedok)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Öffnet das Dokument der Aktivität nGfnrpos (GFALL_AKT, 0 wie 1) eines Geschäftsfalls.
    ''' </summary>
    Public Shared Sub ShowGfallDocument(ByVal nGFgfnummer As Long, ByVal nGfnrpos As Long)
        Dim storeid As Long = 0
        Dim o As Object = AdWert(gCnn, "SELECT GFAstoreid FROM GFALL_AKT WHERE GFAgfnummer = ? AND GFApos = ?", "GFALL_AKT", nGFgfnummer, Math.Max(nGfnrpos, 1))
        If o IsNot Nothing Then storeid = CLng(o)
        Dim st As MIVILOR = If(storeid > 0, New MIVILOR().Read_MIVILOR(storeid), Nothing)
        If st Is Nothing Then
            MessageBox.Show("Kein Dokument zum Geschäftsfall " & nGFgfnummer & " vorhanden", "Dokument anzeigen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        syFunktionen.P_OpenFile(gFilePath & st.STfilename, "VIEW")
    End Sub

#End Region

#Region "Dokumente"

    ''' <summary>
    ''' Legt eine Datei (nQuelle, sonst Auswahl im Dialog) in der Ablage unter nStoreid ab, neu
    ''' oder anstelle der bisherigen Datei; nTitel wird Titel (sonst der Dateiname).
    ''' </summary>
    Public Shared Function Datei_laden(ByVal nProjektnr As Long, ByVal nArt As String, ByVal nStoreid As Long, ByVal nBeschreibung As String,
                                       ByVal nTitel As String, ByVal nQuelle As String) As Boolean
        Dim quelle As String = If(nQuelle, "")
        Try
            If quelle = "" Then
                Using dlg As New OpenFileDialog With {.Title = "Dokument laden", .CheckFileExists = True}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return False
                    quelle = dlg.FileName
                End Using
            End If
            If Not File.Exists(quelle) Then
                MessageBox.Show("Datei » " & quelle & " « nicht gefunden", "Dokument laden", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Dim ext As String = Path.GetExtension(quelle.Replace("\", "/"))
            Dim titel As String = If(If(nTitel, "") <> "", nTitel, Path.GetFileNameWithoutExtension(quelle.Replace("\", "/")))
            Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
            Dim neu As Boolean = st Is Nothing
            If neu Then st = New MIVILOR With {.STstoreid = nStoreid, .SThnr = 1, .STklasse = "0", .STtitel = Left(titel, 100)}
            Dim altDatei As String = st.STfilename
            st.STfilename = syFunktionen.CreateFileName(nProjektnr, 0, nStoreid, UCase(nArt), titel) & ext
            File.Copy(quelle, gFilePath & st.STfilename, True)
            If Not neu AndAlso altDatei <> "" AndAlso altDatei <> st.STfilename AndAlso File.Exists(gFilePath & altDatei) Then File.Delete(gFilePath & altDatei)
            st.STfileorig = quelle
            st.STfiletype = ext.TrimStart("."c)
            st.STfilesize = New FileInfo(gFilePath & st.STfilename).Length
            st.STdatum = Now
            If If(nBeschreibung, "") <> "" Then st.STdescription = nBeschreibung
            Return If(neu, st.Insert_MIVILOR(st), st.Update_MIVILOR(st))
        Catch ex As Exception
            MessageBox.Show("Datei kann nicht abgelegt werden" & vbCrLf & ex.Message, "Dokument laden", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Löscht ein Dokument der Ablage mit seiner Datei.
    ''' </summary>
    Public Shared Function miviLor_löschen(ByVal nStoreid As Long) As Boolean
        Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
        If st Is Nothing Then Return False
        Try
            If st.STfilename <> "" AndAlso File.Exists(gFilePath & st.STfilename) Then File.Delete(gFilePath & st.STfilename)
        Catch ex As Exception
            MessageBox.Show("Datei » " & st.STfilename & " « kann nicht gelöscht werden" & vbCrLf & ex.Message, "Dokument löschen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        Return st.Delete_MIVILOR(st)
    End Function

    ''' <summary>
    ''' Hängt das Dokument nStoreid an die Anhangliste eines Mails an (als MIVILOR). Mit nFormat
    ''' "PDF" wird ein anderes Format nach PDF (gTempPath) umgewandelt; das Element trägt dann den
    ''' vollen Pfad und Ablagenummer 0, ebenso ohne nAusAblage.
    ''' </summary>
    Public Shared Function GFdok2Mail(ByVal nStoreid As Long, ByVal nFormat As String, ByVal nListe As ArrayList, ByVal nAusAblage As Boolean, Optional ByVal nTitel As String = "") As ArrayList
        If nListe Is Nothing Then nListe = New ArrayList
        Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
        If st Is Nothing Then Return nListe
        If If(nTitel, "") <> "" Then st.STtitel = nTitel
        If UCase(If(nFormat, "")) = "PDF" AndAlso LCase(st.STfiletype) <> "pdf" Then
            Dim pdf As String = gTempPath & "\" & Path.GetFileNameWithoutExtension(st.STfilename.Replace("\", "/")) & ".pdf"
            If Not Doc2PdfSave(gFilePath & st.STfilename, pdf) Then Return nListe
            st.STfilename = pdf
            st.STfiletype = "pdf"
            st.STstoreid = 0
        ElseIf Not nAusAblage Then
            st.STfilename = gFilePath & st.STfilename
            st.STstoreid = 0
        End If
        nListe.Add(st)
        Return nListe
    End Function

    ''' <summary>
    ''' Speichert ein Dokument als PDF (über Word; ein PDF wird nur kopiert).
    ''' </summary>
    Public Shared Function Doc2PdfSave(ByVal nDokument As String, ByVal nPdf As String) As Boolean
        Try
            If LCase(Path.GetExtension(nDokument.Replace("\", "/"))) = ".pdf" Then
                File.Copy(nDokument, nPdf, True)
                Return True
            End If
            Dim word As Object = CreateObject("Word.Application")
            Try
                Dim doc As Object = word.Documents.Open(nDokument)
                doc.ExportAsFixedFormat(nPdf, 17)
                doc.Close(False)
            Finally
                word.Quit()
            End Try
            Return File.Exists(nPdf)
        Catch ex As Exception
            MessageBox.Show("PDF kann nicht erstellt werden" & vbCrLf & ex.Message, "Doc2PdfSave", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Nächste laufende Nummer einer Dokumentvorlage des Projekts.
    ''' </summary>
    Public Shared Function DVL_GetPosnr(ByVal nProjektnr As Long) As Long
        Return Adressen_Nächste(gCnn, "SELECT MAX(DVLlfdnr) FROM DOKVL WHERE DVLprojektnr = ?", "DOKVL", nProjektnr)
    End Function

    ''' <summary>
    ''' Die Dokumentvorlagen des Projekts, deren Bereich mit nArt beginnt (alle DOKVL-Spalten).
    ''' DVLbereich hält Bereich und laufende Nummer ("KV1" und 3 geben "KV13"): KVERTRAG_NEW liest
    ''' daraus den Steuertyp (Anfang) und die Vorlage (ab der vierten Stelle).
    ''' </summary>
    Public Shared Function LadeDokvl(ByVal nProjektnr As Long, ByVal nArt As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("DVLprojektnr", GetType(Long))
        dt.Columns.Add("DVLlfdnr", GetType(Long))
        dt.Columns.Add("DVLbereich", GetType(String))
        dt.Columns.Add("DVLbezeichnung", GetType(String))
        dt.Columns.Add("DVLfile", GetType(String))
        For Each d As DOKVL In Lesen(Of DOKVL)(gCnn, "SELECT * FROM DOKVL WHERE DVLprojektnr = ? AND DVLbereich LIKE ? ORDER BY DVLbereich, DVLlfdnr", "DOKVL",
                                               nProjektnr, If(nArt, "") & "%")
            dt.Rows.Add(d.DVLprojektnr, d.DVLlfdnr, d.DVLbereich & d.DVLlfdnr, d.DVLbezeichnung, d.DVLfile)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Ordner der Dokumentablage (Spalten FLRid, FLRbezeichnung, FLR = DOKFLR): die unter nParent
    ''' im Projekt, mit nAlle der ganze Baum eingerückt und vorne der Hauptordner (FLRid 0).
    ''' </summary>
    Public Shared Function LadeOrdner(ByVal nLevel As Long, ByVal nProjektnr As Long, ByVal nParent As Long, ByVal nAlle As Boolean) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("FLRid", GetType(Long))
        dt.Columns.Add("FLRbezeichnung", GetType(String))
        dt.Columns.Add("FLR", GetType(Object))
        If nAlle Then
            dt.Rows.Add(0L, "Hauptordner", New DOKFLR With {.FLRprojektnr = nProjektnr, .FLRbezeichnung = "Hauptordner"})
            Ordner_einfügen(dt, nProjektnr, nParent, 0)
        Else
            For Each f As DOKFLR In Ordner(nProjektnr, nParent)
                dt.Rows.Add(f.FLRid, f.FLRbezeichnung, f)
            Next
        End If
        Return dt
    End Function

    Private Shared Function Ordner(ByVal nProjektnr As Long, ByVal nParent As Long) As List(Of DOKFLR)
        Return Lesen(Of DOKFLR)(gCnn, "SELECT * FROM DOKFLR WHERE FLRprojektnr = ? AND FLRparent = ? ORDER BY FLRbezeichnung, FLRid", "DOKFLR", nProjektnr, nParent)
    End Function

    Private Shared Sub Ordner_einfügen(ByVal dt As DataTable, ByVal nProjektnr As Long, ByVal nParent As Long, ByVal nEbene As Integer)
        If nEbene > 20 Then Exit Sub
        For Each f As DOKFLR In Ordner(nProjektnr, nParent)
            dt.Rows.Add(f.FLRid, New String(" "c, 2 * (nEbene + 1)) & f.FLRbezeichnung, f)
            If f.FLRid <> nParent Then Ordner_einfügen(dt, nProjektnr, f.FLRid, nEbene + 1)
        Next
    End Sub

#End Region

#Region "Wiedervorlagen"

    ''' <summary>
    ''' Überträgt eine Wiedervorlage nach Outlook: "N" legt die Aufgabe an und merkt ihre EntryID,
    ''' "A" ändert, "L" löscht sie.
    ''' </summary>
    Public Shared Function Wiedervorlage_Outlook(ByVal nWV As WIEDERVORLAGE, ByVal nModus As String) As Boolean
        Try
            If nModus = "N" Then
                Dim id As String = syFunktionen.CreateTaskItem(nWV.TMNid, nWV.TMNdatum, nWV.TMNsubject, nWV.TMNtext)
                If id = "" Then Return False
                nWV.TMNentryid = id
                Return nWV.Update_WIEDERVORLAGE_OL(nWV)
            End If
            If nWV.TMNentryid = "" Then Return False
            syFunktionen.UpdDelTaskItem(nWV, nModus)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Wiedervorlage Outlook", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Größte Nummer der Abfrage plus 1.
    ''' </summary>
    Private Shared Function Adressen_Nächste(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Long
        Dim o As Object = AdWert(nCnn, nSql, nTabelle, nWerte)
        If o Is Nothing Then Return 1
        Return CLng(o) + 1
    End Function

End Class
