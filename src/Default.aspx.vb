''' <summary>
''' Both save buttons share one handler, which sets the result to "Not saved." first so that a
''' failed myValidateProfile leaves that text, and otherwise calls SaveProfile1 or SaveProfile
''' according to the sender.
''' </summary>
Public Class _Default
    Inherits Page

    Protected UserProfile1 As Controls_UserProfile
    Protected WithEvents btnSaveProfile1 As Button
    Protected WithEvents btnSaveProfile As Button
    Protected lblResult As Label

    Protected Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveProfile1.Click, btnSaveProfile.Click
        lblResult.Text = "Not saved."
        If UserProfile1.myValidateProfile() Then
            If sender Is btnSaveProfile1 Then UserProfile1.SaveProfile1() Else UserProfile1.SaveProfile()
            lblResult.Text = "Saved."
        End If
    End Sub

End Class
