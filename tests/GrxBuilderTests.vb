''' <summary>
''' Exercises the GRX builder form. A program radio button fills the product list, a product fills
''' the units, Add appends rows to the colour scheme grid, Button1 on the generate page writes PAL
''' text into PalFile, and Import loads a PAL file into labels and both grids. Clicks run through
''' Modal, so message boxes come back as a list of texts, and an empty list means no message. Press
''' selects the button's tab first, so the button is visible when it is clicked. The private sort
''' handler is reached through reflection.
''' </summary>
Public Class GrxBuilderTests
    Private Shared Function Builder() As GRX_Color_Table_Builder
        Dim f As New GRX_Color_Table_Builder()
        f.Show()
        Return f
    End Function

    Private Shared Function Press(f As GRX_Color_Table_Builder, page As TabPage, button As Button) As List(Of String)
        f.TabControl1.SelectedTab = page
        Return Modal(Sub() button.PerformClick())
    End Function

    ''' <summary>
    ''' Without rgb2, the second colour is black. Every call asserts that Add raised no message.
    ''' </summary>
    Private Shared Sub AddLine(f As GRX_Color_Table_Builder, type As String, value As Integer, rgb As Integer(), Optional rgb2 As Integer() = Nothing)
        f.ColorTypes.SelectedItem = type
        f.Value.Value = value
        f.R.Value = rgb(0) : f.G.Value = rgb(1) : f.B.Value = rgb(2)
        rgb2 = If(rgb2, {0, 0, 0})
        f.R2.Value = rgb2(0) : f.G2.Value = rgb2(1) : f.B2.Value = rgb2(2)
        Assert.Empty(Press(f, f.ColorScheme, f.Add))
    End Sub

    ''' <summary>
    ''' Takes the first eight cells as text; cell 8 holds the preview colour and is checked
    ''' separately, and empty cells come back as Nothing.
    ''' </summary>
    Private Shared Function Cells(row As DataGridViewRow) As String()
        Return row.Cells.Cast(Of DataGridViewCell).Take(8).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    <Fact>
    Sub ProgramFillsProductsAndProductFillsUnits()
        Dim f = Builder()
        f.GRL3.Checked = True
        ' GRL3 gives 14 products and GR2A gives 18, so each program replaces the list rather than
        ' adding to it.
        Assert.Equal(14, f.Product.Items.Count)
        Assert.Contains("DOD", f.Product.Items.Cast(Of String))
        f.GR2A.Checked = True
        Assert.Equal(18, f.Product.Items.Count)
        Assert.Contains("NROT", f.Product.Items.Cast(Of String))
        f.GRE.Checked = True
        Assert.Contains("2mt", f.Product.Items.Cast(Of String))
        f.Product.SelectedItem = "2mt"
        ' Unit order is not asserted, so units are sorted ordinally first, which puts "K" before
        ' the '°' entries.
        Assert.Equal({"K", "°C", "°F"}, f.Unit.Items.Cast(Of String).OrderBy(Function(u) u, StringComparer.Ordinal))
        f.Close()
    End Sub

    <Fact>
    Sub AddLineWritesRowsAndRfHeader()
        Dim f = Builder()
        AddLine(f, "Color", 10, {1, 2, 3}, {4, 5, 6})
        AddLine(f, "SolidColor", 20, {7, 8, 9}, {4, 5, 6})
        AddLine(f, "Color4", 30, {10, 11, 12}, {0, 0, 0})
        ' With RF_Value checked, the next Add goes to the RF header instead of the grid. The four
        ' rows counted are the three data rows and the grid's blank new row.
        f.RF_Value.Checked = True
        AddLine(f, "Color", 40, {13, 14, 15}, {16, 17, 18})
        Dim rows = f.ColorSchemeTable.Rows
        Assert.Equal(4, rows.Count)
        Assert.Equal({"Color:", "10", "1", "2", "3", "4", "5", "6"}, Cells(rows(0)))
        ' SolidColor and Color4 rows leave the second-colour cells empty, even though R2, G2 and
        ' B2 were set.
        Assert.Equal({"SolidColor:", "20", "7", "8", "9", Nothing, Nothing, Nothing}, Cells(rows(1)))
        Assert.Equal({"Color4:", "30", "10", "11", "12", Nothing, Nothing, Nothing}, Cells(rows(2)))
        ' The preview cell takes the first colour.
        Assert.Equal(Color.FromArgb(1, 2, 3), rows(0).Cells(8).Style.BackColor)
        f.GRL3.Checked = True
        f.Product.SelectedItem = "BR"
        f.Unit.SelectedItem = "dBZ"
        Press(f, f.GenerateTable, f.Button1)
        Assert.Contains(vbLf & "RF:          13 14 15" & vbLf, f.PalFile.Text)
        f.Close()
    End Sub

    <Fact>
    Sub AddLineWithoutColorTypeShowsError()
        Dim f = Builder()
        Dim shown = Press(f, f.ColorScheme, f.Add)
        ' With no colour type chosen, the click shows one message and adds no row, leaving only
        ' the blank new row.
        Assert.Equal("ERROR: Unable to create line, required values missing. Please try again.", Assert.Single(shown))
        Assert.Equal(1, f.ColorSchemeTable.Rows.Count)
        f.Close()
    End Sub

    ''' <summary>
    ''' Each case pairs a program and product with a unit, and gives the Scale and Offset lines
    ''' expected for that unit, padded to a fixed column.
    ''' </summary>
    <Theory>
    <InlineData(False, "BV", "KTS", "Scale:       1.94384", "Offset:      0")>
    <InlineData(False, "DOD", "IN", "Scale:       0.0393701", "Offset:      0")>
    <InlineData(True, "2mt", "°F", "Scale:       1.8", "Offset:      32")>
    <InlineData(True, "mslp", "in/Hg", "Scale:       0.02953", "Offset:      0")>
    <InlineData(False, "KDP", "°/MI", "Scale:       1.609344", "Offset:      0")>
    <InlineData(False, "KDP", "°/NM", "Scale:       1.852", "Offset:      0")>
    <InlineData(True, "500w", "MPH", "Scale:       2.23694", "Offset:      0")>
    <InlineData(True, "mehs", "IN", "Scale:       0.0393701", "Offset:      0")>
    Sub GenerateTableUsesUnitScaleAndOffset(earth As Boolean, product As String, unit As String, scale As String, offset As String)
        Dim f = Builder()
        If earth Then f.GRE.Checked = True Else f.GRL3.Checked = True
        f.Product.SelectedItem = product
        f.Unit.SelectedItem = unit
        AddLine(f, "Color", 10, {1, 2, 3}, {4, 5, 6})
        AddLine(f, "SolidColor", 20, {7, 8, 9})
        Press(f, f.GenerateTable, f.Button1)
        ' Worked example: the Color row writes both colours and a trailing space, while the
        ' SolidColor row writes one colour then four spaces for its empty cells. Step defaults to
        ' 1.
        Assert.Equal(String.Join(vbLf, "", "; Created using CTC for GRX + WSV3 v2",
            "; Palette Tools - www.palette-tools.example/color-table-creator.html", "", "",
            "Product:     " & product, "Units:       " & unit, scale, offset, "Step:        1", "", "",
            "Color: 10 1 2 3 4 5 6 ", "SolidColor: 20 7 8 9    ", "", ""), f.PalFile.Text)
        f.Close()
    End Sub

    <Fact>
    Sub GenerateTableDropsScaleAndOffsetOfPreviousUnit()
        Dim f = Builder()
        f.GRE.Checked = True
        f.Product.SelectedItem = "2mt"
        f.Unit.SelectedItem = "°F"
        Press(f, f.GenerateTable, f.Button1)
        f.Product.SelectedItem = "mlcape"
        f.Unit.SelectedItem = "J/kg"
        Press(f, f.GenerateTable, f.Button1)
        ' After °F (Scale 1.8, Offset 32), J/kg puts Offset 0 straight after Units, so no Scale
        ' line from the previous unit remains.
        Assert.Contains(vbLf & "Units:       J/kg" & vbLf & "Offset:      0" & vbLf, f.PalFile.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ImportFillsLabelsAndTablesAndGeneratesFromImport()
        ' Holds a comment, header fields, an inline comment after the Color line, irregular
        ' spacing and an RF line.
        Dim path = TempFile(".pal", "; comment", "Product: BR", "Units: dBZ", "Step: 5", "Offset: 2",
            "Color: 10 0 255 0 ; green", "SolidColor:  20   255 0 0", "RF: 1 2 3")
        Dim f = Builder()
        f.FilePath.Text = path
        Assert.Equal("Color Table successfully imported", Assert.Single(Press(f, f.ImportTable, f.Import)))
        ' The labels show values lower-cased, and Scale and Decimals show 0 when the file lacks
        ' them.
        Assert.Equal({"Product: br", "Units: dbz", "Scale: 0", "Step: 5", "Decimals: 0", "Offset: 2"},
            {f.Label18.Text, f.Label17.Text, f.Label19.Text, f.Label16.Text, f.Label15.Text, f.Label7.Text})
        Assert.Equal({"solidcolor:", "20", "255", "0", "0"}, Cells(f.ImportedTableView.Rows(1)).Take(5))
        ' Imported rows are copied into the scheme grid in lower case.
        Assert.Equal({"color:", "10", "0", "255", "0"}, Cells(f.ColorSchemeTable.Rows(0)).Take(5))
        Assert.Equal(Color.FromArgb(255, 0, 0), f.ColorSchemeTable.Rows(1).Cells(8).Style.BackColor)
        Press(f, f.GenerateTable, f.Button1)
        ' Generating after an import writes the imported header fields in file order (Offset
        ' before Step, no Scale), drops the inline comment and writes no RF line.
        Assert.Equal(String.Join(vbLf, "", "; Created using CTC for GRX + WSV3 v2",
            "; Palette Tools - www.palette-tools.example/color-table-creator.html", "", "",
            "Product: br", "Units: dbz", "Offset: 2", "Step: 5", "", "",
            "color: 10 0 255 0    ", "solidcolor: 20 255 0 0    ", "", ""), f.PalFile.Text)
        f.FilePath.Text = path & ".missing"
        ' A path that does not exist gives a single message.
        Assert.Equal("Invalid File Path", Assert.Single(Press(f, f.ImportTable, f.Import)))
        f.Close()
        File.Delete(path)
    End Sub

    <Fact>
    Sub PublishSavesGeneratedTextWithoutByteOrderMark()
        Dim f = Builder()
        f.GRE.Checked = True
        f.Product.SelectedItem = "2mt"
        f.Unit.SelectedItem = "°C"
        Press(f, f.GenerateTable, f.Button1)
        SavesWithoutByteOrderMark(f.Button2, f.PalFile, ".pal")
        f.Close()
    End Sub

    <Fact>
    Sub SortComparesTextAndBreaksTiesByProductValue()
        Dim f = Builder()
        f.ColorSchemeTable.Rows.Add({"Color:", "9", "5"})
        f.ColorSchemeTable.Rows.Add({"Color:", "10", "5"})
        ' Finds the handler by name as a private instance method.
        Dim handler = GetType(GRX_Color_Table_Builder).GetMethod("ColorSchemeTable_SortCompare", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim compare = Function(column As DataGridViewColumn, a As String, b As String)
                          ' Row indexes 0 and 1 point at the two rows added above, whose value
                          ' cells hold "9" and "10".
                          Dim e As New DataGridViewSortCompareEventArgs(column, a, b, 0, 1)
                          handler.Invoke(f, {f.ColorSchemeTable, e})
                          Assert.True(e.Handled)
                          Return Math.Sign(e.SortResult)
                      End Function
        ' Text comparison: "40" sorts before "5" because '4' comes before '5'.
        Assert.Equal(-1, compare(f.DataGridViewTextBoxColumn12, "40", "5"))
        ' Equal texts are decided by the rows' values compared as text, and "9" after "10" gives
        ' 1.
        Assert.Equal(1, compare(f.DataGridViewTextBoxColumn12, "5", "5"))
        ' In this column, equal texts give 0, with no tie-break.
        Assert.Equal(0, compare(f.DataGridViewTextBoxColumn11, "9", "9"))
        f.Close()
    End Sub
End Class
