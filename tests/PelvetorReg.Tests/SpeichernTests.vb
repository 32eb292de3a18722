Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' PelvetorReg auf einem Rechner, auf dem der Schlüssel des Add-ins noch fehlt: "Speichern" legt
''' ihn an und schreibt die eingegebenen Werte sofort. Der Schlüssel des Benutzers wird vorher gesichert
''' und danach zurückgeschrieben (Mono hält HKCU unter ~/.mono/registry).
''' </summary>
Public Class SpeichernTests

    Private Const Schlüssel As String = "Software\Pelvetor\OutlookAddIn"

    <Fact>
    Public Sub Speichern_OhneSchlüssel_LegtIhnMitDenWertenAn()
        Dim alt As New Dictionary(Of String, Object)
        Dim k As RegistryKey = Registry.CurrentUser.OpenSubKey(Schlüssel)
        If k IsNot Nothing Then
            For Each n In k.GetValueNames
                alt(n) = k.GetValue(n)
            Next
            Registry.CurrentUser.DeleteSubKeyTree(Schlüssel)
        End If
        Dim meldungen As New List(Of String)
        Dim uhr As New Timer With {.Interval = 100}
        AddHandler uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Modal Then
                                         ' Monos Meldungsfenster hält seinen Text in msgbox_text
                                         Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                         meldungen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                         f.Close()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        Try
            uhr.Start()
            Using frm As New Pelvetor.Reg.Form1
                frm.Show()
                frm.Controls.Find("Active", True)(0).Text = "1"
                frm.Controls.Find("PathDB", True)(0).Text = "C:\Pelvetor"
                frm.Controls.Find("PathPGM", True)(0).Text = "C:\Pelvetor\AddIn\"
                CType(frm.Controls.Find("cmdOK", True)(0), Button).PerformClick()
            End Using

            Assert.Equal({"Registry-Werte erfolgreich geändert"}, meldungen)
            ' sofort in die Datei geschrieben, nicht erst Sekunden später: ein Abbrechen beendet den Prozess
            Dim datei = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/pelvetor/outlookaddin/values.xml")
            Assert.Contains("C:\Pelvetor\AddIn\", IO.File.ReadAllText(datei))
            k = Registry.CurrentUser.OpenSubKey(Schlüssel)
            Assert.Equal("1", k.GetValue("Active"))
            Assert.Equal("C:\Pelvetor", k.GetValue("PathDB"))
            Assert.Equal("C:\Pelvetor\AddIn\", k.GetValue("PathPGM"))
        Finally
            uhr.Dispose()
            Registry.CurrentUser.DeleteSubKeyTree(Schlüssel, False)
            If alt.Count > 0 Then
                k = Registry.CurrentUser.CreateSubKey(Schlüssel)
                For Each w In alt
                    k.SetValue(w.Key, w.Value)
                Next
            End If
        End Try
    End Sub
End Class
