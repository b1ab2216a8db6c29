''' <summary>
''' Lets the user save the palette text shown in PalFile to a .wspal file picked in a save dialog,
''' or close the form without saving.
''' </summary>
Public Class Preview
    Private Sub Publish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Publish.Click
        Dim Dialog As New SaveFileDialog()
        Dialog.InitialDirectory = "C:\Program Files (x86)\TempoQuest\WSV3\palettes\"
        Dialog.DefaultExt = "*.wspal"
        Dialog.Filter = "WSV3 Color Palette Files|*.wspal"
        If (Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            ' UTF8Encoding(False) writes no byte-order mark, and the False passed to the writer
            ' overwrites any existing file.
            Dim encoding = New System.Text.UTF8Encoding(False)
            Dim sw = New System.IO.StreamWriter(Dialog.FileName, False, encoding)
            sw.Write(PalFile.Text)
            sw.Close()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
