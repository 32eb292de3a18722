' Declares Outlook item collections as WithEvents fields of the same partial add-in class.
' OnBeginShutdown sets each to Nothing, which detaches any event handlers bound to them.
Option Strict Off
Imports OleDb
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.CallType
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports Microsoft.Office.Interop
Imports Office = Microsoft.Office.Core

Partial Public NotInheritable Class PelvetorAddIn

#Region "TEST 1"
    Public WithEvents SentItemsAdd As Outlook.Items
    Public WithEvents SentItemsAdd1 As Outlook.Items
    Public WithEvents SentItemsAdd2 As Outlook.Items
    Public WithEvents SentItemsAdd3 As Outlook.Items
    Public WithEvents CalItems As Outlook.Items
    Public WithEvents DeletedItems As Outlook.Items
    Public WithEvents TaskItems As Outlook.Items
#End Region

End Class
