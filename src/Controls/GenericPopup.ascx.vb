Imports System.Web.UI.WebControls

Partial Class GenericPopup
    Inherits System.Web.UI.UserControl

    Public Enum PopUpButton
        OK
    End Enum

    Public Enum PopUpIcon
        Success
    End Enum

    Public Enum PopUpWidth
        w350 = 350
    End Enum

    ' Shows the popup with the title and message, the icon's image from ~/Controls/Images/ and
    ' the button, which closes it. The page passes String.Empty for the last two arguments.
    Public Sub ShowPopup(ByVal button As PopUpButton, ByVal icon As PopUpIcon, ByVal width As PopUpWidth, ByVal title As String, ByVal message As String, ByVal extra1 As String, ByVal extra2 As String)
        btnOK.Value = button.ToString
        imgIcon.ImageUrl = "~/Controls/Images/" + icon.ToString + ".png"
        pnlPopup.Width = Unit.Pixel(width)
        lblTitle.Text = title
        lblMessage.Text = message
        pnlPopup.Visible = True
    End Sub
End Class
