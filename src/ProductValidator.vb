Imports System.IO
Imports System.Net
Imports System.Xml
Public Class ProductValidator
    ' This class is designed to validate a product key and write a program
    ' authorization file for future runs.
    Dim MyDocuments As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Dim ProgramFolder As String = New UserSettings().getProgramFolder()
    Dim ProgramServer As String
    Dim enteredUser As String = "NULL_EU"
    Dim enteredKey As String = "NULL_EK"
    Dim database As String
    Dim table As String
    Dim id As Int32
    Dim name As String
    Dim emailAddress As String
    Dim accountType As String
    Dim productKey As String

    Sub New(ByVal program As String, ByVal username As String, ByVal key As String, ByVal encryptionStatus As Boolean)
        table = program
        enteredUser = username.ToLower().Replace(" ", "") ' Convert to the username to lowercase and remove whitespace
        enteredKey = key.ToUpper().Replace(" ", "") ' Convert the key to uppercase letters and remove whitespace.
        ProgramServer = "https://licenses.example/data/license_data/" & table & "/"
        validateLicense()
    End Sub

    Private Function validateLicense()
        Try
            ' Read from the online license file.
            Dim reader As XmlTextReader
            reader = New XmlTextReader(ProgramServer & enteredKey & ".xml")
            reader.DtdProcessing = DtdProcessing.Ignore

            ' Parse the file and get license information
            While (reader.Read())
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "OrderID" Then
                        id = reader.ReadInnerXml.ToString()
                    End If
                    If reader.Name = "Name" Then
                        name = reader.ReadInnerXml.ToString()
                    End If
                    If reader.Name = "EmailAddress" Then
                        emailAddress = reader.ReadInnerXml.ToString()
                    End If
                    If reader.Name = "AccountType" Then
                        accountType = reader.ReadInnerXml.ToString()
                    End If
                    If reader.Name = "ProductKey" Then
                        productKey = reader.ReadInnerXml.ToString()
                    End If
                End If
            End While

            reader.Close()

        Catch ex As Exception
            ' Do Nothing...
        End Try
    End Function

    Public Function writeLicense()
        If Not IO.Directory.Exists(ProgramFolder) Then
            IO.Directory.CreateDirectory(ProgramFolder)
        End If

        ' Now we can also write out a file to mark this program as registered.
        ' This will look alot like the reading function above. Hopefully you can figure it out.
        Dim XMLSettings As XmlWriterSettings = New XmlWriterSettings()
        XMLSettings.Indent = True
        Dim writer As XmlWriter
        writer = XmlWriter.Create(ProgramFolder & table & "_license.xml", XMLSettings)

        ' Start Writing the License Information to the XML.
        writer.WriteStartDocument()
        writer.WriteComment("License Data")
        writer.WriteStartElement("SoftwareLicense")
        writer.WriteStartElement("OrderID")
        writer.WriteString(id)
        writer.WriteEndElement()

        writer.WriteStartElement("Name")
        writer.WriteString(name)
        writer.WriteEndElement()

        writer.WriteStartElement("EmailAddress")
        writer.WriteString(emailAddress)
        writer.WriteEndElement()


        writer.WriteStartElement("AccountType")
        writer.WriteString(accountType)
        writer.WriteEndElement()

        writer.WriteStartElement("ProductKey")
        writer.WriteString(productKey)
        writer.WriteEndElement()

        ' Terminate the License
        writer.WriteEndDocument()
        writer.Close()


    End Function

    Public Function getID() As Integer
        Return id
    End Function

    Public Function getName() As String
        Return name
    End Function

    Public Function getEmailAddress() As String
        Return emailAddress
    End Function

    Public Function getAccountType() As String
        Return accountType
    End Function

    Public Function accessGranted() As Boolean
        If Not String.IsNullOrEmpty(productKey) AndAlso enteredKey = productKey Then
            Return True
        End If
        Return False
    End Function
End Class
