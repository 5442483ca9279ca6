''' <summary>
''' The options file that the option handlers of the main form write. Each change is saved at
''' once.
''' </summary>
Public Class Settings
    Inherits backupXML

    Public Sub New(ByVal fileName As String)
        MyBase.New(fileName)
    End Sub

    Public Sub setKeyValueBoolean(ByVal key As String, ByVal value As Boolean)
        strFilePutValueInXML(key, value)
        SaveFile()
    End Sub

    ''' <summary>
    ''' Saves only a changed value: the main timer stores the interval every second, and the file
    ''' must stay readable meanwhile (the support mail attaches it).
    ''' </summary>
    Public Sub setKeyValueInteger(ByVal key As String, ByVal value As Integer)
        If getKeyValueString(key) = CStr(value) Then Return
        strFilePutValueInXML(key, value)
        SaveFile()
    End Sub

    Public Function getKeyValueString(ByVal key As String) As String
        Return strFileGetValueFromXML(key)
    End Function

    Public Function getXmlFileName() As String
        Return strXMLFile
    End Function

    Public Function currentlyBackupping() As Boolean
        Return strFileGetValueFromXML("CurrentlyBackupping") = Boolean.TrueString
    End Function
End Class
