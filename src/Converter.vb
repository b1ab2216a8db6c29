' Converts color palettes in both directions between .pal text files and .wspal text files, with
' one side of the window for each direction. For .pal to .wspal, browsing for a file enables
' Import, which reads every line, keeps the lines tagged as colors in a PalFile, and wraps that in
' a wspalFile named after the file. For .wspal to .pal, the PalFile is built from the product,
' unit and step chosen on screen, and then the offset, scale and decimals controls are applied.
' Choosing a product fills the unit list, and choosing a unit presets scale and offset, so the
' product must be picked first. The save buttons write whatever text is in the output boxes.
Imports System.IO
Public Class Converter
    Private Sub Converter_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub FileBrowse_Click(sender As Object, e As EventArgs) Handles palFileBrowse.Click
        ' Both browse buttons share OpenFileDialog1, so each one sets its own extension and filter
        ' before showing it; otherwise the filter left by the other button would still apply.
        OpenFileDialog1.DefaultExt = "*.pal"
        OpenFileDialog1.Filter = "Color Palette Files|*.pal"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            palFilePath.Text = OpenFileDialog1.FileName
            ' Takes the file name without its folder and without a four-character extension. For
            ' example, "C:\pal\storm.pal" has its last backslash at index 6 and a length of 16, so
            ' the start is 7 and the length is 16 - 6 - 5 = 5, giving "storm". The extra 4 in the
            ' 5 removes ".pal", which the filter requires.
            wspalTableName.Text = OpenFileDialog1.FileName.Substring(palFilePath.Text.LastIndexOf("\") + 1, palFilePath.Text.Length - palFilePath.Text.LastIndexOf("\") - 5)
            ' Import stays disabled until a file has been chosen here, as does the .wspal Import
            ' button on the other tab.
            palImport.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole .pal to .wspal path: read the lines, filter them into a PalFile, wrap that in
    ''' a wspalFile under the name shown in wspalTableName, and render it as text.
    ''' </summary>
    Private Sub Import_Click(sender As Object, e As EventArgs) Handles palImport.Click
        Dim inputPalLines() As String = parseFile(palFilePath.Text)
        ' readPAL skips the first line and returns Nothing when the file has one line or none, so
        ' a near-empty file reaches the wspalFile constructor as Nothing.
        Dim outputPal As PalFile = readPAL(inputPalLines)
        Dim wspalOutput As wspalFile = New wspalFile(wspalTableName.Text, outputPal)
        ' The rendered text is what wspalSave_Click later writes to disk, so any edits made in the
        ' box before saving are kept.
        convertedWSPAL.Text = wspalOutput.writeWSPAL
    End Sub

    Private Sub wspalFileBrowse_Click(sender As Object, e As EventArgs) Handles wspalFileBrowse.Click
        OpenFileDialog1.DefaultExt = "*.wspal"
        OpenFileDialog1.Filter = "WSV3 Color Palette Files|*.wspal"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            wspalFilePath.Text = OpenFileDialog1.FileName
            ' This enables the .wspal Import only, leaving the .pal Import as it was.
            wspalImport.Enabled = True
        End If
    End Sub

    Private Sub wspalImport_Click(sender As Object, e As EventArgs) Handles wspalImport.Click
        Dim inputWSPALLines() As String = parseFile(wspalFilePath.Text)
        Dim inputWSPAL As wspalFile = readWSPAL(inputWSPALLines)
        ' NumericUpDown values are Decimal, so they are converted to Double for PalFile. Product
        ' and unit are passed as the text currently shown in their controls, whether or not
        ' anything was picked.
        Dim outputPal As PalFile = New PalFile(specifiedProduct.Text, specifiedUnit.Text, Convert.ToDouble(specifiedStep.Value), inputWSPAL)
        ' A value of zero means "not set", so the setter is skipped entirely. Because of this, a
        ' real offset of zero can never be applied explicitly, and the PalFile keeps whatever it
        ' holds by default.
        If specifiedOffset.Value <> 0 Then
            outputPal.setOffset(Convert.ToDouble(specifiedOffset.Value))
        End If
        ' Scale uses the same zero test. specifiedUnit_SelectedIndexChanged sets scale to 0 for
        ' products it has no conversion for, so those products never get setScale called.
        If specifiedScale.Value <> 0 Then
            outputPal.setScale(Convert.ToDouble(specifiedScale.Value))
        End If
        ' A decimals setting of zero skips setDecimals, so a palette cannot be forced to zero
        ' decimals from here.
        If specifiedDecimals.Value <> 0 Then
            outputPal.setDecimals(Convert.ToInt32(specifiedDecimals.Value))
        End If
        convertedPAL.Text = outputPal.writePAL
    End Sub

    Private Sub palSave_Click(sender As Object, e As EventArgs) Handles palSave.Click
        Dim dialog As SaveFileDialog = New SaveFileDialog
        ' This is only the folder the dialog opens in; the user can save anywhere.
        dialog.InitialDirectory = "C:\Program Files (x86)\GRLevelX\"
        dialog.DefaultExt = "*.pal"
        dialog.Filter = "Color Palette Files|*.pal"
        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passing False to UTF8Encoding means no byte-order mark is written, so the file
            ' begins directly with the palette text. The False given to StreamWriter overwrites an
            ' existing file instead of appending to it.
            Dim encoding As System.Text.UTF8Encoding = New System.Text.UTF8Encoding(False)
            Dim outputStream As StreamWriter = New StreamWriter(dialog.FileName, False, encoding)
            outputStream.Write(convertedPAL.Text)
            outputStream.Close()
            MsgBox("Color Palette saved to " & dialog.FileName)
        End If
    End Sub

    Private Sub wspalSave_Click(sender As Object, e As EventArgs) Handles wspalSave.Click
        Dim dialog As SaveFileDialog = New SaveFileDialog
        ' The starting folder differs from the .pal save, but the encoding and overwrite behavior
        ' are the same.
        dialog.InitialDirectory = "C:\Program Files (x86)\TempoQuest\WSV3\palettes\"
        dialog.DefaultExt = "*.wspal"
        dialog.Filter = "WSV3 Color Palette Files|*.wspal"
        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim encoding As System.Text.UTF8Encoding = New System.Text.UTF8Encoding(False)
            Dim outputStream As StreamWriter = New StreamWriter(dialog.FileName, False, encoding)
            outputStream.Write(convertedWSPAL.Text)
            outputStream.Close()
            MsgBox("Color Palette saved to " & dialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the precision shown in the step control equal to the decimals setting. For example,
    ''' with decimals at 2, a step of 0.5 shows as 0.50.
    ''' </summary>
    Private Sub specifiedDecimals_ValueChanged(sender As Object, e As EventArgs) Handles specifiedDecimals.ValueChanged
        specifiedStep.DecimalPlaces = Convert.ToInt32(specifiedDecimals.Value)
    End Sub

    ''' <summary>
    ''' File.ReadAllLines returns every line with its line ending removed, and throws if the path is
    ''' empty or the file cannot be read. Neither import handler catches that exception.
    ''' </summary>
    Private Function parseFile(ByVal filePath As String) As String()
        Return File.ReadAllLines(filePath)
    End Function

    ''' <summary>
    ''' The first line is handed to the wspalFile constructor on its own, and every later line,
    ''' blank ones included, becomes a PaletteLine without filtering. A three-line file gives a
    ''' header plus two lines. Input with fewer than two lines returns Nothing.
    ''' </summary>
    Private Function readWSPAL(ByVal wspalData() As String) As wspalFile
        If wspalData.Count > 1 Then
            Dim wspalFile As wspalFile = New wspalFile(wspalData(0))
            For i = 1 To wspalData.Count - 1
                Dim thisLine As PaletteLine = New PaletteLine(wspalData(i))
                wspalFile.addLine(thisLine)
            Next
            Return wspalFile
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Unlike readWSPAL, this ignores the first line and keeps only lines whose text marks them as
    ''' a color entry. All other lines, such as settings or comments, are dropped.
    ''' </summary>
    Private Function readPAL(ByVal palData() As String) As PalFile
        If palData.Count > 1 Then
            ' The product, unit and step are fixed at "BR", "dBZ" and 10 whatever the file says;
            ' the .pal to .wspal path has no control for them.
            Dim palFile As PalFile = New PalFile("BR", "dBZ", 10)
            For i = 1 To palData.Count - 1
                ' The tests are case-insensitive because the line is lowered first. "solidcolor:"
                ' contains "color:", so it must be excluded here; otherwise solid-color lines
                ' would be read as kind 0. "color4:" does not contain "color:", because the 4
                ' comes before the colon.
                If palData(i).ToLower.Contains("color:") And Not palData(i).ToLower.Contains("solidcolor:") Then
                    Dim thisLine As PaletteLine = New PaletteLine(palData(i), 0)
                    palFile.addLine(thisLine)
                ElseIf palData(i).ToLower.Contains("solidcolor:") Then
                    ' Kind 1 tells PaletteLine the line uses the solid-color form.
                    Dim thisLine As PaletteLine = New PaletteLine(palData(i), 1)
                    palFile.addLine(thisLine)
                ElseIf palData(i).ToLower.Contains("color4:") Then
                    ' Kind 2 tells PaletteLine the line is a color4 entry. A line matching none of
                    ' the three tags is left out of the PalFile.
                    Dim thisLine As PaletteLine = New PaletteLine(palData(i), 2)
                    palFile.addLine(thisLine)
                End If
            Next
            Return palFile
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the unit choices for the selected product, clearing the old list first so units
    ''' from the previous product cannot remain.
    ''' </summary>
    Private Sub specifiedProduct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles specifiedProduct.SelectedIndexChanged
        specifiedUnit.Items.Clear()
        ' These are exact, case-sensitive string comparisons, which is why some products appear in
        ' both upper and lower case, such as "BR" and "br".
        If specifiedProduct.SelectedItem = "BR" Or specifiedProduct.SelectedItem = "br" Or specifiedProduct.SelectedItem = "RA" Or specifiedProduct.SelectedItem = "SN" Or specifiedProduct.SelectedItem = "IP" Or specifiedProduct.SelectedItem = "zr" Or specifiedProduct.SelectedItem = "ir" Or specifiedProduct.SelectedItem = "ip" Or specifiedProduct.SelectedItem = "ra" Or specifiedProduct.SelectedItem = "sn" Then
            specifiedUnit.Items.Add("dBZ")
        ElseIf specifiedProduct.SelectedItem = "BV" Or specifiedProduct.SelectedItem = "10mw" Or specifiedProduct.SelectedItem = "300w" Or specifiedProduct.SelectedItem = "500w" Or specifiedProduct.SelectedItem = "700w" Or specifiedProduct.SelectedItem = "850w" Or specifiedProduct.SelectedItem = "ebwd" Then
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "CC" Then
            specifiedUnit.Items.Add("%")
        ElseIf specifiedProduct.SelectedItem = "DOD" Or specifiedProduct.SelectedItem = "DSD" Or specifiedProduct.SelectedItem = "snow3" Or specifiedProduct.SelectedItem = "snow6" Or specifiedProduct.SelectedItem = "snowd" Then
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "ET" Then
            specifiedUnit.Items.Add("KFT")
            specifiedUnit.Items.Add("MI")
            specifiedUnit.Items.Add("KM")
            specifiedUnit.Items.Add("NM")
        ElseIf specifiedProduct.SelectedItem = "HCA" Then
            specifiedUnit.Items.Add("TYPE")
        ElseIf specifiedProduct.SelectedItem = "KDP" Then
            specifiedUnit.Items.Add("°/KM")
            specifiedUnit.Items.Add("°/MI")
            specifiedUnit.Items.Add("°/NM")
        ElseIf specifiedProduct.SelectedItem = "OHP" Then
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "SRV" Then
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "STP" Then
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "SW" Then
            specifiedUnit.Items.Add("M/S")
            specifiedUnit.Items.Add("MPH")
            specifiedUnit.Items.Add("KTS")
            specifiedUnit.Items.Add("KM/H")
        ElseIf specifiedProduct.SelectedItem = "VIL" Then
            specifiedUnit.Items.Add("kg/m2")
        ElseIf specifiedProduct.SelectedItem = "ZDR" Then
            specifiedUnit.Items.Add("DB")
        ElseIf specifiedProduct.SelectedItem = "HCAS" Then
            specifiedUnit.Items.Add("TYPE")
        ElseIf specifiedProduct.SelectedItem = "MEHS" Or specifiedProduct.SelectedItem = "mehs" Then
            specifiedUnit.Items.Add("MM")
            specifiedUnit.Items.Add("IN")
            specifiedUnit.Items.Add("CM")
            specifiedUnit.Items.Add("FT")
        ElseIf specifiedProduct.SelectedItem = "NROT" Then
            specifiedUnit.Items.Add("NROT")
        ElseIf specifiedProduct.SelectedItem = "PHI" Then
            specifiedUnit.Items.Add("DEG")
        ElseIf specifiedProduct.SelectedItem = "POSH" Then
            specifiedUnit.Items.Add("%")
        ElseIf specifiedProduct.SelectedItem = "VILD" Then
            specifiedUnit.Items.Add("kg/m3")
        ElseIf specifiedProduct.SelectedItem = "2mt" Or specifiedProduct.SelectedItem = "2md" Or specifiedProduct.SelectedItem = "700t" Or specifiedProduct.SelectedItem = "850t" Or specifiedProduct.SelectedItem = "850d" Then
            specifiedUnit.Items.Add("°F")
            specifiedUnit.Items.Add("°C")
            specifiedUnit.Items.Add("K")
        ElseIf specifiedProduct.SelectedItem = "300h" Or specifiedProduct.SelectedItem = "500h" Or specifiedProduct.SelectedItem = "700h" Or specifiedProduct.SelectedItem = "850h" Or specifiedProduct.SelectedItem = "mllcl" Or specifiedProduct.SelectedItem = "mllfc" Then
            specifiedUnit.Items.Add("m")
            specifiedUnit.Items.Add("ft")
        ElseIf specifiedProduct.SelectedItem = "700v" Then
            specifiedUnit.Items.Add("ub/s")
        ElseIf specifiedProduct.SelectedItem = "ersh" Or specifiedProduct.SelectedItem = "srh1" Or specifiedProduct.SelectedItem = "uphl" Then
            specifiedUnit.Items.Add("m2/s2")
        ElseIf specifiedProduct.SelectedItem = "mlcape" Or specifiedProduct.SelectedItem = "mucape" Or specifiedProduct.SelectedItem = "sbcape" Or specifiedProduct.SelectedItem = "mlcin" Or specifiedProduct.SelectedItem = "mucin" Or specifiedProduct.SelectedItem = "sbcin" Then
            specifiedUnit.Items.Add("J/kg")
        ElseIf specifiedProduct.SelectedItem = "mslp" Then
            specifiedUnit.Items.Add("mb")
            specifiedUnit.Items.Add("in/Hg")
        ElseIf specifiedProduct.SelectedItem = "prob" Then
            specifiedUnit.Items.Add("%")
        ElseIf Not (specifiedProduct.SelectedItem = "cats1" Or specifiedProduct.SelectedItem = "phail" Or specifiedProduct.SelectedItem = "ptor" Or specifiedProduct.SelectedItem = "ptype" Or specifiedProduct.SelectedItem = "pwind" Or specifiedProduct.SelectedItem = "pxhail" Or specifiedProduct.SelectedItem = "pxtor" Or specifiedProduct.SelectedItem = "pxwind") Then
            If specifiedProduct.SelectedItem = "rot" Then
                specifiedUnit.Items.Add("1/ks")
            ElseIf specifiedProduct.SelectedItem = "scp" Or specifiedProduct.SelectedItem = "stp" Or specifiedProduct.SelectedItem = "svrh" Or specifiedProduct.SelectedItem = "torh" Then
                specifiedUnit.Items.Add("risk")
            ElseIf specifiedProduct.SelectedItem = "vis" Or specifiedProduct.SelectedItem = "wv" Then
                specifiedUnit.Items.Add("256")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Presets scale and offset for the product and unit pair. In each group, the unit with scale 1
    ''' and offset 0 is the base, and the other units carry conversion factors from it. For example,
    ''' M/S to MPH is 2.23694, so 10 becomes 22.3694. If a unit inside a group matches none of its
    ''' tests, the previous values stay as they were.
    ''' </summary>
    Private Sub specifiedUnit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles specifiedUnit.SelectedIndexChanged
        ' Product tests here are case-sensitive like those in the product handler, so every
        ' variant with units has to be repeated.
        If specifiedProduct.SelectedItem = "BV" Or specifiedProduct.SelectedItem = "SRV" Or specifiedProduct.SelectedItem = "SW" Or specifiedProduct.SelectedItem = "10mw" Or specifiedProduct.SelectedItem = "300w" Or specifiedProduct.SelectedItem = "500w" Or specifiedProduct.SelectedItem = "700w" Or specifiedProduct.SelectedItem = "850w" Or specifiedProduct.SelectedItem = "ebwd" Then
            If specifiedUnit.SelectedItem = "M/S" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "MPH" Then
                specifiedScale.Value = 2.23694
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KTS" Then
                specifiedScale.Value = 1.94384
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KM/H" Then
                specifiedScale.Value = 3.6
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "CC" Then
            specifiedScale.Value = 100
            specifiedOffset.Value = 0
        ElseIf specifiedProduct.SelectedItem = "DOD" Or specifiedProduct.SelectedItem = "DSD" Or specifiedProduct.SelectedItem = "OHP" Or specifiedProduct.SelectedItem = "STP" Or specifiedProduct.SelectedItem = "MEHS" Or specifiedProduct.SelectedItem = "mehs" Or specifiedProduct.SelectedItem = "snow3" Or specifiedProduct.SelectedItem = "snow6" Or specifiedProduct.SelectedItem = "snowd" Then
            If specifiedUnit.SelectedItem = "MM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "CM" Then
                specifiedScale.Value = 0.1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "IN" Then
                specifiedScale.Value = 0.0393701
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "FT" Then
                specifiedScale.Value = 0.00328084
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "ET" Then
            ' KFT uses the same 3.28084 factor as m to ft, because KM to KFT has the same ratio.
            If specifiedUnit.SelectedItem = "KFT" Then
                specifiedScale.Value = 3.28084
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "MI" Then
                specifiedScale.Value = 0.621371
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "KM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "NM" Then
                specifiedScale.Value = 0.539957
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "KDP" Then
            If specifiedUnit.SelectedItem = "°/KM" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°/MI" Then
                specifiedScale.Value = 1.609344
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°/NM" Then
                specifiedScale.Value = 1.852
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "mslp" Then
            If specifiedUnit.SelectedItem = "mb" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "in/Hg" Then
                specifiedScale.Value = 0.02953
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "300h" Or specifiedProduct.SelectedItem = "500h" Or specifiedProduct.SelectedItem = "700h" Or specifiedProduct.SelectedItem = "850h" Or specifiedProduct.SelectedItem = "mllcl" Or specifiedProduct.SelectedItem = "mllfc" Then
            If specifiedUnit.SelectedItem = "m" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "ft" Then
                specifiedScale.Value = 3.28084
                specifiedOffset.Value = 0
            End If
        ElseIf specifiedProduct.SelectedItem = "2mt" Or specifiedProduct.SelectedItem = "2md" Or specifiedProduct.SelectedItem = "700t" Or specifiedProduct.SelectedItem = "850t" Or specifiedProduct.SelectedItem = "850d" Then
            If specifiedUnit.SelectedItem = "°C" Then
                specifiedScale.Value = 1
                specifiedOffset.Value = 0
            ElseIf specifiedUnit.SelectedItem = "°F" Then
                ' A scale of 1.8 with an offset of 32 is the Celsius-to-Fahrenheit pair, so 20
                ' becomes 20 × 1.8 + 32 = 68.
                specifiedScale.Value = 1.8
                specifiedOffset.Value = 32
            ElseIf specifiedUnit.SelectedItem = "K" Then
                specifiedScale.Value = 1
                ' Kelvin uses scale 1 and offset 273, so 20 becomes 293.
                specifiedOffset.Value = 273
            End If
        Else
            ' All other products, including BR, CC and the rest that have a unit list but no
            ' branch here, get 0 for both. wspalImport_Click reads these zeros as "not set" and
            ' skips setScale and setOffset. A CC unit choice sets scale 100, and this Else never
            ' runs for it.
            specifiedScale.Value = 0
            specifiedOffset.Value = 0
        End If
    End Sub
End Class
