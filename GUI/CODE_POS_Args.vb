Imports GBO

''' <summary>
''' Event arguments that carry one code position to listeners, for example when a screen reports
''' a changed or uploaded position.
''' </summary>
Public Class CODE_POS_Args : Inherits EventArgs

    '=============================================== Declarations ===============================================

    '===============================================  Constructor  ===============================================

    Public Sub New(ByVal CODE_POS As GBO.CODE_POS)
        '-----------------------------------------------------------------------------------
        'Besch.:     Creates the arguments for an event that passes a code position
        'Parameters: CODE_POS: Code position being passed
        '-----------------------------------------------------------------------------------
        MyBase.New()

        ' This always replaces the default instance from the field declaration, so passing
        ' Nothing leaves Nothing here.
        mCODE_POS = CODE_POS

    End Sub 'New

    '=============================================== Functions/Subs ===============================================

    Public Function CODE_POS_Get() As GBO.CODE_POS
        ' Returns the value given to the constructor.
        Return mCODE_POS
    End Function 'CODE_POS_Get

    '===============================================  Properties  ===============================================

    Protected mCODE_POS As New GBO.CODE_POS
End Class 'CODE_POS_Args
