' Restores a window's size and position from the registry for a keyed window and writes them back
' on close. The key in nAufruf controls both that persistence and the function-key handling. Each
' function-key shortcut opens a new, non-modal FormWindow with its own key, so each list remembers
' its own geometry. On close, a first child named ER_DTL also has its own exit handler run.
Imports GBO
Imports VELLENIA

''' <summary>
''' Shared host form. With a non-empty key, its geometry is kept in the registry under "Pelvetor",
''' section "FT" plus the key (for example "FTAD" for "AD"), and F1 to F12 open configured lists.
''' </summary>
Public Class FormWindow
    ''' <summary>
    ''' This stays Nothing when the parameterless constructor is used. Len(Nothing) is 0, so
    ''' ProcessCmdKey and FormWindow_Closing then skip all their keyed work.
    ''' </summary>
    Private nAufruf As String
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal Aufruf As String)
        MyBase.New()
        InitializeComponent()
        ' With an empty key, the window keeps its designer size and position and nothing is read
        ' from the registry.
        If Len(Aufruf) > 0 Then
            nAufruf = Aufruf
            Try
                ' GetSetting returns a string, or the given default if the value is missing.
                ' Assigning it to Integer converts it implicitly. A stored value that is not
                ' numeric throws, and the Catch below applies fixed defaults.
                Dim iHeight As Integer = GetSetting("Pelvetor", "FT" & Aufruf, "Size.Height", 700)
                Dim iWidth As Integer = GetSetting("Pelvetor", "FT" & Aufruf, "Size.Width", 1024)
                Dim iLeft As Integer = GetSetting("Pelvetor", "FT" & Aufruf, "Location.X", 1)
                Dim iTop As Integer = GetSetting("Pelvetor", "FT" & Aufruf, "Location.Y", 1)
                ' Stored values that are too small are replaced. For example, a height of 300
                ' becomes 700, a width of 500 becomes 1024, and a left of -10 becomes 1. The value
                ' -4 is still accepted, which matches the floor that FormWindow_Closing writes.
                If iHeight < 400 Then iHeight = 700
                If iWidth < 600 Then iWidth = 1024
                If iLeft < -4 Then iLeft = 1
                If iTop < -4 Then iTop = 1
                Me.Height = iHeight
                Me.Width = iWidth
                Me.Left = iLeft
                Me.Top = iTop
                ' The stored number is converted to FormWindowState. A Minimized value is changed
                ' to Normal so the window opens visible.
                Me.WindowState = GetSetting("Pelvetor", "FT" & Aufruf, "WindowState", 0)
                If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
            Catch ex As Exception
                Me.Height = 700
                Me.Width = 1024
                Me.Left = 1
                Me.Top = 1
                Me.WindowState = FormWindowState.Normal
            End Try
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            Debug.WriteLine("Formwindow Cmd Exit")
            ' Stores "exit" in the global gCmdRC before closing, for code that checks it after
            ' this window returns.
            gCmdRC = "exit"
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub FormWindow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' When focus leaves the form, it stops staying above other windows.
        Me.TopMost = False
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Only keyed windows act on function keys. Windows without a key pass every key straight
        ' to the base handling.
        If Len(nAufruf) > 0 Then
            Dim cMyOpt As New BENUTZER_OPT
            Dim cFunc As String
            ' F1 to F12 have consecutive Keys values, so this range matches only the plain keys.
            ' With Shift pressed, for example, keyData also carries the Shift modifier bit. That
            ' puts it above F12, so the key falls through to the base handling.
            If keyData >= Keys.F1 And keyData <= Keys.F12 Then
                ' The user's options for gWinUser are read again on each key press, so changes
                ' take effect without a restart. If no record exists, an empty options object is
                ' used instead.
                cMyOpt = cMyOpt.Read_BENUTZER_OPT(gWinUser)
                If cMyOpt Is Nothing Then cMyOpt = New BENUTZER_OPT
                If keyData = Keys.F1 Then cFunc = cMyOpt.USOft01
                If keyData = Keys.F2 Then cFunc = cMyOpt.USOft02
                If keyData = Keys.F3 Then cFunc = cMyOpt.USOft03
                If keyData = Keys.F4 Then cFunc = cMyOpt.USOft04
                If keyData = Keys.F5 Then cFunc = cMyOpt.USOft05
                If keyData = Keys.F6 Then cFunc = cMyOpt.USOft06
                If keyData = Keys.F7 Then cFunc = cMyOpt.USOft07
                If keyData = Keys.F8 Then cFunc = cMyOpt.USOft08
                If keyData = Keys.F9 Then cFunc = cMyOpt.USOft09
                If keyData = Keys.F10 Then cFunc = cMyOpt.USOft10
                If keyData = Keys.F11 Then cFunc = cMyOpt.USOft11
                If keyData = Keys.F12 Then cFunc = cMyOpt.USOft12
                ' Each code is mapped to a list and a window key, which are not always the same
                ' text. For example, AD1 opens a window keyed "AD", while TOP, DPJ, MNG and GEW
                ' use the code itself as the key.
                Select Case cFunc
                    Case "AD1"
                        Dim WinFb As New FormWindow("AD")
                        Dim LST As New Adresse_LST_ADsube
                        LST.Dock = DockStyle.Fill
                        Call LST.Adresse_LST_ADsube_show("", "", "")
                        WinFb.Controls.Add(LST)
                        ' Setting the size from the list replaces the size the constructor just
                        ' restored, while the restored position still applies.
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Adressen"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "GF1"
                        Dim WinFb As New FormWindow("GF")
                        Dim LST As New Gfall_LST_GFgfnummer
                        LST.Dock = DockStyle.Fill
                        ' The case list starts at the date one month before now and is limited to
                        ' the current project in gProjektnr.
                        Call LST.Gfall_LST_GFgfnummer_show(DateAdd(Microsoft.VisualBasic.DateInterval.Month, -1, Now), gProjektnr, "", "")
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Geschäftsfälle"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "PJ1"
                        Dim WinFb As New FormWindow("PJ")
                        Dim LST As New Projekt_LST_PJname
                        LST.Dock = DockStyle.Fill
                        Call LST.Projekt_LST_PJname_show("", gProjektnr)
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Projekte"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "TOP"
                        Dim WinFb As New FormWindow("TOP")
                        Dim LST As New Top_LST_TOPprojektnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Top_LST_TOPprojektnr_show(gProjektnr, "VK", "")
                        ' On this and some other lists, InitLayout is called before the list is
                        ' added to the window.
                        Call LST.InitLayout()
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Einheiten"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "DPJ"
                        Dim WinFb As New FormWindow("DPJ")
                        Dim LST As New Dok_pj_LST_DPJprojektnr_FLR
                        LST.Dock = DockStyle.Fill
                        ' The document list gets a value derived from the current project through
                        ' PROJEKT.GetF_PJprojektnrDok, not gProjektnr itself.
                        Call LST.Dok_pj_LST_DPJprojektnr_FLR_show(PROJEKT.GetF_PJprojektnrDok(gProjektnr), "", -1, "")
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Dokumente"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "MNG"
                        Dim WinFb As New FormWindow("MNG")
                        Dim LST As New Maengel_LST_MNGprojektnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Maengel_LST_MNGprojektnr_show(PROJEKT.GetF_PJprojektnrMng(gProjektnr), "")
                        Call LST.InitLayout()
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Mängel"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "KV1"
                        Dim WinFb As New FormWindow("KV")
                        Dim LST As New Kvertrag_LST_KVKvertragsnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Kvertrag_LST_KVKvertragsnr_show(gProjektnr)
                        LST.InitLayout()
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Kaufverträge"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "AR1"
                        Dim WinFb As New FormWindow("AR")
                        Dim LST As New Ar_LST_ARKarechnungsnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Ar_LST_ARKarechnungsnr_show(gProjektnr, DateTime.MinValue)
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Ausgangsrechnungen"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "GEW"
                        Dim WinFb As New FormWindow("GEW")
                        Dim LST As New Gewerke_LST_GEWprojektnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Gewerke_LST_GEWprojektnr_show(gProjektnr)
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Gewerke"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "WV1"
                        Dim WinFb As New FormWindow("WV")
                        Dim LST As New Wvertrag_LST_WVprojektnr
                        LST.Dock = DockStyle.Fill
                        Call LST.Wvertrag_LST_WVprojektnr_show(gProjektnr)
                        LST.InitLayout()
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Werkverträge"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "ER1"
                        Dim WinFb As New FormWindow("ER")
                        Dim LST As New Er_LST_ERdatum("")
                        Call LST.Er_LST_ERdatum_show(gProjektnr, DateTime.MinValue, 0)
                        LST.InitLayout()
                        ' Here Dock is set after the list is shown and laid out, but still before
                        ' it is added to the window, so it fills the window like the other lists.
                        LST.Dock = DockStyle.Fill
                        WinFb.Controls.Add(LST)
                        WinFb.Height = LST.Height
                        WinFb.Width = LST.Width
                        WinFb.Text = "Eingangsrechnungen"
                        WinFb.ShowInTaskbar = True
                        WinFb.MaximizeBox = True
                        WinFb.MinimizeBox = True
                        WinFb.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                        WinFb.Show()
                    Case "ADs"
                        ' Only the address search object is created here. Nothing else is done
                        ' with the instance in this method.
                        Dim WinFb As New Adresse_SUCHEN_show("")
                    Case "ADn"
                        ' If the security check for "ADRESSE" returns "1", nothing opens, but the
                        ' key is still marked handled further down.
                        If A_BO.GetSecurity(gWinUser, "ADRESSE") = "1" Then
                        Else
                            Dim Adr As New ADRESSE
                            ' Reads record 0 to get the starting data for a new address and shows
                            ' it modally in a key-less window. That window is disposed once the
                            ' dialog closes.
                            Adr = Adr.Read_ADRESSE(0, False)
                            Dim ADR_A As New ADRESSE_Args(Adr)
                            Dim WinFb As New FormWindow
                            Dim ADR_DTL As New ADRESSE_DTL
                            Call ADR_DTL.ADRESSE_DTL_show("", ADR_A, 0, False)
                            WinFb.Controls.Add(ADR_DTL)
                            WinFb.Text = "Neuanlage"
                            WinFb.ShowDialog()
                            WinFb.Dispose()
                        End If
                    Case Else
                        ' A code that is not recognised, including an empty one, gives the key to
                        ' the base handling as if no shortcut were configured.
                        Return MyBase.ProcessCmdKey(msg, keyData)
                End Select
                ' Returning True marks the function key as consumed, so no other control receives
                ' it.
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FormWindow_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Len(nAufruf) > 0 Then
            Try
                ' A minimized window reports an off-screen position, so nothing is saved in that
                ' state. The previously stored geometry then stays in place.
                If Me.WindowState = FormWindowState.Minimized Then
                Else
                    SaveSetting("Pelvetor", "FT" & nAufruf, "Size.Height", Me.Height)
                    SaveSetting("Pelvetor", "FT" & nAufruf, "Size.Width", Me.Width)
                    ' Positions below -4 are saved as -4. For example, X = -8 is stored as -4,
                    ' which the constructor's less-than -4 test accepts unchanged.
                    If Me.Location.X > -4 Then
                        SaveSetting("Pelvetor", "FT" & nAufruf, "Location.X", CStr(Me.Location.X))
                    Else
                        SaveSetting("Pelvetor", "FT" & nAufruf, "Location.X", "-4")
                    End If
                    If Me.Location.Y > -4 Then
                        SaveSetting("Pelvetor", "FT" & nAufruf, "Location.Y", Me.Location.Y)
                    Else
                        SaveSetting("Pelvetor", "FT" & nAufruf, "Location.Y", "-4")
                    End If
                    ' The state is always saved as 0 (Normal), so a maximized window reopens in
                    ' the Normal state at its saved size.
                    SaveSetting("Pelvetor", "FT" & nAufruf, "WindowState", 0)
                End If
            Catch ex As Exception
                ' A save error is shown in a message box and not rethrown, so the window still
                ' closes.
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
            End Try
        End If
        ' This runs for every window, keyed or not. If the first child control is named ER_DTL, it
        ' is cast to Er_DTL and its exit handler is called so that its own closing steps run. Any
        ' error here, such as a failed cast or a missing control, is ignored.
        Try
            If Me.Controls(0).Name = "ER_DTL" Then
                Dim wDTL As New Er_DTL
                wDTL = CType(Me.Controls(0), Er_DTL)
                Call wDTL.cmdExit_Click(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
End Class
