' Shows the ER_umbuchen control for the given ER in a modal window placed at the stored mouse
' coordinates, then copies the project number, Baulos, Gewerk group, Gewerk number and mode from
' the control into public fields for the caller.
Imports GBO
Imports VELLENIA

Public Class ER_umbuchen_show
    Inherits System.Object
    Public sProjektnr As Long
    Public sBaulos As String
    Public sGewgruppe As String
    Public sGewerknr As String
    Public sModus As String
    Sub New(ByVal nER As ER)

        Dim mform As New FormWindow
        Dim mEingabe As New ER_umbuchen
        Dim mER_Args As New ER_Args(nER)
        ' ganze Form so einfügen das die menus vom hauptfenster erhalten bleiben
        mEingabe.ER_umbuchen_show(Nothing, mER_Args, nER.ERprojektnr)

        syFunktionen.CalcWindowPos()


        mform.Controls.Add(mEingabe)
        mform.Top = syKonstanten.gMousePosY
        mform.Left = syKonstanten.gMousePosX
        mform.Text = "  Eingangsrechnung umbuchen "
        ' Show the window .
        mform.ShowDialog()
        mform.Dispose()
        ' Runs only after ShowDialog returns, so the fields hold what the control had when the
        ' window closed.
        sProjektnr = mEingabe.sProjektnr
        sBaulos = mEingabe.sBaulos
        sGewgruppe = mEingabe.sGewgruppe
        sGewerknr = mEingabe.sGewerknr
        sModus = mEingabe.sModus
    End Sub

End Class
