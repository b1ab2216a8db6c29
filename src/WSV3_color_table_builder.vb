''' <summary>
''' A form for building a table of color stops, which are collected as text rows in DataGridView1
''' and then published into Preview.PalFile. Each of the two R,G,B,A input groups can be set by
''' hand, through a ColorDialog, or by a timer that samples the screen pixel under the cursor.
''' Add_Click builds a row from the first color, plus the second color when Smoothing is checked,
''' and Value. It then raises Value's minimum, so rows are added in non-decreasing Value order.
''' returnPalFile writes FileName's text followed by one line per row.
''' </summary>
Public Class WSV3_Color_Table_Builder
    Dim RGBA_String As String
    Dim RGBA2_String As String
    Private Sub RGBA_ValueChanged(sender As Object, e As EventArgs) Handles R.ValueChanged, G.ValueChanged, B.ValueChanged, A.ValueChanged
        ' The swatch is built from R, G and B only, so it is always opaque, even though A also
        ' triggers this handler.
        RGBA_preview.BackColor = Color.FromArgb(Convert.ToInt32(R.Value), Convert.ToInt32(G.Value), Convert.ToInt32(B.Value))
    End Sub
    Private Sub RGBA2_ValueChanged(sender As Object, e As EventArgs) Handles R2.ValueChanged, G2.ValueChanged, B2.ValueChanged, A2.ValueChanged
        RGBA2_preview.BackColor = Color.FromArgb(Convert.ToInt32(R2.Value), Convert.ToInt32(G2.Value), Convert.ToInt32(B2.Value))
    End Sub

    Private Sub Add_Click(sender As Object, e As EventArgs) Handles Add.Click
        'Add RGBA values to table.
        Dim CS = R.Value & "," & G.Value & "," & B.Value & "," & A.Value
        Dim CS2 = R2.Value & "," & G2.Value & "," & B2.Value & "," & A2.Value
        Try
            If Smoothing.Checked = False Then
                ' Without smoothing and with Value 10, the row reads "255,0,0,128|10". The
                ' smoothing form adds ";" plus the second color, and also a trailing "|".
                DataGridView1.Rows.Add(CS & "|" & Value.Value)
            Else
                DataGridView1.Rows.Add(CS & ";" & CS2 & "|" & Value.Value & "|")
            End If

            ' The grid keeps its blank new-row placeholder last, so the row just added is the
            ' second from the end.
            DataGridView1.Rows(DataGridView1.RowCount - 2).Cells("ColorPreview").Style.BackColor = Color.FromArgb(Convert.ToInt32(R.Value), Convert.ToInt32(G.Value), Convert.ToInt32(B.Value))

            ' Raising the minimum to the current Value means the next row cannot use a smaller
            ' value.
            Value.Minimum = Value.Value
        Catch ex As Exception
            MsgBox("ERROR: Unable to create line, required values missing. Please try again.")
        End Try
    End Sub


    Private Sub Color_Table_Builder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = False

    End Sub

    Private Sub Publish_Click(sender As Object, e As EventArgs) Handles Publish.Click
        returnPalFile()
    End Sub
    Public Sub returnPalFile()
        Try
            ' The file name goes first with no line break. Each grid row is then appended after a
            ' CrLf.
            Preview.PalFile.AppendText(FileName.Text)
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' The placeholder row has no data and would otherwise produce an empty line.
                If row.IsNewRow Then Continue For
                Dim line As String = String.Empty
                For i As Integer = 0 To row.Cells.Count - 1
                    ' Cells are joined with a trailing space, so two cells "a" and "b" give "a b
                    ' ". The extra space is removed below.
                    line &= row.Cells(i).Value & " "
                Next
                Preview.PalFile.AppendText(vbCrLf & line.Remove(line.Length - 1, 1))
            Next
            Preview.Show()

        Catch ex As Exception
            MsgBox("An error has occurred while generating the palate file", vbCritical)
        End Try
    End Sub

    Private Sub RGBA_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA_Cursor.Click
        ' The button caption doubles as the on/off state. Pressing the space bar clicks the
        ' focused button again, which stops sampling.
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
    Public Function MakeScreenShot() As Bitmap
        Try

            ' Only the bounds of the screen containing point (0,0) are captured.
            Dim bounds As Rectangle = Screen.GetBounds(Point.Empty)
            Dim bmp As Bitmap = New Bitmap(bounds.Width, bounds.Height)

            Using gfx As Graphics = Graphics.FromImage(bmp)
                ' Take the screenshot from the upper left corner to the right bottom corner.
                gfx.CopyFromScreen(Point.Empty, Point.Empty, bounds.Size)
            End Using

            Return bmp
        Catch ex As Exception
            ' After this message the function returns Nothing. The caller's GetPixel then throws,
            ' and the tick handler zeroes the color.
            MsgBox("Error capturing color. Please try again.", MsgBoxStyle.ApplicationModal)

        End Try

    End Function


    Private Sub RGBA_timer_Tick(sender As Object, e As EventArgs) Handles RGBA_timer.Tick
        Try
            ' Each tick captures the whole screen to read a single pixel, and Using disposes the
            ' bitmap afterwards. A cursor outside the captured bounds makes GetPixel throw, which
            ' resets R, G and B to 0.
            Using ScreenShot = MakeScreenShot()
                Dim pos As Point = Cursor.Position
                Dim PixelColor As Color = ScreenShot.GetPixel(pos.X, pos.Y)
                R.Value = PixelColor.R
                G.Value = PixelColor.G
                B.Value = PixelColor.B
            End Using
        Catch ex As Exception
            R.Value = 0
            G.Value = 0
            B.Value = 0
        End Try
    End Sub

    Private Sub RGBA2_timer_Tick(sender As Object, e As EventArgs) Handles RGBA2_timer.Tick
        Try
            Using ScreenShot = MakeScreenShot()
                Dim pos As Point = Cursor.Position
                Dim PixelColor As Color = ScreenShot.GetPixel(pos.X, pos.Y)
                R2.Value = PixelColor.R
                G2.Value = PixelColor.G
                B2.Value = PixelColor.B
            End Using
        Catch ex As Exception
            R2.Value = 0
            G2.Value = 0
            B2.Value = 0
        End Try
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Smoothing_CheckedChanged(sender As Object, e As EventArgs) Handles Smoothing.CheckedChanged
        ' The second color group is only editable while smoothing is on, because only smoothed
        ' rows use it.
        If Smoothing.Checked = True Then
            RGBA2.Enabled = True
        Else
            RGBA2.Enabled = False
        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim myDialog As New ColorDialog()

        ' The dialog opens on the current swatch color. Copying the chosen channels into R2, G2
        ' and B2 raises their ValueChanged handler, which repaints the swatch again. A2 is left
        ' unchanged.
        myDialog.Color = RGBA2_preview.BackColor

        If (myDialog.ShowDialog() = DialogResult.OK) Then
            RGBA2_preview.BackColor = myDialog.Color
            R2.Value = myDialog.Color.R
            G2.Value = myDialog.Color.G
            B2.Value = myDialog.Color.B
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim myDialog As New ColorDialog()

        ' Same flow as above, applied to the first color group. A is not changed.
        myDialog.Color = RGBA_preview.BackColor

        If (myDialog.ShowDialog() = DialogResult.OK) Then
            RGBA_preview.BackColor = myDialog.Color
            R.Value = myDialog.Color.R
            G.Value = myDialog.Color.G
            B.Value = myDialog.Color.B
        End If
    End Sub
End Class
