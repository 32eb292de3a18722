''' <summary>
''' Hintergrund des Hauptfensters: zeigt das Startlogo (gPath\PelvetorStartLogo.jpg|.png), solange
''' kein Bereich geöffnet ist. Main2010 holt es mit BringToFront nach vorne.
''' </summary>
Public Class BackGroundPicture

End Class
