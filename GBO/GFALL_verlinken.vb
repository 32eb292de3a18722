Imports System.IO
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Legt zu einem Vorgang des Programms (Rechnung, Vertrag, Nachtrag, Reservierung, Mangel, ...)
''' einen Geschäftsfall "aus Anwendung" an (GFgfvorlagenr -1, fertig, Status ""): mit Empfängern und
''' einem Dokument in der Ablage, das aus einer Vorlage (DOKVL des Projekts oder Datei unter
''' gDokPath) kopiert wird oder schon abgelegt ist. aaGfnummer 0 heißt: nichts angelegt.
''' </summary>
Public Class GFALL_verlinken
    Public Property aaGfnummer As Long
    Public Property aaGfnrpos As Long
    Public Property aaStoreid As Long
    Public Property aaDocument As String = ""
    Public Property aaVorlage As String = ""
    Public Property aaZusatzDokument As String = ""
    Public Property aaZusatzDokumentTitel As String = ""

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Dokument aus Vorlage: nVorlage ist ein Dateiname (unter gDokPath) oder die laufende Nummer
    ''' einer DOKVL-Vorlage; sonst gilt die Vorlage des Projekts für den Bereich nArt (Bereich).
    ''' </summary>
    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nVertragsnr As Long, ByVal nVorlage As Object)
        Dim titel As String = ""
        Dim datei As String = Vorlage_suchen(nArt, nProjektnr, nVorlage, titel)
        If datei = "" Then Exit Sub
        Anlegen(nArt, nProjektnr, nAdnr, nAdnr2, titel, datei, 0, Function(g) Bezug(g, nArt, nVertragsnr, 0))
    End Sub

    ''' <summary>
    ''' Nur das Dokument aus der Vorlage nArt, ohne Geschäftsfall (Texte, die an ein Dokument
    ''' angehängt werden).
    ''' </summary>
    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long)
        Dim titel As String = ""
        Dim datei As String = Vorlage_suchen(nArt.TrimStart("*"c), nProjektnr, Nothing, titel)
        If datei = "" Then Exit Sub
        Dim ziel As String = gTempPath & "\" & Path.GetFileName(datei.Replace("\", "/"))
        Try
            File.Copy(datei, ziel, True)
            aaVorlage = datei
            aaDocument = ziel
        Catch ex As Exception
            MessageBox.Show("Vorlage » " & datei & " « kann nicht kopiert werden" & vbCrLf & ex.Message, "Dokument erstellen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Ein schon abgelegtes Dokument (nStoreid) wird Geschäftsfall (Eingangsrechnung umbuchen).
    ''' </summary>
    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nWvnr As Long, ByVal nPosnr As Long, ByVal nStoreid As Long, ByVal nTitel As String)
        Anlegen(nArt, nProjektnr, nAdnr, 0, If(nTitel <> "", nTitel, Ablagetitel(nStoreid, nArt & " " & nWvnr & "/" & nPosnr)), "", nStoreid,
                Function(g) Bezug(g, nArt, nWvnr, nPosnr))
    End Sub

    ''' <summary>
    ''' Setzt Verknüpfung und Vertragsnummer des Geschäftsfalls nach der Art des Vorgangs.
    ''' </summary>
    Protected Shared Function Bezug(ByVal g As GFALL, ByVal nArt As String, ByVal nNummer As Long, ByVal nPosnr As Long) As GFALL
        Dim art As String = UCase(Trim(If(nArt, "")))
        If art = "SW" OrElse art = "KV" Then
            g.GFlink = "KV" : g.GFkvertragsnr = nNummer
        ElseIf art = "WV" OrElse art = "NT" Then
            g.GFlink = "WV" : g.GFwvertragsnr = nNummer
        ElseIf art.StartsWith("MV") Then
            g.GFlink = "MV" : g.GFmvertragsnr = nNummer
        ElseIf art = "ER" Then
            g.GFlink = "ER" : g.GFwvertragsnr = nNummer : g.GFerposnr = nPosnr
        ElseIf art = "MG" Then
            g.GFlink = "MG" : g.GFmangelId = nNummer
        End If
        Return g
    End Function

    ''' <summary>
    ''' Die Vorlagedatei (voller Pfad) und ihr Titel; "" mit Meldung, wenn es keine gibt.
    ''' </summary>
    Protected Shared Function Vorlage_suchen(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nVorlage As Object, ByRef nTitel As String) As String
        Dim datei As String = ""
        Dim s As String = If(nVorlage Is Nothing, "", CStr(nVorlage).Trim)
        If s <> "" AndAlso Not IsNumeric(s) Then
            datei = s
            nTitel = Path.GetFileNameWithoutExtension(s.Replace("\", "/"))
        Else
            Dim d As DOKVL = New DOKVL().Read_DOKVL_Bereich(nProjektnr, Bereich(nArt))
            If d Is Nothing AndAlso IsNumeric(s) AndAlso CLng(s) > 0 Then d = New DOKVL().Read_DOKVL(nProjektnr, CLng(s))
            If d IsNot Nothing Then
                datei = d.DVLfile
                nTitel = If(d.DVLbezeichnung <> "", d.DVLbezeichnung, Path.GetFileNameWithoutExtension(d.DVLfile.Replace("\", "/")))
            End If
        End If
        If datei = "" Then
            MessageBox.Show("Keine Dokumentvorlage für » " & nArt & " « im Projekt " & nProjektnr & " vorhanden", "Dokument erstellen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End If
        If Not (datei.StartsWith("\\") OrElse datei.Contains(":") OrElse datei.StartsWith("/")) Then datei = gDokPath & "\" & datei.TrimStart("\"c)
        If Not File.Exists(datei) Then
            MessageBox.Show("Dokumentvorlage » " & datei & " « nicht gefunden", "Dokument erstellen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return ""
        End If
        Return datei
    End Function

    ''' <summary>
    ''' Der Vorlagenbereich des Projekts zum Abruftyp einer Rechnung, nach ihrer Belegart: Anzahlung RE0,
    ''' Zahlungsanforderung RE1, Rechnungsbeleg RE2, Mehrpreise RE3, Gebühren-, Teil-, Schlussrechnung
    ''' RZ1..RZ3, Teil-/Schlussrechnung (GU) RE5/RE6; jede andere Art ist selbst der Bereich.
    ''' </summary>
    Protected Shared Function Bereich(ByVal nArt As String) As String
        Select Case nArt
            Case "AZ", "AG" : Return "RE0"
            Case "ZA", "ZAn", "ZAb", "ZAs" : Return "RE1"
            Case "IR" : Return "RE2"
            Case "MP" : Return "RE3"
            Case "GR" : Return "RZ1"
            Case "TRV" : Return "RZ2"
            Case "SRV" : Return "RZ3"
            Case "TR", "TRE" : Return "RE5"
            Case "SR" : Return "RE6"
        End Select
        Return nArt
    End Function

    Protected Shared Function Ablagetitel(ByVal nStoreid As Long, ByVal nErsatz As String) As String
        Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
        If st IsNot Nothing AndAlso st.STtitel <> "" Then Return st.STtitel
        Return nErsatz
    End Function

    ''' <summary>
    ''' Geschäftsfall, Empfänger (nAdnr, nAdnr2) und Dokument anlegen: aus nVorlage kopiert oder
    ''' das abgelegte nStoreid; ohne beides ein Geschäftsfall ohne Dokument. Bei einem Fehler wird
    ''' alles wieder entfernt und aaGfnummer bleibt 0.
    ''' </summary>
    Protected Sub Anlegen(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nTitel As String,
                          ByVal nVorlage As String, ByVal nStoreid As Long, ByVal nBezug As Func(Of GFALL, GFALL), Optional ByVal nGfnummer As Long = 0)
        Dim gf As Long = If(nGfnummer > 0, nGfnummer, A_BO.GetNewRecordID("GF"))
        Try
            Dim g As New GFALL With {.GFgfnummer = gf, .GFprojektnr = nProjektnr, .GFbezeichnung = Left(nTitel, 100), .GFdatum = Now,
                                     .GFstatus = "", .GFgfvorlagenr = -1, .GFkategorie = "0", .GFklasse = "0", .GFsortierung = "0",
                                     .GFvertraulich = "0", .GFAart = "D", .GFAjournal = True}
            g = nBezug(g)

            Dim st As MIVILOR = Nothing
            If nStoreid > 0 Then
                st = New MIVILOR().Read_MIVILOR(nStoreid)
            ElseIf nVorlage <> "" Then
                st = New MIVILOR With {.STstoreid = A_BO.GetNewRecordID("ST"), .SThnr = 1, .STtitel = Left(nTitel, 100), .STdatum = Now,
                                       .STfileorig = nVorlage, .STklasse = "0"}
                Dim ext As String = Path.GetExtension(nVorlage.Replace("\", "/"))
                st.STfiletype = ext.TrimStart("."c)
                st.STfilename = syFunktionen.CreateFileName(nProjektnr, gf, st.STstoreid, UCase(nArt.TrimStart("*"c)), nTitel) & ext
                File.Copy(nVorlage, gFilePath & st.STfilename, True)
                st.STfilesize = New FileInfo(gFilePath & st.STfilename).Length
                If Not st.Insert_MIVILOR(st) Then Throw New IOException("Ablage " & st.STstoreid)
                aaVorlage = nVorlage
            End If
            If st IsNot Nothing Then
                g.GFAstoreid = st.STstoreid
                g.GFfiletype = st.STfiletype
                aaStoreid = st.STstoreid
                aaDocument = gFilePath & st.STfilename
            End If

            If Not g.Insert_GFALL(g) Then Throw New IOException("GFALL " & gf)
            Dim empfänger As New List(Of Long)
            If nAdnr > 0 Then empfänger.Add(nAdnr)
            If nAdnr2 > 0 AndAlso nAdnr2 <> nAdnr Then empfänger.Add(nAdnr2)
            For Each ad As Long In empfänger
                Dim v As New GFALL_VTL With {.GFVgfnummer = gf, .GFVadnr = ad, .GFVsort = ADRESSE.GetF_ADsube(ad), .GFVzuskennz = ADRESSE.GetF_ADzuskennz(ad),
                                             .GFVprojektnr = nProjektnr, .GFVkvertragsnr = g.GFkvertragsnr, .GFVwvertragsnr = g.GFwvertragsnr}
                If Not v.Insert_GFALL_VTL(v) Then Throw New IOException("GFALL_VTL " & gf)
            Next
            aaGfnummer = gf
            aaGfnrpos = 1
        Catch ex As Exception
            MessageBox.Show("Geschäftsfall kann nicht angelegt werden" & vbCrLf & ex.Message, "Geschäftsfall verlinken", MessageBoxButtons.OK, MessageBoxIcon.Error)
            A_BO.Geschäftsfall_löschen(gf, -1)
            If aaStoreid > 0 AndAlso nStoreid = 0 Then A_BO.miviLor_löschen(aaStoreid)
            aaGfnummer = 0 : aaGfnrpos = 0 : aaStoreid = 0 : aaDocument = ""
        End Try
    End Sub
End Class

''' <summary>
''' Rechnungsdokument einer Forderung (Schlussrechnung "SFR"/"SFG") aus der Vorlage nVorlagedatei.
''' </summary>
Public Class GFALL_verlinken_AR
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nVertragsnr As Long, ByVal nBelegnummer As Object, ByVal nVorlagedatei As String)
        Dim titel As String = ""
        Dim datei As String = Vorlage_suchen(nArt, nProjektnr, nVorlagedatei, titel)
        If datei = "" Then Exit Sub
        Anlegen(nArt, nProjektnr, nAdnr, nAdnr2, Trim(nArt & " " & CStr(If(nBelegnummer, ""))), datei, 0, Function(g) Bezug(g, "KV", nVertragsnr, 0))
    End Sub
End Class

''' <summary>
''' Eine abgelegte Eingangsrechnung (nStoreid) wird Geschäftsfall des Werkvertrags.
''' </summary>
Public Class GFALL_verlinken_ER
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nWvnr As Long, ByVal nPosnr As Long, ByVal nStoreid As Long,
                   ByVal nTitel As String, ByVal nRechnungsnr As String)
        Dim titel As String = If(nTitel <> "", nTitel, "Eingangsrechnung " & nRechnungsnr)
        Anlegen(nArt, nProjektnr, nAdnr, 0, titel, "", nStoreid, Function(g) Bezug(g, "ER", nWvnr, nPosnr))
    End Sub
End Class

''' <summary>
''' Gewährleistungsfall zu einem Mangel (ohne Dokument): Empfänger Eigentümer, zweiter Eigentümer
''' und Werkvertragsnehmer, Zuordnung in GFALL_MG. nArt2 "S" heißt Sonderwunsch.
''' </summary>
Public Class GFALL_verlinken_MG
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnrEH As Long, ByVal nAdnr2EH As Long, ByVal nAdnrWV As Long,
                   ByVal nMangelid As Long, ByVal nTitel As String, ByVal nBeschreibung As String, ByVal nDatum As Date, ByVal nGfnummer As Long, ByVal nArt2 As String)
        Dim titel As String = If(nArt2 = "S", "Sonderwunsch: " & Left(nTitel, 85), "Mangel: " & Left(nTitel, 90))
        Anlegen(nArt, nProjektnr, nAdnrEH, nAdnr2EH, titel, "", 0,
                Function(g)
                    g.GFeinheitennr = If(nEinheitennr, "")
                    g.GFbemerkung = If(nBeschreibung, "")
                    If nDatum > NULL_DATE Then g.GFdatum = nDatum
                    g.GFAart = ""
                    Return Bezug(g, "MG", nMangelid, 0)
                End Function, nGfnummer)
        If aaGfnummer = 0 Then Exit Sub
        If nAdnrWV > 0 Then
            Dim v As New GFALL_VTL With {.GFVgfnummer = aaGfnummer, .GFVadnr = nAdnrWV, .GFVsort = ADRESSE.GetF_ADsube(nAdnrWV), .GFVzuskennz = ADRESSE.GetF_ADzuskennz(nAdnrWV), .GFVprojektnr = nProjektnr}
            v.Insert_GFALL_VTL(v)
        End If
        Dim m As New GFALL_MG With {.GFMgfnummer = aaGfnummer, .GFMmangelid = nMangelid, .GFMart = nArt}
        m.Insert_GFALL_MG(m)
    End Sub
End Class

''' <summary>
''' Dokument zu einem Mietvertrag aus der Vorlage (Datei oder Bereich nArt, z.B. "MV1").
''' </summary>
Public Class GFALL_verlinken_MV
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nVertragsnr As Long, ByVal nVorlage As String, ByVal nDatum As Date)
        Dim titel As String = ""
        Dim datei As String = Vorlage_suchen(nArt, nProjektnr, nVorlage, titel)
        If datei = "" Then Exit Sub
        Anlegen(nArt, nProjektnr, nAdnr, nAdnr2, titel, datei, 0,
                Function(g)
                    If nDatum > NULL_DATE Then g.GFdatum = nDatum
                    Return Bezug(g, "MV", nVertragsnr, 0)
                End Function)
    End Sub
End Class

''' <summary>
''' Ein abgelegtes Dokument (nStoreid) wird Geschäftsfall des Mietvertrags.
''' </summary>
Public Class GFALL_verlinken_MV_ext
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nVertragsnr As Long, ByVal nPosnr As Long, ByVal nStoreid As Long)
        Anlegen(nArt, nProjektnr, nAdnr, 0, Ablagetitel(nStoreid, "Mietvertrag " & nVertragsnr), "", nStoreid, Function(g) Bezug(g, "MV", nVertragsnr, 0))
    End Sub
End Class

''' <summary>
''' Dokument zu einem Nachtrag eines Werkvertrags aus der Vorlagedatei.
''' </summary>
Public Class GFALL_verlinken_NT
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nWvnr As Long, ByVal nPosnr As Long, ByVal nVorlage As String)
        Dim titel As String = ""
        Dim datei As String = Vorlage_suchen(nArt, nProjektnr, nVorlage, titel)
        If datei = "" Then Exit Sub
        Anlegen(nArt, nProjektnr, nAdnr, nAdnr2, titel & " " & nWvnr & "/" & nPosnr, datei, 0, Function(g) Bezug(g, "WV", nWvnr, 0))
    End Sub
End Class

''' <summary>
''' Ein abgelegtes Dokument (nStoreid) wird Geschäftsfall des Werkvertrags ("WV") oder Nachtrags ("NT").
''' </summary>
Public Class GFALL_verlinken_WVNT_ext
    Inherits GFALL_verlinken

    Public Sub New(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nWvnr As Long, ByVal nPosnr As Long, ByVal nStoreid As Long)
        Dim ersatz As String = If(nArt = "NT", "Nachtrag " & nWvnr & "/" & nPosnr, "Werkvertrag " & nWvnr)
        Anlegen(nArt, nProjektnr, nAdnr, 0, Ablagetitel(nStoreid, ersatz), "", nStoreid, Function(g) Bezug(g, "WV", nWvnr, 0))
    End Sub
End Class

''' <summary>
''' Eine gesendete Mail (nDatei, .msg) wird Geschäftsfall "eMail Out" (SendEmail mit nCreateGF):
''' Empfänger nAdnr, die Adressen der Kopieliste nKopien (z.B. "17;42") als Kopieempfänger. Eine
''' Nummer nGfnummer, zu der es den Geschäftsfall schon gibt, legt nichts mehr an.
''' </summary>
Public Class GFALL_verlinken_Mail
    Inherits GFALL_verlinken

    Public Sub New(ByVal nGfnummer As Long, ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnr As Long, ByVal nKopien As String, ByVal nBetreff As String,
                   ByVal nDatei As String, ByVal nKategorie As String, ByVal nMangelId As Long, ByVal nVertraulich As String, ByVal nKlasse As String)
        If nGfnummer > 0 AndAlso New GFALL().Read_GFALL(nGfnummer) IsNot Nothing Then Exit Sub
        Anlegen("GF", nProjektnr, nAdnr, 0, nBetreff, nDatei, 0,
                Function(g)
                    g.GFgfvorlagenr = -3 : g.GFvbez = "eMail Out" : g.GFstatus = "" : g.GFeinheitennr = If(nEinheitennr, "")
                    g.GFkategorie = If(nKategorie, "0") : g.GFmangelId = nMangelId : g.GFvertraulich = If(nVertraulich, "0") : g.GFklasse = If(nKlasse, "0")
                    Return g
                End Function, nGfnummer)
        If aaGfnummer = 0 Then Exit Sub
        For Each s As String In Split(If(nKopien, ""), ";")
            If Val(s) <= 0 OrElse Val(s) = nAdnr Then Continue For
            Dim v As New GFALL_VTL With {.GFVgfnummer = aaGfnummer, .GFVadnr = CLng(Val(s)), .GFVsort = ADRESSE.GetF_ADsube(CLng(Val(s))), .GFVzuskennz = "P", .GFVkopie = True, .GFVprojektnr = nProjektnr}
            v.Insert_GFALL_VTL(v)
        Next
    End Sub
End Class
