' Inserts header and footer text blocks into the open Word document, and refreshes the attachments
' tab caption with a count. Header and footer are handled separately. Each tries the project's
' document-management entry first, then the category parameter, then the sister-client program
' option. A project header found jumps straight to footer handling, and a project footer found
' ends the method.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinEditors

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Kopfzeilen und Fußzeilen in Formular und Schreiben einfügen"
    ''' <summary>
    ''' Kopfzeilen/Fußzeilen für Formulare holen und einsetzen
    ''' </summary>
    ''' <param name="rGF">GF-Satz (GFALL-Satz)</param>
    ''' <remarks>Nur ausführen, wenn die Lesezeichen im Word-Dokument vorhanden sind, sonst gibt es einen Fehler</remarks>
    Private Sub Insert_KopfFuss(ByVal rGF As GFALL)
        Dim DVL As DOKVL
        Dim DVLfile As String
        'Kopfzeile/Fusszeile aus der Dokumentenverwaltung holen

        DVL = New DOKVL
        If WordDoc.Bookmarks.Exists("Kopfzeilen") Or WordDoc.Bookmarks.Exists("Fusszeilen") Then
            Dim rPa As New Parameter
            ' Loads the parameter for the GF category; its x2 field names the fallback header file
            ' and x3 the fallback footer file.
            rPa.Code_lesen("KATEGORIE", rGF.GFkategorie)
            'Kopfzeile
            If rGF.GFprojektnr <> 0 Then
                Try
                    ' Area "998" holds the project header and "999" below the footer; a failed
                    ' lookup is only traced and falls through to the fallbacks.
                    DVLfile = DVL.Read_DOKVL_Bereich(rGF.GFprojektnr, "998").DVLfile

                    If Len(DVLfile) > 0 Then
                        Word_Baustein("Kopfzeilen", gDokPath & "\" & DVLfile)
                        ' Skips the header fallbacks so they do not overwrite the project header.
                        GoTo FussZeile
                    End If
                Catch ex As Exception
                    Trace.WriteLine("Vorlage Kopfzeilen " & DVLfile & vbNewLine & ex.ToString)
                End Try
            End If
            If Len(rPa.x2) > 0 Then
                Word_Baustein("Kopfzeilen", gDokPath & "\" & rPa.x2)
            Else
                If Len(Programmoptionen.PARSY5.x1) > 0 Then
                    'Kopfzeile aus den Schwestermandanten
                    Word_Baustein("Kopfzeilen", gDokPath & "\" & Programmoptionen.PARSY5.x1)
                End If
            End If
FussZeile:
            'Fusszeile
            If rGF.GFprojektnr <> 0 Then
                Try
                    DVLfile = DVL.Read_DOKVL_Bereich(rGF.GFprojektnr, "999").DVLfile

                    If Len(DVLfile) > 0 Then
                        Word_Baustein("Fusszeilen", gDokPath & "\" & DVLfile)
                        ' Ends the method because no footer fallback should follow.
                        Exit Sub
                    End If
                Catch ex As Exception
                    Trace.WriteLine("Vorlage Fusszeilen " & DVLfile & vbNewLine & ex.ToString)
                End Try

            End If
            If Len(rPa.x3) > 0 Then
                Word_Baustein("Fusszeilen", gDokPath & "\" & rPa.x3)
            Else
                If Len(Programmoptionen.PARSY5.x2) > 0 Then
                    'Fusszeile aus den Schwestermandanten
                    Word_Baustein("Fusszeilen", gDokPath & "\" & Programmoptionen.PARSY5.x2)
                End If
            End If

        End If
    End Sub
#End Region

#Region "Anzahl gespeicherte Anhänge setzen"
    Public Sub Anlagen_Update(ByVal sender As Object, ByVal e As EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim einAdeArgs As Dokument_Anhänge_Args
        Dim ilen As Long

        einAdeArgs = CType(e, Dokument_Anhänge_Args)

        ilen = einAdeArgs.MIVILOR_Count_Get()

        ' A count of 3 gives the caption "Anlagen (3)".
        Me.TabControl.Tabs.Item("Anlagen").Text = "Anlagen (" & CType(ilen, String) & ")"

    End Sub
#End Region
End Class
