' Stand-in for AjaxControlToolkit, which no registry here serves: the two extenders that
' contactus.aspx uses, with only what its markup sets on them, done in plain HTML.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public MustInherit Class TargetControlExtender
    Inherits Control

    Public Property TargetControlID As String

    Protected ReadOnly Property TargetControl As Control
        Get
            Return NamingContainer.FindControl(TargetControlID)
        End Get
    End Property
End Class

' Shows WatermarkText in the empty target box, as its placeholder.
Public Class TextBoxWatermarkExtender
    Inherits TargetControlExtender

    Public Property WatermarkText As String

    Protected Overrides Sub OnPreRender(ByVal e As System.EventArgs)
        MyBase.OnPreRender(e)
        DirectCast(TargetControl, WebControl).Attributes("placeholder") = WatermarkText
    End Sub
End Class

' Shows the message of the target validator, which the markup hides, where the validator
' stands beside its field.
Public Class ValidatorCalloutExtender
    Inherits TargetControlExtender

    Protected Overrides Sub OnPreRender(ByVal e As System.EventArgs)
        MyBase.OnPreRender(e)
        DirectCast(TargetControl, BaseValidator).Display = ValidatorDisplay.Dynamic
    End Sub
End Class
