Option Strict On
Option Explicit On
Option Compare Binary

Imports GBO

Public Class KONTOAZ_Args
	Inherits System.EventArgs

	' interner Verweis auf das Data-Objekt KONTOAZ 
	Protected mKONTOAZ As New KONTOAZ


	' Konstruktoren

	Public Sub New(ByVal KONTOAZ As KONTOAZ)
		MyBase.New()
		' Replaces the default instance from the field initializer, so passing Nothing makes
		' AR_Get return Nothing.
		mKONTOAZ = KONTOAZ
	End Sub

	''' <summary>
	''' Das zugeordnete KONTOAZ-Objekt holen.
	''' </summary>
	Public Function AR_Get() As KONTOAZ
		Return mKONTOAZ
	End Function

End Class
