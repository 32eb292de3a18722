' Loads embedded images into shared icon fields and image lists, ends the program when the user's
' login record shows a sign-off or a login from another session, and turns F1–F12 into per-user
' shortcuts that open list windows. The timer handler and the key handler both read user records
' keyed by syKonstanten.gWinUser. The timer works in two ticks through ForcePgmEnd: the tick that
' detects the condition sets the flag, changes the interval and warns, and a later tick calls
' mExit_Click. Key presses are passed on to base processing after any shortcut, except when the
' new-address shortcut is refused.
Imports VELLENIA
Imports GBO
Imports GUI

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

#Region "Non Menu Functions"

    ''' <summary>
    ''' Each Bitmap(Type, String) loads a manifest resource from the assembly of this form's type,
    ''' resolved against that type's namespace, so a renamed or missing image throws here. The
    ''' function has no Return, so callers get Nothing.
    ''' </summary>
    Public Function LoadIcons() As Object
        Dim t As Type = Me.GetType()
        ' Some fields share one file (contract.png for KV and WV, form_red.png for AR and ER), but
        ' each field gets its own Bitmap instance.
        syKonstanten.gIconKV = New Bitmap(t, "contract.png")
        syKonstanten.gIconAR = New Bitmap(t, "form_red.png")
        syKonstanten.gIconER = New Bitmap(t, "form_red.png")
        syKonstanten.gIconERelo = New Bitmap(t, "form_red_elo.png")
        syKonstanten.gIconERbc = New Bitmap(t, "form_yellow_barcode.png")
        syKonstanten.gIconZF = New Bitmap(t, "form_green.png")
        syKonstanten.gIconWV = New Bitmap(t, "contract.png")
        syKonstanten.gIconNT = New Bitmap(t, "copy.png")
        syKonstanten.gIconMG = New Bitmap(t, "flash.png")
        syKonstanten.gIconPdf = New Bitmap(t, "icon_pdf.png")
        syKonstanten.gIconExcel = New Bitmap(t, "icon_excel.png")
        syKonstanten.gIconWord = New Bitmap(t, "icon_word.png")
        syKonstanten.gIconImg = New Bitmap(t, "icon_img.png")
        syKonstanten.gIconDocument = New Bitmap(t, "document.png")
        syKonstanten.gIconMsg = New Bitmap(t, "icon_msg.png")
        syKonstanten.gIconPhone = New Bitmap(t, "telephone.ico")
        syKonstanten.gIconPin = New Bitmap(t, "icon_pin.png")
        syKonstanten.gIconAtt = New Bitmap(t, "icon_att.png")
        syKonstanten.gIconVersion = New Bitmap(t, "replace2.png")

        Dim mstr As System.IO.Stream
        Dim s As System.Drawing.Size

        ' ImageSize is set before the Add calls so every image is stored at 48×48. The add order
        ' (pdf, excel, word, img, document, msg) matches the 16-pixel list, so the same index
        ' picks the same file type in both lists.
        s.Height = 48
        s.Width = 48
        syKonstanten.gIcon48.ImageSize = s
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_pdf48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_excel48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_word48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_img48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_document48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(t, "icon_msg48.png"))

        ' Size is a structure, so assigning s to ImageSize copies it, and reusing s for 16×16
        ' leaves the 48-pixel list unchanged.
        s.Height = 16
        s.Width = 16
        syKonstanten.gIcon16.ImageSize = s
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_pdf.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_excel.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_word.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_img.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_document.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(t, "icon_msg.png"))

    End Function

    ''' <summary>
    ''' While ForcePgmEnd is False, the handler checks the stored login data for this Windows user.
    ''' Once a check sets the flag and shortens or lengthens the interval, the next tick takes the
    ''' Else branch and exits.
    ''' </summary>
    Private Sub LogoutTimer_Tick(sender As Object, e As EventArgs) Handles LogoutTimer.Tick

        If Not ForcePgmEnd Then

            ' The query runs only while the shared connection is open and not busy with another
            ' command; otherwise this tick does nothing and the check waits for the next one.
            If Not syKonstanten.gCnn Is Nothing AndAlso syKonstanten.gCnn.State = ConnectionState.Open And Not syKonstanten.gCnn.State = ConnectionState.Executing Then

                Dim BE As New BENUTZER
                ' If no login record is found, BE is Nothing and nothing changes this tick.
                BE = BE.Read_BENUTZER_login(syKonstanten.gWinUser)
                If Not BE Is Nothing Then

                    ' In VB, comparing a string to Nothing with = is also true for an empty
                    ' string, so cleared and missing login data both count as a sign-off by the
                    ' administrator.
                    If BE.USRlogindata = Nothing Then
                        ForcePgmEnd = True
                        ' The exit then comes on the following tick, 30 seconds later.
                        LogoutTimer.Interval = 30000

                        MsgBox("ACHTUNG:" & vbCrLf & vbCrLf _
                        & "*** Benutzer wurde vom Administrator abgemeldet ****    " & vbCrLf & vbCrLf _
                        & "Das Programm wird in 30 Sekunden automatisch beendet   ", vbInformation, "Programmende")
                    Else
                        ' The login data is expected to start with "domain | machine | user". For
                        ' example, "DOM | PC07 | user1 …" does not start with "DOM | PC03 | user1"
                        ' on PC03, so this session is ended in favour of the newer login.
                        Dim connString As String = Environment.UserDomainName & " | " & Environment.MachineName & " | " & Environment.UserName

                        If BE.USRlogindata.StartsWith(connString) Then
                        Else
                            ForcePgmEnd = True
                            ' This second flag records that the end came from a login elsewhere
                            ' rather than from an administrator sign-off.
                            ForcePgmEndSameUser = True
                            LogoutTimer.Interval = 10000

                            ' Split on "|" takes the second field, the other session's machine
                            ' name, still padded with spaces.
                            MsgBox("Neue Anmeldung von Benutzer " & Environment.UserName & " an " & BE.USRlogindata.Split("|"c)(1) & " erfolgt." & vbCrLf _
                            & "Das Programm wird in 10 Sekunden automatisch beendet   ", vbInformation, "Programmende")
                        End If
                    End If

                End If

            End If

        Else

            ' ForcePgmEnd is never reset in this handler, so once it is set, any later tick calls
            ' the exit routine.
            mExit_Click(False)   'call programm Exit

        End If

    End Sub

    ''' <summary>
    ''' The key is passed on to the base processing, and its result is returned.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' keyData carries the modifier bits, so only unmodified function keys fall in this range.
        ' F1 is 112 and F12 is 123, while Shift+F5 is 65536+116=65652 and is ignored here.
        If keyData >= Keys.F1 AndAlso keyData <= Keys.F12 Then

            Dim BO As New BENUTZER_OPT
            Dim KL As String
            '---------------------------------------------------
            Trace.WriteLine("ProcessCmdKey " & keyData)

            ' The options are read again on every key press, so a changed assignment takes effect
            ' at once. If no record exists, a new default object is used instead.
            BO = BO.Read_BENUTZER_OPT(syKonstanten.gWinUser)

            If BO Is Nothing Then BO = New BENUTZER_OPT

            ' The range check guarantees exactly one of these assignments runs. An unset option
            ' leaves KL empty, and VB's string comparison then matches no Case.
            If keyData = Keys.F1 Then KL = BO.USOft01
            If keyData = Keys.F2 Then KL = BO.USOft02
            If keyData = Keys.F3 Then KL = BO.USOft03
            If keyData = Keys.F4 Then KL = BO.USOft04
            If keyData = Keys.F5 Then KL = BO.USOft05
            If keyData = Keys.F6 Then KL = BO.USOft06
            If keyData = Keys.F7 Then KL = BO.USOft07
            If keyData = Keys.F8 Then KL = BO.USOft08
            If keyData = Keys.F9 Then KL = BO.USOft09
            If keyData = Keys.F10 Then KL = BO.USOft10
            If keyData = Keys.F11 Then KL = BO.USOft11
            If keyData = Keys.F12 Then KL = BO.USOft12

            ' Most cases follow one pattern: a FormWindow tagged with the code hosts a docked list
            ' control. The control is filled for the current project syKonstanten.mProjektnr, the
            ' host is sized to the control, and the host is shown non-modally, so repeated presses
            ' open further windows.
            Select Case KL
                Case "AD1"
                    Dim FF As FormWindow = New FormWindow("AD")
                    Dim F As New Adresse_LST_ADsube
                    F.Dock = DockStyle.Fill

                    F.Adresse_LST_ADsube_show("", "", "")

                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Adressen"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()

                Case "GF1"
                    Dim FF As FormWindow = New FormWindow("GF")
                    Dim F As New Gfall_LST_GFgfnummer
                    F.Dock = DockStyle.Fill

                    ' The business-case list starts one month before the current time.
                    F.Gfall_LST_GFgfnummer_show(DateAdd(DateInterval.Month, -1, Now), syKonstanten.mProjektnr, "", "")
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Geschäftsfälle"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "PJ1"
                    Dim FF As FormWindow = New FormWindow("PJ")
                    Dim F As New Projekt_LST_PJname
                    F.Dock = DockStyle.Fill

                    F.Projekt_LST_PJname_show("", syKonstanten.mProjektnr)
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Projekte"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "TOP"  'Einheiten
                    Dim FF As FormWindow = New FormWindow("TOP")
                    Dim F As New Top_LST_TOPprojektnr
                    F.Dock = DockStyle.Fill

                    F.Top_LST_TOPprojektnr_show(syKonstanten.mProjektnr, "VK", "")
                    ' For several controls, InitLayout is called after the show method, once the
                    ' data is loaded.
                    F.InitLayout()

                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Einheiten"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "DPJ"  'Dokumente
                    Dim FF As FormWindow = New FormWindow("DPJ")
                    Dim F As New Dok_pj_LST_DPJprojektnr_FLR
                    F.Dock = DockStyle.Fill

                    ' The documents and defects lists need a project key converted through
                    ' PROJEKT; they do not take mProjektnr directly.
                    F.Dok_pj_LST_DPJprojektnr_FLR_show(PROJEKT.GetF_PJprojektnrDok(syKonstanten.mProjektnr), "", -1, "")
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Dokumente"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "MNG"  'Mängel
                    Dim FF As FormWindow = New FormWindow("MNG")
                    Dim F As New Maengel_LST_MNGprojektnr
                    F.Dock = DockStyle.Fill

                    F.Maengel_LST_MNGprojektnr_show(PROJEKT.GetF_PJprojektnrMng(syKonstanten.mProjektnr), "")
                    F.InitLayout()
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Mängel"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "KV1"  'Kaufverträge
                    Dim FF As FormWindow = New FormWindow("KV")
                    Dim F As New Kvertrag_LST_KVKvertragsnr
                    F.Dock = DockStyle.Fill

                    F.Kvertrag_LST_KVKvertragsnr_show(syKonstanten.mProjektnr)
                    F.InitLayout()
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Kaufverträge"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()

                Case "AR1"  'Ausgangsrechnungen
                    Dim FF As FormWindow = New FormWindow("AR")
                    Dim F As New Ar_LST_ARKarechnungsnr
                    F.Dock = DockStyle.Fill

                    F.Ar_LST_ARKarechnungsnr_show(syKonstanten.mProjektnr, Nothing)
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Ausgangsrechnungen"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "GEW"  'Gewerke
                    Dim FF As FormWindow = New FormWindow("GEW")
                    Dim F As New Gewerke_LST_GEWprojektnr
                    F.Dock = DockStyle.Fill

                    F.Gewerke_LST_GEWprojektnr_show(syKonstanten.mProjektnr)
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Gewerke"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "WV1"  'Werkverträge
                    Dim FF As FormWindow = New FormWindow("WV")
                    Dim F As New Wvertrag_LST_WVprojektnr
                    F.Dock = DockStyle.Fill

                    F.Wvertrag_LST_WVprojektnr_show(syKonstanten.mProjektnr)
                    F.InitLayout()
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Werkverträge"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "ER1"  'Eingangsrechnungen
                    Dim FF As FormWindow = New FormWindow("ER")
                    ' This control takes a constructor argument, and Dock is set only after
                    ' loading and layout. The other cases set Dock first.
                    Dim F As New Er_LST_ERdatum("")
                    F.Er_LST_ERdatum_show(syKonstanten.mProjektnr, Nothing, 0)
                    F.InitLayout()
                    F.Dock = DockStyle.Fill
                    FF.Controls.Add(F)
                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Eingangsrechnungen"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()
                Case "ADs"  'Freitext
                    ' Only the constructor is called, with "FT"; no Show call follows here.
                    Dim F As New Adresse_SUCHEN_show("FT")

                Case "ADn"  'Neue Adresse
                    ' A security value of "1" leaves the function at once. That returns False and
                    ' skips MyBase.ProcessCmdKey for this key.
                    If A_BO.GetSecurity(syKonstanten.gWinUser, "ADRESSE") = "1" Then Exit Function
                    Dim AD As New ADRESSE
                    ' The record read with key 0 is wrapped in ADRESSE_Args and handed to the
                    ' detail control, which opens as a modal "Neuanlage" dialog.
                    AD = AD.Read_ADRESSE(0, False)

                    Dim ARGS As New ADRESSE_Args(AD)
                    Dim F2 As New GUI.FormWindow()
                    Dim F As New ADRESSE_DTL
                    F.ADRESSE_DTL_show("", ARGS, 0, False)
                    F2.Controls.Add(F)
                    F2.Text = "Neuanlage"
                    ' ShowDialog blocks until the dialog closes. A form shown modally is not
                    ' disposed on close, so Dispose releases it here.
                    F2.ShowDialog()
                    F2.Dispose()


                Case "KMP"  'Kampagnen
                    Dim FF As FormWindow = New FormWindow("KMP")
                    Dim F As New CTL_Kampagnen
                    F.KAMPR_LST_KPRkid1.Focus()
                    F.KAMPR_LST_KPRkid1.KAMPR_LST_KPRkid_show(1, 0, "", False, #1/1/1900#)

                    ' The helper's result is kept in the shared rC. Len of Nothing or an empty
                    ' string is 0, so a saved layout is loaded into the dock manager only when
                    ' text was returned.
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Kampagnen")
                    If Len(syKonstanten.rC) > 0 Then
                        F.DockMgr.LoadFromXML(syKonstanten.rC)
                    End If

                    F.Dock = DockStyle.Fill
                    FF.Controls.Add(F)

                    FF.Height = F.Height
                    FF.Width = F.Width
                    FF.Text = "Anfragen verwalten"
                    FF.ShowInTaskbar = True
                    FF.MaximizeBox = True
                    FF.MinimizeBox = True
                    FF.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                    FF.Show()


            End Select
        End If
        ' Every path except the refused new-address case ends here, so function keys still reach
        ' the normal key handling after a shortcut has run.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


#End Region

End Class
