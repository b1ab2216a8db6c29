''' <summary>
''' Checks an email and product key against two products, then writes their licenses and enables the
''' matching main-menu buttons. Validate deletes any existing license files, disables those buttons
''' and builds both validators. Activate then reads the same validator fields, so it depends on
''' Validate having run first. The code ensures this by enabling Activate only when at least one
''' product grants access.
''' </summary>
Public Class ProductActivation
    Inherits System.Windows.Forms.Form
    Dim grx_license As ProductValidator
    Dim wsv3_license As ProductValidator
    Public userSettings As New UserSettings

    Private Sub ProductActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub

    Private Sub validate_Click(sender As Object, e As EventArgs) Handles validate.Click
        ' Old license files are removed before checking, so a failed validation leaves neither
        ' product's earlier license file on disk.
        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_grx_license.xml") Then
            My.Computer.FileSystem.DeleteFile(userSettings.getProgramFolder & "ctc_grx_license.xml")
        End If

        If My.Computer.FileSystem.FileExists(userSettings.getProgramFolder & "ctc_wsv3_license.xml") Then
            My.Computer.FileSystem.DeleteFile(userSettings.getProgramFolder & "ctc_wsv3_license.xml")
        End If

        'Disable buttons if they are already enabled
        MainMenu.btn_grx.Enabled = False
        MainMenu.btn_wsv3.Enabled = False
        MainMenu.palConverter.Enabled = False

        grx_license = New ProductValidator("ctc_grx", email.Text, key.Text, False)
        wsv3_license = New ProductValidator("ctc_wsv3", email.Text, key.Text, False)

        If grx_license.accessGranted() Or wsv3_license.accessGranted() Then
            activate.Enabled = True
            validate.Enabled = False
            If grx_license.accessGranted() Then
                customerName.Text = grx_license.getName()
            End If
            ' When both products grant access, the wsv3 name is the one shown, since it overwrites
            ' the grx name.
            If wsv3_license.accessGranted() Then
                customerName.Text = wsv3_license.getName()
            End If
        Else
            MsgBox("Please enter a valid email and product key.")
            customerName.Text = ""
        End If
        Exit Sub
    End Sub

    Private Sub activate_Click(sender As Object, e As EventArgs) Handles activate.Click
        ' Write the license if it is valid.
        If grx_license.accessGranted() Then
            grx_license.writeLicense()
        End If

        If wsv3_license.accessGranted() Then
            wsv3_license.writeLicense()
        End If

        'Enable Buttons
        If grx_license.accessGranted() Then
            MainMenu.btn_grx.Enabled = True
        End If
        If wsv3_license.accessGranted() Then
            MainMenu.btn_wsv3.Enabled = True
        End If
        ' The palette converter needs both licenses, and either one alone leaves it disabled.
        If grx_license.accessGranted() AndAlso wsv3_license.accessGranted() Then
            MainMenu.palConverter.Enabled = True
        End If

        MsgBox("Software license activated. Thank you for your purchase " & customerName.Text & "!")
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim startInfo As New System.Diagnostics.ProcessStartInfo("http://www.shop.example/store")
        ' UseShellExecute lets the shell open the web address in the default browser instead of
        ' treating it as a program to run.
        startInfo.UseShellExecute = True
        System.Diagnostics.Process.Start(startInfo)
    End Sub

End Class
