' Part of the main form that reads the startup settings, identifies callers by phone number and
' remembers the window geometry. Each settings reader loads pelvetor.conf from the startup folder
' again and reads one child of the CONFIG root. If the file, the root or the element is missing,
' it returns a fixed or global default instead. A phone number is turned into an address number by
' LIKE queries on ACIcti that use shorter and shorter prefixes. On every resize end, the window's
' normal-state size and position are written with SaveSetting.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.IO.File
Imports System.Linq
Imports Pelvetor.GBO
Imports Pelvetor.GBO.DokVideo
Imports GBO
Imports GBO.Programmoptionen
Imports GUI
Imports VELLENIA.syKonstanten
Imports GCON.Extensions
Imports System.Xml

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Depth-first, late-bound search for the folder whose FullFolderPath equals
    ''' SynchOutlookFolder. A folder's subfolders are searched before its next sibling, and the
    ''' first match at any depth is returned.
    ''' </summary>
    Private Function FindContactFolder(ByVal F As Object) As Object

        Dim ObjFolders As Object
        For Each ObjFolders In F
            If ObjFolders.FullFolderPath = SynchOutlookFolder Then
                FindContactFolder = ObjFolders
                Exit Function
            End If
            If ObjFolders.Folders.Count > 0 Then
                Dim HFolder As Object
                ' A failure inside one subtree, such as a folder whose Folders cannot be read, is
                ' only traced. It does not end the search of the remaining siblings.
                Try
                    HFolder = FindContactFolder(ObjFolders.Folders)
                Catch ex As Exception
                    Trace.WriteLine(ex.ToString)
                End Try
                If Not HFolder Is Nothing Then
                    FindContactFolder = HFolder
                    Exit Function
                End If
            End If
        Next ObjFolders
        ' Reached when no folder at this level or below matched.
        FindContactFolder = Nothing
    End Function


    ''' <summary>
    ''' Like every Get* function here, this reloads pelvetor.conf. A missing file, CONFIG node or
    ''' element throws, and the default is returned.
    ''' </summary>
    Private Function GetMischPfad() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim HMisch As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                HMisch = xmlDoc.Item("CONFIG").Item("MergePath").InnerText
                ' An empty MergePath element is treated like a missing one.
                If Len(HMisch) > 0 Then
                    ' Only a non-empty MergePath also sets gDBT, e.g. "D:\Merge" gives
                    ' "D:\Merge\PelvetorTemp.mdb". On fallback gDBT is left as it was.
                    gDBT = HMisch & "\PelvetorTemp.mdb"
                    Return HMisch
                Else
                    Return gMischPath
                End If
            Catch ex As Exception
                Return gMischPath
            End Try

        Catch
            Return gMischPath
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty string both when PgmPath is empty and when it cannot be read, so a caller
    ''' cannot tell the two cases apart.
    ''' </summary>
    Private Function GetPgmPath() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pPath As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                pPath = xmlDoc.Item("CONFIG").Item("PgmPath").InnerText
                If Len(pPath) > 0 Then
                    Return pPath
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try

        Catch
            Return ""
        End Try
    End Function
    Private Function GetSqlProvider() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pPath As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' The element text is returned unchanged, even when it is empty. Only a read
                ' failure gives SQLOLEDB.1.
                pPath = xmlDoc.Item("CONFIG").Item("SqlProvider").InnerText
                Return pPath
            Catch ex As Exception
                Return "SQLOLEDB.1"
            End Try

        Catch
            Return "SQLOLEDB.1"
        End Try
    End Function
    Private Function GetMdbProvider() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim mProvider As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' As with SqlProvider, an empty element yields an empty provider string. Only a
                ' read failure falls back to the Jet provider.
                mProvider = xmlDoc.Item("CONFIG").Item("MdbProvider").InnerText
                Return mProvider
            Catch ex As Exception
                Return "Microsoft.Jet.OLEDB.4.0"
            End Try

        Catch
            Return "Microsoft.Jet.OLEDB.4.0"
        End Try
    End Function
    Private Function GetMainDB() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pMainDB As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' The text is passed through as is, so any value other than the default ACC
                ' reaches the caller unchecked.
                pMainDB = xmlDoc.Item("CONFIG").Item("MainDB").InnerText
                Return pMainDB
            Catch ex As Exception
                Return "ACC"
            End Try

        Catch
            Return "ACC"
        End Try
    End Function
    Private Function Get_gPassword() As Boolean
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim HPass As Boolean = False

            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' Only the text True turns the flag on. Any other text, including an empty
                ' element, leaves it False.
                If xmlDoc.Item("CONFIG").Item("MandatoryPassword").InnerText = "True" Then

                    HPass = True

                End If
                Return HPass
            Catch ex As Exception
                Return False
            End Try

        Catch
            Return False
        End Try
    End Function
    Private Function Get_MaxInstances() As Long
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim sT As Long
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' With Option Strict Off, the text is converted implicitly to Long. For example,
                ' "3" gives 3, while "abc" throws InvalidCastException and falls through to the
                ' default 1.
                sT = xmlDoc.Item("CONFIG").Item("MaxInstances").InnerText
                Return sT
            Catch ex As Exception
                Return 1
            End Try

        Catch
            Return 1
        End Try
    End Function
    Private Function GetWWWpfad() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim HMisch As String
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                HMisch = xmlDoc.Item("CONFIG").Item("wwwPath").InnerText
                If Len(HMisch) > 0 Then
                    ' The Windows user name is appended with no separator. For example, wwwPath
                    ' "C:\www\" and user demo give "C:\www\demo", so the configured path needs its
                    ' own trailing backslash.
                    HMisch = HMisch & gWinUser
                    Return HMisch
                Else
                    Return gTempPath
                End If
            Catch ex As Exception
                Return gTempPath
            End Try

        Catch
            Return gTempPath
        End Try
    End Function
    Private Function GetOffice2019() As Boolean
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pwww As Boolean = True
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' Only the text False switches this off. A missing file or element, or any other
                ' text, leaves the result True.
                If xmlDoc.Item("CONFIG").Item("MultipleDragDrop").InnerText = "False" Then
                    pwww = False
                End If
                Return pwww
            Catch ex As Exception
                Return True
            End Try

        Catch
            Return True
        End Try
    End Function
    Private Function GetTAPIextern() As Boolean
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pwww As Boolean = False
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' The flag is True only for the text True in Telefonmonitor. A read failure inside
                ' the inner block gives False.
                If xmlDoc.Item("CONFIG").Item("Telefonmonitor").InnerText = "True" Then
                    pwww = True
                End If
                Return pwww
            Catch ex As Exception
                Return False
            End Try

        Catch
            Return True
        End Try
    End Function
    Private Function GetELOflag() As Boolean
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim pwww As Boolean = False
            Try
                xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
                ' Reads the same way as Telefonmonitor: only the text True in ELO sets the flag.
                If xmlDoc.Item("CONFIG").Item("ELO").InnerText = "True" Then
                    pwww = True
                End If
                Return pwww
            Catch ex As Exception
                Return False
            End Try

        Catch
            Return True
        End Try
    End Function
    Private Function GetgFilePath2() As String
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            Dim gFP2 As String
            ' All steps share one Try here, so any read failure, or an empty FilePath2, gives an
            ' empty string.
            xmlDoc.Load(Application.StartupPath & "\pelvetor.conf")
            gFP2 = xmlDoc.Item("CONFIG").Item("FilePath2").InnerText
            If Len(gFP2) > 0 Then
                Return gFP2
            Else
                Return ""
            End If

        Catch
            Return ""
        End Try
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll")>
    Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
    End Function

    Private Function PhoneIconCopy() As System.Drawing.Icon
        ' GetHicon creates a new native icon handle on every call. The Finally block frees that
        ' handle with DestroyIcon even when FromHandle or Clone throws, so only the cloned Icon
        ' leaves the method.
        Dim hIcon As IntPtr = gIconPhone.GetHicon
        Try
            Return CType(System.Drawing.Icon.FromHandle(hIcon).Clone, System.Drawing.Icon)
        Finally
            Try
                ' The Boolean result of DestroyIcon is not checked, and any exception is swallowed
                ' so the Finally block cannot throw.
                DestroyIcon(hIcon)
            Catch ex As Exception
            End Try
        End Try
    End Function

    Private Sub UltraExplorerBar1_DoubleClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolDoubleClick
        Dim nChannel As TAPI3Lib.ITAddress
        Dim gAppRoleID As Long
        Dim nN As String = "05550100000"
        Dim TestTel As String = "00005550100123"
        ' Runs only for the Windows users demo and pelvetor, compared case-insensitively. Everyone
        ' else leaves at once.
        If gWinUser.ToLower <> "demo" And gWinUser.ToLower <> "pelvetor" Then
            Exit Sub
        End If
        Dim HTAPI As Boolean = False
        Dim ABox As New KAMPR
        If PARKMP.x1 = "J" Then
        End If

        ' --------------- Show contact on caller ID (without editor) ------------
        ' --------------- Testcode Anfang ------------
        Dim m As New FormWindow
        Dim c As New TAPI_Incoming
        m.Controls.Add(c)
        ' Fills the TAPI_Incoming control for the fixed number TestTel. Its CallUnknown and
        ' CallKnownName then decide which branch below runs.
        c.TAPI_show(Nothing, Nothing, nChannel, TestTel)
        ' --------------- Testcode Ende ------------

        If c.CallUnknown Then
            If HTAPI Then

            End If

            If gTAPIunknownMsg Then
                m.ShowInTaskbar = True
                ' The title is the short time plus the word unbekannt, for example "14:05 -
                ' unbekannt". The time format follows the current culture.
                m.Text = Now().ToShortTimeString & " " & "- " & "unbekannt"
                m.StartPosition = FormStartPosition.WindowsDefaultLocation
                m.Icon = PhoneIconCopy()

                ' gTAPImin "N" activates, focuses and raises the window; "M" starts it minimized;
                ' "K" skips Show, so no window appears. Any other value shows it normally without
                ' raising it.
                If gTAPImin = "N" Then m.Activate()
                If gTAPImin = "N" Then m.Focus()
                If gTAPImin = "N" Then m.BringToFront()
                If gTAPImin = "M" Then m.WindowState = FormWindowState.Minimized

                If gTAPImin <> "K" Then m.Show()
            End If
        Else
            cTAPI.AnrufListeAdd(c.CallKnownName, TestTel)
            m.ShowInTaskbar = True
            m.Text = Now().ToShortTimeString & " " & "- " & c.CallKnownName
            ' Known callers appear centered on the screen, while unknown ones use the Windows
            ' default position.
            m.StartPosition = FormStartPosition.CenterScreen
            m.Icon = PhoneIconCopy()

            If gTAPImin = "N" Then m.Activate()
            If gTAPImin = "N" Then m.Focus()
            If gTAPImin = "N" Then m.BringToFront()
            If gTAPImin = "M" Then m.WindowState = FormWindowState.Minimized

            If gTAPImin <> "K" Then m.Show()
        End If


    End Sub
    ''' <summary>
    ''' Returns the ACIadnr of the first address whose ACIcti begins with the number. If nothing
    ''' matches, it retries with up to four trailing digits dropped, one at a time. The result is 0
    ''' when nothing is found or the lookup fails.
    ''' </summary>
    Public Function TAPI_Identify(nNummer As String) As Long
        Dim nFilter01 As String
        Dim nFilter02 As String
        Dim nFilter03 As String
        Dim nFilter04 As String
        Dim nFilter05 As String
        Dim nAdnr As Long
        Dim cAD_CI As New AD_CIListe

        ' Each pass cuts one leading zero while the number starts with "00". For example,
        ' "00049301234" becomes "0049301234" and then "049301234", so a run of zeros shrinks to a
        ' single one.
        While nNummer.StartsWith("00")
            nNummer = nNummer.Substring(1)
        End While
        ' Only when PARTAP.x3 is "J" is the text PARTAP.x2 removed, and only once, and only when
        ' the number starts with it.
        If PARTAP.x3 = "J" Then
            If nNummer.StartsWith(PARTAP.x2) Then
                nNummer = nNummer.Substring(Len(PARTAP.x2))
            End If
        End If
        ' For "049301234", the filters are "049301234%", "04930123%", "0493012%", "049301%" and
        ' "04930%". For numbers of up to four characters, the unused stages keep "|||%", which
        ' avoids a bare "%" that would match every row.
        nFilter01 = nNummer + "%"
        nFilter02 = "|||%"
        nFilter03 = "|||%"
        nFilter04 = "|||%"
        nFilter05 = "|||%"
        If Len(nNummer) > 1 Then nFilter02 = Mid$(nNummer, 1, nNummer.Length - 1) + "%"
        If Len(nNummer) > 2 Then nFilter03 = Mid$(nNummer, 1, nNummer.Length - 2) + "%"
        If Len(nNummer) > 3 Then nFilter04 = Mid$(nNummer, 1, nNummer.Length - 3) + "%"
        If Len(nNummer) > 4 Then nFilter05 = Mid$(nNummer, 1, nNummer.Length - 4) + "%"


        Try
            ' Single quotes are doubled before the filter is placed in the WHERE text. GROUP BY
            ' returns one row per address number.
            cAD_CI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & nFilter01.Replace("'", "''") & "' GROUP BY ACIadnr")
            ' A shorter stage n runs only while the earlier stages found nothing and PARTAP.z1 is
            ' at least n. So z1 = 0 tries the full number only, and z1 = 4 may go down to the
            ' 4-digit-shorter prefix.
            If cAD_CI.Count_AD_CI = 0 And PARTAP.z1 >= 1 Then
                cAD_CI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & nFilter02.Replace("'", "''") & "' GROUP BY ACIadnr")
            End If
            If cAD_CI.Count_AD_CI = 0 And PARTAP.z1 >= 2 Then
                cAD_CI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & nFilter03.Replace("'", "''") & "' GROUP BY ACIadnr")
            End If
            If cAD_CI.Count_AD_CI = 0 And PARTAP.z1 >= 3 Then
                cAD_CI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & nFilter04.Replace("'", "''") & "' GROUP BY ACIadnr")
            End If
            If cAD_CI.Count_AD_CI = 0 And PARTAP.z1 >= 4 Then
                cAD_CI.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & nFilter05.Replace("'", "''") & "' GROUP BY ACIadnr")
            End If

            If cAD_CI.Count_AD_CI > 0 Then
                ' When several address numbers match, the first entry (index 1) decides.
                nAdnr = cAD_CI.Get_AD_CI(1).ACIadnr
            End If
        Catch
        End Try
        ' Any exception during loading leaves nAdnr at 0, the same value as "not found".
        TAPI_Identify = nAdnr

    End Function
    ''' <summary>
    ''' Settings are saved only in the Normal state, so a maximized or minimized geometry is never
    ''' stored. Heights up to 300 are saved as 800 and widths up to 500 as 1024. Coordinates below
    ''' -3 are stored as -4; for example, a window dragged to X = -50 is saved with X = -4.
    ''' </summary>
    Private Sub Main2010_Resize(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Try
            If Me.WindowState = FormWindowState.Normal Then
                If Me.Height > 300 Then
                    SaveSetting("Pelvetor", "Main", "Size.Height", CStr(Me.Height))
                Else
                    SaveSetting("Pelvetor", "Main", "Size.Height", CStr(800))
                End If
                If Me.Width > 500 Then
                    SaveSetting("Pelvetor", "Main", "Size.Width", CStr(Me.Width))
                Else
                    SaveSetting("Pelvetor", "Main", "Size.Width", CStr(1024))
                End If

                If Me.Location.X > -4 Then
                    SaveSetting("Pelvetor", "Main", "Location.X", CStr(Me.Location.X))
                Else
                    SaveSetting("Pelvetor", "Main", "Location.X", CStr(-4))
                End If
                If Me.Location.Y > -4 Then
                    SaveSetting("Pelvetor", "Main", "Location.Y", CStr(Me.Location.Y))
                Else
                    SaveSetting("Pelvetor", "Main", "Location.Y", CStr(-4))
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try
    End Sub

    ''' <summary>
    ''' Application.Run starts a message loop for Splash on the calling thread and blocks until that
    ''' form closes. An abort of that thread is caught and ends the sub, and any other exception is
    ''' ignored.
    ''' </summary>
    Private Sub SplashScreen()
        Try
            Application.Run(New Splash)
        Catch ex1 As Threading.ThreadAbortException
            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

End Class
