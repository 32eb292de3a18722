''' <summary>
''' Event Args, die vom Child abgeschickt werden und im Parent ankommen
''' </summary>
Public Class PROJEKT_EN_Args : Inherits System.EventArgs

    ''' <summary>
    ''' The only constructor overwrites this default, so passing Nothing leaves the field
    ''' Nothing.
    ''' </summary>
    Protected mPROJEKT_EN As New GBO.PROJEKT_EN

    ''' <summary>
    ''' übergibt einen PROJEKT_EN als EventArg
    ''' </summary>
    Sub New(ByVal PROJEKT_EN As GBO.PROJEKT_EN)
        Me.mPROJEKT_EN = PROJEKT_EN
    End Sub

    ''' <summary>
    ''' Gibt ein PROJEKT_EN zurück
    ''' </summary>
    Public Function PROJEKT_EN_Get() As GBO.PROJEKT_EN
        ' The parent reads back the record the child passed in.
        Return Me.mPROJEKT_EN
    End Function
End Class
