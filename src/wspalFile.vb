''' <summary>
''' Builds palette text with the title first, then one line per PaletteLine in list order. An empty
''' list gives the title alone.
''' </summary>
Public Class wspalFile
    Dim wspalTitle As String
    Dim paletteLines As New List(Of PaletteLine)
    'Overload to make it easier
    Public Sub New(ByVal title As String)
        wspalTitle = title
    End Sub
    Public Sub New(ByVal title As String, ByVal pal As PalFile)
        wspalTitle = title
        paletteLines = pal.getLines
    End Sub

    '#########################PublicFunctions####################################
    Public Function addLine(newLine As PaletteLine)
        paletteLines.Add(newLine)
    End Function
    Public Function getTitle() As String
        Return wspalTitle
    End Function
    Public Function getLines() As List(Of PaletteLine)
        Return paletteLines
    End Function
    Public Function writeWSPAL() As String
        'Write WSPAL file
        Dim wspalContents As New Text.StringBuilder
        With wspalContents
            'Title line
            .AppendLine(wspalTitle)

            For i = 0 To paletteLines.Count - 1
                If paletteLines(i).isGradient = True Then
                    'Gradient line: RGBA of line, RGBA of second line, colorValue, closing pipe
                    .AppendLine(paletteLines(i).getRGBA().Replace(" ", ",") & ";" & paletteLines(i).getRGBA2().Replace(" ", ",") & "|" & paletteLines(i).getDataValue & "|")
                Else
                    'Normal line: RGBA of line, RGBA of second line, colorValue
                    .AppendLine(paletteLines(i).getRGBA().Replace(" ", ",") & ";" & paletteLines(i).getRGBA2().Replace(" ", ",") & "|" & paletteLines(i).getDataValue)
                End If
            Next i
        End With
        Return wspalContents.ToString
    End Function
End Class
