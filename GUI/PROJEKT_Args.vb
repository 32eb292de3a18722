' Event arguments carrying one GBO.PROJEKT; the constructor stores it and PROJEKT_Get hands that
' reference to handlers.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms

Public Class PROJEKT_Args
    Inherits EventArgs
    '
    ' Eigenschaft für daten/hauptschlüssel
    '
    Protected mPROJEKT As New GBO.PROJEKT
    '
    ' Konstruktor
    '
    Public Sub New(ByVal PROJEKT As GBO.PROJEKT)
        ' Replaces the default instance, so even Nothing passes through.
        mPROJEKT = PROJEKT
    End Sub
    '
    ' lesezugriff auf projektdaten
    '
    Public Function PROJEKT_Get() As GBO.PROJEKT
        Return mPROJEKT
    End Function

End Class
