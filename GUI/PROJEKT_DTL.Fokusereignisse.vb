' Makes the detail form's numeric and text fields easier to overwrite, and fills in dependent
' fields once the user leaves others. Nearly every handler here reacts to GotFocus by selecting
' the whole content of its field, so the next keystroke replaces the old value instead of
' inserting into it. The PQ fields share one late-bound handler rather than having one handler
' each. Two Leave handlers fill a field only while it is still blank: the town is looked up from
' country and postal code, and the net plot area is copied from the plot area.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports GBA.CultureSupport
Imports GBO.Enumerations
Imports GUI.Utils
Imports GBO
Imports GBO.ImmoDOK
Imports GBO.Immo
Imports GBO.ExtDaten

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Daten zum Projekt Ansicht und speichern..."


    ''' <summary>
    ''' Each GotFocus handler in this region works the same way. Selecting all text on entry means
    ''' that typing over an area of 120 replaces it with the new number rather than producing
    ''' something like 1205.
    ''' </summary>
    Private Sub txtPJgewerbeM2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgewerbeM2.GotFocus
        txtPJgewerbeM2.SelectAll()
    End Sub


    Private Sub txtPJtiefgarage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJtiefgarage.GotFocus
        txtPJtiefgarage.SelectAll()
    End Sub

    Private Sub txtPJabstellplaetze_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJabstellplaetze.GotFocus
        txtPJabstellplaetze.SelectAll()
    End Sub

    Private Sub txtPJparkplaetze_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJparkplaetze.GotFocus
        txtPJparkplaetze.SelectAll()
    End Sub

    Private Sub txtPJbaunutzungsziffer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbaunutzungsziffer.GotFocus
        txtPJbaunutzungsziffer.SelectAll()
    End Sub

    Private Sub txtPJbaumassezahl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbaumassezahl.GotFocus
        txtPJbaumassezahl.SelectAll()
    End Sub

    ''' <summary>
    ''' The three fields handled next follow the same select-on-entry pattern, so each one can be
    ''' retyped without clearing it first.
    ''' </summary>
    Private Sub txtPJwbf_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJwbf.GotFocus
        txtPJwbf.SelectAll()
    End Sub
    Private Sub txtPJwbfmax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJwbfmax.GotFocus
        txtPJwbfmax.SelectAll()
    End Sub
    Private Sub txtPJwbffix_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJwbffix.GotFocus
        txtPJwbffix.SelectAll()
    End Sub

    ''' <summary>
    ''' The percentage and interest-rate fields below also select their whole content when they gain
    ''' focus, so a rate can be replaced in one go.
    ''' </summary>
    Private Sub txtPJustproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJustproz.GotFocus
        txtPJustproz.SelectAll()
    End Sub

    Private Sub txtPJmwstproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJmwstproz.GotFocus
        txtPJmwstproz.SelectAll()
    End Sub

    Private Sub txtPJsollzins_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJsollzins.GotFocus
        txtPJsollzins.SelectAll()
    End Sub

    Private Sub txtPJhabenzins_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJhabenzins.GotFocus
        txtPJhabenzins.SelectAll()
    End Sub

    ''' <summary>
    ''' The area, volume and factor fields that follow use the same behaviour. Among them, the plot
    ''' area is also read by the Leave handler at the end of this region.
    ''' </summary>
    Private Sub txtPJgrundflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgrundflaeche.GotFocus
        txtPJgrundflaeche.SelectAll()
    End Sub

    Private Sub txtPJbrugeschfl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbrugeschfl.GotFocus
        txtPJbrugeschfl.SelectAll()

    End Sub

    Private Sub txtPJkubatur_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJkubatur.GotFocus
        txtPJkubatur.SelectAll()
    End Sub

    Private Sub txtPJnutzwerte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJnutzwerte.GotFocus
        txtPJnutzwerte.SelectAll()
    End Sub

    Private Sub txtPJbebauteflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbebauteflaeche.GotFocus
        txtPJbebauteflaeche.SelectAll()
    End Sub

    Private Sub txtPJwandfaktor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJwandfaktor.GotFocus
        txtPJwandfaktor.SelectAll()
    End Sub

    Private Sub txtPJgrundflaechenetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgrundflaechenetto.GotFocus
        txtPJgrundflaechenetto.SelectAll()
    End Sub

    Private Sub txtPJbrugeschflUG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJbrugeschflUG.GotFocus
        txtPJbrugeschflUG.SelectAll()
    End Sub


    ''' <summary>
    ''' The project-number fields also select their content on focus, so a whole number can be
    ''' replaced at once.
    ''' </summary>
    Private Sub txtPJprojektnrDok_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJprojektnrDok.GotFocus
        txtPJprojektnrDok.SelectAll()
    End Sub

    Private Sub txtPJprojektnrMng_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJprojektnrMng.GotFocus
        txtPJprojektnrMng.SelectAll()

    End Sub

    Private Sub txtPJgrundkosten_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgrundkosten.GotFocus
        txtPJgrundkosten.SelectAll()
    End Sub


    Private Sub txtPJkostenRE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJkostenRE.GotFocus
        txtPJkostenRE.SelectAll()
    End Sub

    Private Sub txtPJkostenREvvk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJkostenREvvk.GotFocus
        txtPJkostenREvvk.SelectAll()
    End Sub

    Private Sub txtPJerloesRE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJerloesRE.GotFocus
        txtPJerloesRE.SelectAll()
    End Sub


    Private Sub txtPJgrundbuchsanteile_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgrundbuchsanteile.GotFocus
        txtPJgrundbuchsanteile.SelectAll()
    End Sub

    Private Sub txtPJanteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJanteil.GotFocus
        txtPJanteil.SelectAll()
    End Sub

    '  Vergleichswerte  --------------------------------

    Private Sub txtWWadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWadnr.GotFocus
        ' The comparison-value fields repeat the select-all behaviour with one handler per
        ' control, like the project fields above.
        txtWWadnr.SelectAll()
    End Sub

    Private Sub txtWWgeol_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWgeol.GotFocus
        txtWWgeol.SelectAll()
    End Sub

    Private Sub txtWWgeob_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWgeob.GotFocus
        txtWWgeob.SelectAll()
    End Sub

    Private Sub txtWWvktg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWvktg.GotFocus
        txtWWvktg.SelectAll()
    End Sub

    Private Sub txtWWvkcp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWvkcp.GotFocus
        txtWWvkcp.SelectAll()
    End Sub

    Private Sub txtWWvktopz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWvktopz.GotFocus
        txtWWvktopz.SelectAll()
    End Sub


    ''' <summary>
    ''' One handler serves all the PQ date fields and their prz companions through a single Handles
    ''' list. To give a new field the same behaviour, add it to this list rather than writing
    ''' another handler.
    ''' </summary>
    Private Sub _SelectAll(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPQbezug.GotFocus, _
                                                                                       txtPQfliesen.GotFocus, _
                                                                                       txtPQdach.GotFocus, _
                                                                                       txtPQfenster.GotFocus, _
                                                                                       txtPQinstall.GotFocus, _
                                                                                      txtPQrohbau.GotFocus, _
                                                                                       txtPQbaubeginn.GotFocus, _
                                                                                        txtPQfertigdat.GotFocus, _
                                                                                        przPQfertigdat.GotFocus, _
                                                                                        przPQfliesen.GotFocus, _
                                                                                        przPQfenster.GotFocus, _
                                                                                        przPQinstall.GotFocus, _
                                                                                        przPQdach.GotFocus, _
                                                                                        przPQrohbau.GotFocus, _
                                                                                        przPQbaubeginn.GotFocus, _
                                                                                        przPQbezug.GotFocus


        ' Because sender is declared as Object, SelectAll is resolved at run time by late binding.
        ' Every control in the Handles list therefore has to expose a parameterless SelectAll
        ' method, or the call fails only when that control gains focus.
        sender.SelectAll()

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the postal-code field and fills in the town from it. It never
    ''' overwrites a town the user has already entered.
    ''' </summary>
    Private Sub Txtpjplz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJplz.Leave

        ' The lookup happens only while the town is empty. After a town is present, changing the
        ' postal code has no effect on it.
        If txtPJort.Value = "" Then
            ' The country value is passed first and the postal code second, both converted with
            ' CStr. Whatever the lookup returns is written straight into the town field.
            txtPJort.Value = GBO.ORT.GetF_ORTort(CStr(txtPJland.Value), CStr(txtPJplz.Value))
        End If
    End Sub

    ''' <summary>
    ''' Solange keine Grundstücksfläche netto eingetragen ist, übernimmt sie die Grundstücksfläche.
    ''' </summary>
    Private Sub txtPJgrundflaeche_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJgrundflaeche.Leave
        ' A net value of zero counts as not yet entered. For example, with a plot area of 850 and
        ' a net area of 0, the net area becomes 850. With a net area of 800, nothing changes. Once
        ' the net area is non-zero, later edits to the plot area are no longer copied across.
        If txtPJgrundflaechenetto.Value = 0 Then txtPJgrundflaechenetto.Value = txtPJgrundflaeche.Value
    End Sub



#End Region


End Class
