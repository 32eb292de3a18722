Imports GBO

''' <summary>
''' Dokumente als Anhänge auswählen: links die Ordner des Projekts, rechts die Dokumente des
''' gewählten Ordners. Jedes übernommene Dokument meldet eMailversand_Anhänge_FLR_Dokument_Click
''' (MIVILOR_Args); das Fenster bleibt für weitere Dokumente offen.
''' </summary>
Public Class eMailversand_Anhänge_FLR
    Inherits Auswahl_Basis

    Public Event eMailversand_Anhänge_FLR_Dokument_Click As eMailversand_Anhänge_FLR_Dokument_Click_EventHandler
    Friend WithEvents OrdnerTree1 As OrdnerTree
    Private lFLRid As Long

    Public Sub New()
        MyBase.New()
        lMehrfach = True
        lOffen = True
        Me.OrdnerTree1 = New OrdnerTree
        Me.Size = New System.Drawing.Size(850, 560)
        Me.OrdnerTree1.Dock = DockStyle.Left
        Me.OrdnerTree1.Width = 260
        Me.Controls.Add(Me.OrdnerTree1)
        For Each c As Control In New Control() {lblSuche, txtSuche, Ultragrid1}
            c.Left += 268
            If c IsNot lblSuche Then c.Width -= 268
        Next
        cmdSelect.Text = "Übernehmen"
        cmdExit.Text = "Schließen"
    End Sub

    ''' <summary>
    ''' Zeigt die Ordner des Projekts; nArt und nKey nennen keine Verknüpfung (die Aufrufer geben
    ''' "" und 0), gewählt wird aus den Ordnern.
    ''' </summary>
    Public Sub eMailversand_Anhänge_FLR_show(ByVal sender As Object, ByVal e As EventArgs, ByVal nProjektnr As Long, ByVal nArt As String, ByVal nKey As Long)
        OrdnerTree1.ListTree(0, nProjektnr, 0, Nothing)
        OrdnerTree1.ExpandAll()
        Anzeigen("")
    End Sub

    Private Sub OrdnerTree1_Ordner_Selected(ByVal sender As Object, ByVal e As EventArgs) Handles OrdnerTree1.Ordner_Selected
        lFLRid = CType(e, DOKFLR_Args).DOKFLR_Get.FLRid
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT STstoreid AS _STstoreid, STtitel AS Titel, STfiletype AS Typ, STdatum AS Datum, STdescription AS Beschreibung" &
                       " FROM MIVILOR WHERE STflrid = ? AND (STloek IS NULL OR STloek <> '*') AND (STtitel LIKE ? OR STdescription LIKE ? OR ? = '')" &
                       " ORDER BY STdatum DESC", lFLRid, Muster(nSuche), Muster(nSuche), nSuche)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        Dim ST As MIVILOR = New MIVILOR().Read_MIVILOR(nRow("_STstoreid"))
        If ST IsNot Nothing Then RaiseEvent eMailversand_Anhänge_FLR_Dokument_Click(Me, New MIVILOR_Args(ST))
    End Sub
End Class
