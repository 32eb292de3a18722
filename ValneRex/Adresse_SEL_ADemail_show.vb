''' <summary>
''' Runs a modal address selection dialog for an e-mail address, then copies its ErgADadnr and
''' ErgADsube results into public fields for the caller.
''' </summary>
Public Class Adresse_SEL_ADemail_show
    Public ErgADadnr As Long
    Public ErgADsube As String

    Sub New(ByVal eMail As String, ByVal xName As String)
        ' find Address
        Dim strSELECTadresse As New Adresse_SEL_ADemail
        strSELECTadresse.Adresse_SEL_ADemail_show("", eMail)
        strSELECTadresse.ShowDialog()
        strSELECTadresse.Dispose()
        ' These results are copied only after ShowDialog returns, because the modal dialog blocks
        ' until it is closed.
        ErgADadnr = strSELECTadresse.ErgADadnr
        ErgADsube = strSELECTadresse.ErgADsube
    End Sub

End Class
