Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Adressliste: Suche in Suchbegriff, Ort und E-Mail, auf Wunsch nur ein Zusendekennzeichen
''' oder eine Adressart. Jede gewählte Adresse meldet Adresse_LST_ADsube_Click (ADRESSE_Args),
''' jedes Laden zuerst Adresse_LST_Init; Doppelklick und Ändern öffnen die Adresse.
''' </summary>
Public Class Adresse_LST_ADsube
    Inherits Liste_Basis

    Public Event Adresse_LST_ADsube_Click As Adresse_LST_ADsube_EventHandler
    Public Event Adresse_LST_Init As Adresse_LST_ADsube_EventHandler
    ''' <summary>
    ''' An empty string means no filter, through the "? = ''" tests in Laden.
    ''' </summary>
    Private lZuskennz As String = ""
    Private lADtype As String = ""

    Public Sub Adresse_LST_ADsube_show(ByVal nSube As String, ByVal nZuskennz As String, ByVal nADtype As String)
        ' gSec is shared state. Level "0" leaves the list unloaded, and the same value is later
        ' passed to the detail screen in Ändern.
        gSec = A_BO.GetSecurity(gWinUser, "ADRESSE")
        If gSec = "0" Then Exit Sub
        ' Nothing becomes "" here so that the "? = ''" test can switch the filter off.
        lZuskennz = If(nZuskennz, "")
        lADtype = If(nADtype, "")
        txtSUBE.Text = If(nSube, "")
        ' Init is raised before Liste_laden, so handlers run before the rows are loaded.
        RaiseEvent Adresse_LST_Init(Me, EventArgs.Empty)
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' ADsube is matched only by prefix (nSuche & "%"), while Ort and EMail use Muster. The
        ' arguments follow the order of the ? placeholders.
        Return Abfrage("SELECT ADadnr AS Nr, ADsube AS Suchbegriff, ADznf1 AS Name, ADvnf2 AS Vorname, ADstrasse AS Straße, ADplz AS PLZ, ADort AS Ort," &
                       " ADtelf AS Telefon, ADmobil2 AS Mobil, ADemail AS EMail, ADadtype AS Typ, ADzuskennz AS Kz FROM ADRESSE" &
                       " WHERE (ADloek IS NULL OR ADloek <> '*') AND (? = '' OR ADzuskennz = ?) AND (? = '' OR ADadtype = ?)" &
                       " AND (ADsube LIKE ? OR ADort LIKE ? OR ADemail LIKE ?) ORDER BY ADsube",
                       lZuskennz, lZuskennz, lADtype, lADtype, nSuche & "%", Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        ' If no address is read for the row, no event is raised.
        Dim oAD As ADRESSE = ADRESSE.Read_ADRESSE(CLng(nRow("Nr")))
        If oAD IsNot Nothing Then RaiseEvent Adresse_LST_ADsube_Click(Me, New ADRESSE_Args(oAD))
    End Sub

    ''' <summary>Eine neue Adresse wird wie über die Schnelltaste "ADn" erfasst (Read_ADRESSE(0) gibt keinen Satz).</summary>
    Protected Overrides Sub Neu()
        Dim frm As New FormWindow
        Dim dtl As New ADRESSE_DTL
        dtl.ADRESSE_DTL_show("", New ADRESSE_Args(ADRESSE.Read_ADRESSE(0, False)), 0, False)
        frm.Controls.Add(dtl)
        frm.Text = "   Neuanlage"
        ' ShowDialog blocks until the detail window closes. gCmdRC is read only afterwards, and
        ' the list reloads only on "ok".
        frm.ShowDialog()
        frm.Dispose()
        If gCmdRC = "ok" Then Liste_laden()
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        Dim nr As Long = CLng(nRow("Nr"))
        Dim w As New Adresse_DTL_show(nr, gSec, gMousePosX, gMousePosY)
        ' Only an "ok" result reloads, passing the column Nr and the edited number to Liste_laden.
        If gCmdRC = "ok" Then Liste_laden("Nr", nr)
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' The row is not deleted here. The list is reloaded, and Laden leaves out rows whose
        ' ADloek is '*'.
        A_BO.SetLoeschKz("ADRESSE", "AD", "ADadnr = " & CLng(nRow("Nr")))
        Liste_laden()
    End Sub
End Class
