Public Class BAULOS_Args : Inherits EventArgs
  Protected mBAULOS As New GBO.BAULOS
  ''' <summary>Konstruktor. Speichern des Parameters für späteren Abruf</summary>
  Public Sub New(ByVal BAULOS As GBO.BAULOS)
    ' Overwrites the field's initial value with whatever the raiser passes in.
    mBAULOS = BAULOS
  End Sub
  ''' <summary>Liefert das gespeicherte Objekt zurück</summary>
  Public Function BAULOS_Get() As GBO.BAULOS
    BAULOS_Get = mBAULOS
  End Function

End Class
