''' <summary>
''' Kleines Hinweisfenster über der Taskleiste (z.B. "... wird angerufen"): erscheint in
''' nZeitEin ms, bleibt nZeitSichtbar ms und verschwindet in nZeitAus ms. Hintergrund und
''' Schließknopf sind Bitmaps, deren Farbe nTransparent durchsichtig ist; Titel und Text stehen in
''' TitleRectangle und TextRectangle. Der Schließknopf meldet CloseButtonClick.
''' </summary>
Public Class TaskBarNotifier
    Inherits System.Windows.Forms.Form

    Public Event CloseButtonClick As EventHandler
    Public Event TitleClick As EventHandler
    Public Event ContentClick As EventHandler

    Public TitleRectangle As Rectangle
    Public TextRectangle As Rectangle
    Public CloseButtonClickEnabled As Boolean = True
    Public TitleClickEnabled As Boolean
    Public TextClickEnabled As Boolean
    Public DrawTextFocusRect As Boolean
    Public KeepVisibleOnMouseOver As Boolean = True
    Public ReShowOnMouseOver As Boolean

    Private Enum Zustand
        Versteckt
        Erscheint
        Sichtbar
        Verschwindet
    End Enum

    ''' <summary>
    ''' A single timer drives every phase: its interval is Schritt while fading and lZeitSichtbar
    ''' while fully shown, and lZustand decides what each tick does.
    ''' </summary>
    Private WithEvents tmr As New Timer
    Private lZustand As Zustand = Zustand.Versteckt
    Private lHintergrund As Bitmap
    Private lSchließen As Bitmap
    Private lSchließenPos As Point
    Private lTitel As String = ""
    Private lText As String = ""
    Private lZeitEin, lZeitSichtbar, lZeitAus As Integer
    Private lMausDarüber As Boolean
    ''' <summary>
    ''' Used both as the tick interval in ms and as the numerator of each opacity step. With
    ''' nZeitEin = 500, each tick adds 10 / 500 = 0.02 opacity, so the fade-in takes about 50 ticks.
    ''' </summary>
    Private Const Schritt As Integer = 10

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.StartPosition = FormStartPosition.Manual
        Me.Size = New Size(150, 100)
        Me.BackColor = Color.White
        Me.DoubleBuffered = True
    End Sub

    Public Sub SetBackgroundBitmap(ByVal nBild As Image, ByVal nTransparent As Color)
        lHintergrund = New Bitmap(nBild)
        lHintergrund.MakeTransparent(nTransparent)
        ' Only a bitmap of at least 100×50 resizes the form. A smaller one keeps the current size
        ' and is stretched to it in OnPaint.
        If lHintergrund.Width >= 100 AndAlso lHintergrund.Height >= 50 Then Me.Size = lHintergrund.Size
    End Sub

    Public Sub SetCloseBitmap(ByVal nBild As Image, ByVal nTransparent As Color, ByVal nPosition As Point)
        lSchließen = New Bitmap(nBild)
        lSchließen.MakeTransparent(nTransparent)
        lSchließenPos = nPosition
    End Sub

    Private ReadOnly Property SchließenRechteck As Rectangle
        Get
            ' Without a close bitmap, a 12×12 area is used, which OnPaint draws as a cross.
            Dim w As Integer = If(lSchließen IsNot Nothing, lSchließen.Width, 12)
            Dim h As Integer = If(lSchließen IsNot Nothing, lSchließen.Height, 12)
            ' X is clamped so the button stays 2 px inside the right edge. With Width 150 and
            ' position X 200, x = Min(200, 150 - 12 - 2) = 136.
            Dim x As Integer = Math.Min(lSchließenPos.X, Me.Width - w - 2)
            Return New Rectangle(x, lSchließenPos.Y, w, h)
        End Get
    End Property

    ''' <summary>
    ''' Zeigt den Hinweis unten rechts über der Taskleiste.
    ''' </summary>
    Public Overloads Sub Show(ByVal nTitel As String, ByVal nText As String, ByVal nZeitEin As Integer, ByVal nZeitSichtbar As Integer, ByVal nZeitAus As Integer)
        lTitel = If(nTitel, "")
        lText = If(nText, "")
        ' Clamping to at least 1 keeps the divisors in tmr_Tick nonzero and the timer interval
        ' positive.
        lZeitEin = Math.Max(nZeitEin, 1)
        lZeitSichtbar = Math.Max(nZeitSichtbar, 1)
        lZeitAus = Math.Max(nZeitAus, 1)
        Dim bereich As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The position uses the current size, so SetBackgroundBitmap must run before Show for the
        ' window to sit flush in the corner.
        Me.Location = New Point(bereich.Right - Me.Width - 8, bereich.Bottom - Me.Height - 8)
        Me.Opacity = 0
        lZustand = Zustand.Erscheint
        tmr.Interval = Schritt
        tmr.Start()
        Invalidate()
        MyBase.Show()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        Select Case lZustand
            Case Zustand.Erscheint
                Me.Opacity = Math.Min(1.0, Me.Opacity + Schritt / lZeitEin)
                If Me.Opacity >= 1.0 Then
                    lZustand = Zustand.Sichtbar
                    ' The visible phase lasts one tick of lZeitSichtbar ms, after which the
                    ' Sichtbar case starts the fade-out.
                    tmr.Interval = lZeitSichtbar
                End If
            Case Zustand.Sichtbar
                ' Leaving the state and interval unchanged re-checks after another lZeitSichtbar
                ' ms, so the window stays as long as the mouse is over it.
                If KeepVisibleOnMouseOver AndAlso lMausDarüber Then Exit Sub
                lZustand = Zustand.Verschwindet
                tmr.Interval = Schritt
            Case Zustand.Verschwindet
                If ReShowOnMouseOver AndAlso lMausDarüber Then
                    ' The interval is still Schritt, so the fade-in resumes from the current
                    ' opacity rather than from 0.
                    lZustand = Zustand.Erscheint
                    Exit Sub
                End If
                Me.Opacity = Math.Max(0.0, Me.Opacity - Schritt / lZeitAus)
                If Me.Opacity <= 0 Then Verstecken()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping the timer and resetting the state makes the next Show start a fresh fade-in. The
    ''' close button also calls this mid-fade.
    ''' </summary>
    Private Sub Verstecken()
        tmr.Stop()
        lZustand = Zustand.Versteckt
        MyBase.Hide()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        lMausDarüber = True
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        lMausDarüber = False
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' The close area is tested first, so where it overlaps the title or text rectangle a click
        ' closes the window. The window is hidden before the event is raised.
        If CloseButtonClickEnabled AndAlso SchließenRechteck.Contains(e.Location) Then
            Verstecken()
            RaiseEvent CloseButtonClick(Me, EventArgs.Empty)
        ElseIf TitleClickEnabled AndAlso TitleRectangle.Contains(e.Location) Then
            RaiseEvent TitleClick(Me, EventArgs.Empty)
        ElseIf TextClickEnabled AndAlso TextRectangle.Contains(e.Location) Then
            RaiseEvent ContentClick(Me, EventArgs.Empty)
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The background is stretched to the form size, which matters when the bitmap was too
        ' small to resize the form.
        If lHintergrund IsNot Nothing Then e.Graphics.DrawImage(lHintergrund, 0, 0, Me.Width, Me.Height)
        e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Me.Width - 1, Me.Height - 1)
        If CloseButtonClickEnabled Then
            ' A close bitmap only 1 pixel wide counts as absent, and the cross is drawn instead.
            If lSchließen IsNot Nothing AndAlso lSchließen.Width > 1 Then
                e.Graphics.DrawImage(lSchließen, SchließenRechteck.Location)
            Else
                Dim r As Rectangle = SchließenRechteck
                e.Graphics.DrawLine(Pens.Black, r.Left, r.Top, r.Right, r.Bottom)
                e.Graphics.DrawLine(Pens.Black, r.Right, r.Top, r.Left, r.Bottom)
            End If
        End If
        ' The bold title font is created and disposed on every paint, while the text uses the
        ' form's own Font.
        Using f As New Font("Verdana", 8.25!, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, lTitel, f, TitleRectangle, Color.Black, TextFormatFlags.WordBreak)
        End Using
        TextRenderer.DrawText(e.Graphics, lText, Me.Font, TextRectangle, Color.Black, TextFormatFlags.WordBreak)
        If DrawTextFocusRect Then ControlPaint.DrawFocusRectangle(e.Graphics, TextRectangle)
    End Sub
End Class
