' Stores user settings in one XML file of named setting elements and serves as the settings
' provider. Every read and write first reloads that file through LoadSaved. A read takes each
' property from the file, else from the app.config userSettings section, else leaves it unset so
' its default applies. A write lays the given values over what was loaded and rewrites the whole
' file, so settings left out of the save are kept.
Imports System.Configuration
Imports System.Xml.Linq

Namespace My

    ''' <summary>
    ''' Keeps user settings in an XML file under LocalApplicationData; a setting not saved there comes
    ''' from app.config's userSettings section, else from its default value.
    ''' </summary>
    Friend Class LocalXmlSettingsProvider
        Inherits SettingsProvider

        Public Overrides Property ApplicationName As String = "ObreRo"

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            ' The base is always given this fixed provider name, whatever name is passed in.
            MyBase.Initialize("LocalXmlSettingsProvider", config)
        End Sub

        Private ReadOnly Property FilePath As String
            Get
                ' The file sits in a folder named after ApplicationName, so changing that name
                ' points reads and writes at a different file.
                Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), ApplicationName, "user.config.xml")
            End Get
        End Property

        Private Function LoadSaved() As Dictionary(Of String, String)
            Dim saved As New Dictionary(Of String, String)
            If IO.File.Exists(FilePath) Then
                ' When a name appears twice in the file, its last value wins.
                For Each el In XDocument.Load(FilePath).Root.Elements("setting")
                    saved(el.Attribute("name").Value) = el.Value
                Next
            End If
            Return saved
        End Function

        Public Overrides Function GetPropertyValues(context As SettingsContext, collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim values As New SettingsPropertyValueCollection
            Dim saved = LoadSaved()
            ' TryCast gives Nothing when the section is absent, and the app.config fallback below
            ' is then skipped.
            Dim section = TryCast(ConfigurationManager.GetSection("userSettings/" & GetType(MySettings).FullName), ClientSettingsSection)
            For Each prop As SettingsProperty In collection
                Dim value As New SettingsPropertyValue(prop)
                If saved.ContainsKey(prop.Name) Then
                    value.SerializedValue = saved(prop.Name)
                ElseIf section IsNot Nothing AndAlso section.Settings.Get(prop.Name) IsNot Nothing Then
                    value.SerializedValue = section.Settings.Get(prop.Name).Value.ValueXml.InnerText
                End If
                value.IsDirty = False
                values.Add(value)
            Next
            Return values
        End Function

        Public Overrides Sub SetPropertyValues(context As SettingsContext, collection As SettingsPropertyValueCollection)
            Dim saved = LoadSaved()
            For Each value As SettingsPropertyValue In collection
                saved(value.Name) = CStr(value.SerializedValue)
            Next
            ' Creates the folder on the first save and leaves an existing folder as it is.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
            Dim root As New XElement("settings")
            For Each pair In saved
                root.Add(New XElement("setting", New XAttribute("name", pair.Key), pair.Value))
            Next
            root.Save(FilePath)
        End Sub
    End Class
End Namespace
