Namespace Global.IxreFen.Dll.XmlSetting

    ''' <summary>
    ''' Настройки программы в XML-файле: configuration/appSettings/add key="…" value="…".
    ''' </summary>
    Public Class ConfigFileHelper
        ''' <summary>
        ''' Path kept so that ChangeAppSetting writes back to the same file it loaded.
        ''' </summary>
        Private ReadOnly ИмяФайла As String
        Private ReadOnly Документ As New Xml.XmlDocument

        Public Sub New(ByVal fileName As String)
            ИмяФайла = fileName
            Документ.Load(fileName)
        End Sub

        Private Function Узел(ByVal key As String) As Xml.XmlElement
            ' Scans every add element in document order and returns the first whose key matches,
            ' so a later duplicate key is never read or changed.
            For Each элемент As Xml.XmlElement In Документ.SelectNodes("/configuration/appSettings/add")
                If элемент.GetAttribute("key") = key Then Return элемент
            Next
            Return Nothing
        End Function

        Public Function GetAppSetting(ByVal key As String) As String
            Dim элемент As Xml.XmlElement = Узел(key)
            ' Nothing means the key is absent, unlike an empty value.
            If элемент Is Nothing Then Return Nothing
            Return элемент.GetAttribute("value")
        End Function

        ''' <summary>
        ''' Each call saves the whole document to disk.
        ''' </summary>
        Public Sub ChangeAppSetting(ByVal key As String, ByVal value As String)
            Dim элемент As Xml.XmlElement = Узел(key)
            ' An unknown key gets a new add element appended under the existing appSettings node,
            ' which must already be present.
            If элемент Is Nothing Then
                элемент = Документ.CreateElement("add")
                элемент.SetAttribute("key", key)
                Документ.SelectSingleNode("/configuration/appSettings").AppendChild(элемент)
            End If
            элемент.SetAttribute("value", value)
            Документ.Save(ИмяФайла)
        End Sub
    End Class

End Namespace
