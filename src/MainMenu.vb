''' <summary>
''' Acts as the main window: on load it uses license files and an online check to decide which of
''' the two color table builders may be opened. Each button or menu item then opens a form, a help
''' page or a message. For each product, its license XML must exist in the program folder; if the
''' license host cannot be pinged, the button is enabled from the file alone. Otherwise the email
''' and key read from the file go to ProductValidator, and its accessGranted result sets the button.
''' The converter is enabled only when both buttons end up enabled, and user settings are read last.
''' </summary>
Public Class MainMenu
    ''' <summary>
    ''' Created with the form and used on load both to locate the license files and to read user
    ''' settings; being Public, it is reachable from outside the form.
    ''' </summary>
    Public userSettings As New UserSettings
    Private Sub btn_grx_Click(sender As Object, e As EventArgs) Handles btn_grx.Click
        ' Shows the builder non-modally, so the menu stays usable while it is open.
        GRX_Color_Table_Builder.Show()
    End Sub

    Private Sub btn_wsv3_Click(sender As Object, e As EventArgs) Handles btn_wsv3.Click
        WSV3_Color_Table_Builder.Show()
    End Sub

    Private Sub palConverter_Click(sender As Object, e As EventArgs) Handles palConverter.Click
        Converter.Show()
    End Sub

    ''' <summary>
    ''' Both license checks run before the converter test near the end, because that test reads the
    ''' button states they leave behind.
    ''' </summary>
    Private Sub MainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Check for GRX license file
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_grx_license.xml") Then
            'Check for Connection
            If Not (ServerConnectionStatus()) Then
                'GRX Enabled if Correct
                btn_grx.Enabled = True
            Else
                'Read Email and Product Key
                Dim myReader As System.Xml.XmlReader
                ' Setting XmlResolver to Nothing keeps the reader from fetching external DTDs or
                ' entities named in the license file. The path is plain concatenation, so
                ' getProgramFolder must end with a directory separator.
                myReader = New Xml.XmlTextReader(userSettings.getProgramFolder & "ctc_grx_license.xml") With {.XmlResolver = Nothing}
                Dim emailAddress As String
                Dim productKey As String
                ' Scans every node; ReadInnerXml returns an element's contents and moves the
                ' reader past it, so if a tag repeats, its last occurrence wins, and a missing tag
                ' leaves its variable Nothing.
                While myReader.Read
                    'Set Reader
                    If myReader.NodeType = Xml.XmlNodeType.Element Then
                        If myReader.Name = "EmailAddress" Then
                            emailAddress = myReader.ReadInnerXml.ToString
                        End If
                        If myReader.Name = "ProductKey" Then
                            productKey = myReader.ReadInnerXml.ToString
                        End If
                    End If
                End While
                myReader.Close()
                'Check Credentials
                Dim validator As ProductValidator
                ' Credentials are checked only on this branch, reached when the ping succeeded;
                ' the first argument tells the validator which product the license is for.
                validator = New ProductValidator("ctc_grx", emailAddress, productKey, False)
                If validator.accessGranted = True Then
                    btn_grx.Enabled = True
                Else
                    btn_grx.Enabled = False
                    ' The button is disabled explicitly, so a failed validation overrides whatever
                    ' state the form designer gave it.
                    MsgBox("No valid license found or license key deactivated. Please click the Product Activation button on the main menu and enter your credentials to activate your license.")
                End If
            End If

        End If

        'Check for WSV3 license file
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_wsv3_license.xml") Then
            'Check for Connection
            If Not (ServerConnectionStatus()) Then
                'WSV3 Enabled if Correct
                btn_wsv3.Enabled = True
            Else
                'Read Email and Product Key
                Dim myReader As System.Xml.XmlReader
                ' Same reading and validation sequence as for GRX, applied to the WSV3 license
                ' file and product identifier.
                myReader = New Xml.XmlTextReader(userSettings.getProgramFolder & "ctc_wsv3_license.xml") With {.XmlResolver = Nothing}
                Dim emailAddress As String
                Dim productKey As String
                While myReader.Read
                    'Set Reader
                    If myReader.NodeType = Xml.XmlNodeType.Element Then
                        If myReader.Name = "EmailAddress" Then
                            emailAddress = myReader.ReadInnerXml.ToString
                        End If
                        If myReader.Name = "ProductKey" Then
                            productKey = myReader.ReadInnerXml.ToString
                        End If
                    End If
                End While
                myReader.Close()
                'Check Credentials
                Dim validator As ProductValidator
                validator = New ProductValidator("ctc_wsv3", emailAddress, productKey, False)
                If validator.accessGranted = True Then
                    btn_wsv3.Enabled = True
                Else
                    btn_wsv3.Enabled = False
                    MsgBox("No valid license found or license key deactivated. Please click the Product Activation button on the main menu and enter your credentials to activate your license.")
                End If
            End If
        End If

        ' Both products are required; if either license file is absent, its button keeps its
        ' designer state, and that state decides this test.
        If btn_grx.Enabled = True AndAlso btn_wsv3.Enabled = True Then
            palConverter.Enabled = True
        End If

        'Pick up user settings
        userSettings.getUserSettings()
    End Sub

    ''' <summary>
    ''' Returns True only when the ping succeeds; any exception, such as an unresolvable name or no
    ''' network, is caught and reported as False, which the load handler treats as offline.
    ''' </summary>
    Function ServerConnectionStatus() As Boolean

        Try
            'Check Address
            Dim result As Boolean = My.Computer.Network.Ping("www.colortools.example")
            Return result
        Catch
            Return False
        End Try

    End Function

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' UseShellExecute = True lets the shell open the address in the default browser; on .NET
        ' Core and later it defaults to False.
        Process.Start(New ProcessStartInfo("https://help.colortools.example/support/solutions/14000068887") With {.UseShellExecute = True})
    End Sub

    Private Sub ProductActivationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductActivationToolStripMenuItem.Click
        ' Modal, so the main menu is blocked until the activation dialog closes.
        ProductActivation.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Static text only; nothing in the message is computed.
        MsgBox("Color Table Creator for GRX + WSV3" & vbCrLf & "Version 2.1.1 - June 2021" & vbCrLf & vbCrLf & "Developed by Jane Doe / Color Tools" & vbCrLf & "www.colortools.example")
    End Sub

End Class
