Imports System.Xml

Module XML
    ' SUB   UpdateXML
    '
    ' DESCRIPTION Updates the xml file
    '
    Public Sub UpdateXML(ByVal xmlFile As String, ByVal mainsrc As String, ByVal Id As String, ByVal item As String, ByVal val As String)
        Dim xDoc As New XmlDocument
        xDoc.XmlResolver = Nothing
        xDoc.Load(xmlFile)
        Dim MyNode As XmlNode = xDoc.SelectSingleNode(String.Format("Settings/Setting[{0} = '{1}']/{2}", mainsrc, Id, item))
        If (MyNode IsNot Nothing) Then
            MyNode.InnerText = val
            xDoc.Save(xmlFile)
        End If
    End Sub

    ' FUNCTION   SearchXML
    '
    ' DESCRIPTION Searches the xml file for an Id and return an item
    '
    Public Function SearchXML(ByVal xmlFile As String, ByVal mainsrc As String, ByVal Id As String, ByVal item As String) As String
        Dim xDoc As New XmlDocument
        xDoc.XmlResolver = Nothing
        xDoc.Load(xmlFile)
        Dim MyNode As XmlNode = xDoc.SelectSingleNode(String.Format("Settings/Setting[{0} = '{1}']/{2}", mainsrc, Id, item))
        If (MyNode Is Nothing) Then Return Nothing
        Return MyNode.InnerText
    End Function

End Module
