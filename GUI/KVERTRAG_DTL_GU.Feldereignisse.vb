' Event handlers for fields and tabs of the KVERTRAG_DTL_GU user control. Six text fields select
' their whole text when they get focus. The txtKVKadnr field accepts only the 0 key while
' Programmoptionen.PARSY9.z1 is 0, and on leaving it clears or fills txtSUBE1. Selecting the
' "Positionen" tab reloads the position list from the current header values. A click event from
' Dokument_Anhänge writes its count into the "Anlagen" tab caption.
Imports GBO
Imports Infragistics.Win

Partial Public Class KVERTRAG_DTL_GU
   Inherits System.Windows.Forms.UserControl

   '*****************************************************************************************
   '*                      GRUNDBUCHZEILE SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKgrundbuch_GotFocus(sender As Object, e As EventArgs) Handles txtKVKgrundbuch.GotFocus
      ' Selecting all on focus means the first keystroke replaces the whole entry instead of being
      ' inserted into it.
      txtKVKgrundbuch.SelectAll()
   End Sub
   '*****************************************************************************************
   '*                      UEBERGABE SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKuebergabe_GotFocus(sender As Object, e As EventArgs) Handles txtKVKuebergabe.GotFocus
      txtKVKuebergabe.SelectAll()
   End Sub
   '*****************************************************************************************
   '*                      RABATT SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKrabatt_GotFocus(sender As Object, e As EventArgs) Handles txtKVKrabatt.GotFocus
      txtKVKrabatt.SelectAll()
   End Sub
   '*****************************************************************************************
   '*                      SKONTOTAGE SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKskontotage_GotFocus(sender As Object, e As EventArgs) Handles txtKVKskontotage.GotFocus
      txtKVKskontotage.SelectAll()
   End Sub
   '*****************************************************************************************
   '*                      SKONTO SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKskonto_GotFocus(sender As Object, e As EventArgs) Handles txtKVKskonto.GotFocus
      ' Same selection behaviour as the other focus handlers.
      Me.txtKVKskonto.SelectAll()
   End Sub
   '*****************************************************************************************
   '*                      ZAHLZIEL SELECTIEREN IM FOCUS
   '*****************************************************************************************
   Private Sub txtKVKzahlziel_GotFocus(sender As Object, e As EventArgs) Handles txtKVKzahlziel.GotFocus
      txtKVKzahlziel.SelectAll()
   End Sub

   '*****************************************************************************************
   '*                  NUR DIE TASTE 0 ZULASSEN
   '*****************************************************************************************

   Private Sub txtKVKadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKVKadnr.KeyDown
      ' Key values 48 and 96 are the main-row 0 and the numeric-keypad 0. When z1 is 0, any other
      ' key is suppressed, so the field can only take zeros. When z1 is nonzero, no key is blocked
      ' here.
      If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
   End Sub
   Private Sub txtKVKadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKadnr.Leave
      ' A value of 0 always empties txtSUBE1, whatever the option setting.
      If txtKVKadnr.Value = 0 Then txtSUBE1.Text = ""
      ' The lookup runs only for a positive value with a nonzero option. A positive value with z1
      ' at 0 leaves txtSUBE1 as it was.
      If txtKVKadnr.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtSUBE1.Text = ADRESSE.GetF_ADsube(txtKVKadnr.Value, False)
   End Sub

   '*****************************************************************************************
   '*                      ZEILEN AKTUALISIEREN IN TAB "POSITIONEN"
   '*****************************************************************************************

   Private Sub TabControl_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
      ' The list is reloaded on every switch to this tab. It therefore reflects header values
      ' edited since the last visit.
      If e.Tab.Key = "Positionen" Then
         Kvertrag_pos_LST_GU_KVPvertragsnr2.Kvertrag_pos_LST_GU_KVPvertragsnr_show(txtKVKprojektnr.Value, txtKVKvertragsnr.Value, txtKVKmwstproz.Value)
      End If
   End Sub

   '*****************************************************************************************
   '*                      ANZAHL AKTUALISIEREN IN TAB "ANLAGEN"
   '*****************************************************************************************

   Sub Anlagen_Update(sender As Object, e As System.EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
      ' The EventArgs is converted to Dokument_Anhänge_Args. Any other argument type fails the
      ' conversion.
      Dim args As Dokument_Anhänge_Args = e
      Dim ANZAHL As Int64 = args.MIVILOR_Count_Get
      ' For a count of 3 the caption becomes "Anlagen (3)".
      If ANZAHL > 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen (" & ANZAHL & ")"
      ' A negative count matches neither branch and leaves the caption unchanged.
      If ANZAHL = 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen"
   End Sub

End Class
