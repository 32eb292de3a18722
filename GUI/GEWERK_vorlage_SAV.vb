''' <summary>
''' Saves the trade plan of one project and lot as a new, named template. The show handler checks
''' the user's security level, unpacks the passed GEWERKE record, loads its project into rPJ and
''' fills read-only fields. cmdOK_Click later reads rPJ and the project number and lot shown in
''' those fields, so the show handler must run first. OK validates the new template name, inserts
''' the template header, then copies each trade row of that project and lot into a template position
''' row, deleting header and positions again if a position insert fails. Both buttons set the shared
''' return code gCmdRC and dispose the parent container.
''' </summary>
Public Class GEWERK_vorlage_SAV
    Private gSec As String
    ''' <summary>
    ''' Starts as an empty object and is replaced by the result of Read_PROJEKT; cmdOK_Click takes
    ''' the template's country from it.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Record passed in through the event arguments; it supplies the project number, lot, current
    ''' template and audit fields.
    ''' </summary>
    Private mRec As GBO.GEWERKE

    Public Sub GEWERK_vorlage_SAV_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any runtime error jumps to the message box at the end, leaving later fields unfilled.
        On Error GoTo Err_GEWERKE_show

        GEWERK_vorlage_SAV_colors()

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GEWERKE")
        ' Security levels "1" and "2" may use this screen; any other level returns early and leaves
        ' the fields unfilled.
        Select Case gSec
            Case "0" 'Verboten
                Exit Sub
            Case "1", "2" 'Open All
            Case Else 'Verboten
                Exit Sub
        End Select

        ' The arguments must be GEWERKE_Args; any other type makes CType raise, which the error
        ' handler reports.
        Dim vData As GUI.GEWERKE_Args = CType(e, GUI.GEWERKE_Args)
        mRec = vData.GEWERKE_Get
        rPJ = rPJ.Read_PROJEKT(mRec.GEWprojektnr)
        If rPJ Is Nothing Then Exit Sub

        Me.Tag = "UPD"

        lblHeader.Text = "Gewerkeplan als Vorlage sichern"

        TxtGEWprojektnr.Enabled = False
        TxtGEWprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGEWprojektnr.Value = mRec.GEWprojektnr

        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGEWprojektnr.Value)

        txtGEWbaulos.Enabled = False
        txtGEWbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtGEWbaulos.Value = mRec.GEWbaulos

        TxtGWKgwvorlage.Enabled = False
        TxtGWKgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGWKgwvorlage.Text = mRec.GEWgwvorlage

        TxtGWKbezeichnung.Text = ""
        TxtGWKbemerkung.Text = ""

        ' Dates on or before 1/1/1900 count as unset, so the text box keeps its previous content.
        If mRec.GEWaeda > #1/1/1900# Then TxtGWKaeda.Text = mRec.GEWaeda
        TxtGWKaeuser.Text = mRec.GEWaeuser

        If mRec.GEWerda > #1/1/1900# Then TxtGWKerda.Text = mRec.GEWerda
        txtGWKeruser.Text = mRec.GEWeruser

        Exit Sub
Err_GEWERKE_show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_vorlage_SAV_show")
    End Sub
    Private Sub GEWERK_vorlage_SAV_colors()
        '----------------------------------------------------------------------------------------
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        '----------------------------------------------------------------------------------------
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
        '----------------------------------------------------------------------------------------
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim vStrErrMsg As String
        Dim rGWK As New GBO.GEWERK_VORLAGE
        On Error GoTo Err_GEWERK_VORLAGE_cmdOK_Click
        '------------------------------------------------------------------------
        If Len(txtNEUgwvorlage.Text) = 0 Then
            If Len(vStrErrMsg) = 0 Then txtNEUgwvorlage.Focus()
            vStrErrMsg &= "- Vorlage NEU ist erforderlich" & vbCrLf
        End If
        '------------------------------------------------------------------------
        rGWK = rGWK.Read_GEWERK_VORLAGE(txtNEUgwvorlage.Text)
        If Not rGWK Is Nothing Then
            If Len(vStrErrMsg) = 0 Then txtNEUgwvorlage.Focus()
            vStrErrMsg &= "- Vorlage NEU bereits vorhanden" & vbCrLf
        End If
        If Len(vStrErrMsg) > 0 Then
            vStrErrMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & vStrErrMsg
            MsgBox(vStrErrMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Return
        End If
        '------------------------------------------------------------------------------------
        Dim rNeu As New GBO.GEWERK_VORLAGE
        rNeu.GWKgwvorlage = txtNEUgwvorlage.Value
        rNeu.GWKbezeichnung = TxtGWKbezeichnung.Value
        rNeu.GWKbemerkung = TxtGWKbemerkung.Value
        rNeu.GWKland = rPJ.PJland

        ' If the header insert fails, nothing is copied and the form stays open.
        If rNeu.Insert_GEWERK_VORLAGE(rNeu) = False Then Exit Sub
        '------------------------------------------------------------------------------------
        GBO.A_BO.Delete_ALL("GEWERK_VORLAGE_POS", "GWPgwvorlage ='" & Replace(txtNEUgwvorlage.Text, "'", "''") & "'")
        Dim GEWERKEListe As New GBO.GEWERKEListe
        Dim GEWERKE As New GBO.GEWERKE
        Dim rGWP As New GBO.GEWERK_VORLAGE_POS


        ' The filter travels through shared globals, overwriting whatever another screen left
        ' there.
        VELLENIA.syKonstanten.gSQLlimit = ""
        ' The project number goes in unquoted, and the lot as a quoted literal, e.g. lot A'1
        ' becomes 'A''1'.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE GEWprojektnr = " & TxtGEWprojektnr.Value & " AND " & "GEWbaulos = '" & Replace(Convert.ToString(txtGEWbaulos.Value), "'", "''") & "' "

        GEWERKEListe.Load_GEWERKE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        Dim n As Long
        ' The list is indexed from 1; with no matching trades the loop is skipped and the template
        ' is saved with no positions.
        For n = 1 To GEWERKEListe.Count_GEWERKE
            GEWERKE = GEWERKEListe.Get_GEWERKE(n)
            rGWP.GWPgwvorlage = txtNEUgwvorlage.Text
            rGWP.GWPgewgruppeU = GEWERKE.GEWgewgruppeU
            rGWP.GWPgewgruppe = GEWERKE.GEWgewgruppe
            rGWP.GWPgewerknr = GEWERKE.GEWgewerknr
            rGWP.GWPbezeichnung = GEWERKE.GEWbezeichnung
            rGWP.GWPustproz = GEWERKE.GEWustproz
            rGWP.GWPwert = GEWERKE.GEWwert
            rGWP.GWPberechnung = GEWERKE.GEWberechnung
            rGWP.GWPkostenart = GEWERKE.GEWkostenart
            rGWP.GWPart = GEWERKE.GEWart

            ' On a failed insert, both positions and header under the new name are deleted, so no
            ' partial template remains.
            If rGWP.Insert_GEWERK_VORLAGE_POS(rGWP) = False Then
                GBO.A_BO.Delete_ALL("GEWERK_VORLAGE_POS", "GWPgwvorlage ='" & Replace(txtNEUgwvorlage.Text, "'", "''") & "'")
                GBO.A_BO.Delete_ALL("GEWERK_VORLAGE", "GWKgwvorlage ='" & Replace(txtNEUgwvorlage.Text, "'", "''") & "'")
                Exit Sub
            End If
        Next
        '------------------------------------------------------------------------
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_GEWERK_VORLAGE_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

End Class
