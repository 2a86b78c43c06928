Imports System.Reflection
Imports System.IO
Imports System.Xml

Namespace Wrox.Toolkit.Util
    ' This class provides a means to store values in the app.config file.
    Public Class AppSettingsWriter

        Private configFileName As String
        Private document As XmlDocument

        ' Constructor - Creates an instance and opens the config file for read/write
        Public Sub New()
            Dim asm As [Assembly] = [Assembly].GetEntryAssembly
            Dim subcfgfilepath As String = asm.Location
            configFileName = subcfgfilepath & ".config"
            document = New XmlDocument
            document.Load(configFileName)
        End Sub

        ' Stores a new key/value pair into the XML config file
        ' If there is already a key/value entry with the given key,
        '  its value is set to the new value
        ' If the key doesn't exists, a new key/value entry is created and
        ' the new value set.
        ' This property is the default member - this means you can access this
        '   class in a way like a "hash-table":
        '   writer("MyKey") = "My Value"
        Default Public WriteOnly Property Value(ByVal key As String) As String
            Set(ByVal Value As String)
                Dim xpath As String = "/configuration/appSettings/add[@key=""" & key & """" & "]"
                Dim node As XmlNode = document.DocumentElement.SelectSingleNode(xpath)
                ' Does key/value-entry already exist
                If node IsNot Nothing Then
                    node.Attributes.GetNamedItem("value").Value = Value
                Else
                    ' Create a new XmlNode 
                    node = document.CreateNode(XmlNodeType.Element, "add", "")
                    ' Create a new key-Attribute
                    Dim itemKey As XmlNode = document.CreateNode(XmlNodeType.Attribute, "key", "")
                    itemKey.Value = key
                    ' Set the key-Attribute
                    node.Attributes.SetNamedItem(itemKey)
                    ' Create a new value-Attribute
                    Dim itemValue As XmlNode = document.CreateNode(XmlNodeType.Attribute, "value", "")
                    itemValue.Value = Value
                    ' Set the value-Attribute
                    node.Attributes.SetNamedItem(itemValue)
                    ' Get the parent node (<appSettings>) - the new key/value-entry
                    ' is stored between <appSettings> and </appSettings>
                    xpath = "/configuration/appSettings"
                    Dim parentNode As XmlNode = document.DocumentElement.SelectSingleNode(xpath)
                    ' parentNode has to be found!
                    If parentNode IsNot Nothing Then
                        ' append the new key/value entry node
                        parentNode.AppendChild(node)
                    Else
                        Throw New InvalidOperationException("Could not add node to config file")
                    End If
                End If
            End Set
        End Property

        ' Writes the config file to the file system
        Public Sub SaveFile()
            document.Save(configFileName)
        End Sub

    End Class
End Namespace
