Imports System.Reflection

Public Class MainMenuTests
    Private Shared ReadOnly folder As String = New UserSettings().getProgramFolder()

    <Fact>
    Sub StartOpensMainMenuWithBuildersLockedWithoutLicence()
        Assert.False(File.Exists(folder & "ctc_grx_license.xml"))
        Dim app As New Global.CTC_for_GRX___WSV3.My.MyApplication()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Global.CTC_for_GRX___WSV3.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim menu = DirectCast(GetType(Global.CTC_for_GRX___WSV3.My.MyApplication).GetProperty("MainForm", flags).GetValue(app), MainMenu)
        menu.Show()
        Assert.False(menu.btn_grx.Enabled)
        Assert.False(menu.btn_wsv3.Enabled)
        Assert.False(menu.palConverter.Enabled)
        menu.Close()
    End Sub
End Class
