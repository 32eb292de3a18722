' Lets the user rebook or copy an ER record to another project, lot, trade group and trade.
' ER_umbuchen_show must run first: it takes the record from the event args, keeps the source
' project and fills the pickers, and the field events then keep lots and trades in step with the
' chosen project and group. cmdOK validates the choices, checks that the target trade exists and
' calls Umbuchen_ER. It then moves or optionally copies the linked document, publishes the target
' in the public fields, sets the shared gCmdRC to "ok" and disposes the parent; cancel sets "exit"
' instead.
Imports GBO

Public Class ER_umbuchen
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Record being rebooked or copied; set in ER_umbuchen_show and used by every later step of
    ''' cmdOK.
    ''' </summary>
    Dim mRec As ER
    Dim gSec As String
    ''' <summary>
    ''' Source project number, compared in cmdOK with the chosen target to detect a move to another
    ''' project.
    ''' </summary>
    Dim lProjektnr As Long
    ''' <summary>
    ''' Source project record; its PJland picks the mode list and its PJland3 picks the trade-group
    ''' code table.
    ''' </summary>
    Dim rPJ As New PROJEKT
    ''' <summary>
    ''' Target values read by the caller after gCmdRC is "ok"; they are assigned only at the end of
    ''' a successful cmdOK.
    ''' </summary>
    Public sProjektnr As Long
    Public sBaulos As String
    Public sGewgruppe As String
    Public sGewerknr As String
    Public sModus As String

    Public Sub ER_umbuchen_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long)

        ' The cast and the project read happen before On Error, so failures there reach the caller
        ' instead of the message box below.
        Dim ER_Ar As ER_Args = e

        mRec = ER_Ar.ER_Get()
        lProjektnr = nProjektnr
        rPJ = rPJ.Read_PROJEKT(lProjektnr)
        On Error GoTo L0
        ER_umbuchen_colors()

        Me.Tag = "NEU"
        xxxERprojektnr.Value = lProjektnr
        txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(xxxERprojektnr.Value))

        xxxERbaulos.DataSource = A_BO.LadeBaulose(CLng(xxxERprojektnr.Value))
        xxxERbaulos.Text = mRec.ERbaulos
        ' Trade groups come from the source project's country code and are not reloaded when the
        ' target project changes.
        xxxERgewgruppe.DataSource = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
        xxxERgewgruppe.Text = mRec.ERgewgruppe

        ' A String compared with = Nothing is also true for "", so a record with an empty lot
        ' loads trades without a lot filter.
        If mRec.ERbaulos = Nothing Then
            xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), Nothing, xxxERgewgruppe.Text)
        Else
            xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.Text)
        End If

        xxxERgewerknr.Text = mRec.ERgewerknr

        ' For IT projects only the width changes and the mode list keeps its existing entries;
        ' elsewhere it is rebuilt with two modes.
        If rPJ.PJland = "IT" Then
            txtModus.Size = New Size(250, 20)
        Else
            txtModus.ValueList.ValueListItems.Clear()
            txtModus.ValueList.ValueListItems.Add("Umbuchen", "Umbuchen")
            txtModus.ValueList.ValueListItems.Add("Kopieren", "Kopieren")
            txtModus.ValueList.SelectedItem = txtModus.ValueList.ValueListItems(1)
        End If

        ' In both branches the control then shows the first list entry, which is "Umbuchen"
        ' outside IT.
        txtModus.SelectedIndex = 0


        Exit Sub
L0:
        ' Any error after On Error ends the setup here with the error number and text.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ER_umbuchen_show")

    End Sub
    ''' <summary>
    ''' Applies the shared appearance objects so this control looks like the rest of the
    ''' application.
    ''' </summary>
    Private Sub ER_umbuchen_colors()

        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click


        Dim sMsg As String
        ' Checks collect all messages together; focus goes only to the first failing field,
        ' because sMsg is empty (Len of Nothing is 0) only before the first append.
        If Len(xxxERprojektnr.Text) = 0 Then
            If Len(sMsg) = 0 Then xxxERprojektnr.Focus()
            sMsg += "- Projektnummer fehlt" & vbNewLine
        End If
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            If Len(sMsg) = 0 Then xxxERgewgruppe.Focus()
            sMsg += "- Gewerkgruppe muss ausgewählt werden" & vbNewLine
        End If
        If xxxERgewerknr.SelectedItem Is Nothing Then
            If Len(sMsg) = 0 Then xxxERgewerknr.Focus()
            sMsg += "- Gewerknummer muss ausgewählt werden" & vbNewLine
        End If
        If Len(sMsg) > 0 Then
            sMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sMsg
            MsgBox(sMsg, , Me.ParentForm.Text)
            Exit Sub
        End If

        Dim rGewerk As GEWERKE = New GEWERKE
        If xxxERbaulos.SelectedItem Is Nothing Then
            sBaulos = Nothing
        Else
            sBaulos = xxxERbaulos.SelectedItem.DataValue
        End If
        ' The target trade position must already exist for the chosen project, lot, group and
        ' trade; otherwise nothing is changed and the dialog stays open.
        rGewerk = rGewerk.Read_GEWERKE(xxxERprojektnr.Value, sBaulos, xxxERgewgruppe.SelectedItem.DataValue, xxxERgewerknr.SelectedItem.DataValue)
        If rGewerk Is Nothing Then
            sMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & "- Gewerkposition in Zielprojekt nicht vorhanden"
            MsgBox(sMsg, , Me.ParentForm.Text)
            Exit Sub
        End If

        sModus = txtModus.SelectedItem.DataValue

        If xxxERbaulos.SelectedItem Is Nothing Then
            sBaulos = Nothing
        Else
            sBaulos = xxxERbaulos.SelectedItem.DataValue
        End If

        ' A False result leaves the dialog open without setting gCmdRC or the public fields.
        If mRec.Umbuchen_ER(sModus, mRec, xxxERprojektnr.Value, sBaulos, xxxERgewgruppe.SelectedItem.DataValue, xxxERgewerknr.SelectedItem.DataValue) = False Then
            Exit Sub
        End If

        ' A stored document follows a move only when the mode is "Umbuchen" and the project really
        ' changed; its GFALL entry then gets the target project number.
        If mRec.ERstoreid2 <> Nothing And sModus = "Umbuchen" And lProjektnr <> xxxERprojektnr.Value Then
            Dim rGF As New GFALL
            rGF = rGF.Read_GFALL(mRec.ERgfnummer2)
            If Not rGF Is Nothing Then
                rGF.GFprojektnr = xxxERprojektnr.Value
                rGF.Update_GFALL_GFprojektnr(rGF)
            End If
        End If

        ' For the copy modes the user decides whether the document is copied as well; declining or
        ' a failed copy clears all three document references on the record and saves them.
        If mRec.ERstoreid2 <> Nothing And (sModus = "Kopieren" Or sModus = "Honorar") Then
            If MsgBox("Soll das Dokument ebenfalls kopiert werden?", vbYesNo, "Rechnung kopieren") = vbYes Then
                Dim rStore As New MIVILOR
                Dim nStoreid As Long
                ' Example: ERwvnr 12, ERposnr 3, _ADsube "A/B Co", project 100 gives
                ' "Eingangsrechnung_12-3_A/B Co_100", and the replacements below turn it into
                ' "Eingangsrechnung_12-3_A_B_Co_100".
                Dim sStoreFName As String = "Eingangsrechnung_" & mRec.ERwvnr & "-" & mRec.ERposnr & "_" & mRec._ADsube & "_" & xxxERprojektnr.Value
                sStoreFName = sStoreFName.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
                sStoreFName = sStoreFName.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
                ' Each "__" pass roughly halves a run of underscores, so five passes reduce runs
                ' of up to 32 to a single one (32, 16, 8, 4, 2, 1).
                sStoreFName = sStoreFName.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

                rStore = rStore.Read_MIVILOR(mRec.ERstoreid2)
                ' The new store id is drawn before the upload so the copied file and its GFALL
                ' link share it.
                nStoreid = A_BO.GetNewRecordID("ST")

                ' The file is loaded from the shared file path plus the source document's stored
                ' name; on success the new id and the GFALL link numbers replace the record's
                ' references and are saved.
                If A_BO.Datei_laden(xxxERprojektnr.Value, "ER", nStoreid, "", sStoreFName, VELLENIA.syKonstanten.gFilePath & rStore.STfilename) Then
                    Dim rGFALL_v As New GFALL_verlinken("ER", xxxERprojektnr.Value, mRec.ERadnr, mRec.ERwvnr, mRec.ERposnr, nStoreid, "")
                    mRec.ERstoreid2 = nStoreid
                    mRec.ERgfnummer2 = rGFALL_v.aaGfnummer
                    mRec.ERgfnrpos2 = rGFALL_v.aaGfnrpos
                    mRec.Update_ER_GF(mRec)
                Else
                    MsgBox("Fehler: Dokument konnte nicht mitkopiert werden", MsgBoxStyle.Critical, "Dokument kopieren")
                    mRec.ERstoreid2 = Nothing
                    mRec.ERgfnummer2 = Nothing
                    mRec.ERgfnrpos2 = Nothing
                    mRec.Update_ER_GF(mRec)
                End If
            Else
                mRec.ERstoreid2 = Nothing
                mRec.ERgfnummer2 = Nothing
                mRec.ERgfnrpos2 = Nothing
                mRec.Update_ER_GF(mRec)
            End If
        End If

        sProjektnr = xxxERprojektnr.Value
        sGewgruppe = xxxERgewgruppe.SelectedItem.DataValue
        sGewerknr = xxxERgewerknr.SelectedItem.DataValue

        VELLENIA.syKonstanten.gCmdRC = "ok"
        ' Disposes the parent container, which closes the dialog; the caller tells the two
        ' outcomes apart by gCmdRC.
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    Private Sub xxxERprojektnr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles xxxERprojektnr.ValueChanged

        ' Only the lot list follows a project change; trades are refreshed when the group is left
        ' or the trade list drops down.
        xxxERbaulos.DataSource = A_BO.LadeBaulose(CLng(xxxERprojektnr.Value))

    End Sub
    ''' <summary>
    ''' F4 in the project field opens the project selection. The key is then passed on to the base
    ''' processing, so it is still processed as usual.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
                                         ByVal keyData As Keys) As Boolean

        ' Determine whether the keystroke is the F4 key. 
        If keyData = Keys.F4 Then
            ' The handler reads neither argument, so calling it directly with placeholder values
            ' is enough.
            If xxxERprojektnr.Focused Then
                xxxERprojektnr_EditorButtonClick("", Nothing)
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Sub xxxERprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxERprojektnr.EditorButtonClick

        ' The cursor position goes into shared globals before the selection object is created.
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim ProjektAuswahl As Projekt_SEL_PJname_show = New Projekt_SEL_PJname_show
        ' The selection results are read straight after construction; Len <> Nothing means a
        ' non-zero length, so an empty name leaves the field unchanged.
        If Len(ProjektAuswahl.ErgPJname) <> Nothing Then
            xxxERprojektnr.SelectAll()
            xxxERprojektnr.Text = ProjektAuswahl.ErgPJprojektnr
            txtPJNAME.Text = ProjektAuswahl.ErgPJname
        End If

    End Sub
    Private Sub xxxERprojektnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles xxxERprojektnr.KeyDown

        ' An empty or "0" entry is normalised to 0 on every key press, so CLng below always gets a
        ' number.
        If Trim(xxxERprojektnr.Text) = "" Or Trim(xxxERprojektnr.Text) = "0" Then
            xxxERprojektnr.Text = "0"
            xxxERprojektnr.Value = 0
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            xxxERprojektnr.SelectAll()

            ' Enter looks up the project name; an empty name marks the number as unknown but
            ' leaves it in the field.
            txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(xxxERprojektnr.Value))
            If txtPJNAME.Text = "" Then
                MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
            Else
            End If
        Else
        End If

    End Sub
    Private Sub xxxERprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxERprojektnr.GotFocus

        xxxERprojektnr.SelectAll()

    End Sub
    Private Sub xxxERprojektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxERprojektnr.Leave

        ' Same normalisation as on key down, so a field left blank holds 0 rather than empty text.
        If Trim(xxxERprojektnr.Text) = "" Or Trim(xxxERprojektnr.Text) = "0" Then
            xxxERprojektnr.Text = "0"
            xxxERprojektnr.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Clearing the group clears the trade; otherwise, once a project number is entered, trades are
    ''' reloaded for project, group and the lot if one is chosen.
    ''' </summary>
    Private Sub xxxERgewgruppe_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxERgewgruppe.AfterExitEditMode

        If xxxERgewgruppe.SelectedItem Is Nothing Then
            xxxERgewerknr.SelectedItem = Nothing
        ElseIf Len(xxxERprojektnr.Text) > 0 Then
            If xxxERbaulos.SelectedItem Is Nothing Then
                xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), Nothing, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The trade list is rebuilt before each drop-down so it matches the current project, lot and
    ''' group; with either of the first two missing, it is left as it is and does not open.
    ''' </summary>
    Private Sub xxxERgewerknr_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles xxxERgewerknr.BeforeDropDown

        Dim sMsg As String
        If Len(xxxERprojektnr.Text) = 0 Then
            If Len(sMsg) = 0 Then xxxERprojektnr.Focus()
            sMsg += "- Projektnummer fehlt" & vbNewLine
        End If
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            If Len(sMsg) = 0 Then xxxERgewgruppe.Focus()
            sMsg += "- Gewerkgruppe muss ausgewählt werden" & vbNewLine
        End If
        If Len(sMsg) > 0 Then
            sMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sMsg
            MsgBox(sMsg, , Me.ParentForm.Text)
            e.Cancel = True
            Exit Sub
        Else
            If xxxERbaulos.SelectedItem Is Nothing Then
                xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), Nothing, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = A_BO.LadeGewerke(CLng(xxxERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If

    End Sub

    Private Sub xxxERgewerknr_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxERgewerknr.AfterExitEditMode

        If xxxERgewerknr.SelectedItem Is Nothing Then
            ' When the typed text selected no item, FindString looks it up and a match becomes the
            ' selection; -1 clears the selection so cmdOK reports the missing trade.
            If xxxERgewerknr.FindString(xxxERgewerknr.Value) <> -1 Then
                Dim ValueListItem As Infragistics.Win.ValueListItem = xxxERgewerknr.Items(xxxERgewerknr.FindString(xxxERgewerknr.Value))
                xxxERgewerknr.SelectedItem = ValueListItem
            Else
                xxxERgewerknr.SelectedItem = Nothing
            End If
        End If

    End Sub

End Class
