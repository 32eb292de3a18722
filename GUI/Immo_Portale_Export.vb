' Windows Forms dialog that sends the selected real-estate portals their unit data, one portal at
' a time. Immo_Portale_Export_Load stores the portal and unit tables in Args and lists the chosen
' portals. Start hands Args to the background worker BW. Export walks the portals, gathers the
' units whose per-portal flag is set, and picks a writer by the portal's format code, reporting
' each step as a text line through BW.ReportProgress. The exit button doubles as a cancel button
' while the worker runs.
Imports System.Xml
Imports System.IO
Imports GBO

Partial Public Class Immo_Portale_Export
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carries the portal and unit tables from Immo_Portale_Export_Load to BW.RunWorkerAsync, so
    ''' Load must be called before Start is pressed.
    ''' </summary>
    Private Args As New ArgumentType
    Private FTPsize As Long
    Private writer As XmlTextWriter
    Private FTP As StreamWriter
    Private Tempdir As String
    Private TempdirUpload As String
    Private TempdirArchiv As String
    ''' <summary>
    ''' Settings of the portal being exported right now, replaced for each portal inside Export.
    ''' </summary>
    Private Parms As Immo_Portale_ExportParms

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents P1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdOK As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Der Dialog schließt sich mit Dispose; unter Mono gibt ShowDialog die gesperrten Fenster erst in OnFormClosed frei.
            If Me.Modal Then Me.OnFormClosed(New FormClosedEventArgs(CloseReason.None))
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Immo_Portale_Export))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.P1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.BW = New System.ComponentModel.BackgroundWorker()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 217)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(608, 238)
        Me.ListBox1.TabIndex = 6
        Me.ListBox1.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(525, 101)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 86)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(16, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Verarbeitung"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.UltraLabel1.Location = New System.Drawing.Point(83, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(533, 56)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Text = "START drücken, um aktuelle Daten für die ausgewählten Immobilienportale bereitzus" &
    "tellen."
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(17, 16)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 116
        Me.picHeader.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.P1})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(16, 101)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(450, 86)
        Me.ListView1.TabIndex = 121
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'P1
        '
        Me.P1.Width = 200
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 16)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Portale"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(525, 101)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 86)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Start"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'BW
        '
        Me.BW.WorkerReportsProgress = True
        Me.BW.WorkerSupportsCancellation = True
        '
        'Immo_Portale_Export
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(640, 468)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.picHeader)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Immo_Portale_Export"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daten für Immobilienportale bereitstellen"
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Only rows whose Auswahl column is True appear in the list; line breaks in a name become "/".
    ''' </summary>
    Public Sub Immo_Portale_Export_Load(ByVal xPortale As DataTable, ByVal xEinheiten As DataTable)
        '----> Initialisierung

        Args.nPortale = xPortale
        Args.nEinheiten = xEinheiten

        ' The loop counter is 1-based, so every row access subtracts one.
        For n As Long = 1 To xPortale.Rows.Count
            If xPortale.Rows(n - 1)("Auswahl") = True Then
                ListView1.Items.Add(xPortale.Rows(n - 1)("Bezeichnung").ToString.Replace(vbCrLf, "/"))
            End If
        Next

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ListBox1.Items.Clear()
        ' Clearing the log first means each run shows only its own progress lines.
        BW.RunWorkerAsync(Args)

        cmdOK.Enabled = False
        ' cmdOK and cmdExit sit at the same place (525,101), so sending Start to the back shows
        ' the exit button there, relabelled as the cancel button.
        cmdOK.SendToBack()
        cmdExit.Text = "Abbrechen"
        Trace.WriteLine("cmdOK ist Fertig")
    End Sub

    Private Function Export(ByVal xPortale As DataTable, ByVal xEinheiten As DataTable) As Integer
        Dim PR As Long
        Dim APr As New DataTable
        Dim LS As New ArrayList
        Dim Part As String
        ' Clone copies only the columns, so APr starts with the unit schema and no rows; it is
        ' cleared again for each portal.
        APr = xEinheiten.Clone

        For n As Long = 1 To xPortale.Rows.Count
            LS.Clear()
            If xPortale.Rows(n - 1)("Auswahl") = True Then
                ' Übertragungsart "V" gives "Voll", anything else "Teil", which then shows as
                ' "Vollabgleich" or "Teilabgleich".
                Part = IIf(xPortale.Rows(n - 1)("Übertragungsart") = "V", "Voll", "Teil")
                ' The progress value is the portal's position, not a percentage.
                BW.ReportProgress(n, "===========================================================")
                BW.ReportProgress(n, "Portal: " & xPortale.Rows(n - 1)("Bezeichnung").ToString.Replace(vbCrLf, " / ") & "  (" & Part & "abgleich)")
                BW.ReportProgress(n, "===========================================================")

                Dim xPort As New CODE_POS
                xPort = xPort.Read_CODE_POS("PORTALE", xPortale.Rows(n - 1)("Index"))
                ' A portal without a PORTALE code entry is skipped, but the cancel check at Ende
                ' still runs.
                If xPort Is Nothing Then GoTo Ende
                Dim PI As String
                PI = xPort.CTPindex
                Parms = New Immo_Portale_ExportParms(xPort)

                APr.Clear()
                For PR = 1 To xEinheiten.Rows.Count
                    ' Each portal owns a flag column named after its position, e.g. the third
                    ' portal reads "P03". Matching units are copied into APr, and their project
                    ' numbers go into LS without duplicates.
                    If CBool(IIf(CBool(xEinheiten.Rows(PR - 1)("P" & n.ToString("00"))), True, False)) = True Then
                        If LS.IndexOf(xEinheiten.Rows(PR - 1)("Projekt")) < 0 Then LS.Add(xEinheiten.Rows(PR - 1)("Projekt"))
                        APr.ImportRow(xEinheiten.Rows(PR - 1))
                    End If
                Next

                ' Format "0*" goes to the Pelvetor writer. Unless ProjekteOhneEinheit is "N", all
                ' web projects that are not of type 'M' are added to LS, even ones without flagged
                ' units.
                If Parms.Art = "0*" Then
                    If Not Parms.ProjekteOhneEinheit = "N" Then
                        Dim PLS As New PROJEKTListe
                        PLS.Load_PROJEKT_Liste("", "WHERE PJweb=-1 and PJprojektart <> 'M'", True, False)
                        For pi1 As Long = 1 To PLS.Count_PROJEKT
                            Dim TLs As New TOPSListe
                            Dim pn As Long = PLS.Get_PROJEKT(pi1).PJprojektnr
                            If LS.IndexOf(pn) < 0 Then LS.Add(pn)
                        Next
                    End If
                    If LS.Count = 0 Then
                        BW.ReportProgress(n, "> Keine Projekte/Einheiten für Portal freigegeben")
                    Else
                        Export_Pelvetor(n, xPort, LS, APr)
                    End If
                End If

                If Parms.Art <> "0" And Parms.Art <> "0*" Then
                    '...... für Projekte ohne Einheiten ein Dummy einfügen
                    If Parms.Art = "1" And Parms.ProjekteOhneEinheit = "J" Then
                        Dim PLS As New PROJEKTListe
                        PLS.Load_PROJEKT_Liste("", "WHERE PJprojektart<>'M' and PJweb=-1", True, False)
                        For pi1 As Long = 1 To PLS.Count_PROJEKT
                            Dim TLs As New TOPSListe
                            Dim pn As Long = PLS.Get_PROJEKT(pi1).PJprojektnr
                            TLs.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & pn & " AND TOPweb <>0", False)
                            If TLs.Count_TOPS = 0 Then
                                Dim dr As DataRow = APr.NewRow
                                dr("Projekt") = pn
                                dr("Projektbezeichnung") = PLS.Get_PROJEKT(pi1).PJname
                                dr("Einheit") = "."
                                dr("Bezeichnung") = ""
                                dr("rTOP") = New TOPS With {.TOPprojektnr = pn, .TOPeinheitennr = "#", .TOPeinheitenart = "W", .TOPehstatus = "1", .TOPaeda = Now}
                                APr.Rows.Add(dr)
                            End If
                        Next
                    End If
                    ' The two Select blocks call the same writers. The first runs when units are
                    ' present, the second only when the portal's WWW_LOG holds entries with action
                    ' 'D'.
                    If APr.Rows.Count > 0 Then
                        Try
                            Select Case Parms.Art
                                Case "1"
                                    Export_OpenImmo(n, Part, xPort, LS, APr)

                                Case "2"
                                    ' Wait blocks the worker thread until the ImmoScout task ends,
                                    ' so the portals stay strictly sequential.
                                    Export_ImmoScout(n, Part, xPort, LS, APr).Wait()

                                Case "3"
                                    Export_IDX(n, Part, xPort, LS, APr)

                                Case Else
                                    BW.ReportProgress(n, "> ungültige Portalkonfiguration (Ausgabeformat)")
                                    GoTo Ende
                            End Select

                        Catch ex As Exception
                            ' An exception in one portal's export is logged and the loop moves on
                            ' to the next portal.
                            BW.ReportProgress(n, "> Fehler bei Export: " & ex.Message.ToString)
                        End Try
                    Else
                        '....... alle Projekte und Einheiten unbeachtet lasen,
                        '. wenn ohnehin keine für dieses Portal freigegeben sind
                        Dim WLS As New WWW_LOGListe
                        ' Doubling single quotes keeps the portal index valid inside the SQL
                        ' string literal.
                        WLS.Load_WWW_LOG_Liste("", "WHERE WLportal = '" + Replace(Parms.Index, "'", "''") + "' AND WLaktion = 'D'")
                        If WLS.Count_WWW_LOG = 0 Then
                            BW.ReportProgress(n, "> Keine Einheiten für dieses Portal freigegeben")
                        Else
                            Try
                                Select Case Parms.Art
                                    Case "1"
                                        Export_OpenImmo(n, Part, xPort, LS, APr)

                                    Case "2"
                                        Export_ImmoScout(n, Part, xPort, LS, APr).Wait()

                                    Case "3"
                                        Export_IDX(n, Part, xPort, LS, APr)

                                    Case Else
                                        BW.ReportProgress(n, "> ungültige Portalkonfiguration (Ausgabeformat)")
                                        GoTo Ende
                                End Select

                            Catch ex As Exception
                                BW.ReportProgress(n, "> Fehler bei Export: " & ex.Message.ToString)
                            End Try
                        End If
                    End If
                End If
                ' Format "0" is excluded from both export branches and only produces this notice.
                If Parms.Art = "0" Then
                    BW.ReportProgress(n, "> Das Pelvetor-Format Version 1 wird nicht mehr unterstützt!")
                End If
            End If
Ende:
            ' Cancellation is checked once per portal after its export, so a running portal always
            ' finishes before the loop stops.
            If BW.CancellationPending = True Then
                BW.ReportProgress(n, ">>> Verarbeitung wurde vom Benutzer abgebrochen")
                Exit For
            End If
        Next
        ' Reported with 100 whether the loop ended normally or was cancelled.
        BW.ReportProgress(100, ">>> Export beendet")

        Return 0

    End Function

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' The button's caption is the only record of whether a run is in progress.
        If cmdExit.Text = "Abbrechen" Then
            If MsgBox("Verarbeitung abbrechen?", MsgBoxStyle.YesNo, "Export") = MsgBoxResult.Yes Then
                ' CancelAsync only raises the flag that Export reads at Ende; the caption goes
                ' back to "Beenden" at once.
                BW.CancelAsync()
                cmdExit.Text = "Beenden"
            End If
        Else
            ' The return code is set before Dispose, which also closes the dialog.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Dispose()
        End If
    End Sub

End Class
