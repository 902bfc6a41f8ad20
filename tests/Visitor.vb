' A visitor of the running site (its address in SITE_URL), with cookies of its own.
Public Class Visitor
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(Environment.GetEnvironmentVariable("SITE_URL"))}
    Public Page As String

    Public Sub Open(ByVal url As String)
        Page = client.GetStringAsync(url).Result
    End Sub

    ' Posts the open page back with Logon name, First name, Last name, E-mail and User group typed in.
    Public Sub Press(ByVal url As String, ByVal button As String, ByVal ParamArray fields As String())
        Dim form As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""")
            form(m.Groups(1).Value) = WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        Dim names As String() = {"txtLogonName", "txtFName", "txtLName", "txtEmail", "txtGroupoUser"}
        For i As Integer = 0 To 4
            form("UserProfile1$" & names(i)) = fields(i)
        Next
        form(button) = "Save"
        Page = client.PostAsync(url, New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
    End Sub

    Public Function Value(ByVal field As String) As String
        Dim m As Match = Regex.Match(Page, "<input type=""text"" (?:value=""([^""]*)"" )?name=""UserProfile1\$" & field & """")
        Assert.True(m.Success, Page)
        Return WebUtility.HtmlDecode(m.Groups(1).Value)
    End Function
End Class
