' Turns stored portal export settings into named fields, and loads IS24 credentials from an XML
' file. Immo_Portale_ExportParms splits the pipe-separated text fields of a GBO.CODE_POS record
' into settings, each in its own Try block. A missing segment or a null field therefore gives a
' default or leaves the field Nothing instead of failing. Immo_Portale_IS24config reads five
' CONFIG child elements from a file in the startup folder. Both constructors swallow errors, so
' callers must accept empty or Nothing members.
Imports System.Xml

Public Class Immo_Portale_ExportParms
    Public Portal As String
    Public Portal2z As String
    Public Status As String
    Public Index As String
    Public Art As String
    Public TeilVoll As String
    Public TeilVollZwingend As String
    Public Anbieter As String
    Public Dateiname As String
    Public Server As String
    Public Benutzer As String
    Public Kennwort As String
    Public FTPmodus As String
    Public FTPdir As String
    Public FTPssh As String
    Public FTPtls As String
    Public Kontingent As Int64
    Public AnzManuell As Int64
    Public TechEmail As String
    Public FeedbackEmail As String
    Public ProjekteOhneEinheit As String
    Public EinheitStattGuidAlsId As String
    Public Masterobjekte As String
    Public IS24token As String
    Public IS24secret As String
#Region "Konstruktor"
    ''' <summary>
    ''' Each pipe-separated position maps to one setting. For example, CTPtxt2 "X|V|J" gives Art
    ''' "X", TeilVoll "V" and Masterobjekte "J". Indexes 3 and 4 then throw IndexOutOfRange, so
    ''' ProjekteOhneEinheit and EinheitStattGuidAlsId stay Nothing.
    ''' </summary>
    Public Sub New(ByVal rCTP As GBO.CODE_POS)
        Try
            Portal = rCTP.CTPtxt1.Split("|"c)(0)
        Catch
            Portal = rCTP.CTPtxt1
        End Try
        Try
            ' Puts every pipe-separated portal name on its own line.
            Portal2z = rCTP.CTPtxt1.Replace("|", vbCrLf)
        Catch
            Portal2z = rCTP.CTPtxt1
        End Try
        Index = rCTP.CTPindex
        Status = rCTP.CTPloek
        Try
            Art = rCTP.CTPtxt2.Split("|"c)(0)
        Catch
            Art = rCTP.CTPtxt2
        End Try
        Try
            ' TeilVollZwingend is filled only when a second segment exists. Without one, TeilVoll
            ' falls back to "T" while TeilVollZwingend stays empty, so only then do the two
            ' differ.
            TeilVoll = rCTP.CTPtxt2.Split("|"c)(1)
            TeilVollZwingend = TeilVoll
        Catch
            TeilVoll = "T"
            TeilVollZwingend = ""
        End Try
        Try
            Masterobjekte = rCTP.CTPtxt2.Split("|"c)(2)
        Catch

        End Try
        Try
            ProjekteOhneEinheit = rCTP.CTPtxt2.Split("|"c)(3)
        Catch

        End Try
        Try
            EinheitStattGuidAlsId = rCTP.CTPtxt2.Split("|"c)(4)
        Catch

        End Try
        Try
            Anbieter = rCTP.CTPtxt3.Split("|"c)(0)
        Catch

        End Try
        Try
            Dateiname = rCTP.CTPtxt3.Split("|"c)(1)
        Catch

        End Try
        Try
            Server = rCTP.CTPtxt4.Split("|"c)(0)
        Catch

        End Try
        Try
            Benutzer = rCTP.CTPtxt4.Split("|"c)(1)
        Catch

        End Try
        Try
            Kennwort = rCTP.CTPtxt4.Split("|"c)(2)
        Catch

        End Try
        Try
            FTPmodus = rCTP.CTPtxt5.Split("|"c)(0)
        Catch
            ' A missing mode falls back to "A". The directory, SSH and TLS settings fall back to
            ' empty strings rather than Nothing.
            FTPmodus = "A"
        End Try
        Try
            FTPdir = rCTP.CTPtxt5.Split("|"c)(1)
        Catch
            FTPdir = ""
        End Try
        Try
            FTPssh = rCTP.CTPtxt5.Split("|"c)(2)
        Catch
            FTPssh = ""
        End Try
        Try
            FTPtls = rCTP.CTPtxt5.Split("|"c)(3)
        Catch
            FTPtls = ""
        End Try
        Try
            FeedbackEmail = rCTP.CTPtxt6.Split("|"c)(0)
        Catch
            FeedbackEmail = ""
        End Try
        Try
            TechEmail = rCTP.CTPtxt6.Split("|"c)(1)
        Catch
            TechEmail = ""
        End Try
        Try
            ' If the conversion fails, the count is 0.
            Kontingent = Convert.ToInt64(rCTP.CTPnum1)
        Catch
            Kontingent = 0
        End Try
        Try
            AnzManuell = Convert.ToInt64(rCTP.CTPnum2)
        Catch
            AnzManuell = 0
        End Try
        Try
            ' These read the whole unsplit fields, so the token overlaps Anbieter and Dateiname.
            ' The secret is trimmed CTPtxt4 joined directly to trimmed CTPtxt5.
            IS24token = Trim(rCTP.CTPtxt3)
        Catch
            IS24token = ""
        End Try
        Try
            IS24secret = Trim(rCTP.CTPtxt4) & Trim(rCTP.CTPtxt5)
        Catch
            IS24secret = ""
        End Try
    End Sub
#End Region
End Class

Public Class Immo_Portale_IS24config
    Public ConsumerKey As String
    Public ConsumerSecret As String
    Public AccessToken As String
    Public AccessTokenSecret As String
    Public BaseUrlPrefix As String
#Region "Konstruktor"
    Public Sub New()
        Dim doc As New XmlDocument
        Try
            ' A load error, a missing CONFIG root or a missing element raises an exception that is
            ' caught silently. Fields assigned before the failure keep their values, and later
            ' ones stay Nothing.
            doc.Load(Application.StartupPath & "\pelvetor.conf")
            'jetzt mit allen Einträgen:
            With doc("CONFIG")
                ConsumerKey = .Item("IS24_ConsumerKey").InnerText
                ConsumerSecret = .Item("IS24_ConsumerSecret").InnerText
                AccessToken = .Item("IS24_AccessToken").InnerText
                AccessTokenSecret = .Item("IS24_AccessTokenSecret").InnerText
                BaseUrlPrefix = .Item("IS24_BaseUrlPrefix").InnerText
            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
