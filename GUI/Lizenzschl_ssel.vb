Imports QlmLicenseLib.QlmLicense
Imports GBO
Imports VELLENIA.syKonstanten
Imports System.Xml

Public Class Lizenzschlüssel
    ''' <summary>
    ''' Callers read these public Lic fields after cmdOK_Click, LizenzServer_Read or
    ''' LizenzClient_Read has run. LicRC holds the outcome code of the most recent check.
    ''' </summary>
    Public LicServername As String
    Public LicClients As Integer
    Public LicExpiry As Date
    Public LicDaysleft As Integer
    ''' <summary>
    ''' The codes set below are "00" valid license, "01" invalid key, "02" demo expired, "03" demo
    ''' still running, "04" server mismatch and "99" unrecognised status. The Load handler clears
    ''' LicRC to "" when the license file has been read.
    ''' </summary>
    Public LicRC As String

    ''' <summary>
    ''' The value "*Server" means the dialog edits the server license kept in the license file. Any
    ''' other value is a user name whose key is stored in that user's BENUTZER record.
    ''' </summary>
    Private nUser As String

    Public Sub New(ByVal xUser As String)
        InitializeComponent()
        nUser = xUser
    End Sub

    Private Sub Lizenzschlüssel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlLicense As XmlDocument = New XmlDocument

        Try
            ' The layout matches what cmdOK_Click writes. ChildNodes(0) is the XML declaration and
            ' ChildNodes(1) is the LIC element, with Code as its first child and Server as its
            ' second.
            xmlLicense.Load(Application.StartupPath & "\pelvetor.lic")

            txtLicServer.Value = xmlLicense.ChildNodes(1).ChildNodes(1).InnerText
            txtLicKey.Value = xmlLicense.ChildNodes(1).ChildNodes(0).InnerText
        Catch ex As Exception
            MsgBox("Keine Lizenzinformation gefunden !", MsgBoxStyle.Critical, "Lizenzprüfung")
            ' Leaving here skips the user-specific setup below and leaves LicRC unchanged.
            Exit Sub
        End Try

        ' For a user, the key from the file is replaced by the user's stored key. The server field
        ' is locked because the server name always comes from the file.
        If nUser <> "*Server" Then
            Dim xBenutzer As New BENUTZER

            xBenutzer = xBenutzer.Read_BENUTZER(nUser, False)
            txtLicKey.Value = xBenutzer.USRlickey
            lblHeader.Text = "Lizenzschlüssel für »" & nUser & "«"
            txtLicServer.Enabled = False
            txtLicServer.Appearance = gAppDisabled
        End If
        LicRC = ""
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim xXml As XmlTextWriter = Nothing
        Dim xBenutzer As New BENUTZER

        ' An empty server field falls back to the global default server before validation.
        If Len(txtLicServer.Text) = 0 Then txtLicServer.Value = gLicServer
        Dim xLicense As New QlmLicenseLib.QlmLicense

        ' All three validation paths in this class define the product with the same arguments, so
        ' a key is checked the same way in each.
        xLicense.DefineProduct(1, "Pelvetor", 1, 4, "YOUR_ENCRYPTION_KEY", "YOUR_PRODUCT_GUID")

        If nUser <> "*Server" Then
            Dim xbnList As New BENUTZERListe

            ' A key may belong to only one user. Only the first record with this key is compared,
            ' and a match on another user stops the save. Apostrophes are doubled for the SQL
            ' literal.
            If Len(txtLicKey.Text) > 0 Then
                xbnList.Load_BENUTZER_Liste("", "WHERE USRlickey = '" & Replace(CStr(txtLicKey.Value), "'", "''") & "'")

                If xbnList.Count_BENUTZER > 0 Then
                    xBenutzer = xbnList.Get_BENUTZER(1)
                    If xBenutzer.USRbenutzer <> nUser Then
                        MessageBox.Show("Lizenzschlüssel wird bereits verwendet", "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.None)
                        Exit Sub
                    End If
                End If
            End If
        End If

        Try
            Dim strStatus As String
            Dim strKey As String = txtLicKey.Text.ToUpper
            Dim intStatus As Integer

            ' Key and server are upper-cased here, just as they are when stored, so the case of
            ' the input does not affect the result.
            strStatus = xLicense.ValidateLicenseEx(strKey, txtLicServer.Text.ToUpper)
            intStatus = xLicense.GetStatus

            ' The tests run in a fixed order and the first match wins. The invalid bits come
            ' first, then 4 (demo, with 64 meaning expired), then 256 (server mismatch), then 2
            ' (valid). Example: status 6 fails every test in this line, while IsTrue(6,4) gives 4
            ' = 4, so 6 takes the demo path even though bit 2 is also set.
            If IsTrue(intStatus, 8) Or IsTrue(intStatus, 16) Or IsTrue(intStatus, 32) Or IsTrue(intStatus, 128) Then
                MessageBox.Show("Der Lizenzschlüssel ist ungültig", "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf IsTrue(intStatus, 4) Then
                ' gLicDemo is cleared first, so an expired demo leaves it False and only a running
                ' demo sets it True.
                gLicDemo = False
                If IsTrue(intStatus, 64) Then
                    MessageBox.Show("Die Demo-Lizenz ist abgelaufen", "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    strStatus = "Pelvetor-Demolizenz endet am " & xLicense.ExpiryDate.ToShortDateString
                    LicRC = "03"
                    gLicDemo = True
                End If
            ElseIf IsTrue(intStatus, 256) Then
                MessageBox.Show("Lizenzschlüssel stimmt nicht mit Servername überein", "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf IsTrue(intStatus, 2) Then
                LicRC = "00"
                gLicUnlimited = False
                ' More than 100 licenses turns on the unlimited mode. A count of 101 gives True
                ' and a count of 100 stays False.
                If xLicense.NumberOfLicenses > 100 Then
                    gLicUnlimited = True
                End If
            Else
                MessageBox.Show("Unbekannter Status: " & intStatus.ToString, "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show("Exception: " & ex.ToString, "Lizenzschlüssel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        If nUser = "*Server" Then
            Try
                ' The file is overwritten in the indented layout that the Load handler and
                ' LizenzServer_Read read back by position.
                xXml = New XmlTextWriter(Application.StartupPath & "\pelvetor.lic", System.Text.Encoding.UTF8)

                xXml.Formatting = Formatting.Indented
                xXml.WriteStartDocument(True)
                xXml.WriteStartElement("LIC")
                xXml.WriteElementString("Code", txtLicKey.Text.ToUpper)
                xXml.WriteElementString("Server", txtLicServer.Text.ToUpper)
                xXml.WriteEndElement()
                xXml.WriteEndDocument()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                If Not xXml Is Nothing Then
                    xXml.Close()
                End If
                ' Because these run in Finally, gCmdRC becomes "ok" and the dialog is disposed
                ' even when writing the file fails.
                gCmdRC = "ok"
                Me.Dispose()
            End Try
        Else
            xBenutzer = xBenutzer.Read_BENUTZER(nUser, False)
            xBenutzer.USRlickey = txtLicKey.Text.ToUpper
            xBenutzer.Update_BENUTZER(xBenutzer)
            gCmdRC = "ok"
            Me.Dispose()
        End If

        ' These values are what the caller reads once the dialog has returned.
        LicServername = txtLicServer.Text.ToUpper
        LicClients = xLicense.NumberOfLicenses
        LicExpiry = xLicense.ExpiryDate
        LicDaysleft = xLicense.DaysLeft
        CheckFeature(xLicense)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" tells the caller that the dialog was cancelled without a check.
        gCmdRC = "exit"
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The function returns True when the set bits of either value all lie within the other.
    ''' Example: IsTrue(258,256) gives 258 And 256 = 256, which equals nVal2, so the result is True.
    ''' For IsTrue(0,8), 0 And 8 = 0 equals nVal1, so a status of 0 also matches.
    ''' </summary>
    Private Overloads Function IsTrue(ByVal nVal1 As Integer, ByVal nVal2 As Integer) As Boolean
        If (nVal1 And nVal2) = nVal1 Or (nVal1 And nVal2) = nVal2 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This method checks the server license without the dialog. When the license file cannot be
    ''' read, it writes a demo license file first and then validates that key.
    ''' </summary>
    Public Sub LizenzServer_Read()
        Dim xmlLicense As XmlDocument = New XmlDocument
        Dim licenseKey As String

        Try
            xmlLicense.Load(Application.StartupPath & "\pelvetor.lic")

            LicServername = xmlLicense.ChildNodes(1).ChildNodes(1).InnerText
            licenseKey = xmlLicense.ChildNodes(1).ChildNodes(0).InnerText
        Catch ex As Exception
            Dim xXml As XmlTextWriter = Nothing

            ' The fallback pairs the default server with the demo key and writes both to a new
            ' license file, so the next start finds a readable file.
            LicServername = gLicServer
            licenseKey = "YOUR_DEMO_LICENSE_KEY"
            MsgBox("Demolizenz für 30 Tage wurde automatisch erstellt.", MsgBoxStyle.Information, "Lizenzprüfung")

            Try
                xXml = New XmlTextWriter(Application.StartupPath & "\pelvetor.lic", System.Text.Encoding.UTF8)

                xXml.Formatting = Formatting.Indented
                xXml.WriteStartDocument(True)
                xXml.WriteStartElement("LIC")
                xXml.WriteElementString("Code", licenseKey)
                xXml.WriteElementString("Server", LicServername)
                xXml.WriteEndElement()
                xXml.WriteEndDocument()
            Catch ex1 As Exception
                MessageBox.Show(ex.ToString)
            Finally
                If Not xXml Is Nothing Then
                    xXml.Close()
                End If
            End Try
        End Try

        Dim xLicense As New QlmLicenseLib.QlmLicense

        xLicense.DefineProduct(1, "Pelvetor", 1, 4, "YOUR_ENCRYPTION_KEY", "YOUR_PRODUCT_GUID")

        ' The product and license properties are written to the trace listeners for diagnosis.
        System.Diagnostics.Trace.WriteLine("Server = " + gLicServer)
        System.Diagnostics.Trace.WriteLine("License.ComputerIdentifier = " + xLicense.ComputerIdentifier)
        System.Diagnostics.Trace.WriteLine("License.ProductID = " + CType(xLicense.ProductID, String))
        System.Diagnostics.Trace.WriteLine("License.Version = " + xLicense.Version)
        System.Diagnostics.Trace.WriteLine("License.MajorVersion = " + CType(xLicense.MajorVersion, String))
        System.Diagnostics.Trace.WriteLine("License.MinorVersion = " + CType(xLicense.MinorVersion, String))
        System.Diagnostics.Trace.WriteLine("License.NumberOfLicenses = " + CType(xLicense.NumberOfLicenses, String))
        System.Diagnostics.Trace.WriteLine("License.PublicKey = " + xLicense.PublicKey)
        System.Diagnostics.Trace.WriteLine("License.DaysLeft = " + CType(xLicense.DaysLeft, String))
        System.Diagnostics.Trace.WriteLine("License.Duration = " + CType(xLicense.Duration, String))
        System.Diagnostics.Trace.WriteLine("License.ExpiryDate = " + CType(xLicense.ExpiryDate, String))
        System.Diagnostics.Trace.WriteLine("License.Features = " + CType(xLicense.Features, String))

        Try
            Dim strStatus As String
            Dim intStatus As Integer

            ' Validation uses gLicServer, not the LicServername that was read from the file.
            strStatus = xLicense.ValidateLicenseEx(licenseKey, gLicServer)
            intStatus = xLicense.GetStatus

            If IsTrue(intStatus, 8) Or IsTrue(intStatus, 16) Or IsTrue(intStatus, 32) Or IsTrue(intStatus, 128) Then
                LicRC = "01"
            ElseIf IsTrue(intStatus, 4) Then
                gLicDemo = False
                If IsTrue(intStatus, 64) Then
                    LicRC = "02"
                Else
                    LicRC = "03"
                    gLicDemo = True
                End If
            ElseIf IsTrue(intStatus, 256) Then
                LicRC = "04"
            ElseIf IsTrue(intStatus, 2) Then
                LicRC = "00"
                gLicUnlimited = False
                If xLicense.NumberOfLicenses > 100 Then
                    gLicUnlimited = True
                End If
            Else
                LicRC = "99"
            End If

            ' An unlimited license is kept only when the server name from the file is the fixed
            ' name checked here or starts with PELVETOR. Otherwise it is downgraded and reported
            ' with "04", the same code as a server mismatch.
            If gLicUnlimited And LicServername <> "LICSERVER.EXAMPLE" And Not LicServername.StartsWith("PELVETOR") Then
                gLicUnlimited = False
                LicRC = "04"
            End If

            LicClients = xLicense.NumberOfLicenses
            LicExpiry = xLicense.ExpiryDate
            LicDaysleft = xLicense.DaysLeft
            CheckFeature(xLicense)
        Catch ex As Exception
            MessageBox.Show("Exception: " & ex.ToString, "LizenzServer_Read", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter nUser hides the class field of the same name. Unlike LizenzServer_Read, this
    ''' method never sets gLicUnlimited.
    ''' </summary>
    Public Sub LizenzClient_Read(ByVal licenseKey As String, ByVal nServername As String, ByVal nUser As String)
        Dim xLicense As New QlmLicenseLib.QlmLicense

        xLicense.DefineProduct(1, "Pelvetor", 1, 4, "YOUR_ENCRYPTION_KEY", "YOUR_PRODUCT_GUID")

        Try
            Dim strStatus As String
            Dim intStatus As Integer

            strStatus = xLicense.ValidateLicenseEx(licenseKey, nServername)
            intStatus = xLicense.GetStatus

            If IsTrue(intStatus, 8) Or IsTrue(intStatus, 16) Or IsTrue(intStatus, 32) Or IsTrue(intStatus, 128) Then
                LicRC = "01"
            ElseIf IsTrue(intStatus, 4) Then
                gLicDemo = False
                If IsTrue(intStatus, 64) Then
                    LicRC = "02"
                Else
                    LicRC = "03"
                    gLicDemo = True
                End If
            ElseIf IsTrue(intStatus, 256) Then
                LicRC = "04"
            ElseIf IsTrue(intStatus, 2) Then
                LicRC = "00"
            Else
                LicRC = "99"
            End If

            ' The user name PELVETOR, in any letter case, is set to "00" after the status checks,
            ' whatever the validation gave.
            If nUser.ToUpper = "PELVETOR" Then
                LicRC = "00"
            End If

            LicClients = xLicense.NumberOfLicenses
            LicExpiry = xLicense.ExpiryDate
            LicDaysleft = xLicense.DaysLeft
            CheckFeature(xLicense)
        Catch ex As Exception
            MessageBox.Show("Exception: " & ex.ToString, "LizenzServer_Read", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each flag reads one bit of feature set 0 into a global gPgm field. gPgmIP is stored as 1 or
    ''' 0 instead of a Boolean.
    ''' </summary>
    Private Sub CheckFeature(ByVal nLicense As QlmLicenseLib.QlmLicense)
        gPgmVM = nLicense.IsFeatureEnabledEx(0, 1)
        gPgmGU = nLicense.IsFeatureEnabledEx(0, 2)
        gPgmMV = nLicense.IsFeatureEnabledEx(0, 4)
        gPgmKM = nLicense.IsFeatureEnabledEx(0, 8)
        gPgmOL = nLicense.IsFeatureEnabledEx(0, 16)
        gPgmEF = nLicense.IsFeatureEnabledEx(0, 32)
        gPgmWW = nLicense.IsFeatureEnabledEx(0, 64)
        gPgmEB = nLicense.IsFeatureEnabledEx(0, 128)
        gPgmIP = If(nLicense.IsFeatureEnabledEx(0, 256), 1, 0)
        System.Diagnostics.Trace.WriteLine("MV=" & gPgmMV)
    End Sub
End Class
