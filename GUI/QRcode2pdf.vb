' Previews the first page of a PDF with a draggable QR control placed on it, and on double-click
' stamps a generated QR code onto every page at the position the user chose. QRcode2pdf_Show
' renders the page scaled to the screen and keeps the scale factor and preview size in fields. The
' drag and click handlers later read those fields to map the control's position back to PDF
' coordinates. The stamped PDF is written to the target file, copied over the source, and then
' removed together with the temporary PNG. gCustOpt51 = "2" selects ImageMagick and PdfSharp; any
' other value selects Vintasoft and iTextSharp.
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing
Imports VELLENIA

Public Class QRcode2pdf
    ''' <summary>
    ''' Preview width and height in pixels after scaling, shared by the preview, the drag bounds and
    ''' the conversion back to PDF coordinates.
    ''' </summary>
    Dim px, py As Int32

    ''' <summary>
    ''' Page units per preview pixel; preview coordinates are multiplied by it to get PDF
    ''' coordinates.
    ''' </summary>
    Dim pm As Double

    Dim Point As New Point
    ''' <summary>
    ''' Reused for three purposes: the preview placement in QRcode2pdf_Show, the grab offset while
    ''' dragging, and the final PDF coordinates on double-click.
    ''' </summary>
    Dim X As Int32
    Dim Y As Int32

    Dim nSourceFile As String
    Dim nTargetFile As String
    Dim nImageFile As String
    Dim nQRtext As String
    Dim nSize As String
    ''' <summary>
    ''' Default QR position in page units, measured from the right and bottom page edges, as used by
    ''' both the preview placement and QR_default.
    ''' </summary>
    Dim nX, nY As Single

    Public Sub QRcode2pdf_Show(iSourceFile As String, iTargetFile As String, iImageFile As String, iQRtext As String, iSize As String, iX As Single, iY As Single)
        ' "error" stays set unless a path finishes; "exit" means the preview is shown, and "ok"
        ' means the PDF was stamped.
        gCmdRC = "error"
        nSourceFile = iSourceFile
        nTargetFile = iTargetFile
        nImageFile = iImageFile
        nQRtext = iQRtext
        nSize = iSize
        nX = iX
        nY = iY

        If gCustOpt51 <> "2" Then
            'Vintasoft ab hier
            Try
                Using inputDocument As Vintasoft.Imaging.Pdf.PdfDocument = New Vintasoft.Imaging.Pdf.PdfDocument(nSourceFile, True)

                px = inputDocument.Pages(0).Size.Width
                py = inputDocument.Pages(0).Size.Height
                pm = 0.0

                ' The scale follows the axis that overflows the screen more, e.g. a 1200 x 1700
                ' page on a 1920 x 1040 area gives ratios 0.625 and 1.63, so the height ratio is
                ' used.
                If px / Screen.PrimaryScreen.WorkingArea.Width < py / Screen.PrimaryScreen.WorkingArea.Height Then
                    pm = py / Screen.PrimaryScreen.WorkingArea.Height
                Else
                    pm = px / Screen.PrimaryScreen.WorkingArea.Width
                End If
                ' Pages smaller than the screen are never enlarged, and 0.2 is added as a margin
                ' before rounding: 1.63 + 0.2 rounds to 1.8, giving a 667 x 944 preview.
                If pm < 1.0 Then pm = 1.0
                pm = MathRound(pm + 0.2, 1)

                px = px / pm
                py = py / pm


                If pm = 0.0 Then pm = 1.0

                ' get page image
                Dim pageImage As Vintasoft.Imaging.VintasoftImage = inputDocument.Pages(0).Render(px, py)
                pageImage.Resolution = New Vintasoft.Imaging.Resolution(96, 96)

                ' save page image
                PicBox.Image = Vintasoft.Imaging.VintasoftImageGdiExtensions.GetAsBitmap(pageImage)

                PicBox.Size = PicBox.Image.Size

                ' The 70-unit QR marker shrinks with the scale but not below 20 pixels; with pm
                ' 1.8 it is 70 / 2.0 = 35 pixels, and from pm 3.3 upward it stays at 20.
                If (70.0 / (pm + 0.2)) > 20 Then
                    QR.Size = New System.Drawing.Size(70.0 / (pm + 0.2), 70.0 / (pm + 0.2))
                Else
                    QR.Size = New System.Drawing.Size(20, 20)
                End If

                ' nX and nY are offsets from the right and bottom edges, so they are subtracted
                ' from the preview size: nX = nY = 100 at pm 1.8 gives X = 611, Y = 888.
                X = px - nX / pm
                Y = py - nY / pm

                ' An offset that falls outside the preview places the marker 10 pixels from the
                ' top-left corner instead.
                If X < 0 Or X > px Then X = 10
                If Y < 0 Or Y > py Then Y = 10

                ' If the marker would extend past the right or bottom edge, it is pulled back
                ' inside with a 10-pixel gap.
                If (X + QR.Size.Width) > px Then X = px - QR.Size.Width - 10
                If (Y + QR.Size.Height) > py Then Y = py - QR.Size.Height - 10

                QR.Location = New System.Drawing.Point(X, Y)

                End Using
                gCmdRC = "exit"
            Catch ex As Exception
                ' If the preview cannot be built, the code stamps at the default position without
                ' user interaction and reports "ok".
                Try
                    QR_default()
                    Me.Cursor = Cursors.Default
                    gCmdRC = "ok"
                Catch ex2 As Exception
                    Me.Cursor = Cursors.Default
                    gCmdRC = "exit"
                    ' If the fallback also fails, the original preview error is rethrown rather
                    ' than the fallback's.
                    Throw ex
                End Try
            End Try
            'Vintasoft bis hier aktiv
        Else

            Try
                Dim myMagickReadSettings As New ImageMagick.MagickReadSettings()
                ' At 72 dpi, one rendered pixel equals one PDF point, so px and py start out in
                ' page units just as in the Vintasoft branch.
                myMagickReadSettings.Density = New ImageMagick.Density(72, 72)

                Using PageCollection As New ImageMagick.MagickImageCollection()
                    PageCollection.Read(nSourceFile, myMagickReadSettings)
                    Using PageImage As ImageMagick.MagickImage = PageCollection(0)
                        PageImage.BackgroundColor = ImageMagick.MagickColors.White
                        ' Transparent areas are flattened onto white, so the page does not show as
                        ' black or checkered in the preview.
                        PageImage.Alpha(ImageMagick.AlphaOption.Remove)
                        px = PageImage.Width
                        py = PageImage.Height


                        Dim myAppSwith_X As Double = Screen.PrimaryScreen.WorkingArea.Width
                        Dim myAppSwith_Y As Double = Screen.PrimaryScreen.WorkingArea.Height
                        Dim my_pm_x As Double = px / myAppSwith_X
                        Dim my_pm_y As Double = py / myAppSwith_Y

                        If my_pm_x < my_pm_y Then
                            pm = my_pm_y
                        Else
                            pm = my_pm_x
                        End If
                        If pm < 1.0 Then pm = 1.0
                        pm = Math.Round(pm + 0.2, 1)

                        Dim px_new As Integer = px / pm
                        Dim py_new As Integer = py / pm

                        ' Guards against a zero-sized resize when the page is much smaller than
                        ' the scale factor.
                        If px_new <= 0 Then px_new = 1
                        If py_new <= 0 Then py_new = 1
                        PageImage.Resize(px_new, py_new)

                        ' Re-read after Resize so that later bounds checks use the bitmap's actual
                        ' size rather than the rounded request.
                        px = PageImage.Width
                        py = PageImage.Height

                        Dim myBitmap As System.Drawing.Bitmap = ImageMagick.IMagickImageExtentions.ToBitmap(Of UShort)(PageImage)

                        PicBox.Image = myBitmap

                        PicBox.Size = PicBox.Image.Size
                    End Using

                    If (70.0 / (pm + 0.2)) > 20 Then
                        Dim qsize As Integer = 70.0 / (pm + 0.2)
                        QR.Size = New System.Drawing.Size(qsize, qsize)
                    Else
                        QR.Size = New System.Drawing.Size(20, 20)
                    End If

                    Dim my_X As Integer = px - nX / pm
                    Dim my_Y As Integer = py - nY / pm

                    If my_X < 0 OrElse my_X > px Then my_X = 10
                    If my_Y < 0 OrElse my_Y > py Then my_Y = 10

                    If (my_X + QR.Size.Width) > px Then my_X = px - QR.Size.Width - 10
                    If (my_Y + QR.Size.Height) > py Then my_Y = py - QR.Size.Height - 10

                    QR.Location = New System.Drawing.Point(my_X, my_Y)
                End Using

                gCmdRC = "exit"
            Catch ex As Exception
                Try
                    QR_default()
                    Me.Cursor = Cursors.Default
                    gCmdRC = "ok"
                Catch ex2 As Exception
                    Me.Cursor = Cursors.Default
                    gCmdRC = "exit"
                    Throw ex
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Bound to DoubleClick: one click and drag moves the marker, and a double-click commits the
    ''' stamp.
    ''' </summary>
    Private Sub QR_Click(sender As Object, e As EventArgs) Handles QR.DoubleClick
        If gCustOpt51 <> "2" Then
            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim targetStream As System.IO.FileStream = Nothing
            Try
                Dim qrImage As iTextSharp.text.Image = Nothing
                Dim canvas As iTextSharp.text.pdf.PdfContentByte = Nothing
                Dim size As iTextSharp.text.Rectangle = Nothing

                Dim cnt As Integer = 0


                Me.Cursor = Cursors.WaitCursor

                reader = New iTextSharp.text.pdf.PdfReader(nSourceFile)
                targetStream = New System.IO.FileStream(nTargetFile, System.IO.FileMode.Create)
                stamper = New iTextSharp.text.pdf.PdfStamper(reader, targetStream)
                ' Only used in the trace output below; the position math relies on py and pm
                ' instead.
                size = reader.GetPageSizeWithRotation(1)


                Dim generator = New QRCoder.QRCodeGenerator()
                ' Uses the highest error-correction level, so the code stays readable when stamped
                ' small or partly covered.
                Dim data = generator.CreateQrCode(nQRtext, QRCoder.QRCodeGenerator.ECCLevel.H)
                Dim qrCode As New QRCoder.QRCode(data)
                Using qrCodeImage As System.Drawing.Bitmap = qrCode.GetGraphic(20)


                    qrCodeImage.SetResolution(300, 300)
                    qrCodeImage.Save(nImageFile, Imaging.ImageFormat.Png)
                End Using
                ' The PNG saved just above is reloaded as an iText image and fitted into an nSize
                ' square, keeping its aspect ratio.
                qrImage = iTextSharp.text.Image.GetInstance(nImageFile)
                qrImage.ScaleToFit(nSize, nSize)

                ' PDF coordinates start at the bottom-left, so the marker's bottom edge is flipped
                ' against py and scaled: Location (611, 888) with size 35, py 944 and pm 1.8 gives
                ' X = 1100 and Y = 38.
                X = QR.Location.X * pm
                Y = (py - QR.Location.Y - QR.Size.Height) * pm


                Trace.WriteLine("DOC " & size.Width & " | " & size.Height)
                Trace.WriteLine("PAG " & py & " | " & px)
                Trace.WriteLine("QRC " & QR.Location.Y & " | " & QR.Location.X)
                Trace.WriteLine("OUT " & Y & " | " & X)

                qrImage.SetAbsolutePosition(X, Y)

                cnt = reader.NumberOfPages
                ' iText pages are 1-based, and the same image object is added to every page.
                For i = 1 To cnt
                    canvas = stamper.GetOverContent(i)
                    canvas.AddImage(qrImage)
                Next


                ' The stamper must be closed before the copy, because closing it writes the
                ' finished PDF into the target stream.
                stamper.Close()
                reader.Close()


                ' A failed copy is reported, and the target is then kept.
                Try
                    My.Computer.FileSystem.CopyFile(nTargetFile, nSourceFile, True)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Throw
                End Try
                ' Target and temporary PNG are deleted only after the copy over the source has
                ' succeeded.
                My.Computer.FileSystem.DeleteFile(nTargetFile)
                IO.File.Delete(nImageFile)

                gCmdRC = "ok"
                ' Closes the preview form once stamping is done.
                MyBase.Dispose()


            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Try
                    ' Closing a half-built stamper can throw again, so that error is swallowed and
                    ' the original one is rethrown.
                    stamper?.Close()
                Catch
                End Try
                reader?.Close()
                targetStream?.Dispose()
                Throw ex
            End Try
        Else

            Dim pdfDoc As PdfSharp.Pdf.PdfDocument = Nothing
            Dim xImage As PdfSharp.Drawing.XImage = Nothing
            Dim pdfPage As PdfSharp.Pdf.PdfPage = Nothing
            Dim cnt As Integer = 0

            Try

                Me.Cursor = Cursors.WaitCursor


                pdfDoc = PdfSharp.Pdf.IO.PdfReader.Open(nSourceFile)

                pdfPage = pdfDoc.Pages(0)
                Dim qrgen As New QRCoder.QRCodeGenerator()
                Dim myQRdata = qrgen.CreateQrCode(nQRtext, QRCoder.QRCodeGenerator.ECCLevel.H)
                Dim qrCode As New QRCoder.QRCode(myQRdata)
                Using qrCodeImage As System.Drawing.Bitmap = qrCode.GetGraphic(20)
                    qrCodeImage.SetResolution(300, 300)
                    qrCodeImage.Save(nImageFile, Imaging.ImageFormat.Png)
                End Using
                xImage = PdfSharp.Drawing.XImage.FromFile(nImageFile)

                X = QR.Location.X * pm
                ' Unlike the iText branch, there is no vertical flip: XGraphics measures from the
                ' top-left corner, just like the preview.
                Y = QR.Location.Y * pm

                Trace.WriteLine("DOC " & pdfPage.Width.ToString & " | " & pdfPage.Height.ToString)
                Trace.WriteLine("PAG " & py & " | " & px)
                Trace.WriteLine("QRC " & QR.Location.Y & " | " & QR.Location.X)
                Trace.WriteLine("OUT " & Y & " | " & X)


                cnt = pdfDoc.PageCount
                ' PdfSharp pages are 0-based; each page gets its own XGraphics, which is disposed
                ' before the next one is opened.
                For i = 0 To cnt - 1

                    Dim page As PdfSharp.Pdf.PdfPage = pdfDoc.Pages(i)

                    Using xGraphic As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                        xGraphic.DrawImage(xImage, X, Y, nSize, nSize)
                    End Using

                Next

                ' The document is saved to the target and released before the copy, and the
                ' temporary PNG is deleted first in this branch.
                pdfDoc.Save(nTargetFile)
                pdfDoc.Dispose()
                xImage?.Dispose()
                IO.File.Delete(nImageFile)

                Try
                    My.Computer.FileSystem.CopyFile(nTargetFile, nSourceFile, True)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Throw
                End Try
                My.Computer.FileSystem.DeleteFile(nTargetFile)
                gCmdRC = "ok"

                MyBase.Dispose()

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                xImage?.Dispose()
                pdfDoc?.Dispose()
                Try
                    IO.File.Delete(nImageFile)
                Catch
                End Try
                Throw ex
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Stamps without a preview, directly in PDF units: x is the first page's width minus nX and y
    ''' is nY from the bottom, e.g. a 595-wide page with nX = nY = 100 gives (495, 100).
    ''' </summary>
    Private Sub QR_default()
        Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
        Dim targetStream As System.IO.FileStream = Nothing
        Try

            Dim qrImage As iTextSharp.text.Image = Nothing
            Dim canvas As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim size As iTextSharp.text.Rectangle = Nothing

            Dim cnt As Integer = 0


            Me.Cursor = Cursors.WaitCursor

            reader = New iTextSharp.text.pdf.PdfReader(nSourceFile)
            targetStream = New System.IO.FileStream(nTargetFile, System.IO.FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, targetStream)
            size = reader.GetPageSizeWithRotation(1)


            Dim generator = New QRCoder.QRCodeGenerator()
            Dim data = generator.CreateQrCode(nQRtext, QRCoder.QRCodeGenerator.ECCLevel.H)


            Dim qrCode As New QRCoder.QRCode(data)
            Using qrCodeImage As System.Drawing.Bitmap = qrCode.GetGraphic(20)


                qrCodeImage.SetResolution(300, 300)
                qrCodeImage.Save(nImageFile, Imaging.ImageFormat.Png)
            End Using
            qrImage = iTextSharp.text.Image.GetInstance(nImageFile)
            qrImage.ScaleToFit(nSize, nSize)
            qrImage.SetAbsolutePosition(size.Width - nX, nY)

            cnt = reader.NumberOfPages
            For i = 1 To cnt
                canvas = stamper.GetOverContent(i)
                canvas.AddImage(qrImage)
            Next


            stamper.Close()
            reader.Close()

            ' Unlike the click handler, a failed copy here falls through to the outer Catch, which
            ' closes the stamper, reader and stream before rethrowing.
            My.Computer.FileSystem.CopyFile(nTargetFile, nSourceFile, True)

            My.Computer.FileSystem.DeleteFile(nTargetFile)

            IO.File.Delete(nImageFile)

            Me.Cursor = Cursors.Default
            gCmdRC = "ok"
            MyBase.Dispose()


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Try
                stamper?.Close()
            Catch
            End Try
            reader?.Close()
            targetStream?.Dispose()
            Throw ex
        End Try

    End Sub

    Private Sub QR_MouseDown(sender As Object, e As MouseEventArgs) Handles QR.MouseDown
        ' Stores where inside the marker it was grabbed, so the move handler can keep that point
        ' under the pointer.
        X = MousePosition.X - QR.Location.X
        Y = MousePosition.Y - QR.Location.Y

        Trace.WriteLine(String.Format("MX={0} MY={1} qx={2} qy={3} X={4} y={5}", MousePosition.X, MousePosition.Y, QR.Location.X, QR.Location.Y, X, Y))
    End Sub

    Private Sub QR_MouseMove(sender As Object, e As MouseEventArgs) Handles QR.MouseMove

        Trace.WriteLine(String.Format("W={0} H={1} px={2} py={3} X={4} y={5}", QR.Size.Width, QR.Size.Height, px, py, X, Y))
        ' Positions that would put the marker left of or above the origin are ignored.
        If MousePosition.X - X < 0 Then Exit Sub
        If MousePosition.Y - Y < 0 Then Exit Sub

        ' Only move controls while left mouse button is down.
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Move controls to new location.
            Point = MousePosition
            Point.X = Point.X - X
            Point.Y = Point.Y - Y

            ' Moves that would push the marker within 3 pixels of the preview's right or bottom
            ' edge are dropped, so the marker stays on the page.
            If Point.X > (px - QR.Size.Width - 3) Then Exit Sub
            If Point.Y > (py - QR.Size.Height - 3) Then Exit Sub

            QR.Location = Point
        End If
    End Sub
End Class
