' Stands in for cmd.exe and the FTP program, which Shell here cannot start: Shell of a command script (.cmd/.bat)
' carries out its lines as cmd does, starting in the script's folder (a drive line changes nothing, there is one file
' system here; cd, pushd, popd, CHCP; other lines are left out), and FTP -s:script SERVER [> log] stands in for the FTP
' program and its server: the script's put copies the file into the folder PELVETOR_FTP_DIR (default: temp/pelvetor-ftp),
' below it SERVER/<remote folder>, and the log holds the replies as the FTP program writes them. One VB module compiled
' into every VB project; every other Shell goes on to Interaction.Shell.
Imports System.IO
Imports System.Text

Friend Module HostShell

    Friend Function Shell(PathName As String, Optional Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional Wait As Boolean = False, Optional Timeout As Integer = -1) As Integer
        Dim lSkript As String = Trim(PathName).Trim(""""c)
        Dim lEndung As String = LCase(Right(lSkript, 4))
        If (lEndung = ".cmd" Or lEndung = ".bat") AndAlso File.Exists(lSkript) Then
            Skript_ausführen(lSkript)
            Return 0
        End If
        Return Global.Microsoft.VisualBasic.Interaction.Shell(PathName, Style, Wait, Timeout)
    End Function

    ''' <summary>
    ''' Carries out the lines of a command script. Paths stay written as in the script (\ or /), as
    ''' the program writes its own, so both name the same files.
    ''' </summary>
    Private Sub Skript_ausführen(ByVal nSkript As String)
        Dim lOrdner As String = nSkript.Substring(0, Math.Max(0, nSkript.LastIndexOfAny({"\"c, "/"c})))
        Dim lStapel As New Stack(Of String)
        Dim lCodepage As Integer = 850
        For Each lZeile As String In File.ReadAllLines(nSkript)
            Dim lBefehl As String = Trim(lZeile)
            Dim lWort As String = LCase(lBefehl.Split(" "c)(0))
            Dim lRest As String = Trim(Mid(lBefehl, Len(lWort) + 1)).Trim(""""c)
            Select Case lWort
                Case "cd", "pushd"
                    If lWort = "pushd" Then lStapel.Push(lOrdner)
                    If Directory.Exists(Pfad(lOrdner, lRest)) Then lOrdner = Pfad(lOrdner, lRest).TrimEnd("\"c, "/"c)
                Case "popd"
                    If lStapel.Count > 0 Then lOrdner = lStapel.Pop()
                Case "chcp"
                    lCodepage = CInt(Val(lRest))
                Case "ftp"
                    Ftp(lOrdner, lRest, lCodepage)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' nName in the folder nOrdner, unless it starts at a root (\, / or a drive).
    ''' </summary>
    Private Function Pfad(ByVal nOrdner As String, ByVal nName As String) As String
        If nName.StartsWith("\") Or nName.StartsWith("/") Or Mid(nName, 2, 1) = ":" Then Return nName
        Return nOrdner & "\" & nName
    End Function

    ''' <summary>
    ''' FTP -i -n -s:script SERVER > log: runs the script against the server's folder (user,
    ''' binary/ascii, quote pasv, cd, put, quit) and writes the replies to the log.
    ''' </summary>
    Private Sub Ftp(ByVal nOrdner As String, ByVal nArgumente As String, ByVal nCodepage As Integer)
        Dim lLog As String = "", lAnhängen As Boolean = False
        Dim i As Integer = nArgumente.IndexOf(">"c)
        If i >= 0 Then
            lAnhängen = nArgumente.Substring(i).StartsWith(">>")
            lLog = Pfad(nOrdner, Trim(nArgumente.Substring(i).TrimStart(">"c)).Trim(""""c))
            nArgumente = nArgumente.Substring(0, i)
        End If
        Dim lSkript As String = "", lServer As String = ""
        For Each a As String In nArgumente.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            If LCase(a).StartsWith("-s:") Then
                lSkript = Pfad(nOrdner, a.Substring(3).Trim(""""c))
            ElseIf Not a.StartsWith("-") Then
                lServer = a
            End If
        Next

        Dim lAusgabe As New List(Of String)
        If lServer <> "" Then
            lAusgabe.Add("Verbindung mit " & lServer & " wurde hergestellt.")
            lAusgabe.Add("220 " & lServer & " FTP server ready.")
        End If
        If Not File.Exists(lSkript) Then
            lAusgabe.Add("Fehler beim Öffnen der Skriptdatei " & lSkript & ".")
        Else
            Dim lZeilen As String() = File.ReadAllLines(lSkript, Encoding.GetEncoding(1252))
            Dim lFern As New List(Of String)
            Dim n As Integer = 0
            While n < lZeilen.Length
                Dim lZeile As String = Trim(lZeilen(n)) : n += 1
                If lZeile = "" Then Continue While
                Dim lTeile As String() = lZeile.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim lWort As String = LCase(lTeile(0))
                lAusgabe.Add("ftp> " & If(lWort = "user", "user", lZeile))
                If lServer = "" And lWort <> "quit" And lWort <> "bye" Then
                    lAusgabe.Add("Nicht verbunden.")
                    Continue While
                End If
                Select Case lWort
                    Case "user"
                        ' without name and password they are the script's next lines
                        Dim lBenutzer As String = If(lTeile.Length > 1, lTeile(1), If(n < lZeilen.Length, Trim(lZeilen(n)), ""))
                        If lTeile.Length < 2 Then n += 1
                        If lTeile.Length < 3 Then n += 1
                        lAusgabe.Add("331 Password required for " & lBenutzer & ".")
                        lAusgabe.Add("230 User " & lBenutzer & " logged in.")
                    Case "binary", "ascii"
                        lAusgabe.Add("200 Type set to " & If(lWort = "binary", "I", "A") & ".")
                    Case "quote"
                        If lTeile.Length > 1 AndAlso LCase(lTeile(1)) = "pasv" Then
                            lAusgabe.Add("227 Entering Passive Mode (127,0,0,1,0,0).")
                        Else
                            lAusgabe.Add("502 Command not implemented.")
                        End If
                    Case "cd"
                        Dim lZiel As String = Trim(Mid(lZeile, 3)).Replace("\"c, "/"c)
                        If lZiel.StartsWith("/") Then lFern.Clear()
                        For Each t As String In lZiel.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                            If t = ".." Then
                                If lFern.Count > 0 Then lFern.RemoveAt(lFern.Count - 1)
                            ElseIf t <> "." Then
                                lFern.Add(t)
                            End If
                        Next
                        lAusgabe.Add("250 CWD command successful. ""/" & String.Join("/", lFern) & """ is current directory.")
                    Case "put"
                        Dim lDatei As String = Pfad(nOrdner, If(lTeile.Length > 1, lTeile(1), ""))
                        If Not File.Exists(lDatei) Then
                            lAusgabe.Add(lDatei & ": Datei nicht gefunden")
                            Continue While
                        End If
                        Dim lName As String = If(lTeile.Length > 2, lTeile(2), lTeile(1))
                        Dim lZielOrdner As String = Path.Combine({Ftp_Ordner(), lServer}.Concat(lFern).ToArray())
                        Directory.CreateDirectory(lZielOrdner)
                        File.Copy(lDatei, Path.Combine(lZielOrdner, lName), True)
                        lAusgabe.Add("200 PORT command successful.")
                        lAusgabe.Add("150 Opening BINARY mode data connection for " & lName & ".")
                        lAusgabe.Add("226 Transfer complete.")
                        lAusgabe.Add("ftp: " & New FileInfo(lDatei).Length & " Bytes gesendet in 0,00Sekunden.")
                    Case "quit", "bye"
                        If lServer <> "" Then lAusgabe.Add("221 Goodbye.")
                        Exit While
                    Case Else
                        lAusgabe.Add("Ungültiger Befehl.")
                End Select
            End While
        End If

        If lLog <> "" Then
            Using w As New StreamWriter(lLog, lAnhängen, Encoding.GetEncoding(nCodepage))
                For Each s As String In lAusgabe
                    w.WriteLine(s)
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The folder that stands for the FTP servers.
    ''' </summary>
    Private Function Ftp_Ordner() As String
        Dim d As String = Environment.GetEnvironmentVariable("PELVETOR_FTP_DIR")
        If String.IsNullOrEmpty(d) Then d = Path.Combine(Path.GetTempPath(), "pelvetor-ftp")
        Return d
    End Function

End Module
