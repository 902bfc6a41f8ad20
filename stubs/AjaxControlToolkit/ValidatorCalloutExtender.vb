' Stand-in for the AJAX Control Toolkit's ValidatorCalloutExtender, which no package source here
' serves: when its target validator has failed, it shows that validator's message beside the field.
Public Class ValidatorCalloutExtender
    Inherits Control

    Public Property TargetControlID As String

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        Dim validator As BaseValidator = DirectCast(NamingContainer.FindControl(TargetControlID), BaseValidator)
        If Not validator.IsValid Then
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "callout")
            writer.RenderBeginTag(HtmlTextWriterTag.Span)
            writer.WriteEncodedText(validator.ErrorMessage)
            writer.RenderEndTag()
        End If
    End Sub
End Class
