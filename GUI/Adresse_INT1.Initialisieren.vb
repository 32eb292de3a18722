Imports GBO

Partial Public Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl


#Region "Init"

    ''' <summary>
    ''' Must run after the control is built, because the region lists and the ART3/ART4 captions are
    ''' only filled here and stay empty until it is called.
    ''' </summary>
    Public Sub Init()

        'Tabcontrol Infralook Aussehen und Farben
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        'Aufgrund der Zeitrelevanz erst in der Initfunktion nachladen

        wADIf03.DataSource = A_BO.LadeCodetabelle_REGION("ALL")
        ' Value is set after DataSource so that "0" can match an entry in the loaded list.
        wADIf03.Value = "0"

        ' Repeats the same setup so both region selectors start alike.
        gADIf03.DataSource = A_BO.LadeCodetabelle_REGION("ALL")
        gADIf03.Value = "0"

        ' The w and g label pairs read the same x5/x6 options, so both groups show identical
        ' captions.
        lblwART3.Text = Programmoptionen.PARVK2.x5
        lblwART4.Text = Programmoptionen.PARVK2.x6
        lblgART3.Text = Programmoptionen.PARVK2.x5
        lblgART4.Text = Programmoptionen.PARVK2.x6

    End Sub

#End Region

End Class
