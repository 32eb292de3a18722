' Gives Office its custom ribbon markup through IRibbonExtensibility. GetCustomUI ignores the
' ribbon ID and always returns one embedded resource's text. Ribbon_Load stores the IRibbonUI
' handle that Office passes in. ComVisible lets Office reach these members through COM.
Imports Office = Microsoft.Office.Core
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

<ComVisible(True)>
Public Class Ribbon
        Implements Office.IRibbonExtensibility

    Private ribbon As Office.IRibbonUI

        Public Sub New()
        End Sub

        Public Function GetCustomUI(ByVal ribbonID As String) As String Implements Office.IRibbonExtensibility.GetCustomUI
            Return GetResourceText("Pelvetor OutlookAddIn.Ribbon.xml")
        End Function

    Public Sub Ribbon_Load(ByVal ribbonUI As Office.IRibbonUI)
        Me.ribbon = ribbonUI
    End Sub

    ''' <summary>
    ''' Walks every manifest resource name, comparing ordinally and ignoring case, and returns the
    ''' full text of the first match. If no name matches, the result is Nothing.
    ''' </summary>
    Private Shared Function GetResourceText(ByVal resourceName As String) As String
            Dim asm As Assembly = Assembly.GetExecutingAssembly()
            Dim resourceNames() As String = asm.GetManifestResourceNames()
            For i As Integer = 0 To resourceNames.Length - 1
                If String.Compare(resourceName, resourceNames(i), StringComparison.OrdinalIgnoreCase) = 0 Then
                    Using resourceReader As StreamReader = New StreamReader(asm.GetManifestResourceStream(resourceNames(i)))
                        If resourceReader IsNot Nothing Then
                            Return resourceReader.ReadToEnd()
                        End If
                    End Using
                End If
            Next

            Return Nothing
        End Function
    End Class
