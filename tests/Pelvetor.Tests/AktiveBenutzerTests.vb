Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Aktive Benutzer (Werkzeug ACTUSER): die Liste zeigt keine Zeile aktiv, Abmelden (Kontextmenü)
''' ohne gewählte Zeile meldet "Kein Datensatz ausgewählt".
''' </summary>
<Collection("Datenbank")>
Public Class AktiveBenutzerTests

    <Fact>
    Public Sub Abmelden_OhneGewählteZeile_MeldetKeinDatensatz()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dim alt As Object = Wert("SELECT USRlogindata FROM BENUTZER WHERE USRbenutzer = 'pelvetor'")
        Ausführen("UPDATE BENUTZER SET USRlogindata = ? WHERE USRbenutzer = 'pelvetor'", "I22 | TEST | pelvetor")
        Try
            ' wie Main2010 beim Werkzeug ACTUSER
            Using ben_akt As New GUI.Benutzer_LST_Aktive
                ben_akt.Benutzer_LST_Aktive_show("")
                Using frm As Form = Fenster(ben_akt)
                    ' Abmelden steht im Kontextmenü der Liste
                    Dim menü As ContextMenuStrip = Feld(ben_akt, "UltraGrid1").ContextMenuStrip
                    menü.Show(ben_akt, Drawing.Point.Empty)
                    Dim abmelden As ToolStripItem = menü.Items.Cast(Of ToolStripItem).First(Function(i) i.AccessibleName = "Löschen")
                    Assert.Equal({"Fehler in ToolBar: Kein Datensatz ausgewählt"}, Maske.Meldungen(Sub() abmelden.PerformClick()))
                End Using
            End Using
        Finally
            Ausführen("UPDATE BENUTZER SET USRlogindata = ? WHERE USRbenutzer = 'pelvetor'", alt)
        End Try
    End Sub
End Class
