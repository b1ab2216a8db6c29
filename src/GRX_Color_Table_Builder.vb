' Lets the user build the rows of a color table in a grid and turns them into palette text. Colors
' come from spinners, a color dialog, or the screen pixel under the cursor. Import_Click and
' parseColorTable can also load an existing file into ImportedTableView and ColorSchemeTable and
' fill the header labels. After that, isImportedTable makes returnPalFile copy those labels
' instead of reading the product, unit, scale and step controls. Button1 must run returnUnit
' before returnPalFile, because the Scale and Offset fields it writes are set only there. Button2
' then saves whatever text is in PalFile.
Imports System.Text
Public Class GRX_Color_Table_Builder
    ''' <summary>
    ''' Set by returnUnit from the selected product and unit, and read by returnPalFile. Zero means
    ''' no Scale line is written.
    ''' </summary>
    Dim Scale As Double
    Dim Offset As Double
    ''' <summary>
    ''' Only Import_Click sets this, and no member of this class sets it back to False. Once a file
    ''' has been imported, the header always comes from the labels.
    ''' </summary>
    Dim isImportedTable As Boolean = False
    ''' <summary>
    ''' Filled by Add_Click when RF_Value is checked. While it is Nothing, VB string comparison
    ''' treats it as empty, so returnPalFile writes no RF line.
    ''' </summary>
    Dim RFrgb As String


    ''' <summary>
    ''' Setting R, G or B from a timer tick or the color dialog also lands here, so the preview
    ''' follows every change.
    ''' </summary>
    Private Sub RGBA_ValueChanged(sender As Object, e As EventArgs) Handles R.ValueChanged, G.ValueChanged, B.ValueChanged
        RGBA_preview.BackColor = Color.FromArgb(Convert.ToInt32(R.Value), Convert.ToInt32(G.Value), Convert.ToInt32(B.Value))
    End Sub

    Private Sub RGBA2_ValueChanged(sender As Object, e As EventArgs) Handles R2.ValueChanged, G2.ValueChanged, B2.ValueChanged
        RGBA2_preview.BackColor = Color.FromArgb(Convert.ToInt32(R2.Value), Convert.ToInt32(G2.Value), Convert.ToInt32(B2.Value))
    End Sub

    Private Sub Add_Click(sender As Object, e As EventArgs) Handles Add.Click
        Try

            Dim rgbText As String = R.Value.ToString & " " & G.Value.ToString & " " & B.Value.ToString
            ' A second color of exactly "0 0 0" counts as absent, so black cannot be used as the
            ' second color.
            Dim rgb2Text As String = R2.Value.ToString & " " & G2.Value.ToString & " " & B2.Value.ToString

            ' In RF mode the first color is stored rather than added as a row. Each later Add in
            ' this mode overwrites it.
            If RF_Value.Checked = True Then
                RFrgb = R.Value.ToString & " " & G.Value.ToString & " " & B.Value.ToString
            Else
                ' Any one of the three conditions gives a five-cell row. If no color type is
                ' selected, Contains on Nothing throws and the Catch below shows the message.
                If ColorTypes.SelectedItem.Contains("Solid") Or RGBA2.Enabled = False Or rgb2Text = "0 0 0" Then
                    ColorSchemeTable.Rows.Add(New String() {
                    ColorTypes.SelectedItem.ToString & ":",
                    CStr(Value.Value),
                    CStr(R.Value),
                    CStr(G.Value),
                    CStr(B.Value)})
                Else
                    ' Eight cells: the type with a colon, the value, the first RGB, then the
                    ' second RGB.
                    ColorSchemeTable.Rows.Add(New String() {
                    ColorTypes.SelectedItem.ToString & ":",
                    CStr(Value.Value),
                    CStr(R.Value),
                    CStr(G.Value),
                    CStr(B.Value),
                    CStr(R2.Value),
                    CStr(G2.Value),
                    CStr(B2.Value)})
                End If

                ' The grid keeps its new-row placeholder last, so the row just added sits at
                ' RowCount - 2. Cell 8 gets the first color as a swatch, which needs the grid to
                ' have at least nine columns.
                ColorSchemeTable.Rows(ColorSchemeTable.RowCount - 2).Cells(8).Style.BackColor = Color.FromArgb(Convert.ToInt32(R.Value), Convert.ToInt32(G.Value), Convert.ToInt32(B.Value))
            End If

            ColorSchemeTable.AutoResizeColumns()
        Catch ex As Exception
            ' Reached on any exception in the block, such as a missing color type selection.
            MsgBox("ERROR: Unable to create line, required values missing. Please try again.")
        End Try

    End Sub

    ''' <summary>
    ''' Cells are compared as text, not numbers, so "10" sorts before "9".
    ''' </summary>
    Private Sub ColorSchemeTable_SortCompare(sender As Object,
    e As DataGridViewSortCompareEventArgs) Handles ColorSchemeTable.SortCompare

        ' Try to sort based on the cells in the current column.
        e.SortResult = [String].Compare(
            Convert.ToString(e.CellValue1), Convert.ToString(e.CellValue2))

        ' If the cells are equal, sort based on the product value column.
        If e.SortResult = 0 AndAlso e.Column.Name <> DataGridViewTextBoxColumn11.Name Then
            e.SortResult = [String].Compare(
                Convert.ToString(ColorSchemeTable.Rows(e.RowIndex1).Cells(DataGridViewTextBoxColumn11.Index).Value),
                Convert.ToString(ColorSchemeTable.Rows(e.RowIndex2).Cells(DataGridViewTextBoxColumn11.Index).Value))
        End If
        ' Marks the comparison as done, so the grid uses this result instead of its own.
        e.Handled = True
    End Sub

    Private Sub ColorTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ColorTypes.SelectedIndexChanged
        ' Solid types need one color only. Add_Click also checks RGBA2.Enabled, so disabling it
        ' here forces five-cell rows.
        If ColorTypes.SelectedItem.Contains("Solid") Then
            RGBA2.Enabled = False
        Else
            RGBA2.Enabled = True
        End If
    End Sub


    Private Sub Color_Table_Builder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = False
        ' Increment and DecimalPlaces are copied once at load; no handler in this class updates
        ' them when Step_ or DecimalVal change later.
        Value.Increment = Step_.Value
        Value.DecimalPlaces = Convert.ToInt32(DecimalVal.Value)
        RGBA2.Enabled = False
    End Sub

    Private Sub Publish_Click(sender As Object, e As EventArgs)
        ' returnUnit must run first so that returnPalFile reads the current Scale and Offset.
        returnUnit()
        returnPalFile()
    End Sub


    Private Sub RGBA_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA_Cursor.Click
        ' The button text doubles as the sampling state. Pressing Space clicks the focused button,
        ' which lands in the Else branch and stops the timer.
        If RGBA_Cursor.Text = "Get from Cursor" Then
            RGBA_timer.Start()
            RGBA_Cursor.Text = "Press Space Bar"
        Else
            RGBA_timer.Stop()
            RGBA_Cursor.Text = "Get from Cursor"
        End If
    End Sub

    Private Sub RGBA2_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA2_Cursor.Click
        If RGBA2_Cursor.Text = "Get from Cursor" Then
            RGBA2_timer.Start()
            RGBA2_Cursor.Text = "Press Space Bar"
        Else
            RGBA2_timer.Stop()
            RGBA2_Cursor.Text = "Get from Cursor"
        End If
    End Sub

    ''' <summary>
    ''' Captures the screen that contains point 0,0 into a new bitmap owned by the caller. On any
    ''' exception the empty Catch lets the function end without a Return, so the caller gets
    ''' Nothing.
    ''' </summary>
    Function MakeScreenShot() As Bitmap
        Try
            Dim bounds As Rectangle =
                System.Windows.Forms.Screen.GetBounds(Point.Empty)
            Dim screenShot As New Bitmap(bounds.Width, bounds.Height)
            Using g As Graphics = Graphics.FromImage(screenShot)
                g.CopyFromScreen(Point.Empty, Point.Empty, bounds.Size)
            End Using

            Return screenShot
        Catch ex As Exception
        End Try

    End Function

    Private Sub RGBA_timer_Tick(sender As Object, e As EventArgs) Handles RGBA_timer.Tick
        Try
            ' A full-screen capture is taken and disposed on every tick. Cursor.Position is in
            ' screen coordinates, so a cursor on a monitor outside that bitmap, say at (-200,
            ' 300), makes GetPixel throw, and the Catch sets black.
            Using screen As Bitmap = MakeScreenShot()
                Dim pointer As Point = Cursor.Position
                Dim pixelColor As Color = screen.GetPixel(pointer.X, pointer.Y)

                R.Value = pixelColor.R
                G.Value = pixelColor.G
                B.Value = pixelColor.B
            End Using
        Catch ex As Exception
            ' A failed capture or an out-of-range cursor shows as 0 0 0 rather than keeping the
            ' last sample.
            R.Value = 0
            G.Value = 0
            B.Value = 0
        End Try

    End Sub
    ''' <summary>
    ''' Same sampling as RGBA_timer_Tick, but it fills the second color's spinners.
    ''' </summary>
    Private Sub RGBA2_timer_Tick(sender As Object, e As EventArgs) Handles RGBA2_timer.Tick
        Try
            Using screen As Bitmap = MakeScreenShot()
                Dim pointer As Point = Cursor.Position
                Dim pixelColor As Color = screen.GetPixel(pointer.X, pointer.Y)

                R2.Value = pixelColor.R
                G2.Value = pixelColor.G
                B2.Value = pixelColor.B
            End Using
        Catch ex As Exception
            R2.Value = 0
            G2.Value = 0
            B2.Value = 0
        End Try

    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs)
        End
    End Sub
    ''' <summary>
    ''' Only the product and unit combinations listed below change Scale and Offset. The unit
    ''' strings must match those added in Product_SelectedIndexChanged exactly.
    ''' </summary>
    Public Sub returnUnit()

        Try
            ' These products get Scale 1 and Offset 0 whatever the unit. A product matched by no
            ' branch gets Scale 0 and Offset 0; a unit matched by no branch leaves Scale and Offset
            ' from the previous call.
            If Product.SelectedItem = "BR" Or Product.SelectedItem = "ZDR" Or Product.SelectedItem = "VIL" Or Product.SelectedItem = "HCA" Or Product.SelectedItem = "VILD" Or Product.SelectedItem = "HCAS" Or Product.SelectedItem = "PHI" Or Product.SelectedItem = "POSH" Or Product.SelectedItem = "BR" Or Product.SelectedItem = "br" Or Product.SelectedItem = "zr" Or Product.SelectedItem = "ir" Or Product.SelectedItem = "ip" Or Product.SelectedItem = "ra" Or Product.SelectedItem = "sn" Or Product.SelectedItem = "IP" Or Product.SelectedItem = "RA" Or Product.SelectedItem = "SN" Then
                Scale = 1
                Offset = 0
            ElseIf Product.SelectedItem = "BV" Or Product.SelectedItem = "SRV" Or Product.SelectedItem = "SW" Or Product.SelectedItem = "10mw" Or Product.SelectedItem = "300w" Or Product.SelectedItem = "500w" Or Product.SelectedItem = "700w" Or Product.SelectedItem = "850w" Or Product.SelectedItem = "ebwd" Then

                If Unit.SelectedItem = "M/S" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "MPH" Then
                    ' Base unit is M/S. For example, 10 m/s gives 22.3694 mph with this factor,
                    ' and 36 km/h with the KM/H factor of 3.6.
                    Scale = 2.23694
                    Offset = 0
                ElseIf Unit.SelectedItem = "KTS" Then
                    Scale = 1.94384
                    Offset = 0
                ElseIf Unit.SelectedItem = "KM/H" Then
                    Scale = 3.6
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "CC" Then
                Scale = 100
                Offset = 0
            ElseIf Product.SelectedItem = "DOD" Or Product.SelectedItem = "DSD" Or Product.SelectedItem = "OHP" Or Product.SelectedItem = "STP" Or Product.SelectedItem = "MEHS" Or Product.SelectedItem = "mehs" Or Product.SelectedItem = "snow3" Or Product.SelectedItem = "snow6" Or Product.SelectedItem = "snowd" Then

                If Unit.SelectedItem = "MM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "CM" Then
                    ' Base unit is MM. For example, 25.4 mm times 0.0393701 is about 1.0 in, and
                    ' 25.4 mm times 0.1 is 2.54 cm.
                    Scale = 0.1
                    Offset = 0
                ElseIf Unit.SelectedItem = "IN" Then
                    Scale = 0.0393701
                    Offset = 0
                ElseIf Unit.SelectedItem = "FT" Then
                    Scale = 0.00328084
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "ET" Then
                If Unit.SelectedItem = "KFT" Then
                    ' Base unit is KM. The factors are per kilometre: 3.28084 kft, 0.621371 mi and
                    ' 0.539957 nautical miles.
                    Scale = 3.28084
                    Offset = 0
                ElseIf Unit.SelectedItem = "MI" Then
                    Scale = 0.621371
                    Offset = 0
                ElseIf Unit.SelectedItem = "KM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "NM" Then
                    Scale = 0.539957
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "KDP" Then
                If Unit.SelectedItem = "°/KM" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "°/MI" Then
                    ' A mile is 1.609344 km, so degrees per mile is degrees per km times that
                    ' factor.
                    Scale = 1.609344
                    Offset = 0
                ElseIf Unit.SelectedItem = "°/NM" Then
                    Scale = 1.852
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "mslp" Then
                If Unit.SelectedItem = "mb" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "in/Hg" Then
                    ' For example, 1013.25 mb times 0.02953 is about 29.92 in/Hg.
                    Scale = 0.02953
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "300h" Or Product.SelectedItem = "500h" Or Product.SelectedItem = "700h" Or Product.SelectedItem = "850h" Or Product.SelectedItem = "mllcl" Or Product.SelectedItem = "mllfc" Then
                If Unit.SelectedItem = "m" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "ft" Then
                    Scale = 3.28084
                    Offset = 0
                End If
            ElseIf Product.SelectedItem = "2mt" Or Product.SelectedItem = "2md" Or Product.SelectedItem = "700t" Or Product.SelectedItem = "850t" Or Product.SelectedItem = "850d" Then
                If Unit.SelectedItem = "°C" Then
                    Scale = 1
                    Offset = 0
                ElseIf Unit.SelectedItem = "°F" Then
                    ' Scale multiplies and Offset adds. For example, 20 °C gives 20 × 1.8 + 32 =
                    ' 68 °F, and with K it gives 20 + 273 = 293.
                    Scale = 1.8
                    Offset = 32
                ElseIf Unit.SelectedItem = "K" Then
                    Scale = 1
                    Offset = 273
                End If
            Else
                ' A zero Scale makes returnPalFile leave out the Scale line.
                Scale = 0
                Offset = 0
            End If

        Catch ex As Exception
            MsgBox("An error has occurred during unit conversions", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' The output is built in this order: the comment header, then the header lines, then an
    ''' optional RF line, then one line per grid row, with blank lines between the sections.
    ''' </summary>
    Public Function returnPalFile() As String
        Dim sb As StringBuilder

        sb = New StringBuilder()
        With sb
            .AppendLine("")
            .AppendLine("; Created using CTC for GRX + WSV3 v2")
            .AppendLine("; Palette Tools - www.palette-tools.example/color-table-creator.html")
            .AppendLine("")
            .AppendLine("")
            If isImportedTable = True Then
                .AppendLine(Label18.Text)
                .AppendLine(Label17.Text)
                ' A zero scale is omitted here, matching the rule applied to the Scale field
                ' below. parseColorTable writes a missing scale as "Scale: 0".
                If Label19.Text <> "Scale: 0" Then
                    .AppendLine(Label19.Text)
                End If
                .AppendLine(Label7.Text)
                .AppendLine(Label16.Text)
                If Label15.Text <> "Decimals: 0" Then
                    .AppendLine(Label15.Text)
                End If
            Else
                ' Requires a product and a unit to be selected. With none, ToString on Nothing
                ' throws, and nothing in this method catches it.
                .AppendLine("Product:     " & Product.SelectedItem.ToString)
                .AppendLine("Units:       " & Unit.SelectedItem.ToString)
                If Scale <> 0 Then
                    ' The Double is formatted with the current culture, for example "Scale:
                    ' 2.23694".
                    .AppendLine("Scale:       " & Scale)
                End If
                .AppendLine("Offset:      " & CStr(Offset))
                .AppendLine("Step:        " & CStr(Step_.Value))
                If DecimalVal.Value <> 0 Then
                    .AppendLine("Decimals:    " & CStr(DecimalVal.Value))
                End If
            End If
            .AppendLine("")
            If RFrgb <> "" Then
                .AppendLine("RF:          " & RFrgb)
            End If

            .AppendLine("")
            ' Cell values are joined with single spaces. An empty cell still adds its separator,
            ' so cells "A", "1" and an empty one give "A 1  ", which becomes "A 1 " after the
            ' Remove below.
            For Each row As DataGridViewRow In ColorSchemeTable.Rows
                If Not row.IsNewRow Then
                    Dim rowData As String = String.Empty
                    For cell As Integer = 0 To row.Cells.Count - 1
                        rowData &= CStr(row.Cells(cell).Value & " ")
                    Next
                    ' The row always contains at least one space, so removing the last character
                    ' drops only the trailing separator.
                    .AppendLine(rowData.Remove(rowData.Length - 1, 1))
                End If
            Next
            .AppendLine("")
        End With

        Return sb.ToString()
    End Function
    Private Sub FileBrowse_Click(sender As Object, e As EventArgs) Handles FileBrowse.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            FilePath.Text = OpenFileDialog1.FileName
        End If
    End Sub
    ''' <summary>
    ''' Each line is lowercased and cut at the first ";", so comments are dropped. The first keyword
    ''' found by Contains decides the branch, checked in this order: product, units, scale, step,
    ''' decimal, offset, color.
    ''' </summary>
    Public Function parseColorTable(ByVal tablePath As String)
        Dim ColorSchemeByLine As New ArrayList

        Dim productName As String = "NULL"
        Dim unitName As String = "NULL"
        Dim scaleValue As Double = 0
        ' Defaults for keys the file lacks. The color branch copies decimals, scale and offset
        ' into their labels when the file did not set them.
        Dim stepValue As Double = 5
        Dim decimal_ As Integer = 0
        Dim offset_ As Double = 0

        For Each line In System.IO.File.ReadAllLines(tablePath)
            ColorSchemeByLine.Add(line.ToLower.Split(";")(0))
        Next

        For Each l In ColorSchemeByLine
            If l.Contains("product") Then
                ' Strips the key and every space. The name stays lowercase because the whole line
                ' was lowercased.
                productName = l.Replace("product:", "").replace(" ", "")
                Label18.Text = "Product: " & productName
            ElseIf l.Contains("units") Then
                unitName = l.Replace("units:", "").replace(" ", "")
                Label17.Text = "Units: " & unitName
            ElseIf l.Contains("scale") Then
                ' Double.Parse follows the current culture and throws on malformed text. The
                ' exception propagates to Import_Click before isImportedTable is set.
                scaleValue = Double.Parse(l.Replace("scale:", "").Replace(" ", ""))
                Label19.Text = "Scale: " & scaleValue.ToString

            ElseIf l.Contains("step") Then
                stepValue = Double.Parse(l.Replace("step:", "").Replace(" ", ""))
                Label16.Text = "Step: " & stepValue.ToString

            ElseIf l.Contains("decimal") Then
                ' "decimals: 2" does not contain "decimal:", so the second Replace is the one that
                ' strips it.
                decimal_ = Integer.Parse(l.Replace("decimal:", "").replace("decimals:", "").replace(" ", ""))
                Label15.Text = "Decimals: " & decimal_.ToString
            ElseIf l.Contains("offset") Then
                offset_ = Double.Parse(l.Replace("offset:", "").replace(" ", ""))
                Label7.Text = "Offset: " & offset_.ToString

            ElseIf l.Contains("color") Then
                ' Labels still holding the bare text set by Import_Click were not found in the
                ' file, so they get the default values.
                If Label15.Text = "Decimals:" Then
                    Label15.Text = "Decimals: " & decimal_.ToString
                End If
                If Label19.Text = "Scale:" Then
                    Label19.Text = "Scale: " & scaleValue.ToString
                End If
                If Label7.Text = "Offset:" Then
                    Label7.Text = "Offset: " & offset_.ToString
                End If


                ' Colons, spaces and tabs become comma separators, and repeats collapse. For
                ' example, "color: 10 0 255 0" becomes "color:,10,0,255,0", which splits into five
                ' tokens.
                Dim tmp As String = l.Replace(":", ":,").replace(" ", ",").replace(vbTab, ",")
                While tmp.Contains(",,")
                    tmp = tmp.replace(",,", ",")
                End While
                Dim line As String() = tmp.Split(",")

                ' Columns are created only once, using the token count of the first color line.
                If ImportedTableView.Columns.Count = 0 Then
                    If line.Count > 0 Then
                        For x As Integer = 0 To line.Count - 1
                            ImportedTableView.Columns.Add("Column" & x + 1, "Column" & x + 1)
                        Next
                    End If

                End If
                ImportedTableView.Rows.Add(line)
                ' The same tokens are appended to the builder grid after any rows it already
                ' holds.
                ColorSchemeTable.Rows.Add(line)
            End If
        Next

        ImportedTableView.AutoResizeColumns()
        ColorSchemeTable.AutoResizeColumns()
        ' Count - 2 skips the new-row placeholder. Cells 2-4 hold the first RGB after the type and
        ' value cells. In ColorSchemeTable the imported rows follow any rows that were there before.
        Dim firstImported As Integer = ColorSchemeTable.Rows.Count - ImportedTableView.Rows.Count
        For x = 0 To ImportedTableView.Rows.Count - 2
            Dim red As Integer = CInt(ImportedTableView.Rows(x).Cells(2).Value)
            Dim green As Integer = CInt(ImportedTableView.Rows(x).Cells(3).Value)
            Dim blue As Integer = CInt(ImportedTableView.Rows(x).Cells(4).Value)

            ' Cells(8) exists only when there are at least nine columns, which means the first
            ' color line had nine or more tokens. CInt throws on an empty or non-numeric RGB cell.
            ImportedTableView.Rows(x).Cells(8).Style.BackColor = Color.FromArgb(red, green, blue)
            ColorSchemeTable.Rows(firstImported + x).Cells(8).Style.BackColor = Color.FromArgb(red, green, blue)
        Next

        MsgBox("Color Table successfully imported")
    End Function
    Private Sub Import_Click(sender As Object, e As EventArgs) Handles Import.Click
        ' Resetting the labels to bare text lets parseColorTable tell which keys were found.
        ' Clearing the rows keeps the columns, so a second import reuses the column count from the
        ' first file.
        If IO.File.Exists(FilePath.Text) Then
            ImportedTableView.Rows.Clear()
            Label18.Text = "Product:"
            Label17.Text = "Units:"
            Label19.Text = "Scale:"
            Label16.Text = "Step:"
            Label15.Text = "Decimals:"
            Label7.Text = "Offset:"

            parseColorTable(FilePath.Text)
            ' Set only after parseColorTable returns without an exception.
            isImportedTable = True
        Else
            MsgBox("Invalid File Path")
        End If
    End Sub

    Private Sub GRL3_CheckedChanged(sender As Object, e As EventArgs) Handles GRL3.CheckedChanged
        ' Products listed here get units only if Product_SelectedIndexChanged names them. For
        ' example, NROT gets the unit NROT but matches no branch in returnUnit, so its Scale is 0.
        Product.Items.Clear()
        Product.Items.Add("BR")
        Product.Items.Add("BV")
        Product.Items.Add("CC")
        Product.Items.Add("DOD")
        Product.Items.Add("DSD")
        Product.Items.Add("ET")
        Product.Items.Add("HCA")
        Product.Items.Add("KDP")
        Product.Items.Add("OHP")
        Product.Items.Add("SRV")
        Product.Items.Add("STP")
        Product.Items.Add("SW")
        Product.Items.Add("VIL")
        Product.Items.Add("ZDR")
    End Sub
    Private Sub GR2A_CheckedChanged(sender As Object, e As EventArgs) Handles GR2A.CheckedChanged
        Product.Items.Clear()
        Product.Items.Add("BR")
        Product.Items.Add("RA")
        Product.Items.Add("SN")
        Product.Items.Add("IP")
        Product.Items.Add("BV")
        Product.Items.Add("CC")
        Product.Items.Add("ET")
        Product.Items.Add("HCAS")
        Product.Items.Add("KDP")
        Product.Items.Add("MEHS")
        Product.Items.Add("NROT")
        Product.Items.Add("PHI")
        Product.Items.Add("POSH")
        Product.Items.Add("SRV")
        Product.Items.Add("SW")
        Product.Items.Add("VIL")
        Product.Items.Add("VILD")
        Product.Items.Add("ZDR")
    End Sub

    Private Sub GRE_CheckedChanged(sender As Object, e As EventArgs) Handles GRE.CheckedChanged
        ' Some products, such as 700v and the J/kg group, match no branch in returnUnit. They get
        ' Scale 0 and Offset 0, so no Scale line is written.
        Product.Items.Clear()
        Product.Items.Add("2mt")
        Product.Items.Add("2md")
        Product.Items.Add("10mw")
        Product.Items.Add("300h")
        Product.Items.Add("300w")
        Product.Items.Add("500h")
        Product.Items.Add("500w")
        Product.Items.Add("700h")
        Product.Items.Add("700t")
        Product.Items.Add("700v")
        Product.Items.Add("700w")
        Product.Items.Add("850d")
        Product.Items.Add("850h")
        Product.Items.Add("850t")
        Product.Items.Add("850w")
        Product.Items.Add("br")
        Product.Items.Add("cats1")
        Product.Items.Add("ebwd")
        Product.Items.Add("ersh")
        Product.Items.Add("ip")
        Product.Items.Add("ir")
        Product.Items.Add("mehs")
        Product.Items.Add("mlcape")
        Product.Items.Add("mlcin")
        Product.Items.Add("mllcl")
        Product.Items.Add("mllfc")
        Product.Items.Add("mslp")
        Product.Items.Add("mucape")
        Product.Items.Add("mucin")
        Product.Items.Add("phail")
        Product.Items.Add("prob")
        Product.Items.Add("ptor")
        Product.Items.Add("ptype")
        Product.Items.Add("pwind")
        Product.Items.Add("pxhail")
        Product.Items.Add("pxtor")
        Product.Items.Add("pxwind")
        Product.Items.Add("ra")
        Product.Items.Add("rot")
        Product.Items.Add("sbcape")
        Product.Items.Add("sbcin")
        Product.Items.Add("scp")
        Product.Items.Add("sn")
        Product.Items.Add("snow3")
        Product.Items.Add("snow6")
        Product.Items.Add("snowd")
        Product.Items.Add("srh1")
        Product.Items.Add("stp")
        Product.Items.Add("svrh")
        Product.Items.Add("torh")
        Product.Items.Add("uphl")
        Product.Items.Add("vis")
        Product.Items.Add("wv")
        Product.Items.Add("zr")
    End Sub

    Private Sub Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Product.SelectedIndexChanged
        ' Changing the product clears the unit list, so a unit must be picked again before Button1
        ' runs returnUnit and returnPalFile.
        Unit.Items.Clear()
        If Product.SelectedItem = "BR" Or Product.SelectedItem = "br" Or Product.SelectedItem = "RA" Or Product.SelectedItem = "SN" Or Product.SelectedItem = "IP" Or Product.SelectedItem = "zr" Or Product.SelectedItem = "ir" Or Product.SelectedItem = "ip" Or Product.SelectedItem = "ra" Or Product.SelectedItem = "sn" Then
            Unit.Items.Add("dBZ")
        ElseIf Product.SelectedItem = "BV" Or Product.SelectedItem = "10mw" Or Product.SelectedItem = "300w" Or Product.SelectedItem = "500w" Or Product.SelectedItem = "700w" Or Product.SelectedItem = "850w" Or Product.SelectedItem = "ebwd" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")
        ElseIf Product.SelectedItem = "CC" Then
            Unit.Items.Add("%")
        ElseIf Product.SelectedItem = "DOD" Or Product.SelectedItem = "DSD" Or Product.SelectedItem = "snow3" Or Product.SelectedItem = "snow6" Or Product.SelectedItem = "snowd" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")
        ElseIf Product.SelectedItem = "ET" Then
            Unit.Items.Add("KFT")
            Unit.Items.Add("MI")
            Unit.Items.Add("KM")
            Unit.Items.Add("NM")
        ElseIf Product.SelectedItem = "HCA" Then
            Unit.Items.Add("TYPE")
        ElseIf Product.SelectedItem = "KDP" Then
            Unit.Items.Add("°/KM")
            Unit.Items.Add("°/MI")
            Unit.Items.Add("°/NM")
        ElseIf Product.SelectedItem = "OHP" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")
        ElseIf Product.SelectedItem = "SRV" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")
        ElseIf Product.SelectedItem = "STP" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")
        ElseIf Product.SelectedItem = "SW" Then
            Unit.Items.Add("M/S")
            Unit.Items.Add("MPH")
            Unit.Items.Add("KTS")
            Unit.Items.Add("KM/H")
        ElseIf Product.SelectedItem = "VIL" Then
            Unit.Items.Add("kg/m2")
        ElseIf Product.SelectedItem = "ZDR" Then
            Unit.Items.Add("DB")
        ElseIf Product.SelectedItem = "HCAS" Then
            Unit.Items.Add("TYPE")
        ElseIf Product.SelectedItem = "MEHS" Or Product.SelectedItem = "mehs" Then
            Unit.Items.Add("MM")
            Unit.Items.Add("IN")
            Unit.Items.Add("CM")
            Unit.Items.Add("FT")
        ElseIf Product.SelectedItem = "NROT" Then
            Unit.Items.Add("NROT")
        ElseIf Product.SelectedItem = "PHI" Then
            Unit.Items.Add("DEG")
        ElseIf Product.SelectedItem = "POSH" Then
            Unit.Items.Add("%")
        ElseIf Product.SelectedItem = "VILD" Then
            Unit.Items.Add("kg/m3")
        ElseIf Product.SelectedItem = "2mt" Or Product.SelectedItem = "2md" Or Product.SelectedItem = "700t" Or Product.SelectedItem = "850t" Or Product.SelectedItem = "850d" Then
            Unit.Items.Add("°F")
            Unit.Items.Add("°C")
            Unit.Items.Add("K")
        ElseIf Product.SelectedItem = "300h" Or Product.SelectedItem = "500h" Or Product.SelectedItem = "700h" Or Product.SelectedItem = "850h" Or Product.SelectedItem = "mllcl" Or Product.SelectedItem = "mllfc" Then
            Unit.Items.Add("m")
            Unit.Items.Add("ft")
        ElseIf Product.SelectedItem = "700v" Then
            Unit.Items.Add("ub/s")
        ElseIf Product.SelectedItem = "ersh" Or Product.SelectedItem = "srh1" Or Product.SelectedItem = "uphl" Then
            Unit.Items.Add("m2/s2")
        ElseIf Product.SelectedItem = "mlcape" Or Product.SelectedItem = "mucape" Or Product.SelectedItem = "sbcape" Or Product.SelectedItem = "mlcin" Or Product.SelectedItem = "mucin" Or Product.SelectedItem = "sbcin" Then
            Unit.Items.Add("J/kg")
        ElseIf Product.SelectedItem = "mslp" Then
            Unit.Items.Add("mb")
            Unit.Items.Add("in/Hg")
        ElseIf Product.SelectedItem = "prob" Then
            Unit.Items.Add("%")
        ElseIf Product.SelectedItem = "cats1" Or Product.SelectedItem = "phail" Or Product.SelectedItem = "ptor" Or Product.SelectedItem = "ptype" Or Product.SelectedItem = "pwind" Or Product.SelectedItem = "pxhail" Or Product.SelectedItem = "pxtor" Or Product.SelectedItem = "pxwind" Then
        ElseIf Product.SelectedItem = "rot" Then
            Unit.Items.Add("1/ks")
        ElseIf Product.SelectedItem = "scp" Or Product.SelectedItem = "stp" Or Product.SelectedItem = "svrh" Or Product.SelectedItem = "torh" Then
            Unit.Items.Add("risk")
        ElseIf Product.SelectedItem = "vis" Or Product.SelectedItem = "wv" Then
            Unit.Items.Add("256")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The order matters: returnUnit sets Scale and Offset before returnPalFile writes them.
        returnUnit()
        PalFile.Text = returnPalFile()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim oSave As New SaveFileDialog
        oSave.InitialDirectory = "C:\Program Files (x86)\GRLevelX\"
        oSave.DefaultExt = "*.pal"
        oSave.Filter = "Color Palette Files|*.pal"

        If oSave.ShowDialog = DialogResult.OK Then

            ' Writes UTF-8 without a byte order mark. Whatever is in PalFile is saved, including
            ' any hand edits.
            Dim UTF8WithoutBom As New System.Text.UTF8Encoding(False)
            Dim objWriter As New System.IO.StreamWriter(oSave.FileName, False, UTF8WithoutBom)
            objWriter.Write(PalFile.Text)
            objWriter.Close()
            MsgBox("Color Palette saved to " & oSave.FileName)
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The dialog opens on the current preview color. Setting R, G and B afterwards also fires
        ' RGBA_ValueChanged.
        Dim colorPicker = New ColorDialog With {
            .Color = RGBA_preview.BackColor
        }

        If colorPicker.ShowDialog() = DialogResult.OK Then
            RGBA_preview.BackColor = colorPicker.Color

            R.Value = colorPicker.Color.R
            G.Value = colorPicker.Color.G
            B.Value = colorPicker.Color.B
        End If
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Same as Button3_Click, but it fills the second color's preview and spinners.
        Dim colorPicker = New ColorDialog With {
            .Color = RGBA2_preview.BackColor
        }

        If colorPicker.ShowDialog() = DialogResult.OK Then
            RGBA2_preview.BackColor = colorPicker.Color

            R2.Value = colorPicker.Color.R
            G2.Value = colorPicker.Color.G
            B2.Value = colorPicker.Color.B
        End If
    End Sub

End Class
