Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Schreibt die Vorkalkulationstabelle des Projekts (PJvorkalk im Dokumentenspeicher) in eine Datei,
    ''' die der Benutzer wählt, wie der Projektexport sie ablegt.
    ''' </summary>
    Private Sub cmdKALK_exportieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKALK_exportieren.Click
        Try
            Dim rST As GBO.MIVILOR = Nothing
            ' Reads the record only when PJvorkalk is non-zero; otherwise rST stays Nothing and
            ' the user sees the "none assigned" message.
            If rPJ.PJvorkalk <> 0 Then rST = New GBO.MIVILOR().Read_MIVILOR(rPJ.PJvorkalk)
            If rST Is Nothing Then
                MsgBox("Keine Vorkalkulation zugeordnet.", MsgBoxStyle.Critical, "Vorkalkulation exportieren")
                Exit Sub
            End If
            SaveFileDialog1.Title = "Vorkalkulation exportieren"
            SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
            ' Removes characters not allowed in Windows file names, e.g. project name "A/B" gives
            ' "Vorkalkulation_<nr>_AB". The extension comes from the stored record's STfiletype.
            SaveFileDialog1.FileName = System.Text.RegularExpressions.Regex.Replace("Vorkalkulation_" & rPJ.PJprojektnr & "_" & rPJ.PJname, "[\\/:*?""<>|]", String.Empty) & "." & rST.STfiletype
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SaveFileDialog1.FileName = Nothing Then Exit Sub
                ' The stored file is found through gFilePath plus STfilename, passed through
                ' xFilePath.
                FileCopy(xFilePath(gFilePath & rST.STfilename), SaveFileDialog1.FileName)
            End If
        Catch ex As Exception
            ' Any failure, including the read or the copy, is shown as the full exception text and
            ' ends the method.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_exportieren")
        End Try
    End Sub

End Class
