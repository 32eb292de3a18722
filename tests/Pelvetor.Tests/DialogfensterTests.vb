Imports Xunit

''' <summary>
''' Ein modales FormWindow, das seine Maske mit Dispose schließt (hier Esc, cmdExit): was danach noch läuft, bevor
''' ShowDialog zurückkehrt, zeigt ein Aufklappmenü ohne Eintrag, der es öffnet (wie die Kontextmenüs der
''' Symbolleisten), ohne "Cannot access a disposed object"; und ShowDialog kehrt zurück.
''' </summary>
<Collection("Datenbank")>
Public Class DialogfensterTests

    <Fact>
    Public Sub ModalesFenster_MitDisposeGeschlossen_AufklappmenüOhneFehler()
        Dim mFehler As New List(Of String)
        Dim h As New Threading.ThreadExceptionEventHandler(Sub(s, e) mFehler.Add(e.Exception.Message))
        Dim frm As New GUI.FormWindow
        Dim n As Integer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               n += 1
                               If n = 1 Then
                                   Maske.Klicken(frm, "cmdExit")
                                   Using menü As New ContextMenuStrip
                                       menü.Items.Add("Neu")
                                       menü.Show(0, 0)
                                   End Using
                               ElseIf n = 25 Then
                                   t.Stop()
                                   Throw New TimeoutException("ShowDialog kehrt nicht zurück. " & String.Join(" ", mFehler))
                               End If
                           End Sub
        AddHandler Application.ThreadException, h
        Try
            t.Start()
            frm.ShowDialog()
        Finally
            RemoveHandler Application.ThreadException, h
            t.Dispose()
            frm.Dispose()
        End Try
        Maske.Keine(mFehler)
    End Sub
End Class
