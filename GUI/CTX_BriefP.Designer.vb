<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTX_BriefP
    Inherits GUI.CTX_BriefS

End Class
