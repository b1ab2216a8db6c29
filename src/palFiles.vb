Imports System.Text

'PAL File (WSV3)
'RGBA (0 - 3)
'SolidColor Product: RADR_N0B
'          Units: DBZ
'            Step: 5
'            0: 10 255 0 0
'            50: 240 0 0
'            80: 170 240 240


'PAL File (WSV3)
'RGBA (0 - 3)
'Gradient Product: ETOP
'          Units : FEET
'            Step: 1
'            0:  12 255 255 255
'            100:  12 255 255 255
'            200:  12 202 250 250
'            300:  12 200 248 249
'            400:  12 198 245 247
'            1000:  12 2 212 230
'            50000:  12 293 255 255
'            50000:  12 40 40 40


' PAL File (GRX)
' tRGB (0 - 3)
' Gradient
'   SAMPLE:  128 P2
'   units: DBZ 
'
'   0   -88   168   167   255   0   0 255   5
'
'5
'77  238  0  238 0
'77  238  0  238 .4
'76  228  0  215 .4
'76  228  0  215  .8
'75  217  0  196  .8
'75  217  0  196  1.2
'74  206  0  184  1.2
'74  206  0  184  1.6
'73  197  0  173  1.6
'73  197  0  173  2
'72  189  0  161  2
'72  189  0  161  2.4
'71  178  0  151  2.4
'71  178  0  151  2.8
'70  168  0  137  2.8
'70  168  0  137  3.2
'---END---

Public Class PaletteLine

    ''' <summary>
    ''' Value at which the color applies; Double.Parse reads it using the current culture's number
    ''' format.
    ''' </summary>
    Private DataValue As Double
    ''' <summary>
    ''' True when a second color may differ from the first; writePAL uses it to choose between RGBA
    ''' output and RGB-only output.
    ''' </summary>
    Private Gradient As Boolean = True
    ''' <summary>
    ''' Space-separated components such as "10 20 30 255"; every getter re-splits this string on
    ''' each call.
    ''' </summary>
    Private RGBA As String
    Private RGBA2 As String
    ''' <summary>
    ''' The .pal constructor receives this from its caller, while the delimited-string constructor
    ''' infers it from the field count.
    ''' </summary>
    Private ColorType As Integer = 0 '0=Gradient, 1=Solid, 2=RGBA4
    'Color(R G B [A]) [R2 G2 B2 [A2]] 
    'SolidColor(R G B) [R2 G2 B2]
    'Color4(R G B A) [R2 G2 B2 A2]

    'INPUT: Content
    'Output: All values, No #(s)
    Public Sub New(DataLine As String)
        'Remove any spaces and convert bars to semicolons
        Do Until Not (DataLine.Contains(" ") Or DataLine.Contains("|"))
            ' Repeats until no space or bar is left, leaving semicolon-separated fields whose
            ' color components are separated by commas.
            DataLine = DataLine.Replace(" ", "")
            DataLine = DataLine.Replace("|", ";")
        Loop
        ' Layout is color1;color2;value[;extra]. For example, "10,20,30;10,20,30;45" gives RGBA
        ' "10 20 30", the same RGBA2, DataValue 45, and with three fields a SolidColor line. Fewer
        ' than three fields makes the indexing throw.
        Dim DataArray As String() = DataLine.Split(";")
        'Set RGBAs
        RGBA = DataArray(0).Replace(",", " ")
        RGBA2 = DataArray(1).Replace(",", " ")
        'Set DataValue
        DataValue = Double.Parse(DataArray(2))
        'Set Type
        If DataArray.Count() = 4 Then
            ' Four fields mark an RGBA4 gradient; any count other than three or four keeps the
            ' defaults, Gradient True and type 0.
            Gradient = True
            ColorType = 2
        ElseIf DataArray.Count() = 3 Then
            Gradient = False
            ColorType = 1
        End If
    End Sub

    'INPUT: Lines  of a .pal 
    'Output: All values, No #(s)
    Public Sub New(DataLine As String, ct As Integer)
        ' The caller supplies the type because the line's keyword, not its token count, decides
        ' how many components each color has.
        ColorType = ct
        ' Keeps only the text after the first colon; with no colon, IndexOf is -1 and the
        ' arithmetic yields the whole line.
        DataLine = DataLine.Substring(DataLine.IndexOf(":") + 1, DataLine.Length - DataLine.IndexOf(":") - 1)
        ' Collapses runs of spaces and strips leading ones so the split gives one token per
        ' number; for example, "Color:  20  0 255 0" becomes "20 0 255 0".
        Do Until Not (DataLine(0) = " " Or DataLine.Contains("  "))
            DataLine = DataLine.Replace("  ", " ") 'Remove Double Spaces
            If DataLine(0) = " " Then DataLine = DataLine.Substring(1, DataLine.Length - 1) 'Remove Leading
        Loop
        Dim DataArray As String() = DataLine.Split(" ")
        DataValue = Double.Parse(DataArray(0))
        If ColorType = 0 Then 'Check Type       
            'Set RGBA
            Gradient = True
            ' Type 0 tokens are value R G B [R2 G2 B2], with alpha fixed at 255. A second color
            ' needs at least seven tokens: "20 0 255 0 255 0 0" gives RGBA2 "255 0 0 255".
            ' Otherwise RGBA2 repeats the first color, so writePAL prints one color.
            RGBA = DataArray(1) & " " & DataArray(2) & " " & DataArray(3) & " 255"
            'Set RGBA2
            If DataArray.Length > 6 Then
                RGBA2 = DataArray(4) & " " & DataArray(5) & " " & DataArray(6) & " 255"
            Else
                RGBA2 = RGBA
            End If
        ElseIf ColorType = 1 Then
            'Set RGBA
            Gradient = False
            ' Solid lines use only the first three components, and the second color always equals
            ' the first.
            RGBA = DataArray(1) & " " & DataArray(2) & " " & DataArray(3) & " 255"
            'Set RGBA2
            RGBA2 = RGBA
        ElseIf ColorType = 2 Then
            ' Type 2 colors carry their own alpha, so each color takes four tokens and a second
            ' color needs at least nine tokens in all.
            Gradient = True
            'Set RGBA 
            RGBA = DataArray(1) & " " & DataArray(2) & " " & DataArray(3) & " " & DataArray(4)
            'Set RGBA2
            If DataArray.Length > 8 Then
                RGBA2 = DataArray(5) & " " & DataArray(6) & " " & DataArray(7) & " " & DataArray(8)
            Else
                RGBA2 = RGBA
            End If
        End If
    End Sub

    Public Function getDataValue() As Double
        Return DataValue
    End Function

    'Get RGB
    Public Function getRGB() As String
        ' Rebuilt from parsed integers, so alpha is dropped and a non-numeric component throws
        ' here rather than in the constructor.
        Return getR() & " " & getG() & " " & getB()
    End Function
    Public Function getRGB2() As String
        Return getR2() & " " & getG2() & " " & getB2()
    End Function
    'Get RGBA
    Public Function getRGBA() As String
        Return RGBA
    End Function
    Public Function getRGBA2() As String
        Return RGBA2
    End Function
    'Returns R,G,B, A
    Private Function getRGBAValues(rgbaStr As String, pos As Integer) As Integer
        ' Returns the component at pos, from 0 for R to 3 for A. A component that is absent, such
        ' as alpha on a three-component solid color, reads as 0 from the zero-filled array; a
        ' Nothing string also yields 0 as the function's default.
        If rgbaStr <> Nothing Then
            Dim rgbaStringArr As String() = rgbaStr.Split(" ")
            Dim rgbaIntArr(4) As Integer
            For i = 0 To (rgbaStringArr.Length - 1)
                rgbaIntArr(i) = Integer.Parse(rgbaStringArr(i))
            Next
            Return rgbaIntArr(pos)
        End If
    End Function
    'Get Color
    Public Function getR() As Integer
        Return getRGBAValues(RGBA, 0)
    End Function
    Public Function getG() As Integer
        Return getRGBAValues(RGBA, 1)
    End Function
    Public Function getB() As Integer
        Return getRGBAValues(RGBA, 2)
    End Function
    Public Function getA() As Integer
        Return getRGBAValues(RGBA, 3)
    End Function
    'Get Color 2
    Public Function getR2() As Integer
        Return getRGBAValues(RGBA2, 0)
    End Function
    Public Function getG2() As Integer
        Return getRGBAValues(RGBA2, 1)
    End Function
    Public Function getB2() As Integer
        Return getRGBAValues(RGBA2, 2)
    End Function
    Public Function getA2() As Integer
        Return getRGBAValues(RGBA2, 3)
    End Function
    'Get Gradient
    Public Function isGradient() As Boolean
        Return Gradient
    End Function
    'Get Color Value
    Public Function getColorValue() As Integer
        Return ColorType
    End Function
    'Get Color Type (String)
    Public Function getColorType() As String
        ' Gives the keyword written before each color line in the .pal output; any other type
        ' value returns Nothing.
        If ColorType = 0 Then
            Return "Color"
        ElseIf ColorType = 1 Then
            Return "SolidColor"
        ElseIf ColorType = 2 Then
            Return "Color4"
        End If
    End Function
End Class

''' <summary>
''' Holds header values and an ordered list of PaletteLine objects, and writePAL renders them as
''' .pal text. Product and units stay "NULL" and step stays 5 unless a constructor sets them.
''' </summary>
Public Class PalFile

    Dim product As String = "NULL"
    Dim units As String = "NULL"
    'Values
    Dim step_ As Double = 5
    ''' <summary>
    ''' Zero means unset: writePAL omits Scale and Offset when they are 0, and omits Decimals unless
    ''' it is 1 or 2.
    ''' </summary>
    Dim scale As Double = 0
    Dim decimals As Integer = 0
    Dim offset As Double = 0
    Dim paletteLines As New List(Of PaletteLine)

    Public Sub New(p As String, u As String, s As Double)
        product = p
        units = u
        step_ = s
    End Sub

    Public Sub New(p As String, u As String, s As Double, wspal As wspalFile)
        product = p
        units = u
        step_ = s
        ' Lines come from the given wspalFile's getLines instead of being added one by one through
        ' addLine.
        paletteLines = wspal.getLines
    End Sub

    ''' <summary>
    ''' Writes a blank line, two comment lines and another blank line, then the header, the optional
    ''' values, a blank line and one line per palette entry.
    ''' </summary>
    Public Function writePAL() As String
        Dim paletteData As StringBuilder = New StringBuilder()

        With paletteData
            .AppendLine("")
            .AppendLine("; Created using CTC for GRX + WSV3 v2")
            .AppendLine("; Color Tools - www.colortools.example/color-table-creator.html")
            .AppendLine("")
            .AppendLine("Product: " & product)
            .AppendLine("Units: " & units)
            .AppendLine("Step: " & step_)
            'Write Values
            If Not offset = 0 Then
                .AppendLine("Offset: " & offset)
            End If
            If Not scale = 0 Then
                .AppendLine("Scale: " & scale)
            End If
            If decimals > 0 AndAlso decimals < 3 Then
                .AppendLine("Decimals: " & decimals)
            End If
            'Write Colors
            .AppendLine("")
            For i = 0 To paletteLines.Count - 1
                ' Gradient entries print full RGBA, with identical colors collapsed to one: value
                ' 20 with both colors "0 255 0 255" prints "Color: 20 0 255 0 255". Solid entries
                ' print RGB only, such as "SolidColor: 30 10 20 30".
                If paletteLines.Item(i).isGradient = True Then
                    'If Single Color 
                    If paletteLines.Item(i).getRGBA = paletteLines.Item(i).getRGBA2 Then
                        .AppendLine(paletteLines.Item(i).getColorType & ": " & paletteLines.Item(i).getDataValue & " " & paletteLines.Item(i).getRGBA)
                    Else
                        .AppendLine(paletteLines.Item(i).getColorType & ": " & paletteLines.Item(i).getDataValue & " " & paletteLines.Item(i).getRGBA & " " & paletteLines.Item(i).getRGBA2)
                    End If
                Else
                    .AppendLine(paletteLines.Item(i).getColorType & ": " & paletteLines.Item(i).getDataValue & " " & paletteLines.Item(i).getRGB)
                End If
            Next
        End With

        Return paletteData.ToString
    End Function

    Public Function addLine(newLine As PaletteLine)
        ' writePAL does not sort, so the output keeps insertion order.
        paletteLines.Add(newLine)
    End Function

    Public Function getLines() As List(Of PaletteLine)
        ' Returns the list itself, so changes made by the caller affect what writePAL writes.
        Return paletteLines
    End Function

    Public Function setScale(s As Double)
        scale = s
    End Function

    Public Function setDecimals(d As Integer)
        ' Values outside 1 to 2 are stored but never written.
        decimals = d
    End Function

    Public Function setOffset(o As Double)
        offset = o
    End Function


End Class
