' Handles the events of a detail control for one Gewerk record: it applies the shared appearance
' settings, checks and saves the record, and keeps the amount fields in step while the user types.
' The OK handler validates the inputs, reads the stored record again or checks for a duplicate key
' depending on Me.Tag ("UPD" or "NEU"), copies every field into a GBO.GEWERKE object and then
' inserts or updates it. When the Preisspiegel flag is switched on or off, the new flag is also
' written to every record of the same project, Baulos and Gewerkgruppe. The Next and Prev buttons
' set the shared result code gCmdRC and then run the same save path. The ValueChanged handlers
' form a chain from ka_netto to ps_netto to ks_netto, and program options switch some steps of
' that chain off.
Imports GBO
Imports VELLENIA.syKonstanten
Partial Public Class GEWERKE_DTL
    Inherits UserControl

    ''' <summary>
    ''' Assigns the global appearance objects to the header, the tab control and the bottom bar, so
    ''' this control looks like the others that use the same globals.
    ''' </summary>
    Private Sub GEWERKE_DTL_colors()
        'Alle Farben für dieses Control laden

        ' Header
        grpHeader.Appearance = gAppHeader

        ' Tabs
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        ' Bottom Bar
        grpBottom.Appearance = gAppBottom
    End Sub
#Region "Events"


#Region "Button-Events"
    ''' <summary>
    ''' Saves on OK, Next and Prev. After the checks the control stays open if any check fails, if
    ''' the key already exists for a new record, or if insert or update returns False. Only after a
    ''' successful save, plus the optional flag update, is the parent disposed.
    ''' </summary>
    Private Sub cmdOK_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmdOK.Click

        ' mMsg starts as Nothing, and Len(Nothing) is 0, so only the first failing check moves the
        ' focus. Later failures only add their lines to the message.
        Dim mMsg As String
        Dim oDTL As New GBO.GEWERKE
        ' ldoM2V becomes True only when the Preisspiegel checkbox differs from the stored state,
        ' or when a new record is saved with it checked. It controls the update of related records
        ' further down.
        Dim rc, ldoM2V As Boolean

        ' Any runtime error in this handler, including errors raised by the GBO calls, jumps to
        ' Fehler. The control then stays open and shows the error number and description.
        On Error GoTo Fehler

        ' Plausib
        If txtGEWgewgruppe.SelectedItem Is Nothing Then
            If Len(mMsg) = 0 Then
                txtGEWgewgruppe.Focus()
            End If
            mMsg = mMsg & "- Gewerkgruppe ungültig" & vbCrLf
        Else
            ' The locked-group check (GKsperre) applies only to new records. An existing record
            ' that already sits in a locked group can still be saved.
            If Me.Tag = "NEU" Then
                If txtGEWgewgruppe.SelectedItem.DataValue = GKsperre Then
                    If Len(mMsg) = 0 Then
                        txtGEWgewgruppe.Focus()
                    End If
                    mMsg = mMsg & "- Gewerkgruppe ist gesperrt, da bereits Wohnungen übergeben wurden." & vbCrLf
                End If
            End If
        End If
        If Len(txtGEWgewerknr.Text) = 0 Then
            If Len(mMsg) = 0 Then
                txtGEWgewerknr.Focus()
            End If
            mMsg = mMsg & "- Gewerknr fehlt" & vbCrLf
        End If
        ' The Gewerknummer "ZZZZZ" is rejected in addition to an empty value.
        If txtGEWgewerknr.Value = "ZZZZZ" Then
            If Len(mMsg) = 0 Then
                txtGEWgewerknr.Focus()
            End If
            mMsg = mMsg & "- Gewerknummer ungültig" & vbCrLf
        End If

        ' With an empty Gewerknr and no group selected, the user sees the heading, a blank line
        ' and then both "- " lines in check order.
        If Len(mMsg) > 0 Then 'Plausi-Fehler
            mMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mMsg
            MsgBox(mMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        Else ' Plausi OK
            ' This is only a hint. Saving continues without a MELLATRA assignment.
            If programmoptionen.PARFB2.x6 <> "" And txtGEWkosttr.Value = 0 Then
                MsgBox("Hinweis: Es wurde keine MELLATRA-Zuordnung eingegeben", MsgBoxStyle.Information, Me.ParentForm.Text)
            End If
            ' uBaulos is part of the record key here and in the WHERE clause below. With no Baulos
            ' selected it becomes vbNullString, which the string concatenation further down treats
            ' as an empty string.
            If Not txtGEWbaulos.SelectedItem Is Nothing Then
                uBaulos = txtGEWbaulos.SelectedItem.DataValue
            Else
                uBaulos = vbNullString
            End If
            ' For an update, oDTL is replaced by a freshly read record, so the user's values are
            ' applied over the current stored state rather than over the state loaded when the
            ' form opened.
            If Me.Tag = "UPD" Then

                ' Daten neu einlesen, um Parallelverarbeitung weitgehend zu verhindern
                oDTL = oDTL.Read_GEWERKE(txtGEWprojektnr.Value, uBaulos, txtGEWgewgruppe.SelectedItem.DataValue, txtGEWgewerknr.Value)

                ' Compares the stored flag (0 means off) with the checkbox. Stored 0 and now
                ' checked, or stored non-zero and now unchecked, sets ldoM2V. An unchanged flag
                ' leaves it False.
                If oDTL.GEWkzprks = 0 And chkGEWkzprks.Checked = True Then ' erstmalig Preisspiegel
                    ldoM2V = True
                ElseIf oDTL.GEWkzprks <> 0 And chkGEWkzprks.Checked = False Then 'erstmals nicht mehr Preisspiegel
                    ldoM2V = True
                End If
            Else
                ' A separate object is used for the duplicate check, so oDTL stays a new, empty
                ' object for the insert. A non-Nothing result means the key already exists, and
                ' the save is aborted.
                Dim oDTL1 As New GBO.GEWERKE
                oDTL1 = oDTL1.Read_GEWERKE(txtGEWprojektnr.Value, uBaulos, txtGEWgewgruppe.SelectedItem.DataValue, txtGEWgewerknr.Value)
                If Not oDTL1 Is Nothing Then
                    MsgBox("Satz mit diesem Schlüssel ist bereits vorhanden", MsgBoxStyle.Critical, Me.ParentForm.Text)
                    Exit Sub
                Else
                    If chkGEWkzprks.Checked = True Then ' erstmalig Preisspiegel
                        ldoM2V = True
                    End If
                End If
            End If
            oDTL.GEWprojektnr = txtGEWprojektnr.Value
            oDTL.GEWbaulos = uBaulos
            oDTL.GEWgewgruppe = txtGEWgewgruppe.SelectedItem.DataValue
            oDTL.GEWgewgruppeU = txtGEWgewgruppeU.Value
            oDTL.GEWgewerknr = txtGEWgewerknr.Value
            ' The display number joins the trimmed group and number with a dot, e.g. group "12 "
            ' and number " 3" give "12.3".
            oDTL.GEWnummer = Trim(oDTL.GEWgewgruppe) & "." & Trim(oDTL.GEWgewerknr)
            ' Every record saved through this control gets GEWart "2".
            oDTL.GEWart = "2"
            oDTL.GEWgwvorlage = txtGEWgwvorlage.Value
            oDTL.GEWbezeichnung = txtGEWbezeichnung.Value
            oDTL.GEWwert = txtGEWwert.Value
            ' An empty selection in the Berechnung or Kostenart combobox is stored as Nothing, not
            ' as an empty code.
            If Not txtGEWberechnung.SelectedItem Is Nothing Then
                oDTL.GEWberechnung = txtGEWberechnung.SelectedItem.DataValue
            Else
                oDTL.GEWberechnung = Nothing
            End If
            If Not txtGEWkostenart.SelectedItem Is Nothing Then
                oDTL.GEWkostenart = txtGEWkostenart.SelectedItem.DataValue
            Else
                oDTL.GEWkostenart = Nothing
            End If
            oDTL.GEWustproz = txtGEWustproz.Value
            oDTL.GEWka_netto = txtGEWka_netto.Value
            oDTL.GEWps_netto = txtGEWps_netto.Value
            oDTL.GEWks_netto = txtGEWks_netto.Value
            oDTL.GEWvs_netto = txtGEWvs_netto.Value
            oDTL.GEWvp_netto = txtGEWvp_netto.Value
            oDTL.GEWpr_netto = txtGEWpr_netto.Value
            oDTL.GEWre_netto = txtGEWre_netto.Value
            oDTL.GEWza_netto = txtGEWza_netto.Value
            oDTL.GEWnt_netto = txtGEWnt_netto.Value
            oDTL.GEWka_ust = txtGEWka_ust.Value
            oDTL.GEWps_ust = txtGEWps_ust.Value
            oDTL.GEWks_ust = txtGEWks_ust.Value
            oDTL.GEWvs_ust = txtGEWvs_ust.Value
            oDTL.GEWvp_ust = txtGEWvp_ust.Value
            oDTL.GEWpr_ust = txtGEWpr_ust.Value
            oDTL.GEWre_ust = txtGEWre_ust.Value
            oDTL.GEWza_ust = txtGEWza_ust.Value
            oDTL.GEWnt_ust = txtGEWnt_ust.Value
            oDTL.GEWka_brutto = txtGEWka_brutto.Value
            oDTL.GEWps_brutto = txtGEWps_brutto.Value
            oDTL.GEWks_brutto = txtGEWks_brutto.Value
            oDTL.GEWvs_brutto = txtGEWvs_brutto.Value
            oDTL.GEWvp_brutto = txtGEWvp_brutto.Value
            oDTL.GEWpr_brutto = txtGEWpr_brutto.Value
            oDTL.GEWre_brutto = txtGEWre_brutto.Value
            oDTL.GEWza_brutto = txtGEWza_brutto.Value
            oDTL.GEWnt_brutto = txtGEWnt_brutto.Value
            oDTL.GEWbemerkung = txtGEWbemerkung.Value
            oDTL.GEWaufschlag = txtGEWaufschlag.Value
            oDTL.GEWsolldb = txtGEWsolldb.Value
            oDTL.GEWstoreid = txtGEWstoreid.Value
            oDTL.GEWkonto = txtGEWkonto.Value
            oDTL.GEWkostSt = txtGEWkostst.Value
            oDTL.GEWkostTr = txtGEWkostTr.Value
            oDTL.GEWkzvergeben = chkGEWkzvergeben.Checked
            oDTL.GEWkzprks = chkGEWkzprks.Checked
            oDTL.GEWkzabgerechnet = chkGEWkzabgerechnet.Checked
            oDTL.GEWintern = chkGEWintern.Checked
            oDTL.GEWangebot = chkGEWangebot.Checked
            oDTL.GEWloek = txtGEWloek.Value
            ' A new record is inserted first, and only then is Update_GEWERKE_PRA called for it.
            ' If the insert fails, nothing else is written and no message is shown here.
            If Me.Tag = "NEU" Then 'Tag wird auf "NEU" oder "UPD" oder "DEL" gesetzt
                rc = oDTL.Insert_GEWERKE(oDTL, True)
                If rc = False Then
                    Exit Sub
                End If
                oDTL.Update_GEWERKE_PRA(oDTL)
            Else
                ' The value shown in txtGEWaeda is passed into the update object only on the
                ' update path. A failed update leaves the control open with no message from this
                ' handler.
                oDTL.GEWaeda = txtGEWaeda.Text
                rc = oDTL.Update_GEWERKE(oDTL)
                If rc = False Then
                    Exit Sub
                End If
            End If
            ' Reloads every record with the same project, Baulos and Gewerkgruppe, including the
            ' one just saved. Each record gets the new GEWkzprks and is written with
            ' Update_GEWERKE_PRA. The list is indexed from 1, and a failed single update does not
            ' stop the loop.
            If ldoM2V Then 'Status prüfen bei allen Wohnungszugehörigen Positionen
                Dim [oR] As New GBO.GEWERKEListe
                Dim oM2V As GBO.GEWERKE
                Dim i As Int64

                gSQLlimit = ""
                ' Single quotes in Baulos and group are doubled so the SQL string literal stays
                ' intact, e.g. O'Neil becomes 'O''Neil'. The project number is inserted unquoted.
                gSQLwhere = "WHERE GEWprojektnr = " & oDTL.GEWprojektnr & " AND GEWbaulos = '" & Replace(oDTL.GEWbaulos, "'", "''") & "' AND GEWgewgruppe = '" & Replace(oDTL.GEWgewgruppe, "'", "''") & "'"
                rc = [oR].Load_GEWERKE_Liste(gSQLlimit, gSQLwhere)
                For i = 1 To [oR].Count_GEWERKE
                    oM2V = [oR].Get_GEWERKE(i)
                    oM2V.GEWkzprks = oDTL.GEWkzprks
                    rc = oM2V.Update_GEWERKE_PRA(oM2V)
                Next i

            End If
            ' gCmdRC is set to "ok" only if the clicked button's Tag is "ok". When called from
            ' Next or Prev, their own sender is passed, so "next" or "prev" normally remains.
            If sender.tag = "ok" Then
                gCmdRC = "ok"
            End If
            ' Disposing the parent container closes the detail view after a successful save.
            Me.Parent.Dispose()
        End If
        Exit Sub
' Reached only through On Error. The normal path leaves at the Exit Sub above.
Fehler:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERKE_cmdOK_Click")

    End Sub

    ''' <summary>
    ''' Leaves without saving and sets the result code to "exit".
    ''' </summary>
    Private Sub cmdExit_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' The result code must be set before the save call, because cmdOK_Click may overwrite it and
    ''' disposes the parent on success.
    ''' </summary>
    Private Sub cmdNext_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles cmdNext.Click

        gCmdRC = "next"
        cmdOK_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Same as Next with "prev". If validation fails, the control stays open but gCmdRC already
    ''' holds "prev".
    ''' </summary>
    Private Sub cmdLast_Click( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles cmdLast.Click

        gCmdRC = "prev"
        cmdOK_Click(sender, e)
    End Sub
#End Region

#Region "Focus / GotFocus"
    ''' <summary>
    ''' Each GotFocus handler in this region selects the whole content, so typing replaces the old
    ''' value instead of inserting into it.
    ''' </summary>
    Private Sub txtGEWprojektnr_GotFocus( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtGEWprojektnr.GotFocus
        ' Alles markieren
        txtGEWprojektnr.SelectAll()
    End Sub
    Private Sub txtGEWwert_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWwert.GotFocus
        ' Alles markieren
        txtGEWwert.SelectAll()
    End Sub
    Private Sub txtGEWustproz_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWustproz.GotFocus
        ' Alles markieren
        txtGEWustproz.SelectAll()
    End Sub
    Private Sub txtGEWka_netto_GotFocus( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles txtGEWka_netto.GotFocus
        ' Alles markieren
        txtGEWka_netto.SelectAll()
    End Sub
    Private Sub txtGEWks_netto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWks_netto.GotFocus
        ' Alles markieren
        txtGEWks_netto.SelectAll()
    End Sub
    Private Sub txtGEWvs_netto_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWvs_netto.GotFocus
        ' Alles markieren
        txtGEWvs_netto.SelectAll()
    End Sub
    Private Sub txtGEWpr_netto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWpr_netto.GotFocus
        ' Alles markieren
        txtGEWpr_netto.SelectAll()
    End Sub
    Private Sub txtGEWre_netto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWre_netto.GotFocus
        ' Alles markieren
        txtGEWre_netto.SelectAll()
    End Sub
    Private Sub txtGEWza_netto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWza_netto.GotFocus
        ' Alles markieren
        txtGEWza_netto.SelectAll()
    End Sub
    Private Sub txtGEWka_ust_GotFocus( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles txtGEWka_ust.GotFocus
        ' Alles markieren
        txtGEWka_ust.SelectAll()
    End Sub
    Private Sub txtGEWks_ust_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWks_ust.GotFocus
        ' Alles markieren
        txtGEWks_ust.SelectAll()
    End Sub
    Private Sub txtGEWvs_ust_GotFocus( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles txtGEWvs_ust.GotFocus
        ' Alles markieren
        txtGEWvs_ust.SelectAll()
    End Sub
    Private Sub txtGEWpr_ust_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWpr_ust.GotFocus
        ' Alles markieren
        txtGEWpr_ust.SelectAll()
    End Sub
    Private Sub txtGEWre_ust_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWre_ust.GotFocus
        ' Alles markieren
        txtGEWre_ust.SelectAll()
    End Sub
    Private Sub txtGEWza_ust_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWza_ust.GotFocus
        ' Alles markieren
        txtGEWza_ust.SelectAll()
    End Sub
    Private Sub txtGEWka_brutto_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWka_brutto.GotFocus
        ' Alles markieren
        txtGEWka_brutto.SelectAll()
    End Sub
    Private Sub txtGEWks_brutto_GotFocus( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles txtGEWks_brutto.GotFocus
        ' Alles markieren
        txtGEWks_brutto.SelectAll()
    End Sub
    Private Sub txtGEWvs_brutto_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWvs_brutto.GotFocus
        ' Alles markieren
        txtGEWvs_brutto.SelectAll()
    End Sub
    Private Sub txtGEWpr_brutto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWpr_brutto.GotFocus
        ' Alles markieren
        txtGEWpr_brutto.SelectAll()
    End Sub
    Private Sub txtGEWre_brutto_GotFocus( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles txtGEWre_brutto.GotFocus
        ' Alles markieren
        txtGEWre_brutto.SelectAll()
    End Sub
    Private Sub txtGEWza_brutto_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWza_brutto.GotFocus
        ' Alles markieren
        txtGEWza_brutto.SelectAll()
    End Sub
    Private Sub txtGEWstoreid_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWstoreid.GotFocus
        ' Alles markieren
        txtGEWstoreid.SelectAll()
    End Sub
    Private Sub txtGEWaufschlag_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWaufschlag.GotFocus
        ' Alles markieren
        txtGEWaufschlag.SelectAll()
    End Sub
    Private Sub txtGEWps_netto_GotFocus( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtGEWps_netto.GotFocus
        ' Alles markieren
        txtGEWps_netto.SelectAll()
    End Sub
    ''' <summary>
    ''' The Soll-DB percentage is selected on focus just like the amount fields.
    ''' </summary>
    Private Sub txtGEWsolldb_GotFocus( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWsolldb.GotFocus
        ' Alles markieren
        txtGEWsolldb.SelectAll()
    End Sub
#End Region

#Region " Events (Value) Changed "

    ''' <summary>
    ''' Example: netto 1000 at 19 % gives USt 190 and brutto 1190. With an Aufschlag of 10 %,
    ''' ps_netto becomes 1100. Setting ps_netto raises its own ValueChanged, which continues the
    ''' chain.
    ''' </summary>
    Private Sub txtGEWka_netto_ValueChanged(
        ByVal sender As System.Object,
        ByVal e As System.EventArgs) Handles txtGEWka_netto.ValueChanged

        txtGEWka_ust.Value = Runden(txtGEWka_netto.Value * txtGEWustproz.Value / 100)
        txtGEWka_brutto.Value = txtGEWka_netto.Value + txtGEWka_ust.Value
        txtGEWps_netto.Value = Runden(txtGEWka_netto.Value + (txtGEWka_netto.Value * txtGEWaufschlag.Value) / 100) 'Preisspiegel
    End Sub
    ''' <summary>
    ''' Computes the Preisspiegel USt and brutto in the same way. Unless option PARKM4.x3 is "P", it
    ''' also derives ks_netto by taking off the Soll-DB percentage, e.g. 1100 with 20 % gives 880.
    ''' That change then fires the ks handler.
    ''' </summary>
    Private Sub txtGEWps_netto_ValueChanged(
       ByVal sender As System.Object,
       ByVal e As System.EventArgs) Handles txtGEWps_netto.ValueChanged

        txtGEWps_ust.Value = Runden(txtGEWps_netto.Value * txtGEWustproz.Value / 100)
        txtGEWps_brutto.Value = txtGEWps_netto.Value + txtGEWps_ust.Value
        If programmoptionen.PARKM4.x3 <> "P" Then
            txtGEWks_netto.Value = Runden(txtGEWps_netto.Value - (txtGEWps_netto.Value * txtGEWsolldb.Value) / 100)
        End If
    End Sub
    ''' <summary>
    ''' The last step of the chain: only USt and brutto of the ks amounts are updated, and nothing
    ''' further is triggered.
    ''' </summary>
    Private Sub txtGEWks_netto_ValueChanged(
        ByVal sender As System.Object,
        ByVal e As System.EventArgs) Handles txtGEWks_netto.ValueChanged

        txtGEWks_ust.Value = Runden(txtGEWks_netto.Value * txtGEWustproz.Value / 100)
        txtGEWks_brutto.Value = txtGEWks_netto.Value + txtGEWks_ust.Value
    End Sub

    ''' <summary>
    ''' For an update, only the first switch to "abgerechnet" (stored flag 0, now checked) also
    ''' checks "vergeben". With option PARKM6.x1 = "J" it copies the re amounts into ks. For any
    ''' other Tag, every change, including unchecking, checks "vergeben".
    ''' </summary>
    Private Sub chkGEWkzabgerechnet_CheckedChanged( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles chkGEWkzabgerechnet.CheckedChanged
        If Me.Tag = "UPD" Then
            If mRec.GEWkzabgerechnet = 0 And chkGEWkzabgerechnet.Checked = True Then
                chkGEWkzvergeben.Checked = True
                If programmoptionen.PARKM6.x1 = "J" Then
                    ' Setting ks_netto fires its handler, which recomputes ks_ust and ks_brutto
                    ' from the percentage. The next two lines then overwrite those values with the
                    ' re amounts, so this order must stay.
                    txtGEWks_netto.Value = txtGEWre_netto.Value
                    txtGEWks_ust.Value = txtGEWre_ust.Value
                    txtGEWks_brutto.Value = txtGEWre_brutto.Value
                End If
            End If
        Else
            chkGEWkzvergeben.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' With option PARKM7.x3 = "J" the Aufschlag has no effect here. A positive Aufschlag locks
    ''' ps_netto and computes it from ka_netto. Zero or less unlocks the field only when gSec is
    ''' greater than 1; otherwise it stays as it was.
    ''' </summary>
    Private Sub txtGEWaufschlag_ValueChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles txtGEWaufschlag.ValueChanged

        If programmoptionen.PARKM7.x3 = "J" Then
            Exit Sub
        ElseIf txtGEWaufschlag.Value > 0 Then
            txtGEWps_netto.Enabled = False
            txtGEWps_netto.Appearance = gAppDisabled
            txtGEWps_netto.Value = Runden(txtGEWka_netto.Value + (txtGEWka_netto.Value * txtGEWaufschlag.Value) / 100) 'Preisspiegel
        Else
            If gSec > 1 Then
                txtGEWps_netto.Enabled = True
                txtGEWps_netto.Appearance = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is active only when PARKM7.x3 is exactly "N", whereas the Aufschlag handler is skipped
    ''' only for "J". For example, "X" leaves Aufschlag active but Soll-DB inactive. A positive
    ''' Soll-DB locks ks_netto and derives it from ps_netto.
    ''' </summary>
    Private Sub txtGEWsolldb_ValueChanged( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles txtGEWsolldb.ValueChanged

        If programmoptionen.PARKM7.x3 <> "N" Then
            Exit Sub
        ElseIf txtGEWsolldb.Value > 0 Then
            txtGEWks_netto.Enabled = False
            txtGEWks_netto.Appearance = gAppDisabled
            txtGEWks_netto.Value = Runden(txtGEWps_netto.Value - (txtGEWps_netto.Value * txtGEWsolldb.Value) / 100)
        Else
            ' As with ps_netto, the field is unlocked again only when gSec is greater than 1.
            If gSec > 1 Then
                txtGEWks_netto.Enabled = True
                txtGEWks_netto.Appearance = Nothing
            End If
        End If

    End Sub
#End Region
#End Region

End Class
