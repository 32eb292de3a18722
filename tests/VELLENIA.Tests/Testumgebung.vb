Imports System.IO
Imports Xunit

' Die Tests ändern die globalen Werte von syKonstanten und laufen deshalb nacheinander.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ein leerer Ordner je Test unter dem Temp-Verzeichnis, danach gelöscht.
''' </summary>
Public Class TempOrdner
    Implements IDisposable

    Public ReadOnly Pfad As String = Path.Combine(Path.GetTempPath(), "VELLENIA.Tests." & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Pfad)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(Pfad, True)
        Catch
        End Try
    End Sub
End Class
