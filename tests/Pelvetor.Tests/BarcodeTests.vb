Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Microsoft.Win32

''' <summary>
''' ER-Buch, Barcode drucken (ERBdruck, ER_BUCH_Barcode): jede Etikette des Druckauftrags zieht eine
''' neue Nummer des Standorts, kommt auf den Etikettendrucker des Standorts und wird im ER-Buch
''' angelegt.
''' </summary>
<Collection("Datenbank")>
Public Class BarcodeTests
    Implements IDisposable

    ''' <summary>
    ''' The same text is the location's printer in the seeded code row (CTPtxt3) and the key the
    ''' spooler hook listens on, so labels sent to that printer reach the test's list.
    ''' </summary>
    Private Const DRUCKER As String = "Etikettendrucker Test 97"
    ' die Vorlage liegt, wo das Programm sie sucht: im Ordner Report neben dem laufenden Programm
    Private ReadOnly mVorlage As String = IO.Path.Combine(Application.StartupPath, "Report", "test97.lbx")
    ''' <summary>
    ''' Records whether the Report folder was missing before the test, so that Dispose deletes the
    ''' folder only when the test created it.
    ''' </summary>
    Private ReadOnly mReportNeu As Boolean = Not IO.Directory.Exists(IO.Path.GetDirectoryName(mVorlage))
    ' der zuletzt gewählte Standort des Benutzers; der Test beginnt ohne und schreibt ihn zurück
    Private ReadOnly mStandort As Object = Registry.CurrentUser.CreateSubKey("Software\Pelvetor").GetValue("LastStandort")

    ''' <summary>
    ''' Connects, clears leftovers through Dispose, removes the remembered location and seeds
    ''' location 97 with the template test97.lbx, the printer and the starting number 9700000. The
    ''' code tables are then initialised after the INSERT, and the template file is written.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        Registry.CurrentUser.CreateSubKey("Software\Pelvetor").DeleteValue("LastStandort", False)
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt6, CTPnum1) " &
                                                 "VALUES ('ER_BARCODE', '97', 'Teststandort', 'T97', '" & DRUCKER & "', 'test97.lbx', 'J', 9700000)", gCnn), "TEST")
        GBO.A_BO.InitCodetabelle("")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(mVorlage))
        IO.File.WriteAllText(mVorlage, "Etikette")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The range 9700000–9799999 covers every number drawn from the seeded start 9700000.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM ER_BUCH WHERE ERBbarcode BETWEEN 9700000 AND 9799999", gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM CODE_POS WHERE CTPcodename = 'ER_BARCODE' AND CTPindex = '97'", gCnn), "TEST")
        Dim k As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Pelvetor")
        ' Puts back the user's remembered location, or removes it if there was none before.
        If mStandort Is Nothing Then k.DeleteValue("LastStandort", False) Else k.SetValue("LastStandort", mStandort)
        If IO.File.Exists(mVorlage) Then IO.File.Delete(mVorlage)
        If mReportNeu And IO.Directory.Exists(IO.Path.GetDirectoryName(mVorlage)) Then IO.Directory.Delete(IO.Path.GetDirectoryName(mVorlage))
    End Sub

    <Fact>
    Public Sub ZweiEtiketten_BeideGedrucktUndAngelegt()
        Dim mGedruckt As New List(Of String)
        ' Keeps only the lines of each job that begin with "objBarcodeText:". The hook returns an
        ' empty string.
        OfficeHosts.Spooler.Attach(DRUCKER, Function(t, zeilen)
                                                mGedruckt.AddRange(zeilen.Where(Function(z) z.StartsWith("objBarcodeText:")))
                                                Return ""
                                            End Function)
        Try
            Dim frm As New GUI.ER_BUCH_Barcode
            ' Reads non-public instance properties by reflection; in VB, controls declared
            ' WithEvents are exposed as properties.
            Dim feld = Function(n As String) GetType(GUI.ER_BUCH_Barcode).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
            frm.Show()
            feld("txtStandort").Value = "97"
            CType(feld("cmdOK"), Button).PerformClick()
            feld("txtAnzahl").Value = 2
            CType(feld("cmdPrint"), Button).PerformClick()
            ' After printing, the form has closed itself.
            Assert.True(frm.IsDisposed)
        Finally
            ' Detached in Finally so that a failing step does not leave the hook on the printer.
            OfficeHosts.Spooler.Detach(DRUCKER)
        End Try

        ' From the start 9700000, two labels draw 9700001 and 9700002; the printed texts must
        ' match those two numbers in this order, and both ER_BUCH rows must exist.
        Assert.Equal({"objBarcodeText: 970-0001", "objBarcodeText: 970-0002"}, mGedruckt)
        Assert.Equal(2L, CLng(New OleDbCommand("SELECT COUNT(*) FROM ER_BUCH WHERE ERBbarcode IN (9700001, 9700002) AND ERBstandort = '97'", gCnn).ExecuteScalar()))
    End Sub
End Class
