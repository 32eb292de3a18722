' Handles the final calculation import by delegating entirely to the ordinary import click
' handler.
Imports GBO
Imports VELLENIA

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdKALK_einlesen_endgültig_Click(sender As System.Object, e As System.EventArgs)
        ' Passes sender and arguments through unchanged, so both imports run identical code.
        cmdKALK_einlesen_Click(sender, e)
    End Sub

End Class
