Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports AjaxControlToolkit

Partial Class Controls_UserProfile
    Inherits UserControl


    ''' <summary>
    ''' Casts the request's profile to the generated ProfileCommon type so the current user's
    ''' profile fields are strongly typed.
    ''' </summary>
    Protected ReadOnly Property Profile() As ProfileCommon
        Get
            Return DirectCast(Context.Profile, ProfileCommon)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

    ''' <summary>
    ''' Starts empty, so the Length checks below treat no named user as editing the current user's
    ''' own profile.
    ''' </summary>
    Private _userName As String = ""

    Public Property UserName() As String
        Get
            Return _userName
        End Get
        Set(ByVal Value As String)
            _userName = Value
        End Set
    End Property

    Protected Sub page_Init(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Init
        ' Registering makes the page call SaveControlState and LoadControlState, which carry
        ' UserName across postbacks even when view state is off.
        Page.RegisterRequiresControlState(Me)
    End Sub

    Protected Overloads Overrides Sub LoadControlState(ByVal savedState As Object)
        ' Expects the array built by SaveControlState, with slot 0 holding the base state and slot
        ' 1 the user name, so both methods must keep this order.
        Dim myState As Object() = DirectCast(savedState, Object())

        MyBase.LoadControlState(myState(0))
        UserName = DirectCast(myState(1), String)


    End Sub

    Protected Overloads Overrides Function SaveControlState() As Object
        ' Dim myState(1) gives two slots, indexes 0 and 1.
        Dim myState(1) As Object

        myState(0) = MyBase.SaveControlState()
        myState(1) = Me.UserName

        Return myState

    End Function

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Fields are filled only on the first request, so on postback typed values are kept and
        ' UserName comes from control state.
        If Not IsPostBack Then

            ' A query-string username overrides the property, so "?username= bob " loads "bob".
            If HttpContext.Current.Request.QueryString("username") <> Nothing Then _userName = HttpContext.Current.Request.QueryString("username").Trim()

            Dim userProfile As ProfileCommon
            userProfile = Me.Profile
            ' An empty name keeps the current user's profile; otherwise the named user's profile
            ' is loaded.
            If Me.UserName.Length > 0 Then
                userProfile = Me.Profile.GetProfile(Me.UserName)
            End If
            txtFName.Text = userProfile.FirstName
            txtLName.Text = userProfile.LastName
            txtEmail.Text = userProfile.Email

        End If


    End Sub

    Public Sub SaveProfile()
        Dim userProfile As New ProfileCommon
        ' Picks the profile by the query-string username, not by UserName.
        userProfile = userProfile.GetProfile(Request.QueryString("username"))
        userProfile.FirstName = txtFName.Text
        userProfile.LastName = txtLName.Text
        userProfile.Email = txtEmail.Text
        userProfile.Save()
    End Sub

    Public Sub SaveProfile1()

        'save the profile of any user from administration
        Dim userProfile As ProfileCommon = Me.Profile
        ' Uses the same choice as Page_Load, so the save goes to the profile that was shown.
        If Me.UserName.Length > 0 Then
            userProfile = Me.Profile.GetProfile(Me.UserName)
        End If
        userProfile.FirstName = txtFName.Text
        userProfile.LastName = txtLName.Text
        userProfile.Email = txtEmail.Text
        userProfile.Save()

    End Sub

    Public Function myValidateProfile() As Boolean
        ' Starts true, and any field that is empty after trimming turns it false; all five fields
        ' are checked with no early exit.
        myValidateProfile = True

        If Me.txtLogonName.Text.Trim().Length = 0 Then
            myValidateProfile = False
        End If

        If Me.txtFName.Text.Trim().Length = 0 Then
            myValidateProfile = False
        End If

        If Me.txtLName.Text.Trim().Length = 0 Then
            myValidateProfile = False
        End If

        If Me.txtEmail.Text.Trim().Length = 0 Then
            myValidateProfile = False

        End If

        If Me.txtGroupoUser.Text.Trim().Length = 0 Then
            myValidateProfile = False

        End If
    End Function


End Class
