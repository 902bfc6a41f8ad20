' The typed profile that the control reads and saves. It stands in a namespace because Mono
' generates its own ProfileCommon, derived from web.config's inherits type, and the two may not
' share a plain name.
Namespace Profiles

    Public Class ProfileCommon
        Inherits ProfileBase

        <SettingsAllowAnonymous(True)>
        Public Property FirstName() As String
            Get
                Return CStr(GetPropertyValue("FirstName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FirstName", Value)
            End Set
        End Property

        <SettingsAllowAnonymous(True)>
        Public Property LastName() As String
            Get
                Return CStr(GetPropertyValue("LastName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LastName", Value)
            End Set
        End Property

        <SettingsAllowAnonymous(True)>
        Public Property Email() As String
            Get
                Return CStr(GetPropertyValue("Email"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Email", Value)
            End Set
        End Property

        Public Function GetProfile(ByVal username As String) As ProfileCommon
            Return DirectCast(Create(username), ProfileCommon)
        End Function

    End Class

End Namespace
