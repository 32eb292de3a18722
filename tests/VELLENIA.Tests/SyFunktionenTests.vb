Imports Xunit
Imports VELLENIA

Public Class SyFunktionenTests

    ''' <summary>
    ''' Midpoints round away from zero: 2.345 at 2 places gives 2.35 and -2.345 gives -2.35, where
    ''' Math.Round's default to-even rule gives 2.34 and -2.34; 2.5 at 0 places gives 3, not 2; and
    ''' 1.004 rounds down to 1.0.
    ''' </summary>
    <Theory>
    <InlineData(2.345, 2, 2.35)>
    <InlineData(-2.345, 2, -2.35)>
    <InlineData(2.5, 0, 3)>
    <InlineData(1.004, 2, 1.0)>
    Public Sub MathRound_RundetHalbeVonNullWeg(nWert As Decimal, nStellen As Integer, nErwartet As Decimal)
        Assert.Equal(nErwartet, syFunktionen.MathRound(nWert, nStellen))
    End Sub

    ''' <summary>
    ''' A fraction is added as two-digit cents over 100, so 2021.07 ends in "07/100" and whole
    ''' amounts get no suffix. German inserts "und" in 1005 but not in 101, and zero gives the
    ''' capitalised "Null".
    ''' </summary>
    <Theory>
    <InlineData(1234.5, "DE", "eintausendzweihundertvierunddreißig 50/100")>
    <InlineData(1005, "DE", "eintausendundfünf")>
    <InlineData(101, "DE", "einhunderteins")>
    <InlineData(2000017, "DE", "zweimillionensiebzehn")>
    <InlineData(0, "DE", "Null")>
    <InlineData(1000, "IT", "mille")>
    <InlineData(2021.07, "IT", "duemilaventuno 07/100")>
    <InlineData(1617, "IT", "milleseicentodiciassette")>
    <InlineData(16, "IT", "sedici")>
    Public Sub Betrag2Wort_SchreibtBetragInWorten(nBetrag As Double, nSprache As String, nErwartet As String)
        Assert.Equal(nErwartet, syFunktionen.Betrag2Wort(nBetrag, nSprache))
    End Sub

    <Fact>
    Public Sub CreateFileName_MitVorlage_LegtDateiImProjektOrdnerAn()
        ' 1234 is padded to 8 digits after the prefix "ANG.", and the folder comes from project
        ' 17. Slash and apostrophe-free joining gives "MüllerSöhne", ", " becomes "_", and the dot
        ' in "final.v2" becomes "_". The ".docx" extension comes from the template name, not from
        ' the title.
        Assert.Equal("\Projekt 17\ANG.00001234.Angebot_MüllerSöhne_final_v2.docx",
                     syFunktionen.CreateFileName(17, 0, 1234, "ANG", "Angebot Müller/Söhne, final.v2", "Vorlage Angebot.docx"))
    End Sub

    <Fact>
    Public Sub CreateFileName_OhneProjekt_LegtDateiImJahresOrdnerDesBereichsAn()
        ' With project 0, the path is the area code plus the current year, and the second number
        ' 56 is padded to 8 digits as well. The ".pdf" is kept from the title and ": " becomes
        ' "_". The returned path stays relative to the temporary gFilePath.
        Using tmp As New TempOrdner
            syKonstanten.gFilePath = tmp.Pfad & "/Dokumente"
            Assert.Equal("\WV\" & Now.Year & "\WV.00001234.00000056.Bericht_Mängel_1.pdf",
                         syFunktionen.CreateFileName(0, 56, 1234, "WV", "Bericht: Mängel 1.pdf"))
        End Using
    End Sub

    <Fact>
    Public Sub CleanFileName_ErsetztTrennerUndBehältEndung()
        ' Unlike CreateFileName, the inner ".v2" survives here and the apostrophes are dropped;
        ' Nothing gives an empty string instead of an exception.
        Assert.Equal("Rechnung_17_Müller_Ärger.v2.pdf", syFunktionen.CleanFileName("Rechnung 17, Müller 'Ärger'.v2.pdf"))
        Assert.Equal("", syFunktionen.CleanFileName(Nothing))
    End Sub

    ''' <summary>
    ''' DBNull becomes the default of the requested type: "" for both string codes, 0 for the
    ''' numeric ones, False for Boolean and Nothing for Date.
    ''' </summary>
    <Theory>
    <InlineData(syKonstanten.enumObjectType.StrType, "")>
    <InlineData(syKonstanten.enumObjectType.eString, "")>
    <InlineData(syKonstanten.enumObjectType.IntType, 0)>
    <InlineData(syKonstanten.enumObjectType.LongType, 0)>
    <InlineData(syKonstanten.enumObjectType.DblType, 0.0)>
    <InlineData(syKonstanten.enumObjectType.A_decimal, 0.0)>
    <InlineData(syKonstanten.enumObjectType.BoolType, False)>
    <InlineData(syKonstanten.enumObjectType.DateType, Nothing)>
    Public Sub CheckDBNull_ErsetztDBNullJeNachTyp(nTyp As syKonstanten.enumObjectType, nErwartet As Object)
        Assert.Equal(nErwartet, syFunktionen.CheckDBNull(DBNull.Value, nTyp))
    End Sub

    <Fact>
    Public Sub CheckDBNull_LässtWerteUnverändert()
        ' A value that is not DBNull comes back unchanged even when the type code does not match,
        ' such as a Long with StrType.
        Assert.Equal(42L, syFunktionen.CheckDBNull(42L, syKonstanten.enumObjectType.StrType))
        Assert.Equal("Text", syFunktionen.CheckDBNull("Text", syKonstanten.enumObjectType.IntType))
    End Sub

    <Fact>
    Public Sub CreateDirectory_WindowsPfad_LegtFehlendeElternordnerAn()
        ' wie Main_Load in einem neuen Benutzerkonto: gUserApplPath = ApplicationData & "\Pelvetor", ohne ApplicationData
        Using tmp As New TempOrdner
            ' The path mixes slashes with backslashes, and none of home, .config or Pelvetor
            ' exists yet. The check with forward slashes below only holds if CreateDirectory
            ' treats the backslashes as separators and creates every missing parent.
            Dim sPfad As String = tmp.Pfad & "/home/.config" & "\Pelvetor"
            Assert.True(syFunktionen.CreateDirectory(sPfad & "\temp"))
            Assert.True(syFunktionen.FolderExists(sPfad))
            Assert.True(IO.Directory.Exists(tmp.Pfad & "/home/.config/Pelvetor/temp"))
        End Using
    End Sub

End Class
