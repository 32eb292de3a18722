Imports System.IO

''' <summary>
''' Globale Konstanten, Variablen und Aufzählungen aller Programmteile. Die Pfade gelten für den
''' Programmstart; die Programme und das AddIn überschreiben sie nach pelvetor.conf, Main.cfg
''' und der Firmen-Anmeldung.
''' </summary>
Public Module syKonstanten

#Region "Aufzählungen"
    ''' <summary>
    ''' Erwarteter Typ für CheckDBNull. Die Namen sind Synonyme von sechs Arten: Text ergibt "",
    ''' Dezimal und Double 0, Ganzzahl 0, Datum Nothing, Boolean False.
    ''' </summary>
    Public Enum enumObjectType
        ''' <summary>
        ''' Every name in this block has the value 0, so any of them can be passed to CheckDBNull
        ''' for a text result. Enum members compare by value, so objString = StrType is True.
        ''' </summary>
        StrType = 0
        StringType = 0
        A_string = 0
        DBString = 0
        Text = 0
        VTString = 0
        VT_STRING = 0
        Zeichen = 0
        clsString = 0
        conString = 0
        eString = 0
        objString = 0
        otString = 0
        [String] = 0

        ''' <summary>
        ''' All names from here to the next blank line share the value 1, so otCurrency, Numeric and
        ''' DecType select the same kind.
        ''' </summary>
        DecType = 1
        DecimalType = 1
        DcmType = 1
        A_decimal = 1
        CurType = 1
        otCurrency = 1
        eDecimal = 1
        gCDec = 1
        Number = 1
        Numeric = 1
        DBNumeric = 1
        objNUM = 1

        ''' <summary>
        ''' The Integer-like and Long-like names all share the value 2, so the name a caller picks
        ''' does not change the result kind.
        ''' </summary>
        IntType = 2
        IntgType = 2
        A_integer = 2
        I4Type = 2
        VTInteger = 2
        DBNumInteger = 2
        LongType = 2
        LngType = 2
        ClngObj = 2
        ObjLong = 2
        clsLong = 2
        otLong = 2
        GLong = 2
        ZahlLng = 2
        VT_I8 = 2

        DblType = 3
        DoubleType = 3
        ObjDbl = 3

        ''' <summary>
        ''' Several names share each value, so turning a value back into a name, as 4.ToString does,
        ''' yields one of these eight names rather than a chosen one.
        ''' </summary>
        DateType = 4
        DateTimeType = 4
        DtmType = 4
        DatTypeDAT = 4
        DBDate = 4
        VT_DATE = 4
        eDate = 4
        gCDate = 4

        ''' <summary>
        ''' The value 5 is the highest used, so no number above 5 is a named kind.
        ''' </summary>
        BoolType = 5
        BolType = 5
        BooleanType = 5
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so a variable of this type left at its default 0 matches none of the
    ''' three members.
    ''' </summary>
    Public Enum MSApplications
        WORD = 1
        EXCEL = 2
        ACCESS = 3
    End Enum
#End Region

#Region "Datenbank"
    ' Die Verbindungen bestehen von Anfang an, damit .State und .ConnectionString vor dem ersten
    ' Connect gelesen werden können.
    Public gCnn As New OleDb.OleDbConnection
    Public gCnnM As New OleDb.OleDbConnection
    Public gCnnT As New OleDb.OleDbConnection
    Public gCnnTemplate As New OleDb.OleDbConnection
    Public gCnnThread As New OleDb.OleDbConnection

    ''' <summary>
    ''' The start-up defaults describe an Access database opened through the Jet provider, and
    ''' gSQLserver stays empty until it is assigned.
    ''' </summary>
    Public gMainDbType As String = "ACC"
    Public gMdbProvider As String = "Microsoft.Jet.OLEDB.4.0"
    Public gSQLprovider As String = "SQLOLEDB.1"
    Public gSQLserver As String = ""
    ' "A" = Access-Datenbank, "S" = SQL Server; dbConnection.Connect setzt den Wert.
    Public gDBsql As String = "A"
    Public gSQLwhere As String = ""
    Public gSQLlimit As String = ""
    ' Anführungszeichen für Textwerte in SQL und HTML
    Public gAZ As String = Chr(34)
#End Region

#Region "Pfade"
    ' Programmverzeichnis: dort liegen PelvetorMain.mdb, PelvetorTemp.mdb und die Vorlagen.
    Public gPath As String = System.Windows.Forms.Application.StartupPath
    ''' <summary>
    ''' A module's field initializers run in declaration order, so these folders exist before
    ''' gTempPath and the database paths below are built from them. A derived line moved above its
    ''' source would be built from Nothing and would start with a bare backslash.
    ''' </summary>
    Public gUserApplPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Pelvetor"
    Public gLocalApplPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Pelvetor"
    Public gProgramDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Pelvetor"
    Public gTempPath As String = gUserApplPath & "\temp"
    ''' <summary>
    ''' gDBT copies gMischPath's value once at start-up, so assigning a new gMischPath later does
    ''' not move gDBT; each has to be set on its own.
    ''' </summary>
    Public gMischPath As String = gUserApplPath
    Public gDBM As String = gPath & "\PelvetorMain.mdb"
    Public gDBT As String = gMischPath & "\PelvetorTemp.mdb"
    Public gDBtemplate As String = gPath & "\PelvetorTemplate.mdb"
    Public gDB As String = ""
    Public gFilePath As String = ""
    Public gFilePath2 As String = ""
    Public gDokPath As String = ""
    Public gPathAddIn As String = ""
    Public gWWWpath As String = ""
    Public gTHdir As String = ""
#End Region

#Region "Benutzer, Firma, Lizenz"
    ''' <summary>
    ''' The address panel writes gWinUser as the responsible user, creator and last changer of a new
    ''' contact, so it should be filled before that panel opens.
    ''' </summary>
    Public gWinUser As String = ""
    Public gPassword As Boolean = False
    Public gFirma As Long = 0
    Public gFirma1 As String = ""
    Public gFirma2 As String = ""
    Public gFirmaPlzOrt As String = ""
    Public gFirmaLand As String = ""
    Public gFirmaUid As String = ""
    ''' <summary>
    ''' "A" is the start-up country, and the address panel preselects it as the country of every new
    ''' address.
    ''' </summary>
    Public gUSRland As String = "A"
    Public gUSRpdf As String = ""
    Public gLicServer As String = ""
    Public gLicDemo As Boolean = False
    Public gLicUnlimited As Boolean = False
    Public gPgmVM As Boolean = False
    Public gPgmGU As Boolean = False
    Public gPgmMV As Boolean = False
    Public gPgmKM As Boolean = False
    Public gPgmOL As Boolean = False
    Public gPgmEF As Boolean = False
    Public gPgmWW As Boolean = False
    Public gPgmEB As Boolean = False
    Public gPgmIP As Integer = 0
    Public gTHpgm As Boolean = False
    Public gTHmail As String = ""
    Public gELO As Boolean = False
    Public gOffice2019 As Boolean = False
    Public gOutlookVersion As String = ""
#End Region

#Region "Arbeitswerte"
    Public rC As String = ""
    Public rC2 As String = ""
    Public rcMsg As Integer = 0
    Public gCmdRC As String = ""
    Public gEventFlag As String = ""
    ''' <summary>
    ''' Adresse_DTL_show stores the mouse position here, calls CalcWindowPos, then sets its form's
    ''' Top to gMousePosY and Left to gMousePosX.
    ''' </summary>
    Public gMousePosX As Integer = 0
    Public gMousePosY As Integer = 0
    ''' <summary>
    ''' 96 is the Windows logical DPI at 100 percent scaling, used here as the start value.
    ''' </summary>
    Public gDPI As Integer = 96
    Public mProjektnr As Long = 0
    Public gProjektnr As Long = 0
    Public StatusBarProjektnr As Long = 0
    Public gAdressnr As Long = 0
    Public gKVertragsnr As Long = 0
    Public gMVertragsnr As Long = 0
    Public gADsube As String = ""
    Public gPJwcd As String = "EUR"
    Public gPJAgenDone As Boolean = False
    Public gVtlSelect As Boolean = False
    Public gStatusBar As Object = Nothing
    Public gLayoutStyle As String = ""
    ''' <summary>
    ''' These three tables are created with no columns and no rows, so reading them before they are
    ''' filled finds nothing.
    ''' </summary>
    Public gInstalledPrinters As New DataTable
    Public gDTcodepos As New DataTable
    Public gDTfldref As New DataTable
    ' Typ-Vorgaben für CheckDBNull in Prüfungen auf leere Felder
    Public gInteger As enumObjectType = enumObjectType.StrType
    Public gLong As enumObjectType = enumObjectType.LongType
#End Region

#Region "Programmoptionen"
    ''' <summary>
    ''' The pattern gives a two-digit day, a two-digit month and a four-digit year, separated by
    ''' dots, so day 5 of month 3 begins with "05.03.".
    ''' </summary>
    Public gDatfmt As String = "dd.MM.yyyy"
    ' das leere Datum: nur spätere Daten gelten als gesetzt
    Public Const NULL_DATE As Date = #1/1/1900#
    Public gGebDatfmt As String = ""
    Public gMwStText As String = "Mehrwertsteuer"
    Public gMwStTextKurz As String = "MwSt"
    Public gMwStPosAnleger As Boolean = False
    Public gMsgBoxHeaderError As String = "Fehler in "
    Public gProjektSicherheit As String = "0"
    Public gProjektnrDefault As String = "J"
    Public gGFcontrol As String = "3"
    Public gDTOcontrol As String = "1"
    Public gParGFseitMonate As Integer = -6
    Public gSecVKpreise As Boolean = False
    Public gKopieVtlFirma As Boolean = False
    Public gWVOutlook As Boolean = False
    Public gWVOutlookReminder As Boolean = False
    Public gWVdoppelt As Boolean = False
    Public gTSTupdate As Boolean = False
    Public gPARSY9 As Object = Nothing
    Public gCustOpt01 As String = ""
    Public gCustOpt02 As String = ""
    Public gCustOpt03 As String = ""
    Public gCustOpt04 As String = ""
    Public gCustOpt05 As String = ""
    Public gCustOpt06 As String = ""
    Public gCustOpt07 As String = ""
    Public gCustOpt08 As String = ""
    Public gCustOpt09 As String = ""
    ''' <summary>
    ''' gCustOpt10 is the only Decimal among the numbered options; all the others start as strings.
    ''' </summary>
    Public gCustOpt10 As Decimal = 0
    Public gCustOpt11 As String = ""
    Public gCustOpt13 As String = ""
    Public gCustOpt14 As String = ""
    Public gCustOpt15 As String = ""
    Public gCustOpt17 As String = ""
    Public gCustOpt18 As String = ""
    Public gCustOpt19 As String = ""
    Public gCustOpt20 As String = ""
    Public gCustOpt21 As String = ""
    Public gCustOpt22 As String = ""
    Public gCustOpt23 As String = ""
    Public gCustOpt24 As String = ""
    Public gCustOpt25 As String = ""
    Public gCustOpt26 As String = ""
    Public gCustOpt27 As String = ""
    Public gCustOpt28 As String = ""
    Public gCustOpt29 As String = ""
    Public gCustOpt30 As String = ""
    Public gCustOpt31 As String = ""
    Public gCustOpt32 As String = ""
    Public gCustOpt33 As String = ""
    Public gCustOpt34 As String = ""
    Public gCustOpt35 As String = ""
    ' Zwei Schalter: 1. Stelle Abschluss-Email, 2. Stelle Mängel direkt erledigen
    Public gCustOpt37 As String = "NN"
    Public gCustOpt38 As String = ""
    Public gCustOpt40 As String = ""
    Public gCustOpt41 As String = ""
    Public gCustOpt42 As String = ""
    Public gCustOpt44 As String = ""
    Public gCustOpt45 As String = ""
    Public gCustOpt46 As String = ""
    Public gCustOpt51 As String = ""
#End Region

#Region "E-Mail"
    Public gMailFont As String = "Arial"
    ''' <summary>
    ''' The size is an Integer, so fractional point sizes cannot be kept here.
    ''' </summary>
    Public gMailFontSize As Integer = 10
    Public gMailsubject As String = "N"
    Public gMailDelMov As String = ""
    Public gMsgfileForward As Boolean = False
    Public gSaveMail As Boolean = False
    Public gMangelMailTo As String = ""
    Public gMangelMailSubject As String = ""
    Public gMangelMailBody As String = ""
#End Region

#Region "Telefon"
    ''' <summary>
    ''' The line starts as Nothing, so any code that uses gTAPIline must check for Nothing until a
    ''' line has been assigned.
    ''' </summary>
    Public gTAPIline As TAPI3Lib.ITAddress = Nothing
    Public gTAPIextern As Boolean = False
    Public gTAPIactive As Boolean = False
    Public gTAPIunknownMsg As Boolean = False
    Public gTAPImin As String = "N"
    Public gTapiDelay As Integer = 10
    Public gTelInTermin As Boolean = False
#End Region

#Region "Darstellung"
    ' InitApp füllt die Erscheinungsbilder.
    Public gAppDisabled As New Infragistics.Win.Appearance
    ''' <summary>
    ''' ADRESSE_DTL_colors assigns these same instances to its controls, so each Appearance object
    ''' is shared by every control that receives it. Changing one property therefore changes all of
    ''' those controls at once.
    ''' </summary>
    Public gAppHeader As New Infragistics.Win.Appearance
    Public gAppBottom As New Infragistics.Win.Appearance
    Public gAppTab As New Infragistics.Win.Appearance
    Public gAppTabActiv As New Infragistics.Win.Appearance
    Public gAppTabClient As New Infragistics.Win.Appearance
    Public gappGridHdr As New Infragistics.Win.Appearance
    Public gappGridRow As New Infragistics.Win.Appearance

    ' LoadIcons füllt Bildlisten und Symbole.
    Public gIcon16 As New ImageList
    Public gIcon48 As New ImageList
    ''' <summary>
    ''' Declared without New, the bitmaps stay Nothing until assigned, unlike the two image lists
    ''' above.
    ''' </summary>
    Public gIconAR As Bitmap
    Public gIconAtt As Bitmap
    Public gIconDocument As Bitmap
    Public gIconER As Bitmap
    Public gIconERbc As Bitmap
    Public gIconERelo As Bitmap
    Public gIconExcel As Bitmap
    Public gIconImg As Bitmap
    Public gIconKV As Bitmap
    Public gIconMG As Bitmap
    Public gIconMsg As Bitmap
    Public gIconNT As Bitmap
    Public gIconPdf As Bitmap
    Public gIconPhone As Bitmap
    Public gIconPin As Bitmap
    Public gIconVersion As Bitmap
    Public gIconWord As Bitmap
    Public gIconWV As Bitmap
    Public gIconZF As Bitmap
#End Region

#Region "Shell"
    ''' <summary>
    ''' Es gibt kein eigenes Desktop-Fenster; 0 steht für den Desktop.
    ''' </summary>
    Public Function GetDesktopWindow() As Integer
        ' shellexecute never reads its hwnd argument, so returning 0 here has no effect on how a
        ' file is opened.
        Return 0
    End Function

    ''' <summary>
    ''' Öffnet Datei, Ordner oder Programm mit dem Standardprogramm des Desktops. Ergebnis wie
    ''' ShellExecute: über 32 bei Erfolg, 2 = Datei nicht gefunden, 3 = Pfad nicht gefunden,
    ''' 31 = kein Programm zugeordnet.
    ''' </summary>
    Public Function shellexecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String,
                                 ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        ' If turns a Nothing file into an empty string. Trim strips quote characters from both
        ' ends only, so a quoted path with spaces arrives unquoted while inner quotes stay.
        Dim sDatei As String = If(lpFile, "").Trim(""""c)
        ' A relative name is joined with lpDirectory only when the joined file exists. For
        ' example, "brief.docx" with "C:\Docs" becomes "C:\Docs\brief.docx"; otherwise the name
        ' stays relative.
        If Len(lpDirectory) > 0 And Not Path.IsPathRooted(sDatei) Then
            If File.Exists(Path.Combine(lpDirectory, sDatei)) Then sDatei = Path.Combine(lpDirectory, sDatei)
        End If
        ' Only names that contain a separator are checked here, so a bare name such as "notepad"
        ' goes on to Process.Start for the shell to look up. A missing "C:\Docs\x.pdf" returns 2
        ' when C:\Docs exists and 3 when it does not.
        If (sDatei.Contains("\") Or sDatei.Contains("/")) And Not File.Exists(sDatei) And Not Directory.Exists(sDatei) Then
            If Directory.Exists(Path.GetDirectoryName(sDatei)) Then Return 2 Else Return 3
        End If
        Try
            Dim psi As New ProcessStartInfo(sDatei, If(lpParameters, ""))
            psi.UseShellExecute = True
            ' An empty operation or "open" leaves the default verb. Any other operation is
            ' lowercased, so "Print" becomes the verb "print".
            If Len(lpOperation) > 0 And LCase(lpOperation) <> "open" Then psi.Verb = LCase(lpOperation)
            ' A working directory that does not exist is ignored instead of making the start fail.
            If Len(lpDirectory) > 0 AndAlso Directory.Exists(lpDirectory) Then psi.WorkingDirectory = lpDirectory
            Process.Start(psi)
            ' Process.Start does not wait for the program, so 42, a value above 32, only reports
            ' that the start was handed to the shell.
            Return 42
        Catch ex As System.ComponentModel.Win32Exception When Directory.Exists(sDatei)
            ' Ordner startet Mono nicht selbst (Dokumente gibt die Pfad-Bibliothek weiter): an den Öffner des Desktops (xdg-open)
            Try
                ' The path is wrapped in gAZ quote characters so that a name with spaces reaches
                ' xdg-open as one argument. UseShellExecute False starts it as an ordinary
                ' program.
                Process.Start(New ProcessStartInfo("xdg-open", gAZ & sDatei & gAZ) With {.UseShellExecute = False})
                Return 42
            Catch
                ' If xdg-open itself cannot be started, the folder case reports 31.
                Return 31
            End Try
        Catch ex As System.ComponentModel.Win32Exception
            ' Native codes from 1 to 32 pass through unchanged, so 2 stays 2. A code of 0 or
            ' anything above 32 becomes 31, which keeps every failure at or below 32.
            Return If(ex.NativeErrorCode > 0 And ex.NativeErrorCode <= 32, ex.NativeErrorCode, 31)
        Catch ex As Exception
            ' Any other exception from the start step, such as Process.Start rejecting an empty
            ' file name, also gives 31 instead of reaching the caller.
            Return 31
        End Try
    End Function
#End Region

End Module
