' Lets the user edit, add, delete and save as template the trade entries listed in UltraGrid1 for
' the current project lGEWprojektnr. Each action takes its record from mGEWERKEListe, reached
' through the grid row's hidden "Index" cell. It then opens a detail control inside a modal
' FormWindow. The dialog's outcome comes back through the shared gCmdRC, and permission through
' gSec. After a confirmed change the list is rebuilt with Gewerke_LST_GEWprojektnr_show, so grid
' and list stay in step.
Imports OleDb
Imports VELLENIA.syKonstanten
Imports GCON.A_CON
Imports GBO.A_BO

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Any nModus other than "UPD" creates a new entry, but only "New" and "UPD" set a window
    ''' title. The NextGEWERKE loop lets the dialog step to the next or previous entry without
    ''' closing the edit flow.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim lZ As Long
        Dim mGEWERKE As New GBO.GEWERKE

        Dim rProjektnr As Long
        Dim rBaulos As String
        Dim rGewGruppe As String
        Dim rGewerknr As String

        Dim nIndex As Integer = -1

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' nIndex keeps the visible grid position so the same row can be reactivated after the
            ' list reloads. lZ is the list position taken from the hidden "Index" cell, since
            ' sorting can make the two differ.
            nIndex = UltraGrid1.ActiveRow.Index
            lZ = UltraGrid1.ActiveRow.Index + 1             'Aktive Zeile
            lZ = UltraGrid1.Rows(lZ - 1).Cells("Index").Value
            If lZ <= 0 Then Exit Sub

            mGEWERKE = mGEWERKEListe.Get_GEWERKE(lZ)

            ' Only entries whose GEWart passes this test are editable here; other kinds are
            ' ignored silently.
            If mGEWERKE.GEWart = "1" Or mGEWERKE.GEWart > "3" Then Exit Sub

            rProjektnr = mGEWERKE.GEWprojektnr
            rBaulos = mGEWERKE.GEWbaulos
            rGewGruppe = mGEWERKE.GEWgewgruppe
            rGewerknr = mGEWERKE.GEWgewerknr

        Else
            If lGEWprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Gewerkposition erstellen")
                Exit Sub
            End If
            rProjektnr = lGEWprojektnr

            ' A new entry starts with empty keys under the current project, so the detail control
            ' receives only the project number.
            rBaulos = ""
            rGewGruppe = ""
            rGewerknr = ""
        End If

NextGEWERKE:

        ' The record is reread by its four keys rather than reusing the list object, so the dialog
        ' shows stored values.
        mGEWERKE = mGEWERKE.Read_GEWERKE(rProjektnr, rBaulos, rGewGruppe, rGewerknr)


        Dim ttGEWERKE_Args As GEWERKE_Args = New GEWERKE_Args(mGEWERKE)

        '"------------------------------------------------------------
        '"  in Formular einbetten
        '"------------------------------------------------------------
        Dim f = New FormWindow
        Dim ctl = New GEWERKE_DTL
        ctl.GEWERKE_DTL_show("", ttGEWERKE_Args, rProjektnr, rBaulos, rGewGruppe, rGewerknr)
        f.Controls.Add(ctl)
        If nModus = "New" Then f.Text = "   Neuanlage"
        If nModus = "UPD" Then f.Text = "   Ändern"
        ' Display-only permission overrides the mode title.
        If gSec = "1" Then f.Text = "   Anzeige"
        f.ShowDialog()
        f.Dispose()

        ' gCmdRC is set by the detail control before the dialog closes.
        If gCmdRC = "ok" Then
            Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
            If nIndex >= 0 Then
                UltraGrid1.Rows(nIndex).Activate()
            End If
        End If
        ' Steps forward through the list, skipping entries whose GEWart is not "2". In new mode lZ
        ' starts at 0, so stepping begins at the first entry. Past the last entry, the list is
        ' reloaded and the flow ends.
        If gCmdRC = "next" Then
NextOK:
            lZ = lZ + 1

            If lZ <= mGEWERKEListe.Count_GEWERKE Then
                mGEWERKE = mGEWERKEListe.Get_GEWERKE(lZ)

                If mGEWERKE.GEWart <> "2" Then GoTo NextOK
                rProjektnr = mGEWERKE.GEWprojektnr
                rBaulos = mGEWERKE.GEWbaulos
                rGewGruppe = mGEWERKE.GEWgewgruppe
                rGewerknr = mGEWERKE.GEWgewerknr
                GoTo NextGEWERKE
            End If

            Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
        End If

        ' Mirrors the next branch backwards; reaching position 0 reloads the list and ends.
        If gCmdRC = "prev" Then
PrevOK:
            lZ = lZ - 1
            If lZ <= 0 Then
                Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
                Exit Sub
            End If

            mGEWERKE = mGEWERKEListe.Get_GEWERKE(lZ)
            If mGEWERKE.GEWart <> "2" Then GoTo PrevOK

            rProjektnr = mGEWERKE.GEWprojektnr
            rBaulos = mGEWERKE.GEWbaulos
            rGewGruppe = mGEWERKE.GEWgewgruppe
            rGewerknr = mGEWERKE.GEWgewerknr

            GoTo NextGEWERKE
        End If

    End Sub

    Private Sub Delete_Record()

        Dim lZ As Long
        Dim mGEWERKE As New GBO.GEWERKE
        Dim GEWHSTListe As GBO.GEWHSTListe

        ' Deleting requires gSec "2"; any other value is refused.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        lZ = UltraGrid1.ActiveRow.Index + 1             'Aktive Zeile
        lZ = UltraGrid1.Rows(lZ - 1).Cells("Index").Value
        If lZ <= 0 Then Exit Sub

        mGEWERKE = mGEWERKEListe.Get_GEWERKE(lZ)
        If mGEWERKE.GEWart > "3" Then Exit Sub

        ' Entries in the group held in GKsperre cannot be deleted.
        If mGEWERKE.GEWgewgruppe = GKsperre Then
            MsgBox("Gewerkgruppe ist gesperrt, da bereits Wohnungen übergeben wurden.", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If

        If WVERTRAG_GEW_Check(mGEWERKE.GEWprojektnr, mGEWERKE.GEWbaulos, mGEWERKE.GEWgewgruppe, mGEWERKE.GEWgewerknr) Then
            MsgBox("Löschen nicht möglich - Es ist noch ein Werkvertrag zugeordnet", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If

        If ER_GEW_Check(mGEWERKE.GEWprojektnr, mGEWERKE.GEWbaulos, mGEWERKE.GEWgewgruppe, mGEWERKE.GEWgewerknr) Then
            MsgBox("Löschen nicht möglich - Es sind noch Rechnungen zugeordnet", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If

        ' Looks for rebookings that reference this trade in either the first or the second
        ' group/number pair. Single quotes are doubled so key text cannot break the SQL literal.
        GEWHSTListe = New GBO.GEWHSTListe
        GEWHSTListe.Load_GEWHST_Liste("", "WHERE GWHprojektnr = " & mGEWERKE.GEWprojektnr _
                                          & " And GWHbaulos = '" & Replace(mGEWERKE.GEWbaulos, "'", "''") & "'" _
                                          & " AND ((GWHgewgruppe = '" & Replace(mGEWERKE.GEWgewgruppe, "'", "''") & "'" _
                                          & " AND GWHgewerknr = '" & Replace(mGEWERKE.GEWgewerknr, "'", "''") & "')" _
                                          & " OR (GWHgewgruppe2 = '" & Replace(mGEWERKE.GEWgewgruppe, "'", "''") & "'" _
                                          & " AND GWHgewerknr2 = '" & Replace(mGEWERKE.GEWgewerknr, "'", "''") & "'))")
        If GEWHSTListe.Count_GEWHST > 0 Then
            MsgBox("Löschen nicht möglich - Es sind noch Umbuchungen zugeordnet", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If

        rC = MsgBox("Gewerk » " & mGEWERKE.GEWbaulos & "/" & mGEWERKE.GEWgewgruppe & "/" & mGEWERKE.GEWgewerknr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC = vbYes Then 'yes 
            ' The list is rebuilt only after a confirmed delete; answering No leaves everything
            ' unchanged.
            mGEWERKE.Delete_GEWERKE(mGEWERKE)
            Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
        End If

    End Sub


    ''' <summary>
    ''' Delete removes the active row's entry, and Enter opens it for editing; both need an active
    ''' row.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If

    End Sub

    Private Sub Save_as_GEWEWRK_VORLAGE()

        Dim mGEWERKE As New GBO.GEWERKE

        If mGEWERKEListe.Count_GEWERKE = 0 Then
            Exit Sub
        End If

        Dim rPos As Long
        ' The Index of grid row 1 is always 1, so list position 1 is used whatever row is active.
        rPos = UltraGrid1.Rows(1).Index
        mGEWERKE = mGEWERKEListe.Get_GEWERKE(rPos)

        Dim txtARGS As GEWERKE_Args = New GEWERKE_Args(mGEWERKE)
        '"------------------------------------------------------------
        '"  in Formular einbetten
        '"------------------------------------------------------------
        Dim f = New FormWindow
        Dim ctl = New GEWERK_vorlage_SAV
        ctl.GEWERK_vorlage_SAV_show("", txtARGS)
        f.Controls.Add(ctl)
        f.Text = "   Kopieren"
        f.ShowDialog()
        f.Dispose()

        ' The list is reloaded only when the template dialog reports "ok".
        If gCmdRC = "ok" Then
            Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
        End If

    End Sub

End Class
