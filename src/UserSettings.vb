' Loads user preferences from configuration.xml in a per-user Documents subfolder into private
' fields, then hands each one out through a getter. getUserSettings has to run first: until it
' does, the getters return the type defaults (Nothing, 0 or False). Parsing walks every element in
' the file and matches it by name, so a repeated element name overwrites the earlier value. Any
' exception while reading is swallowed, which keeps the values already read and drops the rest.
Imports System.Xml

Public Class UserSettings
    'Documents Folder
    Private MyDocuments As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

    'Folders used by both the GRX & WSV3 CTC
    Private ProgramFolder As String = IO.Path.Combine(MyDocuments, "Palette Hub\Color Table Creator\")

    'The servers that hosts the important files & information
    Private GRX_ProgramServer As String = "http://palette-hub.example/data/ctc_a/program_files/"
    Private WSV3_ProgramServer As String = "http://palette-hub.example/data/ctc_b/program_files/"

    'General Settings
    Private timeZone As String
    Private utcOffset As Integer
    Private dst As Boolean
    Private timeFormat As String

    'Next ACE Settings
    Private lineColor As String
    Private lineWidth As Integer
    Private pointOffset As Integer
    Private textFont As String
    Private textSize As String
    Private startCurrentPostion As Boolean

    'Pathcast Settings
    Private pathcastOutput As String
    Private pathcastWindowColor As String
    Private pathcastTextColor As String
    Private pathcastTextFont As String
    Private pathcastTextSize As Integer
    Private groupByTime As Boolean

    ''' <summary>
    ''' Gets the data from the configuration xml & assigns it to local variables.
    ''' </summary>
    ''' <returns></returns>
    Public Function getUserSettings()
        ' If there is no file, nothing is read and every setting keeps its current value.
        If My.Computer.FileSystem.FileExists(ProgramFolder & "configuration.xml") Then
            Try
                ' DtdProcessing.Ignore makes the reader skip a DTD declaration instead of
                ' throwing, since XmlTextReader would otherwise reject it.
                Using xReader As XmlReader = New XmlTextReader(ProgramFolder & "configuration.xml") With {.DtdProcessing = DtdProcessing.Ignore}
                    While (xReader.Read())
                        ' Only element nodes are tested; text, whitespace and end tags are passed
                        ' over by the loop.
                        If xReader.NodeType = XmlNodeType.Element Then
                            ' ReadInnerXml returns the element's content as text, including any
                            ' child markup, so nested tags would end up inside the stored string.
                            If xReader.Name = "timeZone" Then timeZone = xReader.ReadInnerXml()
                            ' The text is converted to Integer implicitly, so "-5" stores -5,
                            ' while "abc" throws and lands in the empty Catch, and any settings
                            ' after it stay unread.
                            If xReader.Name = "offset" Then utcOffset = xReader.ReadInnerXml()
                            If xReader.Name = "dst" Then
                                ' Only the exact text True sets the flag; any other value, such as
                                ' "1" or "yes", gives False.
                                If xReader.ReadInnerXml() = "True" Then
                                    dst = True
                                Else
                                    dst = False
                                End If
                            End If
                            If xReader.Name = "timeFormat" Then timeFormat = xReader.ReadInnerXml()
                            If xReader.Name = "lineColor" Then lineColor = xReader.ReadInnerXml()
                            ' The conversion here is implicit, so a non-numeric width throws just
                            ' as offset does.
                            If xReader.Name = "lineWidth" Then lineWidth = xReader.ReadInnerXml()
                            If xReader.Name = "pointOffset" Then pointOffset = xReader.ReadInnerXml()
                            If xReader.Name = "textFont" Then textFont = xReader.ReadInnerXml()
                            If xReader.Name = "textSize" Then textSize = xReader.ReadInnerXml()
                            If xReader.Name = "startPosition" Then
                                If xReader.ReadInnerXml() = "True" Then
                                    startCurrentPostion = True
                                Else
                                    startCurrentPostion = False
                                End If
                            End If
                            If xReader.Name = "outputFormat" Then pathcastOutput = xReader.ReadInnerXml()
                            If xReader.Name = "pathcastWindowColor" Then pathcastWindowColor = xReader.ReadInnerXml()
                            If xReader.Name = "pathcastTextColor" Then pathcastTextColor = xReader.ReadInnerXml()
                            If xReader.Name = "pathcastTextFont" Then pathcastTextFont = xReader.ReadInnerXml()
                            If xReader.Name = "pathcastTextSize" Then pathcastTextSize = xReader.ReadInnerXml()
                            If xReader.Name = "groupPathcastByTime" Then
                                If xReader.ReadInnerXml() = "True" Then
                                    groupByTime = True
                                Else
                                    groupByTime = False
                                End If
                            End If
                        End If
                    End While
                End Using
            Catch e As Exception
            End Try
        End If
    End Function

    'Folders
    Public Function getProgramFolder() As String
        ' Callers get the folder with its trailing separator and can append file names to it
        ' directly.
        Return ProgramFolder
    End Function

    'General Settings
    Public Function getTimeZone() As String
        Return timeZone
    End Function
    Public Function getUTCOffset() As Integer
        Return utcOffset
    End Function
    Public Function getDST() As Boolean
        Return dst
    End Function
    Public Function getTimeFormat() As String
        Return timeFormat
    End Function

    'Next ACE Settings
    Public Function getLineColor() As String
        Return lineColor
    End Function
    Public Function getLineWidth() As Integer
        Return lineWidth
    End Function
    Public Function getPointOffset() As Integer
        Return pointOffset
    End Function
    Public Function getTextFont() As String
        Return textFont
    End Function
    ''' <summary>
    ''' textSize is stored as text and converted only on return, so "12" gives 12, while non-numeric
    ''' text throws here, outside any Try.
    ''' </summary>
    Public Function getTextSize() As Integer
        Return textSize
    End Function
    ''' <summary>
    ''' The Boolean field is returned as the string "True" or "False".
    ''' </summary>
    Public Function getStartCurrentPostion() As String
        Return startCurrentPostion
    End Function

    'Pathcast Settings
    Public Function getPathcastOutput() As String
        Return pathcastOutput
    End Function
    Public Function getPathcastWindowColor() As String
        Return pathcastWindowColor
    End Function
    Public Function getPathcastTextColor() As String
        Return pathcastTextColor
    End Function
    Public Function getPathcastTextFont() As String
        Return pathcastTextFont
    End Function
    Public Function getPathcastTextSize() As Integer
        Return pathcastTextSize
    End Function
    ''' <summary>
    ''' The Boolean converts to Integer by VB rules, so True returns -1 and False returns 0.
    ''' </summary>
    Public Function GroupPathcastByTime() As Integer
        Return groupByTime
    End Function
End Class
