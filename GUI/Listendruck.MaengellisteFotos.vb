' Prepares defect-list photos for a report and starts gross-profit list runs.
' Mängelliste_Firma_Fotos loads the defects of the selected project and clears each defect's
' earlier ZREPORT19 rows. For each defect that passes the open/done filter, it scales every
' attached photo to 886 pixels wide at 300 dpi, writes it to the temp folder and stores its path
' in a new ZREPORT19 row. The Rohertragsliste_* variants fill the selection text and year box,
' then call Rohertragsliste with a sum flag and a database key "1" or "2". Rohertragsliste
' collects the area or project and the checked clients and passes them to Rohertragsliste_Ausgabe.
Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    Public Sub Mängelliste_Firma_Fotos()
        Dim nImage As GBO.ZREPORT19
        Dim MNGListe As New GBO.MAENGELListe
        Dim MNGBO As GBO.MAENGEL
        Dim Index_Mng As Long
        Dim Index_ST As Long
        Dim jpgImage As Vintasoft.Imaging.Codecs.ImageFiles.Jpeg.JpegFile
        Dim Orientation As Long

        ' The project number is appended straight into the WHERE text and kept in the shared
        ' gSQLwhere before the list is loaded.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE MNGprojektnr = " & txtSelProjektnr.Value
        MNGListe.Load_MAENGEL_Liste("", VELLENIA.syKonstanten.gSQLwhere)
        ' The defect list is 1-based, so indexes run from 1 to Count_MAENGEL.
        For Index_Mng = 1 To MNGListe.Count_MAENGEL
            MNGBO = New GBO.MAENGEL
            MNGBO = MNGListe.Get_MAENGEL(Index_Mng)

            ' Old photo rows are deleted before the filter, so a defect that fails the filter is
            ' left with no ZREPORT19 rows at all.
            GBO.A_BO.Delete_ALL("ZREPORT19", "TMPmngid = " & MNGBO.MNGid)

            ' "alle" takes every defect. "offen" takes those whose acceptance date is on or before
            ' 1 Jan 1900, meaning not yet accepted. "erledigt" takes those with a later date.
            If txtSELnuroffen.Text = "alle" Or
               (txtSELnuroffen.Text.Contains("offen") And MNGBO.MNGabnahmedatum <= New Date(1900, 1, 1)) Or
               (txtSELnuroffen.Text.Contains("erledigt") And MNGBO.MNGabnahmedatum > New Date(1900, 1, 1)) Then

                Dim STListe As New GBO.MIVILORListe
                ' Loads this defect's attached documents of kind "MG". Each becomes one temp file
                ' numbered by its index.
                STListe.Load_MIVILOR_Liste("MG", "", "WHERE DMGmngid = " & MNGBO.MNGid)
                For Index_ST = 1 To STListe.Count_MIVILOR
                    Try
                        ' Any gCustOpt51 other than "2" uses Vintasoft with manual EXIF handling.
                        ' "2" uses ImageMagick, whose AutoOrient does the rotation itself.
                        If VELLENIA.syKonstanten.gCustOpt51 <> "2" Then
                            jpgImage = New Vintasoft.Imaging.Codecs.ImageFiles.Jpeg.JpegFile(VELLENIA.syKonstanten.gFilePath & STListe.Get_MIVILOR(Index_ST).STfilename)
                            ' Stays at 1 (upright) when the file has no orientation tag or the
                            ' EXIF read throws, because the inner Catch swallows the error.
                            Orientation = 1
                            Try
                                For ix As Long = 0 To jpgImage.Page.Exif.ImageFileDirectory.Tags.Count - 1
                                    Dim tiffTag As Vintasoft.Imaging.Codecs.ImageFiles.Tiff.TiffTag = jpgImage.Page.Exif.ImageFileDirectory.Tags.Item(ix)
                                    If tiffTag.Id = &H112 Then 'Orientation
                                        Orientation = tiffTag.Data
                                    End If
                                    tiffTag = Nothing
                                Next
                            Catch ex As Exception
                            End Try
                            ' The JPEG reader is only used for the tag and is disposed before the
                            ' same file is opened again as an image.
                            jpgImage.Dispose()
                            Using Photoimage As New Vintasoft.Imaging.VintasoftImage(VELLENIA.syKonstanten.gFilePath & STListe.Get_MIVILOR(Index_ST).STfilename)
                                ' EXIF orientation 3 gets 180°, 6 gets 90° and 8 gets 270°. The
                                ' mirrored values 2, 4, 5 and 7 get their neighbour's rotation,
                                ' with no flip step.
                                Select Case Orientation
                                    Case 1, 2
                                    Case 3, 4
                                        Photoimage.Rotate(180)
                                    Case 5, 6
                                        Photoimage.Rotate(90)
                                    Case 8, 7
                                        Photoimage.Rotate(270)
                                End Select

                                'maximale größen
                                'A4           2480*3508
                                'halbe Height 1754
                                '(potrait)    4,9"x18,4"
                                '2056,98= Faktor
                                'Breite 2,4" x 2056,98 = 4936 px
                                'Breite 8,5" x(886px) 
                                '260.024999932,55 px  / 295 =881,447456040864 
                                Photoimage.Resize(886, Photoimage.Height / (Photoimage.Width / 886))
                                ' Only the stored dpi changes here; the pixel size stays as
                                ' resized.
                                Photoimage.Resolution = New Vintasoft.Imaging.Resolution(300, 300)
                                ' For defect id 42 and the second photo of type jpg, the name is
                                ' "42_2.jpg", since "#######" adds no leading zeros.
                                Photoimage.Save(VELLENIA.syKonstanten.gTempPath & "\" & Format(MNGBO.MNGid, "#######") & "_" & Index_ST & "." & STListe.Get_MIVILOR(Index_ST).STfiletype)
                            End Using
                        Else
                            Using magicimage As New ImageMagick.MagickImage(VELLENIA.syKonstanten.gFilePath & STListe.Get_MIVILOR(Index_ST).STfilename)
                                magicimage.AutoOrient()
                                Dim xWidth As Integer = 886
                                ' Keeps the aspect ratio at width 886. A 4000×3000 photo gives
                                ' 3000 / (4000/886) = 664.5, which the Integer conversion rounds
                                ' to 664.
                                Dim Xheight As Integer = magicimage.Height / (magicimage.Width / 886)
                                magicimage.Resize(xWidth, Xheight)
                                magicimage.Density = New ImageMagick.Density(300, 300)
                                magicimage.Write(VELLENIA.syKonstanten.gTempPath & "\" & Format(MNGBO.MNGid, "#######") & "_" & Index_ST & "." & STListe.Get_MIVILOR(Index_ST).STfiletype)
                            End Using

                        End If
                        ' Reached only when the photo was written without error. Any failure above
                        ' jumps to the outer Catch, so that photo gets no row.
                        nImage = New GBO.ZREPORT19
                        nImage.TMPmngid = MNGBO.MNGid
                        ' Must match the path used by Save/Write above, so it is built the same
                        ' way.
                        nImage.TMPfile = VELLENIA.syKonstanten.gTempPath & "\" & Format(MNGBO.MNGid, "#######") & "_" & Index_ST & "." & STListe.Get_MIVILOR(Index_ST).STfiletype
                        nImage.Insert_ZREPORT19(nImage)
                    Catch ex As Exception
                    End Try
                Next
            End If
        Next

    End Sub
    Public Sub Rohertragsliste_Summen()
        ' Sets the heading text and year box. Rohertragsliste then resets xSelect to "" and takes
        ' its year from the clock.
        xSelect = "per " & Now.ToShortDateString
        txtSelJahr.Text = Now.Year.ToString
        Rohertragsliste(True, "1")
    End Sub

    Public Sub Rohertragsliste_Summen_db2()
        xSelect = "per " & Now.ToShortDateString
        txtSelJahr.Text = Now.Year.ToString
        Rohertragsliste(True, "2")
    End Sub

    Public Sub Rohertragsliste_kurz()
        xSelect = "per " & Now.ToShortDateString
        txtSelJahr.Text = Now.Year.ToString
        ' Runs the short list twice, first for database "2" and then for "1".
        Rohertragsliste(False, "2")
        Rohertragsliste(False, "1")

    End Sub

    Public Sub Rohertragsliste_db2()
        xSelect = "per " & Now.ToShortDateString
        txtSelJahr.Text = Now.Year.ToString
        Rohertragsliste(False, "2")
    End Sub

    Public Sub Rohertragsliste(Optional ByVal nSumme As Boolean = False, Optional ByVal xDB As String = "1")
        Dim i_selJahr As Long
        Dim xBereich As String
        Dim xProjekt As Long
        Dim lsumme As Boolean
        Dim xxMandant As String = ""

        ' SelProjektnr sets the scope: above 1 uses an area from the combo, exactly 1 uses a
        ' single project number, and otherwise both keep their defaults.
        If SelProjektnr > 1 Then xBereich = txtSelBereich.SelectedItem.DataValue
        If SelProjektnr = 1 Then xProjekt = txtSelProjektnr.Value
        lsumme = nSumme

        xSelect = ""
        i_selJahr = Now.Year
        For Each Mandant As Infragistics.Win.ValueListItem In txtSelMandant.Items
            If Mandant.CheckState = CheckState.Checked Then
                ' Builds a quoted, comma-separated list; for example, checked A and B give
                ' 'A','B'.
                xxMandant = IIf(xxMandant = "", "'" & Mandant.DataValue & "'", xxMandant & ",'" & Mandant.DataValue & "'")
            End If
        Next


        ' When every client is checked, the list is reset to "", so no client list is handed on.
        If txtSelMandant.Items.Count = txtSelMandant.CheckedItems.Count Then xxMandant = ""
        Rohertragsliste_Ausgabe(i_selJahr, xBereich, xProjekt, lsumme, xDB, xxMandant)
    End Sub
End Class
