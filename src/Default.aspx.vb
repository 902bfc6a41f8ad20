Public Class _Default
    Inherits Page

    Protected UserProfile1 As Controls_UserProfile
    Protected WithEvents btnSaveProfile1 As Button
    Protected WithEvents btnSaveProfile As Button
    Protected lblResult As Label

    Protected Sub btnSaveProfile1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveProfile1.Click
        lblResult.Text = "Not saved."
        If UserProfile1.myValidateProfile() Then
            UserProfile1.SaveProfile1()
            lblResult.Text = "Saved."
        End If
    End Sub

    Protected Sub btnSaveProfile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveProfile.Click
        lblResult.Text = "Not saved."
        If UserProfile1.myValidateProfile() Then
            UserProfile1.SaveProfile()
            lblResult.Text = "Saved."
        End If
    End Sub

End Class
