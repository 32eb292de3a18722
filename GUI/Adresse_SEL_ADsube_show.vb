' Shows a modal address-picker dialog while the object is being constructed, then keeps the chosen
' address's data in the public Erg fields. Each constructor puts an Adresse_SEL_ADsube control
' inside a new FormWindow and seeds it with a start text and a company text through
' Adresse_SEL_ADsube_show. It then places the window, blocks in ShowDialog and copies the
' control's results once the window is closed. Callers read the fields as soon as New returns.
Imports VELLENIA

Public Class Adresse_SEL_ADsube_show

    Private xAnfang As String
    Private xFirma As String
    Public ErgADadnr As Long
    Public ErgADsube As String
    Public ErgADtelf As String
    Public ErgADfaxf As String
    Public ErgADmobil2 As String
    Public ErgADadtype As String
    Public ErgReverseCharge As Boolean
    Public ErgZuskennz As String
    Public ErgSprache As String
    Public ErgNomail As Boolean
    Public ErgBank As String
    Public ErgBankBIC As String
    Public ErgBankIBAN As String

    ''' <summary>
    ''' Opens the picker with empty start and company text.
    ''' </summary>
    Public Sub New()
        Dim xform As New FormWindow
        Dim suchFenster As New Adresse_SEL_ADsube
        xAnfang = ""
        xFirma = ""

        suchFenster.Adresse_SEL_ADsube_show(xAnfang, xFirma)

        xform.Controls.Add(suchFenster)

        CalcWindowPos(xform.Height, xform.Width)
        ' If either global mouse coordinate is non-zero, the window opens at that point. Otherwise
        ' it keeps its default start position.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            xform.StartPosition = FormStartPosition.Manual
            xform.Top = gMousePosY
            xform.Left = gMousePosX
        End If
        xform.Text = "  Adresse auswählen"
        xform.ShowDialog()
        xform.Dispose()

        ErgADadnr = suchFenster.ErgADadnr
        ErgADsube = suchFenster.ErgADsube
        ErgADtelf = suchFenster.ErgADtelf
        ErgADfaxf = suchFenster.ErgADfaxf
        ErgADmobil2 = suchFenster.ErgADmobil2
        ErgADadtype = suchFenster.ErgADadtype
        ErgReverseCharge = suchFenster.ErgReverseCharge
        ErgZuskennz = suchFenster.ErgZuskennz
        ErgSprache = suchFenster.ErgSprache
        ErgNomail = suchFenster.ErgNomail
        ErgBank = suchFenster.ErgBank
        ErgBankBIC = suchFenster.ErgBankBIC
        ErgBankIBAN = suchFenster.ErgBankIBAN

    End Sub

    ''' <summary>
    ''' nFirma defaults to an empty string and is passed on unchanged.
    ''' </summary>
    Public Sub New(ByVal nAnfang As String, Optional ByVal nFirma As String = "")
        Dim xform As New FormWindow
        Dim suchFenster As New Adresse_SEL_ADsube

        Dim Wortliste() As String
        ' Splitting on single spaces counts repeated spaces too. "Max Muster GmbH Berlin" gives 4
        ' pieces, so the start text is cleared. "A  B" gives 3 pieces and is kept.
        Wortliste = nAnfang.Split(CChar(" "))
        If Wortliste.Length > 3 Then
            nAnfang = ""
        End If

        suchFenster.Adresse_SEL_ADsube_show(nAnfang, nFirma)

        xform.Controls.Add(suchFenster)
        CalcWindowPos(xform.Height, xform.Width)
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            xform.StartPosition = FormStartPosition.Manual
            xform.Top = gMousePosY
            xform.Left = gMousePosX
        End If

        xform.Text = "  Adresse auswählen"
        xform.ShowDialog()
        xform.Dispose()

        ' ShowDialog has returned, so the copied values are whatever the control holds after the
        ' user closed the window.
        ErgADadnr = suchFenster.ErgADadnr
        ErgADsube = suchFenster.ErgADsube
        ErgADtelf = suchFenster.ErgADtelf
        ErgADfaxf = suchFenster.ErgADfaxf
        ErgADmobil2 = suchFenster.ErgADmobil2
        ErgADadtype = suchFenster.ErgADadtype
        ErgReverseCharge = suchFenster.ErgReverseCharge
        ErgZuskennz = suchFenster.ErgZuskennz
        ErgSprache = suchFenster.ErgSprache
        ErgNomail = suchFenster.ErgNomail
        ErgBank = suchFenster.ErgBank
        ErgBankBIC = suchFenster.ErgBankBIC
        ErgBankIBAN = suchFenster.ErgBankIBAN

    End Sub

End Class
