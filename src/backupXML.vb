''' <summary>
''' A setup file in XML: one root element whose child elements hold a value each, named by
''' their tag.
''' </summary>
Public Class backupXML
    Public strXMLFile As String
    Public isModified As Boolean
    Private xdSetup As New Xml.XmlDocument

    Public Sub New()
        strXMLFile = PelneVel.getAppdataDir() & "\Setup.xml"
        xdSetup.LoadXml("<PelneVel/>")
    End Sub

    Public Sub New(ByVal fileName As String)
        LoadFile(fileName)
    End Sub

    Public Sub LoadFile(ByVal fileName As String)
        strXMLFile = fileName
        If My.Computer.FileSystem.FileExists(fileName) Then
            xdSetup.Load(fileName)
        Else
            xdSetup.LoadXml("<PelneVel/>")
        End If
    End Sub

    Public Sub SaveFile()
        xdSetup.Save(strXMLFile)
        isModified = False
    End Sub

    ''' <summary>Returns the tag's text, or defaultValue as text when the tag is missing.</summary>
    Public Function strFileGetValueFromXML(ByVal tag As String, Optional ByVal defaultValue As Object = "") As String
        Dim node As Xml.XmlElement = xdSetup.DocumentElement.Item(tag)
        If node Is Nothing Then Return CStr(defaultValue)
        Return node.InnerText
    End Function

    Public Sub strFilePutValueInXML(ByVal tag As String, ByVal value As Object)
        Dim node As Xml.XmlElement = xdSetup.DocumentElement.Item(tag)
        If node Is Nothing Then node = xdSetup.DocumentElement.AppendChild(xdSetup.CreateElement(tag))
        node.InnerText = CStr(value)
        isModified = True
    End Sub
End Class
