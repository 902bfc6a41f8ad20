' Stand-in for the SQL Server profile database, which cannot be had here: each user's values are
' kept in a file of its own under App_Data, its name and its values escaped so that any text is safe.
Public Class FileProfileProvider
    Inherits ProfileProvider

    Public Overrides Property ApplicationName As String = "/"

    Private Shared Function FileOf(ByVal context As SettingsContext) As String
        Dim folder As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data")
        Directory.CreateDirectory(folder)
        ' Files are named by user name alone, so ApplicationName has no effect here, unlike
        ' SqlProfileProvider, which keeps each application's profiles apart.
        Return Path.Combine(folder, BitConverter.ToString(Encoding.UTF8.GetBytes(CStr(context("UserName")))).Replace("-", "") & ".txt")
    End Function

    Public Overrides Function GetPropertyValues(ByVal context As SettingsContext, ByVal collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
        Dim saved As New Dictionary(Of String, String)
        Dim file As String = FileOf(context)
        If IO.File.Exists(file) Then
            For Each line As String In IO.File.ReadAllLines(file)
                Dim parts As String() = line.Split("="c)
                saved(parts(0)) = Uri.UnescapeDataString(parts(1))
            Next
        End If
        Dim values As New SettingsPropertyValueCollection
        For Each prop As SettingsProperty In collection
            Dim value As New SettingsPropertyValue(prop)
            ' Stored values come back as plain strings, unlike SqlProfileProvider, which
            ' deserializes each value according to its property's settings.
            If saved.ContainsKey(prop.Name) Then value.PropertyValue = saved(prop.Name)
            values.Add(value)
        Next
        Return values
    End Function

    Public Overrides Sub SetPropertyValues(ByVal context As SettingsContext, ByVal collection As SettingsPropertyValueCollection)
        Dim lines As New List(Of String)
        For Each value As SettingsPropertyValue In collection
            lines.Add(value.Name & "=" & Uri.EscapeDataString(Convert.ToString(value.PropertyValue)))
        Next
        IO.File.WriteAllLines(FileOf(context), lines)
    End Sub

    ''' <summary>
    ''' This and every following method throw NotSupportedException, unlike SqlProfileProvider,
    ''' which carries out these deletes, counts and searches.
    ''' </summary>
    Public Overrides Function DeleteProfiles(ByVal profiles As ProfileInfoCollection) As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function DeleteProfiles(ByVal usernames As String()) As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function DeleteInactiveProfiles(ByVal authenticationOption As ProfileAuthenticationOption, ByVal userInactiveSinceDate As Date) As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetNumberOfInactiveProfiles(ByVal authenticationOption As ProfileAuthenticationOption, ByVal userInactiveSinceDate As Date) As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetAllProfiles(ByVal authenticationOption As ProfileAuthenticationOption, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As ProfileInfoCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetAllInactiveProfiles(ByVal authenticationOption As ProfileAuthenticationOption, ByVal userInactiveSinceDate As Date, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As ProfileInfoCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function FindProfilesByUserName(ByVal authenticationOption As ProfileAuthenticationOption, ByVal usernameToMatch As String, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As ProfileInfoCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function FindInactiveProfilesByUserName(ByVal authenticationOption As ProfileAuthenticationOption, ByVal usernameToMatch As String, ByVal userInactiveSinceDate As Date, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As ProfileInfoCollection
        Throw New NotSupportedException()
    End Function

End Class
