Imports OleDb
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Versions- und Update-Sätze (Tabelle PGMUPDATE, in der Firmen- und der Vorlage-Datenbank):
''' UPDart "V" der Versionssatz (UPDversion Programmstand, UPDfield1 Datenbankstand, UPDfield2
''' Hinweis), "L" Layout-Dateien, die ab UPDversion zu löschen sind (UPDaction "D", UPDfile), "S"
''' SQL-Schritte des Datenbank-Updates auf Stand UPDfield1 (Anweisung in UPDfield2).
''' </summary>
Public Class PGMUPDATE
    Public Property UPDart As String = ""
    Public Property UPDversion As String = ""
    Public Property UPDaction As String = ""
    Public Property UPDfile As String = ""
    Public Property UPDfield1 As Long
    Public Property UPDfield2 As String = ""

    ''' <summary>
    ''' Der Versionssatz der Datenbank nCnn; ein leerer, wenn sie keinen hat.
    ''' </summary>
    Public Function Read_PGMUPDATE_Version(ByVal nCnn As Object) As PGMUPDATE
        Dim v As PGMUPDATE = LesenEins(Of PGMUPDATE)(Verbindung(nCnn, gCnn), "SELECT * FROM PGMUPDATE WHERE UPDart = 'V'", "PGMUPDATE")
        If v Is Nothing Then
            v = New PGMUPDATE
            v.UPDart = "V"
        End If
        Return v
    End Function

    ''' <summary>
    ''' Setzt den Programmstand im Versionssatz der Firmendatenbank.
    ''' </summary>
    Public Function Update_PGMUPDATE_Version(ByVal nVersion As String) As Boolean
        Dim v As PGMUPDATE = Read_PGMUPDATE_Version(gCnn)
        v.UPDversion = nVersion
        Return VersionSchreiben(v)
    End Function

    ''' <summary>
    ''' Übernimmt einen Satz (aus der Vorlage) in die Firmendatenbank; vorhandene bleiben.
    ''' </summary>
    Public Function Insert_PGMUPDATE(ByVal nPGMUPDATE As PGMUPDATE) As Boolean
        If LesenEins(Of PGMUPDATE)(gCnn, "SELECT * FROM PGMUPDATE WHERE UPDart = ? AND UPDversion = ? AND UPDfile = ?", "PGMUPDATE",
                                   nPGMUPDATE.UPDart, nPGMUPDATE.UPDversion, nPGMUPDATE.UPDfile) IsNot Nothing Then Return True
        Return Einfügen(gCnn, "PGMUPDATE", nPGMUPDATE)
    End Function

    Friend Shared Function VersionSchreiben(ByVal nVersion As PGMUPDATE) As Boolean
        Ausführen(gCnn, "DELETE FROM PGMUPDATE WHERE UPDart = 'V'", "PGMUPDATE")
        nVersion.UPDart = "V"
        Return Einfügen(gCnn, "PGMUPDATE", nVersion)
    End Function
End Class

Public Class PGMUPDATEListe
    Private mListe As New List(Of PGMUPDATE)

    ''' <summary>
    ''' Die Sätze der Vorlage-Datenbank (gCnnTemplate), z.B. die neuen Layout-Sätze.
    ''' </summary>
    Public Sub Load_PGMUPDATE_Liste_NEU(ByVal nWhere As String)
        mListe = Lesen(Of PGMUPDATE)(gCnnTemplate, "SELECT * FROM PGMUPDATE " & nWhere, "PGMUPDATE")
    End Sub

    Public ReadOnly Property Count_PGMUPDATE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PGMUPDATE(ByVal i As Long) As PGMUPDATE
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Programmprotokoll (Tabelle PGMLOG), geschrieben von A_BO.PelvetorLog.
''' </summary>
Public Class PGMLOG
    Public Property LOGtime As Date
    Public Property LOGuser As String = ""
    Public Property LOGfunction As String = ""
    Public Property LOGentry As String = ""

    Public Function Insert_PGMLOG(ByVal nPGMLOG As PGMLOG) As Boolean
        Return Einfügen(gCnn, "PGMLOG", nPGMLOG)
    End Function
End Class

Public Class PGMLOGListe
    Private mListe As New List(Of PGMLOG)

    Public Sub Load_PGMLOG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of PGMLOG)(gCnn, "SELECT " & nLimit & " * FROM PGMLOG " & nWhere, "PGMLOG")
    End Sub

    Public ReadOnly Property Count_PGMLOG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PGMLOG(ByVal i As Long) As PGMLOG
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Protokoll der Abfragen der Dienstgebernummer eines Auftragnehmers (Tabelle DGNRLOG).
''' </summary>
Public Class DGNRLOG
    Public Property DGLadnr As Long
    Public Property DGLdgnr As String = ""
    Public Property DGLuser As String = ""
    Public Property DGLtime As Date
    Public Property DGLresult As String = ""

    Public Function Insert_DGNRLOG(ByVal nDGNRLOG As DGNRLOG) As Boolean
        Return Einfügen(gCnn, "DGNRLOG", nDGNRLOG)
    End Function
End Class

''' <summary>
''' Datenbank-Update: führt die SQL-Schritte (PGMUPDATE "S") der Vorlage aus, deren Stand höher ist
''' als der der Firmendatenbank, und setzt dann deren Datenbankstand.
''' </summary>
Public Class Update_DB
    Inherits Form

    Private ReadOnly mStandDB As Long
    Private ReadOnly mStandNeu As Long
    Private ReadOnly lblInfo As New Label
    Private WithEvents cmdStart As New Button
    Private WithEvents cmdExit As New Button

    Public Sub New(ByVal nDB As dbConnection, ByVal nTemplate As dbConnectionTemplate, ByVal nVersion As String, ByVal nStandDB As Long,
                   ByVal nStandNeu As Long, ByVal nHinweis As String, ByVal nDBart As String)
        mStandDB = nStandDB
        mStandNeu = nStandNeu
        Text = "Datenbank-Update"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(420, 160)
        lblInfo.SetBounds(12, 12, 396, 96)
        lblInfo.Text = "Programmstand " & nVersion & vbNewLine & "Datenbankstand " & nStandDB & " -> " & nStandNeu _
                       & If(nHinweis <> "", vbNewLine & vbNewLine & nHinweis, "")
        cmdStart.SetBounds(212, 120, 96, 28)
        cmdStart.Text = "Update starten"
        cmdExit.SetBounds(312, 120, 96, 28)
        cmdExit.Text = "Abbrechen"
        Controls.AddRange(New Control() {lblInfo, cmdStart, cmdExit})
    End Sub

    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStart.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim n As Integer = 0
            For Each s As PGMUPDATE In Lesen(Of PGMUPDATE)(gCnnTemplate, "SELECT * FROM PGMUPDATE WHERE UPDart = 'S' AND UPDfield1 > ? AND UPDfield1 <= ? ORDER BY UPDfield1, UPDfile", "PGMUPDATE", mStandDB, mStandNeu)
                If Not Ausführen(gCnn, s.UPDfield2, "PGMUPDATE") Then
                    MessageBox.Show("Update auf Stand " & s.UPDfield1 & " abgebrochen", "Datenbank-Update", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                n += 1
            Next
            Dim v As PGMUPDATE = New PGMUPDATE().Read_PGMUPDATE_Version(gCnn)
            v.UPDfield1 = mStandNeu
            PGMUPDATE.VersionSchreiben(v)
            A_BO.PelvetorLog("Datenbank-Update auf Stand " & mStandNeu & " (" & n & " Schritte)", "UPDATE")
            MessageBox.Show("Datenbank-Update abgeschlossen (" & n & " Schritte)." & vbNewLine & "Bitte neu anmelden.", "Datenbank-Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in Update_DB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
