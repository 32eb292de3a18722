' Event arguments that wrap one GBO.GFALL_VTL; without a constructor argument a new instance is
' held, and GFALL_VTL_Get returns the stored reference.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic

Public Class GFALL_VTL_Args
  Inherits EventArgs

  Protected mGFALL_VTL As GBO.GFALL_VTL = New GBO.GFALL_VTL
  Public Sub New()
  End Sub
  Public Sub New(ByVal GFALL_VTL As GBO.GFALL_VTL)
    mGFALL_VTL = GFALL_VTL
  End Sub
  Public Function GFALL_VTL_Get() As GBO.GFALL_VTL
    GFALL_VTL_Get = mGFALL_VTL
  End Function
End Class
