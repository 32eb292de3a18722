' Lets the user pick files, a user name and Outlook folders for the user detail control. F4 runs
' the editor-button handler of whichever listed field has focus. Changing tabs attaches to an
' already running Outlook and its MAPI namespace, kept in OutlookApp and OutlookNs. The
' folder-pick handlers call PickFolder on OutlookNs, so they only work after one of the Outlook
' tabs has set it. Each Outlook folder is stored as a pair of fields: the "button" editor holds
' the folder EntryID, and its sibling text field shows the readable path, which is rebuilt from
' that ID when the tab is entered.
Imports GBO
Imports VELLENIA.syKonstanten

Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"

#End Region

#Region "FormsHandling, FormKeyDown"
    ''' <summary>
    ''' F4 acts like clicking the editor button of the focused field, and Nothing is passed as event
    ''' args because none of these handlers read sender or e. F4 is always consumed (returns True),
    ''' even when none of the listed fields has focus. Every other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If TxtUSRmailsig.Focused Then TxtUSRmailsig_EditorButtonClick("", Nothing)
            If txtUSRunterschrift.Focused Then txtUSRunterschrift_EditorButtonClick("", Nothing)
            If txtUSOcrm5.Focused Then txtUSOcrm5_EditorButtonClick("", Nothing)
            ' Focus on the display field txtUSOout4 opens the same folder picker as its ID-holding
            ' editor txtUSOout4button.
            If txtUSOout4.Focused Then txtUSOout4button_EditorButtonClick("", Nothing)
            If txtCFGout1button.Focused Then txtCFGout1button_EditorButtonClick("", Nothing)
            If txtCFGout2button.Focused Then txtCFGout2button_EditorButtonClick("", Nothing)
            If txtCFGout3button.Focused Then txtCFGout3button_EditorButtonClick("", Nothing)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "Form Control-Events"
    Private Sub TxtUSRmailsig_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtUSRmailsig.EditorButtonClick
        ' WScript.Shell is late-bound and used only to resolve the AppData folder. The Outlook
        ' signatures folder below it becomes the dialog's starting directory.
        Dim objShell As Object = CreateObject("WScript.Shell")
        Dim activeSignaturesPath As String
        activeSignaturesPath = objShell.SpecialFolders("AppData") & "\Microsoft\Signatures\"

        OpenFileDialog.Title = "Signatur für Email auswählen"
        OpenFileDialog.InitialDirectory = activeSignaturesPath
        ' No Filter is set here, so the shared dialog keeps whatever Filter it last had, for
        ' example the image filter from the signature-image pick. DefaultExt is only appended when
        ' a name is typed without an extension.
        OpenFileDialog.DefaultExt = "htm"

        If OpenFileDialog.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog.FileName <> "" Then
            ' FileInfo only normalises the chosen name to a full path. Cancelling, or an empty
            ' name, leaves the field unchanged.
            Dim file As IO.FileInfo = New IO.FileInfo(OpenFileDialog.FileName)
            TxtUSRmailsig.Text = file.FullName
        End If
    End Sub
    Private Sub txtUSRunterschrift_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSRunterschrift.EditorButtonClick
        OpenFileDialog.Title = "Datei mit Unterschrift auswählen"
        OpenFileDialog.Filter = "Bilddateien (*.jpg,*.png,*.bmp)|*.jpg;*.png;*.bmp|Alle Dateien (*.*)|*.*"

        If OpenFileDialog.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog.FileName <> "" Then
            Dim file As IO.FileInfo = New IO.FileInfo(OpenFileDialog.FileName)
            txtUSRunterschrift.Text = file.FullName
        End If
    End Sub
    Private Sub txtUSOcrm5_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSOcrm5.EditorButtonClick
        ' The cursor position is stored in the global fields before the user selection is created
        ' with an empty argument. The result is read from ErgUSRbenutzer right after construction,
        ' and an empty result keeps the current text.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim fUSRbenutzer As New Benutzer_SEL_USRname_show("")
        If Len(fUSRbenutzer.ErgUSRbenutzer) <> 0 Then txtUSOcrm5.Text = fUSRbenutzer.ErgUSRbenutzer
    End Sub
    ''' <summary>
    ''' Entering the Projekte tab loads the project list for the current user name and this
    ''' control's Tag. cmdAllprojects is shown only when gProjektSicherheit is "1" and is hidden on
    ''' every other tab. On Projekte without that setting its visibility is left as it was.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        If e.Tab.Key = "Projekte" Then
            Projekt_usr_LST_PJUbenutzer2.Projekt_usr_LST_PJUbenutzer_show(TxtUSRbenutzer.Text, Tag)
            If gProjektSicherheit = "1" Then
                cmdAllprojects.Visible = True
            End If
        Else
            cmdAllprojects.Visible = False
        End If
    End Sub
    Private Sub TabControl2_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl2.ActiveTabChanging
        If e.Tab.Key = "AddIn1" Then
            ' bestimmen, ob outlook aktiv und verfügbar ist, falls ja, ob E-Mails versandt werden können

            If OutlookApp Is Nothing Then
                Try
                    ' GetObject with no path attaches to a running Outlook instance and throws if
                    ' none runs. The error is swallowed, so OutlookApp stays Nothing.
                    OutlookApp = GetObject(, "Outlook.Application")
                Catch ex As Exception
                End Try
            End If
            If OutlookNs Is Nothing Then
                Try
                    ' If OutlookApp is still Nothing, this late-bound call throws and OutlookNs
                    ' stays Nothing. If only Logon fails, OutlookNs is already assigned and counts
                    ' as available below.
                    OutlookNs = OutlookApp.GetNamespace("MAPI")
                    OutlookNs.Logon()
                Catch ex As Exception
                End Try
            End If

            ' Without a namespace, every folder field shows the notice and its picker button is
            ' disabled.
            If OutlookNs Is Nothing Then
                txtUSOout4.Text = "Outlook ist nicht verfügbar"
                txtCFGout1.Text = "Outlook ist nicht verfügbar"
                txtCFGout2.Text = "Outlook ist nicht verfügbar"
                txtCFGout3.Text = "Outlook ist nicht verfügbar"

                txtUSOout4button.Enabled = False
                txtCFGout1button.Enabled = False
                txtCFGout2button.Enabled = False
                txtCFGout3button.Enabled = False
            Else
                Try
                    ' The button editor holds a stored EntryID, and GetFolderFromId turns it back
                    ' into a displayable path. Any failure, such as an unknown ID or an
                    ' unreachable store, clears both the path and the stored ID, so the saved
                    ' selection is lost. The next three blocks repeat this for the other pairs.
                    If txtUSOout4button.Text <> "" Then txtUSOout4.Text = OutlookNs.GetFolderFromId(CType(txtUSOout4button, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text).FolderPath
                Catch ex As Exception
                    txtUSOout4.Text = ""
                    txtUSOout4button.Text = ""
                End Try
                Try
                    If txtCFGout1button.Text <> "" Then txtCFGout1.Text = OutlookNs.GetFolderFromId(CType(txtCFGout1button, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text).FolderPath
                Catch ex As Exception
                    txtCFGout1.Text = ""
                    txtCFGout1button.Text = ""
                End Try
                Try
                    If txtCFGout2button.Text <> "" Then txtCFGout2.Text = OutlookNs.GetFolderFromId(CType(txtCFGout2button, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text).FolderPath
                Catch ex As Exception
                    txtCFGout2.Text = ""
                    txtCFGout2button.Text = ""
                End Try
                Try
                    If txtCFGout3button.Text <> "" Then txtCFGout3.Text = OutlookNs.GetFolderFromId(CType(txtCFGout3button, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text).FolderPath
                Catch ex As Exception
                    txtCFGout3.Text = ""
                    txtCFGout3button.Text = ""
                End Try
            End If
        End If
        If e.Tab.Key = "AddIn2" Then
            ' bestimmen, ob outlook aktiv und verfügbar ist, falls ja, ob E-Mails versandt werden können

            If OutlookApp Is Nothing Then
                Try
                    OutlookApp = GetObject(, "Outlook.Application")
                Catch ex As Exception
                End Try
            End If
            If OutlookNs Is Nothing Then
                Try
                    OutlookNs = OutlookApp.GetNamespace("MAPI")
                    OutlookNs.Logon()
                Catch ex As Exception
                End Try
            End If

            If OutlookNs Is Nothing Then
                ProjektFolder.Visible = False
                ec_Folder.Visible = False
                ec_Projekt.Visible = False
                OutlookNotResponding.Visible = True
            Else
                ' The project-folder controls appear only when gDBsql is "S" and the process runs
                ' as 64-bit. In every other case AccessNotSupported is shown instead, and
                ' ProjektFolder_einlesen runs only on the visible path.
                If gDBsql = "S" And Environment.Is64BitProcess = True Then
                    ProjektFolder.Visible = True
                    ec_Folder.Visible = True
                    ec_Projekt.Visible = True
                    OutlookNotResponding.Visible = False
                    ProjektFolder_einlesen()
                Else
                    ProjektFolder.Visible = False
                    ec_Folder.Visible = False
                    ec_Projekt.Visible = False
                    AccessNotSupported.Visible = True
                End If
            End If
        End If
        If e.Tab.Key = "Outlook" Then
            If OutlookApp Is Nothing Then
                Try
                    OutlookApp = GetObject(, "Outlook.Application")
                Catch ex As Exception
                End Try
            End If
            If OutlookNs Is Nothing Then
                Try
                    OutlookNs = OutlookApp.GetNamespace("MAPI")
                    OutlookNs.Logon()
                Catch ex As Exception
                End Try
            End If

            ' Only the unavailable case is handled on this tab: the contact folder field is
            ' disabled and styled with gAppDisabled. Nothing here enables it again.
            If OutlookNs Is Nothing Then
                txtUSRcontactFolder.Text = "Outlook ist nicht verfügbar"
                txtUSRcontactFolder.Enabled = False
                txtUSRcontactFolder.Appearance = gAppDisabled
            End If
        End If
    End Sub
    ''' <summary>
    ''' PickFolder opens Outlook's modal folder chooser through the late-bound namespace. If
    ''' OutlookNs was never set, the resulting exception lands in the Catch and is shown as a
    ''' message. Cancelling returns Nothing, which clears both the path and the stored ID.
    ''' </summary>
    Private Sub txtCFGout1button_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtCFGout1button.EditorButtonClick
        Try

            Dim ausgabeOrdner As Object = OutlookNs.pickfolder
            If ausgabeOrdner IsNot Nothing Then
                ' Any message class ending in ".Note" is accepted, for example "IPM.Note" or a
                ' custom class like "IPM.Note.X". A rejected folder keeps the previous values in
                ' both fields, and its class is written to the trace output.
                If ausgabeOrdner.DefaultMessageClass.ToString.EndsWith(".Note") = False Then
                    Trace.WriteLine("MSGCALSS = " & ausgabeOrdner.DefaultMessageClass.ToString)
                    MsgBox("Ordner ist kein Nachrichtenordner", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
                    ausgabeOrdner = Nothing
                Else
                    txtCFGout1.Text = ausgabeOrdner.FullFolderPath
                    ' FullFolderPath is only for display. The EntryId stored in the button editor
                    ' is what the tab-change handler later resolves again.
                    txtCFGout1button.Text = ausgabeOrdner.EntryId
                End If
            Else
                txtCFGout1.Text = ""
                txtCFGout1button.Text = ""
            End If
            ausgabeOrdner = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as the first output folder, filling the txtCFGout2 pair.
    ''' </summary>
    Private Sub txtCFGout2button_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtCFGout2button.EditorButtonClick
        Try

            Dim ausgabeOrdner As Object = OutlookNs.pickfolder
            If ausgabeOrdner IsNot Nothing Then
                If ausgabeOrdner.DefaultMessageClass.ToString.EndsWith(".Note") = False Then
                    Trace.WriteLine("MSGCALSS = " & ausgabeOrdner.DefaultMessageClass.ToString)
                    MsgBox("Ordner ist kein Nachrichtenordner", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
                    ausgabeOrdner = Nothing
                Else
                    txtCFGout2.Text = ausgabeOrdner.FullFolderPath
                    txtCFGout2button.Text = ausgabeOrdner.EntryId
                End If
            Else
                txtCFGout2.Text = ""
                txtCFGout2button.Text = ""
            End If
            ausgabeOrdner = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the first output folder, filling the txtCFGout3 pair.
    ''' </summary>
    Private Sub txtCFGout3button_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtCFGout3button.EditorButtonClick
        Try

            Dim ausgabeOrdner As Object = OutlookNs.pickfolder
            If ausgabeOrdner IsNot Nothing Then
                If ausgabeOrdner.DefaultMessageClass.ToString.EndsWith(".Note") = False Then
                    Trace.WriteLine("MSGCALSS = " & ausgabeOrdner.DefaultMessageClass.ToString)
                    MsgBox("Ordner ist kein Nachrichtenordner", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
                    ausgabeOrdner = Nothing
                Else
                    txtCFGout3.Text = ausgabeOrdner.FullFolderPath
                    txtCFGout3button.Text = ausgabeOrdner.EntryId
                End If
            Else
                txtCFGout3.Text = ""
                txtCFGout3button.Text = ""
            End If
            ausgabeOrdner = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
        End Try
    End Sub
    Private Sub txtUSOout4button_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSOout4button.EditorButtonClick
        Try

            Dim ausgabeOrdner As Object = OutlookNs.pickfolder
            If ausgabeOrdner IsNot Nothing Then
                ' This picker is stricter than the other three: only the exact class "IPM.Note"
                ' passes. A rejection here is not traced.
                If ausgabeOrdner.DefaultMessageClass <> "IPM.Note" Then
                    MsgBox("Ordner ist kein Nachrichtenordner", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
                    ausgabeOrdner = Nothing
                Else
                    txtUSOout4.Text = ausgabeOrdner.FullFolderPath
                    txtUSOout4button.Text = ausgabeOrdner.EntryId
                End If
            Else
                txtUSOout4.Text = ""
                txtUSOout4button.Text = ""
            End If
            ausgabeOrdner = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Fehler in Outlook-Ordnerauswahl")
        End Try
    End Sub
#End Region

End Class
