Partial Public Class CTX_BriefP
    Inherits CTX_BriefS
End Class
