Imports System.Reflection

Public Class MainMenuTests
    ''' <summary>
    ''' The folder path ends in a separator, because file names are appended to it directly.
    ''' </summary>
    Private Shared ReadOnly folder As String = New UserSettings().getProgramFolder()

    <Fact>
    Sub StartOpensMainMenuWithBuildersLockedWithoutLicence()
        ' Relies on no licence file being present in the program folder.
        Assert.False(File.Exists(folder & "ctc_grx_license.xml"))
        Dim app As New Global.CTC_for_GRX___WSV3.My.MyApplication()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Calls the protected startup method through reflection, so MainForm is built as at
        ' start-up, then reads it back.
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim menu = DirectCast(app.GetType().GetProperty("MainForm", flags).GetValue(app), MainMenu)
        menu.Show()
        ' Without a licence, all three builder buttons are disabled.
        Assert.False(menu.btn_grx.Enabled)
        Assert.False(menu.btn_wsv3.Enabled)
        Assert.False(menu.palConverter.Enabled)
        menu.Close()
    End Sub

    <Fact>
    Sub AboutShowsProductNameAndVersion()
        Dim menu As New MainMenu()
        menu.Show()
        Dim shown = Modal(Sub() menu.AboutToolStripMenuItem.PerformClick())
        menu.Close()
        Assert.Contains("Color Table Creator for GRX + WSV3", Assert.Single(shown))
        Assert.Contains("Version 2.1.1", shown(0))
    End Sub

    <Theory>
    <InlineData("someone@example.com", "ABCD-1234")>
    <InlineData("", "")>
    Sub ValidateRefusesWithoutLicenceServer(email As String, key As String)
        Dim dialog As New ProductActivation()
        Assert.Contains("Activate", dialog.Label4.Text)
        dialog.Show()
        dialog.email.Text = email
        dialog.key.Text = key
        dialog.customerName.Text = "left over"
        ' Both a filled and an empty entry give the same single message, leave activate disabled
        ' and clear customerName.
        Dim shown = Modal(Sub() dialog.validate.PerformClick())
        Assert.Equal("Please enter a valid email and product key.", Assert.Single(shown))
        Assert.False(dialog.activate.Enabled)
        Assert.Equal("", dialog.customerName.Text)
        dialog.Close()
    End Sub

    <Fact>
    Sub LicenceIsWrittenWhereMainMenuLooks()
        Dim path = folder & "ctc_grx_license.xml"
        Try
            ' The licence file lands at the program folder plus its name, the path the main menu
            ' test checks.
            Call New ProductValidator("ctc_grx", "someone@example.com", "KEY", False).writeLicense()
            Assert.True(File.Exists(path))
        Finally
            File.Delete(path)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the given elements in a settings root and writes them, reads them, then deletes the
    ''' file before returning, so later tests start without it.
    ''' </summary>
    Private Shared Function Settings(xml As String) As UserSettings
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "configuration.xml", "<settings>" & xml & "</settings>")
        Dim s As New UserSettings()
        s.getUserSettings()
        File.Delete(folder & "configuration.xml")
        Return s
    End Function

    <Fact>
    Sub UserSettingsReadValuesAndOnlyExactTrueSetsFlags()
        ' Only "True" exactly sets a flag: the lower-case startPosition "true" reads back as
        ' "False".
        Dim s = Settings(
            "<timeZone>EST</timeZone>" & vbLf & "<offset>-5</offset>" & vbLf & "<dst>True</dst>" & vbLf &
            "<lineWidth>3</lineWidth>" & vbLf & "<textSize>12</textSize>" & vbLf & "<startPosition>true</startPosition>" & vbLf &
            "<pathcastTextColor>Red</pathcastTextColor>" & vbLf & "<groupPathcastByTime>True</groupPathcastByTime>")
        Assert.Equal("EST", s.getTimeZone())
        Assert.Equal(-5, s.getUTCOffset())
        Assert.True(s.getDST())
        Assert.Equal(3, s.getLineWidth())
        Assert.Equal(12, s.getTextSize())
        Assert.Equal("False", s.getStartCurrentPostion())
        Assert.Equal("Red", s.getPathcastTextColor())
        ' -1 is what VB's conversion of True to an integer gives.
        Assert.Equal(-1, s.GroupPathcastByTime())
    End Sub

    <Fact>
    Sub UserSettingsStopAtNonNumericNumber()
        ' offset is not numeric, so reading stops there: timeZone, read earlier, is set, while
        ' timeFormat, which follows, stays Nothing.
        Dim s = Settings("<timeZone>EST</timeZone>" & vbLf & "<offset>five</offset>" & vbLf & "<timeFormat>24h</timeFormat>")
        Assert.Equal("EST", s.getTimeZone())
        Assert.Null(s.getTimeFormat())
    End Sub
End Class
