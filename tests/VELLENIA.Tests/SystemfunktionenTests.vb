Imports System.IO
Imports System.Xml
Imports Xunit
Imports VELLENIA

Public Class SystemfunktionenTests

    <Theory>
    <InlineData("/srv/pelvetor/Programm")>
    <InlineData("C:\Programme\Pelvetor")>
    Public Sub GetUNCPath_OhneVerbundenesLaufwerk_BleibtDerPfad(nPfad As String)
        ' With no mapped drive, both a Unix path and a drive-letter path come back as given.
        Assert.Equal(nPfad, Systemfunktionen.GetUNCPath(nPfad))
    End Sub

    ''' <summary>
    ''' The own country code becomes a 0 trunk prefix, and the line prefix goes in front: A with
    ''' "+43 (1) 234-56 #7" gives "01234567", then "001234567". A foreign code keeps 00, as with
    ''' "0049…" under A. IT drops "+39" without adding a 0, so "06…" stays. Brackets, spaces,
    ''' dashes, slashes and "#" are removed.
    ''' </summary>
    <Theory>
    <InlineData("A", "0", "+43 (1) 234-56 #7", "001234567")>
    <InlineData("A", "0", "+49 [30] 123/45", "000493012345")>
    <InlineData("D", "", "0049 30 123-45", "03012345")>
    <InlineData("CH", "9", "+41 44 123 45 67", "90441234567")>
    <InlineData("IT", "", "+39 06 1234", "061234")>
    Public Sub TAPI3_wählen_BereinigtNummerUndWähltMitAmtsholung(nLand As String, nAmt As String, nNummer As String, nGewählt As String)
        Dim oLeitung As New TestLeitung
        ' With gTAPIextern off, dialling goes through the global gTAPIline, which is replaced here
        ' by the recording fake line.
        syKonstanten.gTAPIextern = False
        syKonstanten.gTAPIline = oLeitung
        syKonstanten.gTapiDelay = 0
        syKonstanten.gUSRland = nLand
        Try
            Systemfunktionen.TAPI3_wählen(nAmt, nNummer)
        Finally
            ' The fake line is removed in Finally so it does not stay in the global for other
            ' tests.
            syKonstanten.gTAPIline = Nothing
        End Try
        Assert.Equal(nGewählt, oLeitung.Gewählt)
        ' This proves that TAPI3_wählen also calls Connect on the call object that CreateCall
        ' returned.
        Assert.True(oLeitung.Anruf.Verbunden)
    End Sub

    <Fact>
    Public Sub TAPI3_wählen_Extern_SchreibtCtiDateiFürTelefonmonitor()
        Using tmp As New TempOrdner
            syKonstanten.gTAPIextern = True
            ' In external mode the call is written as a .cti file below gUserApplPath, whose temp
            ' folder the test creates beforehand.
            syKonstanten.gUserApplPath = tmp.Pfad & "/Benutzer"
            Directory.CreateDirectory(tmp.Pfad & "/Benutzer/temp")
            Try
                Systemfunktionen.TAPI3_wählen("0", "+43 (1) 234-56")
            Finally
                syKonstanten.gTAPIextern = False
            End Try

            ' Mit MONO_IOMAP liegt die Datei in Benutzer/temp, sonst trägt ihr Name die Backslashes.
            Dim sDateien() As String = Directory.GetFiles(tmp.Pfad, "*.cti", SearchOption.AllDirectories)
            ' Exactly one file is expected. Its TAPICALL element carries an empty Name and the
            ' number exactly as passed, without the cleaning used on the line path.
            Assert.Single(sDateien)
            Dim xDoc As New XmlDocument
            xDoc.LoadXml(File.ReadAllText(sDateien(0)))
            Assert.Equal("", xDoc("TAPICALL")("Name").InnerText)
            Assert.Equal("+43 (1) 234-56", xDoc("TAPICALL")("Number").InnerText)
        End Using
    End Sub

    ''' <summary>
    ''' Eine Telefonleitung, die die gewählte Nummer festhält.
    ''' </summary>
    Private Class TestLeitung
        Implements TAPI3Lib.ITAddress

        Public Gewählt As String
        Public Anruf As TestAnruf

        Public ReadOnly Property AddressName As String Implements TAPI3Lib.ITAddress.AddressName
            Get
                Return "Testleitung"
            End Get
        End Property

        Public ReadOnly Property EnumerateCalls As TAPI3Lib.IEnumCall Implements TAPI3Lib.ITAddress.EnumerateCalls
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' The destination is recorded and a fresh TestAnruf is returned, so the test can see
        ''' whether it was connected.
        ''' </summary>
        Public Function CreateCall(pDestAddress As String, lAddressType As Integer, lMediaTypes As Integer) As TAPI3Lib.ITBasicCallControl Implements TAPI3Lib.ITAddress.CreateCall
            Gewählt = pDestAddress
            Anruf = New TestAnruf
            Return Anruf
        End Function
    End Class

    Private Class TestAnruf
        Implements TAPI3Lib.ITBasicCallControl

        Public Verbunden As Boolean

        Public Sub Connect(fSync As Boolean) Implements TAPI3Lib.ITBasicCallControl.Connect
            Verbunden = True
        End Sub

        Public Sub Disconnect(code As TAPI3Lib.DISCONNECT_CODE) Implements TAPI3Lib.ITBasicCallControl.Disconnect
            Verbunden = False
        End Sub
    End Class

End Class
