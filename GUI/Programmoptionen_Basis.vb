' Die Optionsmaske Programmoptionen verdeckt im Namespace GUI das Modul GBO.Programmoptionen; ihre privaten PARxx-Puffer
' sind von aussen nicht erreichbar, daher findet Programmoptionen.PARxx hier die gemeinsamen Optionen von GBO.
Public Class Programmoptionen_Basis
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each field reads its like-named member of GBO.Programmoptionen once, in declaration order,
    ''' when the shared members of Programmoptionen_Basis are first initialized, and ReadOnly
    ''' forbids any later assignment. If GBO.Programmoptionen later assigns a new object to its own
    ''' PARSY1, this field still holds the one it read at that moment, so code that must see such a
    ''' reassignment has to read GBO.Programmoptionen directly.
    ''' </summary>
    Public Shared ReadOnly PARSY1 As GBO.Parameter = GBO.Programmoptionen.PARSY1
    Public Shared ReadOnly PARSY2 As GBO.Parameter = GBO.Programmoptionen.PARSY2
    Public Shared ReadOnly PARSY3 As GBO.Parameter = GBO.Programmoptionen.PARSY3
    Public Shared ReadOnly PARSY4 As GBO.Parameter = GBO.Programmoptionen.PARSY4
    Public Shared ReadOnly PARSY5 As GBO.Parameter = GBO.Programmoptionen.PARSY5
    Public Shared ReadOnly PARSY6 As GBO.Parameter = GBO.Programmoptionen.PARSY6
    Public Shared ReadOnly PARSY7 As GBO.Parameter = GBO.Programmoptionen.PARSY7
    Public Shared ReadOnly PARSY8 As GBO.Parameter = GBO.Programmoptionen.PARSY8
    Public Shared ReadOnly PARSY9 As GBO.Parameter = GBO.Programmoptionen.PARSY9
    ''' <summary>
    ''' The VK group runs from PARVK0 to PARVK6, so it begins at 0, while the SY group begins at 1.
    ''' </summary>
    Public Shared ReadOnly PARVK0 As GBO.Parameter = GBO.Programmoptionen.PARVK0
    Public Shared ReadOnly PARVK1 As GBO.Parameter = GBO.Programmoptionen.PARVK1
    Public Shared ReadOnly PARVK2 As GBO.Parameter = GBO.Programmoptionen.PARVK2
    Public Shared ReadOnly PARVK3 As GBO.Parameter = GBO.Programmoptionen.PARVK3
    Public Shared ReadOnly PARVK4 As GBO.Parameter = GBO.Programmoptionen.PARVK4
    Public Shared ReadOnly PARVK5 As GBO.Parameter = GBO.Programmoptionen.PARVK5
    Public Shared ReadOnly PARVK6 As GBO.Parameter = GBO.Programmoptionen.PARVK6
    ''' <summary>
    ''' Every line here names a Public Shared member of GBO.Programmoptionen, so adding an option
    ''' needs that member to exist there first, or this class will not compile.
    ''' </summary>
    Public Shared ReadOnly PARKM1 As GBO.Parameter = GBO.Programmoptionen.PARKM1
    Public Shared ReadOnly PARKM2 As GBO.Parameter = GBO.Programmoptionen.PARKM2
    Public Shared ReadOnly PARKM3 As GBO.Parameter = GBO.Programmoptionen.PARKM3
    Public Shared ReadOnly PARKM4 As GBO.Parameter = GBO.Programmoptionen.PARKM4
    Public Shared ReadOnly PARKM5 As GBO.Parameter = GBO.Programmoptionen.PARKM5
    Public Shared ReadOnly PARKM6 As GBO.Parameter = GBO.Programmoptionen.PARKM6
    Public Shared ReadOnly PARKM7 As GBO.Parameter = GBO.Programmoptionen.PARKM7
    Public Shared ReadOnly PARKM8 As GBO.Parameter = GBO.Programmoptionen.PARKM8
    Public Shared ReadOnly PARKM9 As GBO.Parameter = GBO.Programmoptionen.PARKM9
    Public Shared ReadOnly PARKMP As GBO.Parameter = GBO.Programmoptionen.PARKMP
    Public Shared ReadOnly PARPC1 As GBO.Parameter = GBO.Programmoptionen.PARPC1
    Public Shared ReadOnly PARPC2 As GBO.Parameter = GBO.Programmoptionen.PARPC2
    Public Shared ReadOnly PARPC4 As GBO.Parameter = GBO.Programmoptionen.PARPC4
    Public Shared ReadOnly PARFB1 As GBO.Parameter = GBO.Programmoptionen.PARFB1
    Public Shared ReadOnly PARFB2 As GBO.Parameter = GBO.Programmoptionen.PARFB2
    ''' <summary>
    ''' From here on the names end in letters or mixed endings, but each one is still a plain copy
    ''' of the GBO field with the same name.
    ''' </summary>
    Public Shared ReadOnly PARPJA As GBO.Parameter = GBO.Programmoptionen.PARPJA
    Public Shared ReadOnly PARPJ0 As GBO.Parameter = GBO.Programmoptionen.PARPJ0
    Public Shared ReadOnly PAROL1 As GBO.Parameter = GBO.Programmoptionen.PAROL1
    Public Shared ReadOnly PARPLT As GBO.Parameter = GBO.Programmoptionen.PARPLT
    Public Shared ReadOnly PARTAP As GBO.Parameter = GBO.Programmoptionen.PARTAP
    Public Shared ReadOnly PARMNG As GBO.Parameter = GBO.Programmoptionen.PARMNG
    Public Shared ReadOnly PARELB As GBO.Parameter = GBO.Programmoptionen.PARELB
    Public Shared ReadOnly PARIN1 As GBO.Parameter = GBO.Programmoptionen.PARIN1
    ''' <summary>
    ''' Because these fields are Shared, every Programmoptionen instance and any other subclass
    ''' reads the same objects, so nothing here is held per form.
    ''' </summary>
    Public Shared ReadOnly PARSTD As GBO.Parameter = GBO.Programmoptionen.PARSTD

End Class
