Imports VELLENIA.syKonstanten

''' <summary>
''' Persönliche Einstellungen eines Benutzers (Tabelle BENUTZER_OPT, ein Satz je Benutzer): CRM-,
''' Verkaufs-, Outlook- und Telefonoptionen, Spalten der Übersichten (USOft01..12).
''' </summary>
Public Class BENUTZER_OPT
    ''' <summary>
    ''' Sole key column, for both the read and the update.
    ''' </summary>
    Public Property USObenutzer As String = ""
    Public Property USOcrm1 As String = ""
    Public Property USOcrm2 As String = ""
    Public Property USOcrm3 As String = ""
    Public Property USOcrm4 As String = ""
    Public Property USOcrm5 As String = ""
    Public Property USOcrm6 As String = ""
    Public Property USOvkm1 As String = ""
    Public Property USOvkm2 As String = ""
    Public Property USOout1 As String = ""
    Public Property USOout2 As String = ""
    Public Property USOout3 As String = ""
    Public Property USOout4 As String = ""
    Public Property USOtap1 As String = ""
    Public Property USOtap2 As String = ""
    Public Property USOtap3 As String = ""
    Public Property USOols1 As String = ""
    Public Property USOols2 As String = ""
    Public Property USOols3 As String = ""
    Public Property USOft01 As String = ""
    Public Property USOft02 As String = ""
    Public Property USOft03 As String = ""
    Public Property USOft04 As String = ""
    Public Property USOft05 As String = ""
    Public Property USOft06 As String = ""
    Public Property USOft07 As String = ""
    Public Property USOft08 As String = ""
    Public Property USOft09 As String = ""
    Public Property USOft10 As String = ""
    Public Property USOft11 As String = ""
    Public Property USOft12 As String = ""

    Public Function Read_BENUTZER_OPT(ByVal nBenutzer As String) As BENUTZER_OPT
        ' Nothing when the user has no row yet; creating it is left to Insert_BENUTZER_OPT.
        Return LesenEins(Of BENUTZER_OPT)(gCnn, "SELECT * FROM BENUTZER_OPT WHERE USObenutzer = ?", "BENUTZER_OPT", nBenutzer)
    End Function

    Public Function Insert_BENUTZER_OPT(ByVal nBENUTZER_OPT As BENUTZER_OPT) As Boolean
        ' No creation or change stamp is set, since the class has no such columns.
        Return Einfügen(gCnn, "BENUTZER_OPT", nBENUTZER_OPT)
    End Function

    Public Function Update_BENUTZER_OPT(ByVal nBENUTZER_OPT As BENUTZER_OPT) As Boolean
        ' No column list is passed here, unlike Update_BENUTZER.
        Return Ändern(gCnn, "BENUTZER_OPT", nBENUTZER_OPT, {"USObenutzer"})
    End Function
End Class

''' <summary>
''' Adresse, die ein Benutzer mit Outlook abgleicht (Tabelle BENUTZER_AD); USAmanuell "M" von Hand
''' verknüpft, "A" automatisch aus Gruppen erzeugt.
''' </summary>
Public Class BENUTZER_AD
    Public Property USAbenutzer As String = ""
    Public Property USAadnr As Long
    Public Property USAmanuell As String = ""

    Public Function Read_BENUTZER_AD(ByVal nBenutzer As String, ByVal nAdnr As Long, Optional ByVal nCnn As Object = Nothing) As BENUTZER_AD
        ' Both the user and the address number must match; nCnn falls back to gCnn the same way as
        ' in Read_BENUTZER.
        Return LesenEins(Of BENUTZER_AD)(Verbindung(nCnn, gCnn), "SELECT * FROM BENUTZER_AD WHERE USAbenutzer = ? AND USAadnr = ?", "BENUTZER_AD", nBenutzer, nAdnr)
    End Function

    Public Function Insert_BENUTZER_AD(ByVal nBENUTZER_AD As BENUTZER_AD, Optional ByVal nCnn As Object = Nothing) As Boolean
        ' Takes the same optional connection, so a read and the following insert can share one
        ' connection.
        Return Einfügen(Verbindung(nCnn, gCnn), "BENUTZER_AD", nBENUTZER_AD)
    End Function
End Class

Public Class BENUTZER_ADListe
    ''' <summary>
    ''' Replaced by each load; empty until the first one.
    ''' </summary>
    Private mListe As New List(Of BENUTZER_AD)

    Public Sub Load_BENUTZER_AD_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing)
        ' Both strings are spliced verbatim into SELECT nLimit * FROM BENUTZER_AD nWhere. For
        ' example, an empty nLimit and "WHERE USAmanuell = 'A'" load every automatically created
        ' link of all users.
        mListe = Lesen(Of BENUTZER_AD)(Verbindung(nCnn, gCnn), "SELECT " & nLimit & " * FROM BENUTZER_AD " & nWhere, "BENUTZER_AD")
    End Sub

    Public ReadOnly Property Count_BENUTZER_AD As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_BENUTZER_AD(ByVal i As Long) As BENUTZER_AD
        ' 1-based index; Count_BENUTZER_AD is the last valid value.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Gruppe, deren Mitglieder ein Benutzer mit Outlook abgleicht (Tabelle BENUTZER_GRP). USGgruppe
''' "##x" steht für die Einheiten mit Verkaufsstatus x, "**PJA" für die Projektadressen, sonst eine
''' Gruppe aus GRUPPE (Projekt, Gruppe, Hauptgruppe).
''' </summary>
Public Class BENUTZER_GRP
    Public Property USGbenutzer As String = ""
    Public Property USGprojektnr As Long
    Public Property USGgruppe As String = ""
    Public Property USGhgruppe As String = ""
    ' aus GRUPPE
    Public Property _GRPbezeichnung As String = ""

    ''' <summary>
    ''' The LEFT JOIN matches project, group and main group together and keeps assignments that have
    ''' no GRUPPE row. The text ends in a space so a WHERE clause can be appended directly. It
    ''' contains SELECT only once, which the Replace in Load_BENUTZER_GRP_Liste relies on.
    ''' </summary>
    Friend Const SqlListe As String = "SELECT BENUTZER_GRP.*, GRPbezeichnung AS _GRPbezeichnung FROM BENUTZER_GRP LEFT JOIN GRUPPE ON GRPprojektnr = USGprojektnr AND GRPgruppe = USGgruppe AND GRPhgruppe = USGhgruppe "

    Public Function Read_BENUTZER_GRP(ByVal nBenutzer As String, ByVal nProjektnr As Long, ByVal nGruppe As String, ByVal nHgruppe As String) As BENUTZER_GRP
        ' The four values fill the placeholders in order: user, project, group, main group. All
        ' four must match, so one group in two projects is two rows.
        Return LesenEins(Of BENUTZER_GRP)(gCnn, SqlListe & "WHERE USGbenutzer = ? AND USGprojektnr = ? AND USGgruppe = ? AND USGhgruppe = ?", "BENUTZER_GRP",
                                          nBenutzer, nProjektnr, nGruppe, nHgruppe)
    End Function

    Public Function Insert_BENUTZER_GRP(ByVal nBENUTZER_GRP As BENUTZER_GRP) As Boolean
        Return Einfügen(gCnn, "BENUTZER_GRP", nBENUTZER_GRP)
    End Function
End Class

Public Class BENUTZER_GRPListe
    Private mListe As New List(Of BENUTZER_GRP)

    Public Sub Load_BENUTZER_GRP_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing)
        ' Replace inserts nLimit after the leading SELECT, so "TOP 5" gives SELECT TOP 5
        ' BENUTZER_GRP.*, GRPbezeichnung and so on. nWhere follows the join, so it can name
        ' columns of either table, for example WHERE USGbenutzer = 'x' ORDER BY GRPbezeichnung.
        mListe = Lesen(Of BENUTZER_GRP)(Verbindung(nCnn, gCnn), BENUTZER_GRP.SqlListe.Replace("SELECT ", "SELECT " & nLimit & " ") & nWhere, "BENUTZER_GRP")
    End Sub

    Public ReadOnly Property Count_BENUTZER_GRP As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_BENUTZER_GRP(ByVal i As Long) As BENUTZER_GRP
        ' 1-based index into the loaded rows.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Outlook-Ordner eines Benutzers für ein Projekt (Tabelle BENUTZER_FLR, Schlüssel Benutzer +
''' Projekt; USFfolder ist die Outlook-Ordner-Id).
''' </summary>
Public Class BENUTZER_FLR
    Public Property USFbenutzer As String = ""
    Public Property USFprojektnr As Long
    Public Property USFfolder As String = ""

    ''' <summary>
    ''' Legt den Satz an; gibt es ihn schon, bleibt er unverändert (der Aufrufer schreibt danach mit
    ''' Update_BENUTZER_FLR).
    ''' </summary>
    Public Function Insert_BENUTZER_FLR(ByVal nBENUTZER_FLR As BENUTZER_FLR) As Boolean
        ' Looks for a row with the same user and project first. If one exists, the method returns
        ' False without writing, so False alone does not tell an existing row apart from Einfügen
        ' returning False.
        If LesenEins(Of BENUTZER_FLR)(gCnn, "SELECT * FROM BENUTZER_FLR WHERE USFbenutzer = ? AND USFprojektnr = ?", "BENUTZER_FLR",
                                      nBENUTZER_FLR.USFbenutzer, nBENUTZER_FLR.USFprojektnr) IsNot Nothing Then Return False
        Return Einfügen(gCnn, "BENUTZER_FLR", nBENUTZER_FLR)
    End Function

    Public Function Update_BENUTZER_FLR(ByVal nBENUTZER_FLR As BENUTZER_FLR) As Boolean
        ' Keyed on user plus project, the same pair Insert_BENUTZER_FLR checks, which leaves
        ' USFfolder as the column to change.
        Return Ändern(gCnn, "BENUTZER_FLR", nBENUTZER_FLR, {"USFbenutzer", "USFprojektnr"})
    End Function

    Public Function Delete_BENUTZER_FLR(ByVal nBENUTZER_FLR As BENUTZER_FLR) As Boolean
        ' Removes only this user's row for this project; the Outlook folder itself is not touched
        ' by this statement.
        Return Ausführen(gCnn, "DELETE FROM BENUTZER_FLR WHERE USFbenutzer = ? AND USFprojektnr = ?", "BENUTZER_FLR",
                         nBENUTZER_FLR.USFbenutzer, nBENUTZER_FLR.USFprojektnr)
    End Function
End Class

Public Class BENUTZER_FLRListe
    Private mListe As New List(Of BENUTZER_FLR)

    Public Sub Load_BENUTZER_FLR_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing)
        ' Splices nLimit and nWhere verbatim, as the other lists do, and takes the optional
        ' connection.
        mListe = Lesen(Of BENUTZER_FLR)(Verbindung(nCnn, gCnn), "SELECT " & nLimit & " * FROM BENUTZER_FLR " & nWhere, "BENUTZER_FLR")
    End Sub

    Public ReadOnly Property Count_BENUTZER_FLR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_BENUTZER_FLR(ByVal i As Long) As BENUTZER_FLR
        ' 1-based index.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Angezeigte Spalten der Kostenübersicht je Benutzer und Projekt (Tabelle BENUTZER_GEW); Projekt 0
''' ist die allgemeine Einstellung des Benutzers.
''' </summary>
Public Class BENUTZER_GEW
    Public Property USGbenutzer As String = ""
    Public Property USGprojektnr As Long
    Public Property USGnetto As Boolean
    Public Property USGust As Boolean
    Public Property USGbrutto As Boolean
    Public Property USGka As Boolean
    Public Property USGks As Boolean
    Public Property USGvs As Boolean
    Public Property USGpr As Boolean
    Public Property USGps As Boolean
    Public Property USGre As Boolean
    Public Property USGza As Boolean
    Public Property USGdiff As Boolean
    Public Property USGproz As Boolean

    ''' <summary>
    ''' Einstellung für das Projekt; mit nAllgemein die allgemeine (Projekt 0), wenn das Projekt
    ''' keine eigene hat.
    ''' </summary>
    Public Function Read_BENUTZER_GEW(ByVal nProjektnr As Long, ByVal nBenutzer As String, ByVal nAllgemein As Boolean) As BENUTZER_GEW
        ' The project's own row is looked up first.
        Dim r As BENUTZER_GEW = LesenEins(Of BENUTZER_GEW)(gCnn, "SELECT * FROM BENUTZER_GEW WHERE USGbenutzer = ? AND USGprojektnr = ?", "BENUTZER_GEW", nBenutzer, nProjektnr)
        ' Falls back only when nothing was found, nAllgemein is True and the project is not
        ' already 0. For example, project 42 without its own row gets the row of project 0.
        ' Project 0 itself, or nAllgemein False, gives Nothing.
        If r Is Nothing AndAlso nAllgemein AndAlso nProjektnr <> 0 Then
            ' A fallback result carries USGprojektnr 0, not nProjektnr.
            r = LesenEins(Of BENUTZER_GEW)(gCnn, "SELECT * FROM BENUTZER_GEW WHERE USGbenutzer = ? AND USGprojektnr = 0", "BENUTZER_GEW", nBenutzer)
        End If
        Return r
    End Function

    Public Function Insert_BENUTZER_GEW(ByVal nBENUTZER_GEW As BENUTZER_GEW) As Boolean
        ' The class has no update; rows are only inserted or deleted by user and project.
        Return Einfügen(gCnn, "BENUTZER_GEW", nBENUTZER_GEW)
    End Function

    Public Function Delete_BENUTZER_GEW(ByVal nBENUTZER_GEW As BENUTZER_GEW) As Boolean
        ' Deleting the row of project 0 removes the general setting that Read_BENUTZER_GEW falls
        ' back to for every project of the user that has no row of its own.
        Return Ausführen(gCnn, "DELETE FROM BENUTZER_GEW WHERE USGbenutzer = ? AND USGprojektnr = ?", "BENUTZER_GEW",
                         nBENUTZER_GEW.USGbenutzer, nBENUTZER_GEW.USGprojektnr)
    End Function
End Class

''' <summary>
''' Bereich, für den ein Benutzer berechtigt ist (Tabelle BENUTZER_BER, je Bereich ein Satz; dieselben
''' Werte stehen "|"-getrennt in BENUTZER.USRbereich).
''' </summary>
Public Class BENUTZER_BER
    Public Property USBbenutzer As String = ""
    Public Property USBbereich As String = ""

    Public Function Insert_BENUTZER_BER(ByVal nBENUTZER_BER As BENUTZER_BER) As Boolean
        ' Adds only the BENUTZER_BER row; BENUTZER.USRbereich is not changed here.
        Return Einfügen(gCnn, "BENUTZER_BER", nBENUTZER_BER)
    End Function
End Class
