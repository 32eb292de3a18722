Imports GBO

Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis


    ''' <summary>
    ''' Field initializers run after the base UserControl constructor and before
    ''' InitializeComponent, so these Parameter objects already exist when control values are first
    ''' set and change events fire. Declared with Dim at class level, they are private to each panel
    ''' instance, and two open panels never share them.
    ''' </summary>
    Dim PARSY1 As New Parameter 'composite filepath for addresses
    Dim PARSY2 As New Parameter 'composite filepath for quotations
    Dim PARSY3 As New Parameter 'composite filepath for customer orders
    Dim PARSY4 As New Parameter 'composite filepath for accounts
    Dim PARSY5 As New Parameter 'composite filepath for customers
    Dim PARSY6 As New Parameter 'composite filepath for order confirmations
    Dim PARSY7 As New Parameter 'composite filepath for purchase orders
    Dim PARSY8 As New Parameter 'composite filepath for delivery notes
    Dim PARSY9 As New Parameter 'composite filepath for invoices
    Dim PARVK0 As New Parameter
    Dim PARVK1 As New Parameter
    Dim PARVK2 As New Parameter 'prefix for Addresses
    Dim PARVK3 As New Parameter 'prefix for Customers
    Dim PARVK4 As New Parameter 'prefix for Accounts
    Dim PARVK5 As New Parameter 'maximum validity period in days
    Dim PARVK6 As New Parameter 'default validity period of quotation in days 
    Dim PARKM1 As New Parameter 'interval j/q/m
    Dim PARKM2 As New Parameter 'text due date
    Dim PARKM3 As New Parameter 'due date as date
    Dim PARKM4 As New Parameter 'text cash discount date
    Dim PARKM5 As New Parameter 'cash discount date as date
    Dim PARKM6 As New Parameter 'payment in per cent
    Dim PARKM7 As New Parameter 'composite bank information for payment
    Dim PARKM8 As New Parameter 'payment mode: how is payed ?
    Dim PARKM9 As New Parameter 'composite payment in 30-60-90 text
    Dim PARPJA As New Parameter
    Dim PAROL1 As New Parameter 'who is responsible?
    Dim PARPLT As New Parameter 'transfernumber
    Dim PARWWW As New Parameter 'websiteadress
    Dim PARTAP As New Parameter 'mobilephone
    Dim PARMNG As New Parameter 'fax
    Dim PARELB As New Parameter 'email
    Dim PARFB1 As New Parameter 'headerimage as path
    Dim PARFB2 As New Parameter 'footerimage as path
    Dim PARPC1 As New Parameter 'account holder: Name
    Dim PARPC2 As New Parameter 'account holder: street
    Dim PARPC3 As New Parameter 'account holder: city code and city
    Dim PARPC4 As New Parameter 'account holder: telephone
    Dim PARPC5 As New Parameter 'account holder: verband
    Dim PARSTD As New Parameter 'warehouse / location
    ''' <summary>
    ''' Both WWW instances are created together with the panel and live exactly as long as it does.
    ''' </summary>
    Dim rWWP As New WWW
    Dim rWWT As New WWW

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, every WithEvents control field is
    ''' Nothing, and any access to one throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' may already be finalized, so only the base class cleanup runs.
        If disposing Then
            ' The components container stays Nothing if nothing was ever added to it, so it is
            ' checked before disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call comes last so the owned components are released before UserControl tears
        ' down its child controls and window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
