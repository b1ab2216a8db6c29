''' <summary>
''' Drives the Converter form to check conversion between PAL palette text and WSPAL text in both
''' directions, by filling its path boxes and drop-downs, clicking an import button and comparing
''' the output box line by line. Saving goes through SavesWithoutByteOrderMark, which clicks a save
''' button, answers the file dialog and checks the written bytes. Each form test shows the form
''' before touching its controls, then closes it and deletes its temp file. The last test calls
''' PaletteLine, PalFile and wspalFile directly, without a form.
''' </summary>
Public Class ConverterTests
    ''' <summary>
    ''' Splits on LF only, so output that ends with a newline yields a final "" element, and any CR
    ''' would stay on its line.
    ''' </summary>
    Private Shared Function Lines(text As String) As String()
        Return text.Split({vbLf}, StringSplitOptions.None)
    End Function

    <Fact>
    Sub PalToWspalImportsColorLinesAndSaves()
        ' The file mixes a comment, a Product header, a two-colour Color line, a SolidColor line
        ' with extra spaces, a lower-case color4 line and an RF line; only the three colour lines
        ' reach the output.
        Dim path = TempFile(".pal", "; header", "Product: BR", "Color: 10 0 255 0 0 0 255", "SolidColor:  20   255 0 0", "color4: 30 1 2 3 4", "RF: 1 2 3")
        Dim c As New Converter()
        c.Show()
        c.palFilePath.Text = path
        c.wspalTableName.Text = "Radar"
        ' Enabled is set by hand because PerformClick does nothing on a disabled button.
        c.palImport.Enabled = True
        c.palImport.PerformClick()
        ' Worked example: "Color: 10 0 255 0 0 0 255" becomes "0,255,0,255;0,0,255,255|10|", with
        ' alpha 255 added to each colour and a trailing '|' marking a gradient. SolidColor repeats
        ' its one colour and has no trailing '|'. color4 keeps its own alpha 4, and the RF line
        ' yields nothing.
        Assert.Equal({"Radar", "0,255,0,255;0,0,255,255|10|", "255,0,0,255;255,0,0,255|20", "1,2,3,4;1,2,3,4|30|", ""}, Lines(c.convertedWSPAL.Text))
        SavesWithoutByteOrderMark(c.wspalSave, c.convertedWSPAL, ".wspal")
        c.Close()
        File.Delete(path)
    End Sub

    <Fact>
    Sub WspalToPalUsesProductUnitAndStepAndSaves()
        ' The first line ends in '|', so it is a gradient; the second repeats one colour without
        ' the trailing '|', so it is solid.
        Dim path = TempFile(".wspal", "Radar", "10,20,30,40;50,60,70,80|5|", "90,100,110,120;90,100,110,120|15")
        Dim c As New Converter()
        c.Show()
        c.TabControl1.SelectedTab = c.TabPage2
        ' With no path set, the click leaves the PAL box empty.
        c.wspalImport.PerformClick()
        Assert.Equal("", c.convertedPAL.Text)
        c.wspalFilePath.Text = path
        c.wspalImport.Enabled = True
        c.specifiedProduct.SelectedItem = "BV"
        c.specifiedUnit.SelectedItem = "KTS"
        c.wspalImport.PerformClick()
        ' Worked example: "10,20,30,40;50,60,70,80|5|" becomes a Color4 line with the value first
        ' and both alphas kept. The solid line becomes SolidColor with its alpha dropped. KTS
        ' brings a Scale line and no Offset line.
        Assert.Equal({"", "; Created using CTC for GRX + WSV3 v2", "; Color Tools - www.colortools.example/color-table-creator.html", "",
            "Product: BV", "Units: KTS", "Step: 5", "Scale: 1.94384", "",
            "Color4: 5 10 20 30 40 50 60 70 80", "SolidColor: 15 90 100 110", ""}, Lines(c.convertedPAL.Text))
        c.specifiedProduct.SelectedItem = "2mt"
        c.specifiedUnit.SelectedItem = "°F"
        c.specifiedDecimals.Value = 2
        c.wspalImport.PerformClick()
        ' Skip(4) passes the blank line, the two comment lines and the next blank. °F adds Offset
        ' 32 ahead of Scale 1.8, and the decimals box adds a Decimals line.
        Assert.Equal({"Product: 2mt", "Units: °F", "Step: 5", "Offset: 32", "Scale: 1.8", "Decimals: 2"}, Lines(c.convertedPAL.Text).Skip(4).Take(6))
        SavesWithoutByteOrderMark(c.palSave, c.convertedPAL, ".pal")
        c.Close()
        File.Delete(path)
    End Sub

    <Theory>
    <InlineData("mslp", "in/Hg", 0.02953)>
    <InlineData("KDP", "°/MI", 1.609344)>
    <InlineData("KDP", "°/NM", 1.852)>
    <InlineData("500w", "MPH", 2.23694)>
    <InlineData("mehs", "IN", 0.0393701)>
    Sub UnitSetsScale(product As String, unit As String, scale As Double)
        Dim c As New Converter()
        c.Show()
        c.TabControl1.SelectedTab = c.TabPage2
        c.specifiedProduct.SelectedItem = product
        c.specifiedUnit.SelectedItem = unit
        ' The scale box holds a Decimal, so the Double from InlineData is converted with CDec for
        ' an exact comparison.
        Assert.Equal(CDec(scale), c.specifiedScale.Value)
        c.Close()
    End Sub

    <Fact>
    Sub PaletteLinesParseBothFormsAndFilesWriteThem()
        ' Extra spaces are ignored, and a one-colour Color line gives the same colour for both
        ' ends, with alpha 255 added.
        Dim spaced As New PaletteLine("Color:   10    1  2 3  ", 0)
        Assert.Equal({"1 2 3 255", "1 2 3 255"}, {spaced.getRGBA(), spaced.getRGBA2()})
        Dim two As New PaletteLine("Color: 10 1 2 3 4 5 6", 0)
        Assert.Equal("4 5 6 255", two.getRGBA2())
        ' Without a trailing '|', WSPAL text is read as SolidColor; with one, it is read as a
        ' Color4 gradient.
        Dim solid As New PaletteLine("1,2,3,4;1,2,3,4|7")
        Assert.Equal({"SolidColor", "False", "7"}, {solid.getColorType(), CStr(solid.isGradient()), CStr(solid.getDataValue())})
        Dim gradient As New PaletteLine("1,2,3,4;5,6,7,8|9|")
        Assert.Equal({"Color4", "True", "5 6 7 8"}, {gradient.getColorType(), CStr(gradient.isGradient()), gradient.getRGBA2()})

        Dim pal As New PalFile("BR", "dBZ", 5)
        pal.addLine(spaced)
        pal.addLine(two)
        pal.setDecimals(3)
        ' Only the part from Step onward is checked: the one-colour line is written with one
        ' colour even though getRGBA2 repeats it, and the two-colour line is written with both.
        Assert.Equal({"Step: 5", "", "Color: 10 1 2 3 255", "Color: 10 1 2 3 255 4 5 6 255", ""}, Lines(pal.writePAL()).Skip(6))
        pal.setDecimals(1)
        ' After setDecimals(1), "Decimals: 1" stands as a whole line of the output.
        Assert.Contains(vbLf & "Decimals: 1" & vbLf, pal.writePAL())
        ' A wspalFile with no lines writes only its title and an LF.
        Assert.Equal("Title" & vbLf, New wspalFile("Title").writeWSPAL())
    End Sub
End Class
