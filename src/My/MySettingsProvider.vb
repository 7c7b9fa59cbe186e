Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Configuration
Imports System.Xml.Linq

Namespace My

    ' Mono's LocalFileSettingsProvider keeps no user-scoped values, so My.Settings uses the provider below.
    <SettingsProvider(GetType(UserSettingsFileProvider))>
    Partial Friend NotInheritable Class MySettings

        ' The settings designer's auto-save on exit (My.Application.SaveMySettingsOnExit).
        Shared Sub New()
            ' Registered once, when MySettings is first used; SaveMySettingsOnExit is read at
            ' shutdown, so changing it later still takes effect.
            AddHandler My.Application.Shutdown, Sub(sender, e) If My.Application.SaveMySettingsOnExit Then My.Settings.Save()
        End Sub
    End Class

    ' Keeps user-scoped settings in ~/.config/elneTec/user.config (ApplicationData); absent ones take their defaults.
    Friend NotInheritable Class UserSettingsFileProvider
        Inherits SettingsProvider

        Private Shared ReadOnly FilePath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "elneTec", "user.config")

        Public Overrides Property ApplicationName As String = "elneTec"

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            ' ProviderBase.Initialize rejects a null or empty name, so a fallback name is passed
            ' instead.
            MyBase.Initialize(If(String.IsNullOrEmpty(name), "UserSettingsFileProvider", name), config)
        End Sub

        Private Shared Function IsUserScoped(prop As SettingsProperty) As Boolean
            Return prop.Attributes.ContainsKey(GetType(UserScopedSettingAttribute))
        End Function

        Private Shared Function Load() As XElement
            ' The file is reread on every load and save; with no file yet, an empty settings root
            ' makes every property keep its default.
            If IO.File.Exists(FilePath) Then Return XElement.Load(FilePath)
            Return New XElement("settings")
        End Function

        Public Overrides Function GetPropertyValues(context As SettingsContext, collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim stored As XElement = Load()
            Dim values As New SettingsPropertyValueCollection
            For Each prop As SettingsProperty In collection
                Dim value As New SettingsPropertyValue(prop)
                Dim item As XElement = stored.Elements("setting").FirstOrDefault(Function(x) CStr(x.Attribute("name")) = prop.Name)
                ' Application-scoped properties and names absent from the file are left untouched,
                ' so they report their default values.
                If item IsNot Nothing AndAlso IsUserScoped(prop) Then
                    ' Values are stored in invariant form, so a Double of 1.5 reads back as 1.5
                    ' whatever the current culture.
                    value.PropertyValue = TypeDescriptor.GetConverter(prop.PropertyType).ConvertFromInvariantString(item.Value)
                    ' Marked clean so a freshly loaded value is not counted as a change.
                    value.IsDirty = False
                End If
                values.Add(value)
            Next
            Return values
        End Function

        Public Overrides Sub SetPropertyValues(context As SettingsContext, collection As SettingsPropertyValueCollection)
            Dim stored As XElement = Load()
            For Each value As SettingsPropertyValue In collection
                Dim text As String = TypeDescriptor.GetConverter(value.Property.PropertyType).ConvertToInvariantString(value.PropertyValue)
                If value.UsingDefaultValue OrElse Not IsUserScoped(value.Property) Then Continue For
                ' Any earlier entries with this name are removed first, leaving exactly one per
                ' setting.
                stored.Elements("setting").Where(Function(x) CStr(x.Attribute("name")) = value.Name).Remove()
                stored.Add(New XElement("setting", New XAttribute("name", value.Name), text))
            Next
            ' The folder may not exist before the first save; CreateDirectory does nothing when it
            ' already does.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
            ' Entries for settings outside this collection survive because the saved document
            ' starts from the file's current contents.
            stored.Save(FilePath)
        End Sub
    End Class
End Namespace
