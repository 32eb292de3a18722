' Double-clicking the photo box lets the user set, replace or delete the project's photo, and
' txtPJfoto holds the store ID of the current photo record, with zero meaning none. A picked file
' is decoded to prove it is an image, copied to a temp JPEG, shrunk with ImageMagick and copied
' into the file store under a new record. If the dialog is left without a file name, control jumps
' to CheckDelete, which offers to remove the existing photo.
Imports System.Windows

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub Fotobox_DoubleClick(sender As Object, e As EventArgs) Handles Fotobox.DoubleClick
        Dim b As New GBO.MIVILOR
        ' Kept so the preview can be restored if storing the new record fails.
        Dim oldImg As System.Drawing.Image = Me.Fotobox.Image
        Dim istJpeg As Boolean
        If Me.txtPJfoto.Value > 0 Then
            If MsgBox("Bestehendes Bild ersetzen?", MsgBoxStyle.OkCancel, "Bild auswählen") <> MsgBoxResult.Ok Then Exit Sub
        End If

LoadFile:
        ' Cleared first so an empty name after the dialog reliably means nothing was picked.
        OpenFileDialog.FileName = ""
        OpenFileDialog.ShowDialog()

        If OpenFileDialog.FileName = "" Then GoTo CheckDelete

        Try
            Using br As New IO.FileStream(OpenFileDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                Using img As System.Drawing.Image = System.Drawing.Image.FromStream(br)
                    ' The format is read from the decoded file here, because the Bitmap copy made
                    ' below is a fresh in-memory image.
                    istJpeg = img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Jpeg)
                    ' A copy is shown because Image.FromStream needs its stream kept open, and
                    ' both are disposed when the Using blocks end.
                    Me.Fotobox.Image = New System.Drawing.Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            If MsgBox("Die ausgewählte Datei besitzt kein unterstütztes Bildformat", MsgBoxStyle.RetryCancel, "Bild auswählen") = MsgBoxResult.Retry Then
                GoTo LoadFile
            Else
                Exit Sub
            End If
        End Try

        ' The same temp path is reused for every pick, since FileCopy overwrites it.
        Dim fn = VELLENIA.syKonstanten.gTempPath + "\PB.jpg"
        FileSystem.FileCopy(Me.OpenFileDialog.FileName, fn)
        Dim fi As IO.FileInfo
        Using m As New ImageMagick.MagickImage(fn)
            If Not istJpeg Then m.Write(fn, ImageMagick.MagickFormat.Jpg)
            fi = New IO.FileInfo(fn)
            ' Halve width and height (about a quarter of the pixels) and rewrite at quality 75
            ' until the file is at most 1 MB (1,048,576 bytes). A JPEG already that small is kept
            ' as copied; other formats are first rewritten as JPEG.
            Do While fi.Length / 1024 ^ 2 > 1
                m.Resize(m.Width \ 2, m.Height \ 2)
                m.Quality = 75
                m.Write(fn, ImageMagick.MagickFormat.Jpg)
                fi = New IO.FileInfo(fn)
            Loop
        End Using
        b.STstoreid = GBO.A_BO.GetNewRecordID("ST")
        b.STfilename = VELLENIA.syFunktionen.CreateFileName(Me.txtPJprojektnr.Value, 0, b.STstoreid, "PB", "Foto")
        b.STfileorig = fn
        ' The temp file always ends in ".jpg", so this yields "jpg", and the full extension is
        ' appended to the stored name next.
        b.STfiletype = fi.Extension.Substring(1, Len(fi.Extension) - 1)
        b.STfilename = b.STfilename & fi.Extension
        Dim dst As String = VELLENIA.syKonstanten.gFilePath & b.STfilename
        FileSystem.FileCopy(b.STfileorig, dst)
        b.SThnr = 1
        b.STtitel = "Projektbild"
        b.STdescription = "Foto"
        b.STdatum = Today
        If Not b.Insert_MIVILOR(b) Then
            Me.Fotobox.Image = oldImg
            Exit Sub
        End If

        ' The old record is removed only once the new one is stored, and the project is linked
        ' only after the insert succeeds.
        If Me.txtPJfoto.Value > 0 Then
            Dim oldB As GBO.MIVILOR = b.Read_MIVILOR(Me.txtPJfoto.Value)
            If Not oldB Is Nothing Then oldB.Delete_MIVILOR(oldB)
        End If
        Me.txtPJfoto.Value = b.STstoreid

        Exit Sub

CheckDelete:
        If txtPJfoto.Value > 0 Then
            If MsgBox("Bestehendes Bild löschen?", MsgBoxStyle.OkCancel, "Bild auswählen") <> MsgBoxResult.Ok Then Exit Sub

            ' b is replaced by the stored record, which may be Nothing if the ID no longer exists.
            b = b.Read_MIVILOR(Me.txtPJfoto.Value)
            If Not b Is Nothing Then b.Delete_MIVILOR(b)
            Me.txtPJfoto.Value = 0
            Me.Fotobox.Image = Nothing
        End If
    End Sub

End Class
