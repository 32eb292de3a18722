Partial Public Class Top_LST_TOPprojektnr
    Inherits UserControl

End Class
