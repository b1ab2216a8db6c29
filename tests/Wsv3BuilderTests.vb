''' <summary>
''' Builds a WSV3 table through the form. Builder enters a name, then adds a plain line and, with
''' Smoothing checked, a gradient line, asserting that each Add shows no message. Finish clicks
''' Publish and picks up the single Preview form it opens. The tests check the grid rows, the
''' preview text, saving from the preview and closing it.
''' </summary>
Public Class Wsv3BuilderTests
    Private Shared Function Builder() As WSV3_Color_Table_Builder
        Dim f As New WSV3_Color_Table_Builder()
        f.Show()
        f.FileName.Text = "Radar"
        f.R.Value = 10 : f.G.Value = 20 : f.B.Value = 30 : f.A.Value = 40
        f.R2.Value = 50 : f.G2.Value = 60 : f.B2.Value = 70 : f.A2.Value = 80
        f.Value.Value = 5
        Assert.Empty(Modal(Sub() f.Add.PerformClick()))
        f.Smoothing.Checked = True
        f.R.Value = 200
        f.Value.Value = 15
        Assert.Empty(Modal(Sub() f.Add.PerformClick()))
        Return f
    End Function

    Private Shared Function Finish(f As WSV3_Color_Table_Builder) As Preview
        Assert.Empty(Modal(Sub() f.Publish.PerformClick()))
        Return Application.OpenForms.OfType(Of Preview).Single()
    End Function

    <Fact>
    Sub AddLineWritesPlainAndGradientLines()
        Dim f = Builder()
        Dim rows = f.DataGridView1.Rows
        ' Without Smoothing, a line holds one colour and no trailing '|'.
        Assert.Equal("10,20,30,40|5", rows(0).Cells(0).Value)
        Assert.Equal("200,20,30,40;50,60,70,80|15|", rows(1).Cells(0).Value)
        Assert.Equal(Color.FromArgb(200, 20, 30), rows(1).Cells("ColorPreview").Style.BackColor)
        ' After value 15 is added, the Value minimum rises to 15.
        Assert.Equal(15D, f.Value.Minimum)
        f.Close()
    End Sub

    <Fact>
    Sub FinishShowsPreviewAndPreviewSavesWspal()
        Dim f = Builder()
        Dim preview = Finish(f)
        ' The preview joins lines with CRLF, and each data line ends with a space.
        Assert.Equal({"Radar", "10,20,30,40|5 ", "200,20,30,40;50,60,70,80|15| "}, preview.PalFile.Text.Split({vbCrLf}, StringSplitOptions.None))
        Dim path = TempFile(".wspal")
        Assert.Empty(Modal(Sub() preview.Publish.PerformClick(), SaveAs(path)))
        AssertWrittenWithoutBom(path, preview.PalFile.Text)
        ' Cancel disposes the preview only; the builder stays open.
        preview.Cancel.PerformClick()
        Assert.True(preview.IsDisposed)
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub
End Class
