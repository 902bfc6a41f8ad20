Public Class ProfileTests
    Private Shared ReadOnly Typed As String() = {"ann", "Ann = 100% <é>", "Lee", "ann@example.org", "staff"}

    Private Shared Function NamedUrl() As String
        Return "Default.aspx?username=" & Uri.EscapeDataString("bob ../" & Guid.NewGuid().ToString())
    End Function

    ' SaveProfile1 with ?username= saves that user's profile, and keeps it across the postback.
    <Fact>
    Public Sub SaveProfile1_SavesTheNamedUsersProfile()
        Dim url As String = NamedUrl()
        Dim admin As New Visitor
        admin.Open(url)
        admin.Press(url, "btnSaveProfile1", Typed)
        Assert.Contains("Saved.", admin.Page)
        Dim other As New Visitor
        other.Open(url)
        Assert.Equal("Ann = 100% <é>", other.Value("txtFName"))
        Assert.Equal("Lee", other.Value("txtLName"))
        Assert.Equal("ann@example.org", other.Value("txtEmail"))
        admin.Open("Default.aspx")
        Assert.Equal("", admin.Value("txtFName"))
    End Sub

    ' Without ?username=, SaveProfile1 saves the visitor's own profile, and only they see it.
    <Fact>
    Public Sub SaveProfile1_SavesTheVisitorsOwnProfile()
        Dim visitor As New Visitor
        visitor.Open("Default.aspx")
        visitor.Press("Default.aspx", "btnSaveProfile1", Typed)
        visitor.Open("Default.aspx")
        Assert.Equal("Lee", visitor.Value("txtLName"))
        Dim other As New Visitor
        other.Open("Default.aspx")
        Assert.Equal("", other.Value("txtLName"))
    End Sub

    ' SaveProfile saves the profile of the user named in ?username=.
    <Fact>
    Public Sub SaveProfile_SavesTheQueryStringUsersProfile()
        Dim url As String = NamedUrl()
        Dim admin As New Visitor
        admin.Open(url)
        admin.Press(url, "btnSaveProfile", Typed)
        Dim other As New Visitor
        other.Open(url)
        Assert.Equal("ann@example.org", other.Value("txtEmail"))
    End Sub

    ' A save with an empty field is refused, and the page names the field.
    <Fact>
    Public Sub EmptyFirstName_IsRefused()
        Dim url As String = NamedUrl()
        Dim admin As New Visitor
        admin.Open(url)
        admin.Press(url, "btnSaveProfile1", Typed)
        admin.Press(url, "btnSaveProfile1", "ann", "", "Other", "other@example.org", "staff")
        Assert.Contains("Not saved.", admin.Page)
        Assert.Contains("callout"">First name is required.", admin.Page)
        Dim other As New Visitor
        other.Open(url)
        Assert.Equal("Lee", other.Value("txtLName"))
    End Sub
End Class
