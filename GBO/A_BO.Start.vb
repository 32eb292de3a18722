Imports System.Reflection
Imports OleDb
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Start, Benutzer, Codetabellen und Optionen: die Codetabellen liegen nach InitCodetabelle in
''' gDTcodepos (alle Positionen außer den Nummernkreisen), die Lade-Funktionen lesen daraus.
''' </summary>
Partial Public Class A_BO

    ''' <summary>
    ''' Der angemeldete Benutzer und seine persönlichen Einstellungen (InitAppUser).
    ''' </summary>
    Public Shared gUSR As New BENUTZER
    Public Shared gUSO As New BENUTZER_OPT

    Private Shared mKurse As New List(Of WCODE)

#Region "Codetabellen"

    ''' <summary>
    ''' Lädt alle Codetabellen in gDTcodepos (Spalten CodeName, CodeIndex, CodeText, CodeText2..6,
    ''' CodeSort, CodeNum1, CodeNum2, CodeMemo, CodeLoek), die Zusatzfelder in gDTfldref und die
    ''' Optionen aus "*OPT" in die gleichnamigen globalen Werte (Index "CustOpt04" -> gCustOpt04).
    ''' </summary>
    Public Shared Sub InitCodetabelle(ByVal nProgramm As String)
        Try
            CodeSpalten(gDTcodepos)
            gDTcodepos.Rows.Clear()
            CodeZeilenLaden("SELECT * FROM CODE_POS WHERE CTPcodename <> 'NUMBERS' ORDER BY CTPcodename, CTPsort, CTPtxt1, CTPindex")
            InitZusatzfelder()
            For Each r As DataRow In gDTcodepos.Select("CodeName = '*OPT'")
                OptionSetzen(CStr(r("CodeIndex")), CStr(r("CodeText")), CDec(r("CodeNum1")))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in InitCodetabelle", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Liest eine Codetabelle (und ihre Länderfassungen "NAME_xx") nach einer Änderung neu ein.
    ''' </summary>
    Public Shared Sub RefreshCodetabelle(ByVal nCodename As String)
        If gDTcodepos.Columns.Count = 0 Then
            InitCodetabelle("")
            Exit Sub
        End If
        For Each r As DataRow In gDTcodepos.Select()
            If GleicheTabelle(CStr(r("CodeName")), nCodename) Then gDTcodepos.Rows.Remove(r)
        Next
        For Each c As CODE_POS In Lesen(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename LIKE ? ORDER BY CTPcodename, CTPsort, CTPtxt1, CTPindex", "CODE_POS", nCodename & "%")
            If GleicheTabelle(c.CTPcodename, nCodename) Then CodeZeileAnfügen(c)
        Next
    End Sub

    ''' <summary>
    ''' Die gültigen Codes einer Codetabelle: Spalten Code (CTPindex), CodeText (CTPtxt1),
    ''' CodeText2..6, CodeSort, CodeNum1, CodeNum2, CodeMemo. Für ein anderes Land als "A" gilt die
    ''' Tabelle "NAME_land", wenn es sie gibt.
    ''' </summary>
    Public Shared Function LadeCodetabelle(ByVal nCodename As String, Optional ByVal nLand As String = "A") As DataTable
        Return CodeTabelle(CodeZeilen(nCodename, nLand))
    End Function

    ''' <summary>
    ''' Wie LadeCodetabelle, aber direkt aus der Datenbank (aktueller Stand, Reihenfolge CTPsort,
    ''' CTPindex).
    ''' </summary>
    Public Shared Function LadeCodetabelle2(ByVal nCodename As String) As DataTable
        Dim dt As DataTable = CodeTabelle(New DataRow() {})
        For Each c As CODE_POS In Lesen(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND (CTPloek <> '*' OR CTPloek IS NULL) ORDER BY CTPsort, CTPindex", "CODE_POS", nCodename)
            dt.Rows.Add(c.CTPindex, c.CTPtxt1, c.CTPtxt2, c.CTPtxt3, c.CTPtxt4, c.CTPtxt5, c.CTPtxt6, c.CTPsort, c.CTPnum1, c.CTPnum2, c.CTPmemo1)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Die Liste der Drucklisten eines Bereichs (Codetabelle gleichen Namens, z.B. "REPORT1":
    ''' CodeText Name, CodeText2 Report-Datei, CodeText3/4 Auswahl- und Eingabefelder).
    ''' </summary>
    Public Shared Function LadeDrucklisten(ByVal nBereich As String) As DataTable
        Return LadeCodetabelle(nBereich, "A")
    End Function

    ''' <summary>
    ''' Bereiche: "ALL" alle, "ALL0" alle und "0" (kein Bereich) vorne, "USR0" die Bereiche des
    ''' angemeldeten Benutzers (alle, wenn er auf keinen beschränkt ist) und "0".
    ''' </summary>
    Public Shared Function LadeCodetabelle_BEREICH(ByVal nAuswahl As String) As DataTable
        Dim dt As DataTable = LadeCodetabelle("BEREICH", "A")
        If nAuswahl.StartsWith("USR") Then
            Dim b() As String = gUSR.USRbereich.Split("|"c)
            If Not (gUSR.USRbereich = "" OrElse gUSR.USRbereich = "0") Then
                For Each r As DataRow In dt.Select()
                    If Not b.Contains(CStr(r("Code"))) Then dt.Rows.Remove(r)
                Next
            End If
        End If
        If nAuswahl.EndsWith("0") Then
            Dim r0 As DataRow = dt.NewRow
            r0("Code") = "0"
            r0("CodeText") = "alle Bereiche"
            dt.Rows.InsertAt(r0, 0)
        End If
        Return dt
    End Function

    Public Shared Function LadeCodetabelle_BERECHNUNGSBASIS(ByVal nArt As String) As DataTable
        Return CodeTabelleArt("BERECHNUNGSBASIS", nArt)
    End Function

    Public Shared Function LadeCodetabelle_ZUSENDEKENNZEICHEN(ByVal nArt As String) As DataTable
        Return CodeTabelleArt("ZUSENDEKENNZEICHEN", nArt)
    End Function

    ''' <summary>
    ''' Regionen, vorne "0" (keine Region), wenn die Tabelle sie nicht selbst hat.
    ''' </summary>
    Public Shared Function LadeCodetabelle_REGION(ByVal nArt As String) As DataTable
        Dim dt As DataTable = CodeTabelleArt("REGION", nArt)
        If dt.Select("Code = '0'").Length = 0 Then
            Dim r0 As DataRow = dt.NewRow
            r0("Code") = "0"
            r0("CodeText") = "keine Region"
            dt.Rows.InsertAt(r0, 0)
        End If
        Return dt
    End Function

    Public Shared Function LadeCodetabelle_RECHNUNGSART(ByVal nArt As String) As DataTable
        Return CodeTabelleArt("RECHNUNGSART", nArt)
    End Function

    Public Shared Function LadeCodetabelle_ABZUGSART(ByVal nArt As String) As DataTable
        Return CodeTabelleArt("ABZUGSART", nArt)
    End Function

    Public Shared Function LadeCodetabelle_POSITIONSART(ByVal nArt As String) As DataTable
        Return CodeTabelleArt("POSITIONSART", nArt)
    End Function

    ''' <summary>
    ''' Abruftypen einer Abruftyp-Tabelle für einen Steuertyp (CodeText2 leer oder mit dem
    ''' Steuertyp). nOptionZA (PARVK1.x2) "ZA" lässt den Abruftyp "ZA" zu, sonst fehlt er.
    ''' </summary>
    Public Shared Function LadeCodetabelle_ABRUFTYP(ByVal nCodename As String, ByVal nSteuertyp As String, ByVal nOptionZA As String, ByVal nVariante As String) As DataTable
        Dim dt As DataTable = CodeTabelleArt(nCodename, nSteuertyp)
        If nOptionZA <> "ZA" Then
            For Each r As DataRow In dt.Select("Code = 'ZA'")
                dt.Rows.Remove(r)
            Next
        End If
        Return dt
    End Function

    Public Shared Function LadeCodetabelle_VKSTATUS(ByVal nCodename As String) As DataTable
        Return LadeCodetabelle(nCodename, "A")
    End Function

    ''' <summary>
    ''' Verkaufsstatus für die Verteilerauswahl.
    ''' </summary>
    Public Shared Function LadeCodetabelle_VKSTATUS_Verteiler() As DataTable
        Return LadeCodetabelle("VKSTATUS", "A")
    End Function

    ''' <summary>
    ''' Indexarten für Mietverträge des Landes, vorne "0" (kein Index).
    ''' </summary>
    Public Shared Function LadeCodetabelle_MVINDEX(ByVal nLand As String) As DataTable
        Dim dt As DataTable = LadeCodetabelle("MVINDEX", nLand)
        Dim r0 As DataRow = dt.NewRow
        r0("Code") = "0"
        r0("CodeText") = "kein Index"
        dt.Rows.InsertAt(r0, 0)
        Return dt
    End Function

    ''' <summary>
    ''' Die Indexarten für die Indexierung der Mietverträge eines Projekts (Land des Projekts).
    ''' </summary>
    Public Shared Function LadeIndices(ByVal nProjektnr As Long) As DataTable
        Dim land As Object = Nothing
        Try
            Dim cmd As New OleDbCommand("SELECT PJland FROM PROJEKT WHERE PJprojektnr = ?", gCnn)
            cmd.Parameters.AddWithValue("?", nProjektnr)
            land = cmd.ExecuteScalar()
        Catch ex As OleDbException
            syFunktionen.ShowDbError(ex, "SELECT PJland FROM PROJEKT", "PROJEKT")
        End Try
        Return LadeCodetabelle_MVINDEX(If(land Is Nothing OrElse IsDBNull(land), "A", CStr(land)))
    End Function

    Public Shared Function LadeCodetabelle_MWST() As DataTable
        Return LadeCodetabelle("MWST", "A")
    End Function

    Public Shared Function LadeCodebezeichnung(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText")
    End Function

    Public Shared Function LadeCodebezeichnung_2(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText2")
    End Function

    Public Shared Function LadeCodebezeichnung_3(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText3")
    End Function

    Public Shared Function LadeCodebezeichnung_4(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText4")
    End Function

    Public Shared Function LadeCodebezeichnung_5(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText5")
    End Function

    Public Shared Function LadeCodebezeichnung_6(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeText6")
    End Function

    Public Shared Function LadeCodeMemo(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Return CodeFeld(nCodename, nIndex, nLand, "CodeMemo")
    End Function

    Public Shared Function LadeCodeNum1(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As Decimal
        Dim r As DataRow = CodeZeile(nCodename, nIndex, nLand)
        If r Is Nothing Then Return 0
        Return CDec(r("CodeNum1"))
    End Function

    Public Shared Function LadeCodeSort(ByVal nCodename As String, ByVal nIndex As Object, Optional ByVal nLand As String = "A") As String
        Dim r As DataRow = CodeZeile(nCodename, nIndex, nLand)
        If r Is Nothing Then Return ""
        Return CStr(r("CodeSort"))
    End Function

    ''' <summary>
    ''' Der Index des Codes mit dem Text nText (CTPtxt1), "" wenn es keinen gibt.
    ''' </summary>
    Public Shared Function CODE_POS_GetIndexByText(ByVal nCodename As String, ByVal nText As String) As String
        Dim c As CODE_POS = CODE_POS_GetObjectByText(nCodename, nText)
        If c Is Nothing Then Return ""
        Return c.CTPindex
    End Function

    ''' <summary>
    ''' Die gültige Position mit dem Text nText (CTPtxt1); Nothing, wenn es keine gibt.
    ''' </summary>
    Public Shared Function CODE_POS_GetObjectByText(ByVal nCodename As String, ByVal nText As String) As CODE_POS
        Return LesenEins(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND CTPtxt1 = ? AND (CTPloek <> '*' OR CTPloek IS NULL) ORDER BY CTPindex", "CODE_POS", nCodename, If(nText, ""))
    End Function

    ''' <summary>
    ''' Vorschlag für den nächsten Index einer Codetabelle: größter Zahlenindex + 1 (1 für eine
    ''' leere Tabelle); 0, wenn die Tabelle Indizes hat, die keine Zahlen sind.
    ''' </summary>
    Public Shared Function CODE_POS_GetNextIndex(ByVal nCodename As String) As Long
        Dim max As Long = 0
        For Each c As CODE_POS In Lesen(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ?", "CODE_POS", nCodename)
            Dim n As Long
            If Not Long.TryParse(c.CTPindex.Trim, n) Then Return 0
            If n > max Then max = n
        Next
        Return max + 1
    End Function

    ''' <summary>
    ''' Strg+D in Bemerkungen: setzt "--- Datum Zeit Benutzer: " (mit nFormat als Datumsformat, sonst
    ''' dd.MM.yyyy HH:mm) als neue erste Zeile vor den Text.
    ''' </summary>
    Public Shared Function CtrlDtext(ByVal nFormat As String, ByVal nText As String) As String
        Dim f As String = If(nFormat = "", "dd.MM.yyyy HH:mm", nFormat)
        Dim kopf As String = "--- " & Now.ToString(f) & " " & gUSR.USRname & ": "
        If nText = "" Then Return kopf
        Return kopf & vbCrLf & nText
    End Function

#End Region

#Region "Zusatzfelder"

    ''' <summary>
    ''' Lädt die Definitionen der Zusatzfelder nach gDTfldref (Spalten FLDnr, FLDname, FLDtyp,
    ''' FLDcodeart, FLDsort; nach FLDsort).
    ''' </summary>
    Public Shared Sub InitZusatzfelder()
        If gDTfldref.Columns.Count = 0 Then
            gDTfldref.Columns.Add("FLDnr", GetType(Long))
            gDTfldref.Columns.Add("FLDname", GetType(String))
            gDTfldref.Columns.Add("FLDtyp", GetType(String))
            gDTfldref.Columns.Add("FLDcodeart", GetType(String))
            gDTfldref.Columns.Add("FLDsort", GetType(Long))
        End If
        gDTfldref.Rows.Clear()
        For Each f As FLDREF In Lesen(Of FLDREF)(gCnn, "SELECT * FROM FLDREF ORDER BY FLDsort, FLDnr", "FLDREF")
            gDTfldref.Rows.Add(f.FLDnr, f.FLDname, f.FLDtyp, f.FLDcodeart, f.FLDsort)
        Next
    End Sub

    ''' <summary>
    ''' Die Zusatzfelder zur Auswahl: Code = FLDnr, CodeText = FLDname.
    ''' </summary>
    Public Shared Function LadeZusatzfelder() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Code", GetType(Long))
        dt.Columns.Add("CodeText", GetType(String))
        For Each f As FLDREF In Lesen(Of FLDREF)(gCnn, "SELECT * FROM FLDREF ORDER BY FLDsort, FLDnr", "FLDREF")
            dt.Rows.Add(f.FLDnr, f.FLDname)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Nummer für ein neues Zusatzfeld: größte FLDnr + 1.
    ''' </summary>
    Public Shared Function FLD_GetPosnr() As Long
        Dim max As Long = 0
        For Each f As FLDREF In Lesen(Of FLDREF)(gCnn, "SELECT * FROM FLDREF", "FLDREF")
            If f.FLDnr > max Then max = f.FLDnr
        Next
        Return max + 1
    End Function

#End Region

#Region "Benutzer und Rechte"

    ''' <summary>
    ''' Lädt den angemeldeten Benutzer (gWinUser) nach gUSR und seine Einstellungen nach gUSO und
    ''' übernimmt Land, PDF-Drucker, Outlook-Wiedervorlage, Mail-Betreff und das Anruffenster in die globalen Werte.
    ''' </summary>
    Public Shared Sub InitAppUser(ByVal nProgramm As String)
        Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(gWinUser)
        If b Is Nothing Then
            b = New BENUTZER
            b.USRbenutzer = gWinUser
        End If
        gUSR = b
        Dim o As BENUTZER_OPT = New BENUTZER_OPT().Read_BENUTZER_OPT(gWinUser)
        If o Is Nothing Then
            o = New BENUTZER_OPT
            o.USObenutzer = gWinUser
        End If
        gUSO = o
        If b.USRland <> "" Then gUSRland = b.USRland
        gUSRpdf = b.USRpdf
        gWVOutlook = b.USRwvoutlook
        If b.USRmailsubject <> "" Then gMailsubject = b.USRmailsubject
        gTAPIunknownMsg = (o.USOtap2 = "J")
        If o.USOtap3 <> "" Then gTAPImin = o.USOtap3
    End Sub

    ''' <summary>
    ''' Das Recht eines Benutzers ("0" keines, "1" lesen, "2" ändern) für einen Bereich: eine Spalte
    ''' USRber* direkt oder ein Tabellen-/Bereichsname (z.B. "ADRESSE" -> USRberadresse,
    ''' "systemverwaltung" -> USRbersystem). Unbekannte Benutzer und Bereiche haben "0".
    ''' </summary>
    Public Shared Function GetSecurity(ByVal nBenutzer As String, ByVal nBereich As String) As String
        Dim spalte As String = RechtSpalte(nBereich)
        If spalte = "" Then Return "0"
        Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(nBenutzer)
        If b Is Nothing Then Return "0"
        Dim p As PropertyInfo = GetType(BENUTZER).GetProperty(spalte, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If p Is Nothing Then Return "0"
        Dim wert As String = CStr(p.GetValue(b, Nothing))
        If wert = "" Then Return "0"
        Return wert
    End Function

    ''' <summary>
    ''' True, wenn der Benutzer das Recht USRber* überhaupt hat (nicht "0").
    ''' </summary>
    Public Shared Function ChkUSRber(ByVal nBenutzer As String, ByVal nSpalte As String) As Boolean
        Return GetSecurity(nBenutzer, nSpalte) <> "0"
    End Function

    ''' <summary>
    ''' True für Systemverwalter (USRbersystem "2").
    ''' </summary>
    Public Shared Function ChkBERsystem(ByVal nBenutzer As String) As Boolean
        Return GetSecurity(nBenutzer, "USRbersystem") = "2"
    End Function

    ''' <summary>
    ''' Anmeldeprüfung: "0" in Ordnung, "1" Benutzer unbekannt oder gelöscht, "2" falsches Kennwort,
    ''' "3" inaktiv; sonst der Rechner, auf dem der Benutzer schon angemeldet ist.
    ''' </summary>
    Public Shared Function ChkPassword(ByVal nBenutzer As String, ByVal nPassword As String) As String
        Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(nBenutzer)
        If b Is Nothing OrElse b.USRloek = "*" Then Return "1"
        If b.USRpassword <> If(nPassword, "") Then Return "2"
        If b.USRinaktiv Then Return "3"
        If b.USRlogindata <> "" Then
            Dim diese As String = Environment.UserDomainName & " | " & Environment.MachineName & " | " & Environment.UserName
            If Not b.USRlogindata.StartsWith(diese) Then
                Dim teile() As String = b.USRlogindata.Split("|"c)
                Dim rechner As String = If(teile.Length > 1, teile(1).Trim, "")
                Return If(rechner = "", b.USRlogindata, rechner)
            End If
        End If
        Return "0"
    End Function

    ''' <summary>
    ''' True, wenn dem Benutzer Adressen, Rechnungsprüfungen, Wiedervorlagen, Projektaufgaben oder
    ''' Mängel zugeordnet sind (siehe Benutzer_umbuchen).
    ''' </summary>
    Public Shared Function Benutzer_Check(ByVal nBenutzer As String) As Boolean
        For Each z As String() In mZuordnungen
            Try
                Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM " & z(0) & " WHERE " & z(1) & " = ?", gCnn)
                cmd.Parameters.AddWithValue("?", nBenutzer)
                If CLng(cmd.ExecuteScalar()) > 0 Then Return True
            Catch ex As OleDbException
                syFunktionen.ShowDbError(ex, "SELECT COUNT(*) FROM " & z(0), z(0))
            End Try
        Next
        Return False
    End Function

    ''' <summary>
    ''' Ordnet die zugeordneten Objekte eines Benutzers einem anderen zu.
    ''' </summary>
    Public Shared Sub Benutzer_umbuchen(ByVal nVon As String, ByVal nAuf As String)
        For Each z As String() In mZuordnungen
            Ausführen(gCnn, "UPDATE " & z(0) & " SET " & z(1) & " = ? WHERE " & z(1) & " = ?", z(0), nAuf, nVon)
        Next
        PelvetorLog("Benutzer umbuchen: " & nVon & " --> " & nAuf, "RENAME")
    End Sub

    Private Shared ReadOnly mZuordnungen As String()() = {
        New String() {"ADRESSE", "ADzustaendig"}, New String() {"ER", "ERfbuser"}, New String() {"ER", "ERfbuser2"},
        New String() {"WIEDERVORLAGE", "TMNbenutzer"}, New String() {"PROJEKT", "PJuserfibu"}, New String() {"PROJEKT", "PJuserfibu2"},
        New String() {"PROJEKT", "PJuserZF"}, New String() {"PROJEKT", "PJuserZF2"}, New String() {"PROJEKT", "PJuserMNG"},
        New String() {"PROJEKT", "PJuserPF1"}, New String() {"PROJEKT", "PJuserPF2"}, New String() {"PROJEKT", "PJsachb"},
        New String() {"MAENGEL", "MNGzustaendig"}}

    ''' <summary>
    ''' Aktive Benutzer eines Bereichs (alle bei leerem Bereich): Spalte "Baulos" der
    ''' Benutzername, "Bezeichnung" der Name.
    ''' </summary>
    Public Shared Function LadeBenutzer(ByVal nBereich As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Baulos", GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        For Each b As BENUTZER In Lesen(Of BENUTZER)(gCnn, "SELECT * FROM BENUTZER WHERE (USRloek <> '*' OR USRloek IS NULL) AND (USRinaktiv = 0 OR USRinaktiv IS NULL) ORDER BY USRname", "BENUTZER")
            If nBereich = "" OrElse nBereich = "0" OrElse b.USRbereich = "" OrElse b.USRbereich = "0" OrElse b.USRbereich.Split("|"c).Contains(nBereich) Then
                dt.Rows.Add(b.USRbenutzer, b.USRname)
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Benutzer, die Dokumente freigeben dürfen (Recht USRberERfrei "2", aktiv, für das Projekt
    ''' nicht ausgeschlossen); Schlüssel Benutzername, Wert Name.
    ''' </summary>
    Public Shared Function Liste_Freigabebenutzer(ByVal nProjektnr As Long) As SortedList
        Dim l As New SortedList
        For Each b As BENUTZER In Lesen(Of BENUTZER)(gCnn, "SELECT * FROM BENUTZER WHERE USRberERfrei = '2' AND (USRloek <> '*' OR USRloek IS NULL) AND (USRinaktiv = 0 OR USRinaktiv IS NULL)" _
                                                      & " AND USRbenutzer NOT IN (SELECT PJUbenutzer FROM PROJEKT_USR WHERE PJUprojektnr = ? AND PJUberechtigung = '*')", "BENUTZER", nProjektnr)
            l(b.USRbenutzer) = b.USRname
        Next
        Return l
    End Function

    ''' <summary>
    ''' Die Mandanten der Projekte eines Bereichs: Spalten "Mandant" und "Bezeichnung".
    ''' </summary>
    Public Shared Function LadeMandanten_Bereich(ByVal nBereich As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Mandant", GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        Try
            Dim cmd As New OleDbCommand("SELECT DISTINCT PJmandant FROM PROJEKT WHERE PJbereich = ? AND PJmandant <> '' ORDER BY PJmandant", gCnn)
            cmd.Parameters.AddWithValue("?", nBereich)
            Using rr As OleDbDataReader = cmd.ExecuteReader()
                While rr.Read()
                    dt.Rows.Add(CStr(rr(0)), CStr(rr(0)))
                End While
            End Using
        Catch ex As OleDbException
            syFunktionen.ShowDbError(ex, "SELECT DISTINCT PJmandant FROM PROJEKT", "PROJEKT")
        End Try
        Return dt
    End Function

#End Region

#Region "Nummern, Protokoll, Löschen"

    ''' <summary>
    ''' Nächste Nummer des Nummernkreises nCode (CODE_POS "NUMBERS", Index nCode, CTPnum1 = zuletzt
    ''' vergebene Nummer). Ein neuer Kreis beginnt bei 1, ein Kreis "Rnn.." bei nn * 10000.
    ''' 0 bei einem Datenbankfehler.
    ''' </summary>
    Public Shared Function GetNewRecordID(ByVal nCode As String) As Long
        For versuch As Integer = 1 To 10
            Dim c As CODE_POS = New CODE_POS().Read_CODE_POS("NUMBERS", nCode)
            If c Is Nothing Then
                Dim start As Long = 1
                If nCode.StartsWith("R") AndAlso nCode.Length >= 3 AndAlso IsNumeric(nCode.Substring(1, 2)) Then
                    start = CLng(nCode.Substring(1, 2)) * 10000
                End If
                c = New CODE_POS
                c.CTPcodename = "NUMBERS"
                c.CTPindex = nCode
                c.CTPcodeart = "S"
                c.CTPnum1 = start
                c.CTPaeuser = gWinUser
                c.CTPaeda = Now
                If Einfügen(gCnn, "CODE_POS", c) Then Return start
                Return 0
            End If
            ' Nur schreiben, wenn kein anderer inzwischen eine Nummer gezogen hat
            Dim nr As Long = CLng(c.CTPnum1) + 1
            Try
                Dim cmd As New OleDbCommand("UPDATE CODE_POS SET CTPnum1 = ?, CTPaeuser = ?, CTPaeda = ? WHERE CTPcodename = 'NUMBERS' AND CTPindex = ? AND CTPnum1 = ?", gCnn)
                cmd.Parameters.AddWithValue("?", nr)
                cmd.Parameters.AddWithValue("?", gWinUser)
                cmd.Parameters.AddWithValue("?", Now)
                cmd.Parameters.AddWithValue("?", nCode)
                cmd.Parameters.AddWithValue("?", c.CTPnum1)
                If cmd.ExecuteNonQuery() = 1 Then Return nr
            Catch ex As OleDbException
                syFunktionen.ShowDbError(ex, "UPDATE CODE_POS SET CTPnum1", "CODE_POS")
                Return 0
            End Try
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Letzte vergebene Barcode-Nummer eines Standorts (CTPnum1 der Codetabelle ER_BARCODE).
    ''' </summary>
    Public Shared Function GetLastBarcode(ByVal nStandort As String) As Long
        Dim c As CODE_POS = New CODE_POS().Read_CODE_POS("ER_BARCODE", nStandort)
        If c Is Nothing Then Return 0
        Return CLng(c.CTPnum1)
    End Function

    ''' <summary>
    ''' Vergibt die nächste Barcode-Nummer des Standorts und merkt sie sich.
    ''' </summary>
    Public Shared Function GetNextBarcode(ByVal nStandort As String) As Long
        Dim nr As Long = GetLastBarcode(nStandort) + 1
        PutLastBarcode(nStandort, nr)
        Return nr
    End Function

    Public Shared Sub PutLastBarcode(ByVal nStandort As String, ByVal nNummer As Long)
        Ausführen(gCnn, "UPDATE CODE_POS SET CTPnum1 = ?, CTPaeuser = ?, CTPaeda = ? WHERE CTPcodename = 'ER_BARCODE' AND CTPindex = ?", "CODE_POS",
                  nNummer, gWinUser, Now, nStandort)
    End Sub

    ''' <summary>
    ''' Schreibt einen Eintrag ins Programmprotokoll PGMLOG (Zeit, Benutzer, Funktion, Text; ohne
    ''' Funktion "LOG", der Bereich System). Ist die Verbindung geschlossen (Abmelden beim
    ''' Firmenwechsel), wird sie für den Eintrag geöffnet und wieder geschlossen.
    ''' </summary>
    Public Shared Sub PelvetorLog(ByVal nText As String, ByVal nFunktion As String)
        Dim l As New PGMLOG
        l.LOGtime = Now
        l.LOGuser = gWinUser
        l.LOGfunction = If(nFunktion <> "", nFunktion, "LOG")
        l.LOGentry = If(nText, "")
        Dim zu As Boolean = gCnn.State <> ConnectionState.Open
        If zu Then gCnn.Open()
        l.Insert_PGMLOG(l)
        If zu Then gCnn.Close()
    End Sub

    ''' <summary>
    ''' Löscht alle Sätze der Tabelle, die nWhere erfüllen (ZREPORT-Tabellen in der Arbeitsdatenbank,
    ''' sonst in der Firmendatenbank oder in nCnn).
    ''' </summary>
    Public Shared Function Delete_ALL(ByVal nTabelle As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing) As Boolean
        Return Ausführen(Verbindung(nCnn, If(IstArbeitstabelle(nTabelle), gCnnT, gCnn)), "DELETE FROM " & nTabelle & " WHERE " & nWhere, nTabelle)
    End Function

    ''' <summary>
    ''' Löscht die Reportzeilen des angemeldeten Benutzers (ReportUser) in der Arbeitsdatenbank.
    ''' </summary>
    Public Shared Function Delete_ALL_user(ByVal nTabelle As String, ByVal nWhere As String) As Boolean
        Return Ausführen(gCnnT, "DELETE FROM " & nTabelle & " WHERE ReportUser = ? AND (" & nWhere & ")", nTabelle, gWinUser)
    End Function

    ''' <summary>
    ''' Markiert die Sätze als gelöscht (nPrefix & "loek" = '*', mit Änderer und -datum).
    ''' </summary>
    Public Shared Function SetLoeschKz(ByVal nTabelle As String, ByVal nPrefix As String, ByVal nWhere As String) As Boolean
        Return Ausführen(gCnn, "UPDATE " & nTabelle & " SET " & nPrefix & "loek = '*', " & nPrefix & "aeuser = ?, " & nPrefix & "aeda = ? WHERE " & nWhere, nTabelle,
                         gWinUser, Now)
    End Function

    Friend Shared Function IstArbeitstabelle(ByVal nTabelle As String) As Boolean
        Return nTabelle.StartsWith("ZREPORT", StringComparison.OrdinalIgnoreCase)
    End Function

#End Region

#Region "Währungen"

    ''' <summary>
    ''' Lädt alle Währungskurse (WCODE) für GetWährungskurs.
    ''' </summary>
    Public Shared Sub InitWährungsKurse()
        mKurse = Lesen(Of WCODE)(gCnn, "SELECT * FROM WCODE ORDER BY WCDwcode, WCDdatum DESC", "WCODE")
    End Sub

    ''' <summary>
    ''' Kurs zwischen zwei Währungen zum Datum (je Euro, gültig ist der letzte Kurs bis zum Datum):
    ''' gleiche Währung 1, ist eine davon EUR der Kurs der anderen, sonst Kurs(nVon) / Kurs(nNach).
    ''' </summary>
    Public Shared Function GetWährungskurs(ByVal nVon As String, ByVal nNach As String, ByVal nDatum As Date) As Double
        If mKurse.Count = 0 Then InitWährungsKurse()
        Dim von As String = If(nVon, "").Trim.ToUpper
        Dim nach As String = If(nNach, "").Trim.ToUpper
        If von = nach Then Return 1
        If von = "" OrElse von = "EUR" Then Return Kurs(nach, nDatum)
        If nach = "" OrElse nach = "EUR" Then Return Kurs(von, nDatum)
        Return Kurs(von, nDatum) / Kurs(nach, nDatum)
    End Function

    Private Shared Function Kurs(ByVal nWcode As String, ByVal nDatum As Date) As Double
        Dim letzter As WCODE = Nothing
        For Each w As WCODE In mKurse
            If String.Equals(w.WCDwcode, nWcode, StringComparison.OrdinalIgnoreCase) AndAlso w.WCDwkurs <> 0 Then
                letzter = w
                If w.WCDdatum <= nDatum Then Return CDbl(w.WCDwkurs)
            End If
        Next
        ' vor dem ersten Kurs gilt der älteste
        If letzter IsNot Nothing Then Return CDbl(letzter.WCDwkurs)
        Return 1
    End Function

#End Region

#Region "Hilfen"

    ''' <summary>
    ''' Das Recht (Spalte von BENUTZER) für einen Bereichs- oder Tabellennamen.
    ''' </summary>
    Private Shared Function RechtSpalte(ByVal nBereich As String) As String
        Dim b As String = If(nBereich, "").Trim.ToUpper
        If b.StartsWith("USRBER") Then Return nBereich.Trim
        Select Case b
            Case "SYSTEMVERWALTUNG" : Return "USRbersystem"
            Case "BENUTZER", "PROJEKT_USR" : Return "USRberbenutzer"
            Case "ADRESSE", "PROJEKT_AD" : Return "USRberadresse"
            Case "GFALL", "GFALL_VTL", "WIEDERVORLAGE", "GRUPPE", "GRUPPE_MBR" : Return "USRbercrm"
            Case "KVERTRAG", "KVERTRAG_POS", "KVERTRAG_TOP", "KVERTRAG_BG", "ZAHLUNG" : Return "USRberkvertrag"
            Case "AR" : Return "USRberar"
            Case "PROJEKT", "TOP", "TOP_STATUS", "BAULOS", "DOK_TOP" : Return "USRberprojekt"
            Case "WVERTRAG", "WVERTRAG_NACHTRAG", "WVERTRAG_EA", "GEWERKE", "HAFTBRIEFE" : Return "USRberwvertrag"
            Case "ER" : Return "USRberer"
            Case "MAENGEL" : Return "USRbermaengel"
            Case "MVERTRAG", "MIETVERWALTUNG" : Return "USRbermietverwaltung"
            Case "CODE", "CODE_POS", "WCODE", "ORT", "BANK", "FLDREF", "GEWERK_VORLAGE", "GEWERK_VORLAGE_POS",
                 "GFALL_VORLAGE", "ZAHLPLAN", "ZAHLPLAN_POS", "EINBEHALTE", "EINBEHALTE_POS" : Return "USRberbasis"
        End Select
        Return ""
    End Function

    Private Shared Sub CodeSpalten(ByVal nDT As DataTable)
        If nDT.Columns.Count > 0 Then Exit Sub
        nDT.Columns.Add("CodeName", GetType(String))
        nDT.Columns.Add("CodeIndex", GetType(String))
        nDT.Columns.Add("CodeText", GetType(String))
        For i As Integer = 2 To 6
            nDT.Columns.Add("CodeText" & i, GetType(String))
        Next
        nDT.Columns.Add("CodeSort", GetType(Long))
        nDT.Columns.Add("CodeNum1", GetType(Decimal))
        nDT.Columns.Add("CodeNum2", GetType(Decimal))
        nDT.Columns.Add("CodeMemo", GetType(String))
        nDT.Columns.Add("CodeLoek", GetType(String))
    End Sub

    Private Shared Sub CodeZeilenLaden(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        For Each c As CODE_POS In Lesen(Of CODE_POS)(gCnn, nSql, "CODE_POS", nWerte)
            CodeZeileAnfügen(c)
        Next
    End Sub

    Private Shared Sub CodeZeileAnfügen(ByVal c As CODE_POS)
        gDTcodepos.Rows.Add(c.CTPcodename, c.CTPindex, c.CTPtxt1, c.CTPtxt2, c.CTPtxt3, c.CTPtxt4, c.CTPtxt5, c.CTPtxt6,
                            c.CTPsort, c.CTPnum1, c.CTPnum2, c.CTPmemo1, c.CTPloek)
    End Sub

    ''' <summary>
    ''' True für die Tabelle selbst und ihre Länderfassungen ("NAME" und "NAME_xx").
    ''' </summary>
    Private Shared Function GleicheTabelle(ByVal nName As String, ByVal nCodename As String) As Boolean
        Return String.Equals(nName, nCodename, StringComparison.OrdinalIgnoreCase) OrElse
               nName.StartsWith(nCodename & "_", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Der Name der Tabelle für das Land: "NAME_land", wenn es sie gibt und das Land nicht "A" ist.
    ''' </summary>
    Private Shared Function Codename(ByVal nCodename As String, ByVal nLand As String) As String
        If gDTcodepos.Columns.Count = 0 Then InitCodetabelle("")
        Dim land As String = If(nLand, "").Trim
        If land <> "" AndAlso land <> "A" Then
            Dim n As String = nCodename & "_" & land
            If gDTcodepos.Select("CodeName = '" & n.Replace("'", "''") & "'").Length > 0 Then Return n
        End If
        Return nCodename
    End Function

    Private Shared Function CodeZeilen(ByVal nCodename As String, ByVal nLand As String) As DataRow()
        Return gDTcodepos.Select("CodeName = '" & Codename(nCodename, nLand).Replace("'", "''") & "' AND (CodeLoek IS NULL OR CodeLoek <> '*')", "CodeSort, CodeText, CodeIndex")
    End Function

    Private Shared Function CodeZeile(ByVal nCodename As String, ByVal nIndex As Object, ByVal nLand As String) As DataRow
        Dim idx As String = If(nIndex Is Nothing OrElse IsDBNull(nIndex), "", CStr(nIndex))
        Dim r() As DataRow = gDTcodepos.Select("CodeName = '" & Codename(nCodename, nLand).Replace("'", "''") & "' AND CodeIndex = '" & idx.Replace("'", "''") & "'")
        If r.Length = 0 Then Return Nothing
        Return r(0)
    End Function

    Private Shared Function CodeFeld(ByVal nCodename As String, ByVal nIndex As Object, ByVal nLand As String, ByVal nSpalte As String) As String
        Dim r As DataRow = CodeZeile(nCodename, nIndex, nLand)
        If r Is Nothing Then Return ""
        Return CStr(r(nSpalte))
    End Function

    Private Shared Function CodeTabelle(ByVal nZeilen() As DataRow) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Code", GetType(String))
        dt.Columns.Add("CodeText", GetType(String))
        For i As Integer = 2 To 6
            dt.Columns.Add("CodeText" & i, GetType(String))
        Next
        dt.Columns.Add("CodeSort", GetType(Long))
        dt.Columns.Add("CodeNum1", GetType(Decimal))
        dt.Columns.Add("CodeNum2", GetType(Decimal))
        dt.Columns.Add("CodeMemo", GetType(String))
        For Each r As DataRow In nZeilen
            dt.Rows.Add(r("CodeIndex"), r("CodeText"), r("CodeText2"), r("CodeText3"), r("CodeText4"), r("CodeText5"), r("CodeText6"),
                        r("CodeSort"), r("CodeNum1"), r("CodeNum2"), r("CodeMemo"))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Die Codes, die für eine Art gelten: CodeText2 leer oder die Art enthaltend; nArt "" oder
    ''' "ALL" liefert alle.
    ''' </summary>
    Private Shared Function CodeTabelleArt(ByVal nCodename As String, ByVal nArt As String) As DataTable
        Dim dt As DataTable = LadeCodetabelle(nCodename, "A")
        Dim art As String = If(nArt, "").Trim
        If art = "" OrElse art.ToUpper = "ALL" Then Return dt
        For Each r As DataRow In dt.Select()
            Dim t As String = CStr(r("CodeText2"))
            If t <> "" AndAlso Not t.Split("|"c).Contains(art) Then dt.Rows.Remove(r)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Setzt die globale Option "g" & nName (Text, Zahl oder "J" für Ja) aus der Codetabelle "*OPT".
    ''' </summary>
    Private Shared Sub OptionSetzen(ByVal nName As String, ByVal nText As String, ByVal nZahl As Decimal)
        Dim f As FieldInfo = GetType(syKonstanten).GetField("g" & nName.Trim, BindingFlags.Public Or BindingFlags.Static Or BindingFlags.IgnoreCase)
        If f Is Nothing Then Exit Sub
        If f.FieldType Is GetType(String) Then
            f.SetValue(Nothing, nText)
        ElseIf f.FieldType Is GetType(Boolean) Then
            f.SetValue(Nothing, nText = "J")
        ElseIf f.FieldType Is GetType(Decimal) OrElse f.FieldType Is GetType(Integer) OrElse f.FieldType Is GetType(Long) OrElse f.FieldType Is GetType(Double) Then
            f.SetValue(Nothing, Convert.ChangeType(nZahl, f.FieldType))
        End If
    End Sub

#End Region

End Class
