' Loads the last user and company number from HKCU\Software\Pelvetor and shows them in a
' Firma_SignOn control inside a modal FormWindow. Construction blocks until that dialog closes.
' Unless gCmdRC is "exit", it then saves the chosen user and company back to the registry. Callers
' create the object and read its Erg fields, which are copied from the control at the very end.
Imports VELLENIA

Public Class Firma_SignOn_show
    Public ErgUser As String
    Public ErgFirma As Long
    Public ErgFirmenname As String
    Public ErgPathDB As String
    Public ErgPathDokVorl As String
    Public ErgPathDokAbl As String
    Public ErgLayoutReset As String
    Public ErgStyle As String
    '------------------------------------------------------------------
    '   Start with UserName = xUser or "" 
    '       CurrentUser anstatt LocalMachine
    '------------------------------------------------------------------
    Public Sub New(xUser As String, xFirma As Long)
        Dim MyForm As New FormWindow
        Dim MySignOn As New Firma_SignOn
        Dim Hkey As Microsoft.Win32.RegistryKey
        Dim hkeyFi As Microsoft.Win32.RegistryKey
        '-----------------------
        ' letzten User lesen
        '-----------------------
        Hkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        ' On first run the key is created, reopened writable and seeded with LastFirma "1", plus
        ' LastUser only when the caller passed a non-empty name.
        If Hkey Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            '
            Hkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            Hkey.SetValue("LastFirma", "1")
            If Len(xUser) > 0 Then
                Hkey.SetValue("LastUser", xUser)
            End If
        End If
        Dim wtlastApp As String
        Try
            ' If LastUser is absent, the exception is swallowed and wtlastApp stays Nothing.
            wtlastApp = Hkey.GetValue("LastUser").ToString
        Catch ex As Exception
        End Try
        '
        hkeyFi = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If hkeyFi Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            '
            hkeyFi = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            hkeyFi.SetValue("LastFirma", "1")
        End If
        Dim wtlastFirma As String
        Try
            wtlastFirma = hkeyFi.GetValue("LastFirma").ToString
            ' The stored string, e.g. "1", becomes gFirma = 1 before the dialog is shown.
            gFirma = CLng(wtlastFirma)
        Catch ex As Exception
        End Try

        ' The registry values replace the arguments, so xUser only matters for seeding on first
        ' run.
        xUser = wtlastApp
        xFirma = CLng(wtlastFirma)
        '------------------------------------------
        '
        '------------------------------------------
        MyForm.Controls.Add(MySignOn)
        ' The control is added to the form before it is initialised with the user and company.
        MySignOn.Firma_SignOn_show(xUser, xFirma)
        '
        MyForm.StartPosition = FormStartPosition.CenterParent
        MyForm.Text = "Pelvetor-Anmeldung"
        '
        'set the accept button
        '
        MyForm.AcceptButton = MySignOn.cmdOK
        MyForm.BringToFront()
        '
        MyForm.ShowInTaskbar = True
        '
        MyForm.ShowDialog()
        MyForm.Dispose()

        '--------------------------
        Trace.WriteLine("Sign-On=" & CStr(MySignOn.ErgFirma) & " | " & MySignOn.ErgUser)

        '--------------------------
        '
        '-----------------------
        ' neuen User speichern
        '------------------------
        If gCmdRC <> "exit" Then
            Try
                Hkey.SetValue("LastUser", MySignOn.ErgUser)
                ' LastFirma is written here as a Long but seeded as the string "1"; the ToString
                ' read above handles both.
                Hkey.SetValue("LastFirma", MySignOn.ErgFirma)
                ' Flush writes the key at once; Mono would write it seconds later, after the telephone monitor started next has read it.
                Hkey.Flush()
            Catch ex As Exception
            End Try
        End If
        ' Hkey and hkeyFi stay open: under Mono closing one key drops every open key of this path
        ' in the process (Flush above writes the values).
        '
        ErgUser = MySignOn.ErgUser
        ' These are copied whether or not the registry was updated.
        ErgFirma = MySignOn.ErgFirma
        ErgFirmenname = MySignOn.ErgFirmenname
        ErgPathDB = MySignOn.ErgPathDB
        ErgPathDokVorl = MySignOn.ErgPathDokVorl
        ErgPathDokAbl = MySignOn.ErgPathDokAbl
        ErgLayoutReset = MySignOn.ErgLayoutReset
        ErgStyle = MySignOn.ErgStyle

    End Sub
End Class
