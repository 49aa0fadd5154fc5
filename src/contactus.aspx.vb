' Runs the contact-us form page. On load it sets the page title and wires client-side auto-tabbing
' between the three phone-number boxes. On submit it fills an HTML email template with the
' HTML-encoded form values and copies the rendered body into a message from the visitor. It then
' sends that message, disposes the mail objects, shows a thank-you popup and clears the form.
Imports System.Configuration
Imports System.Net.Mail
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class CydeTec_ContactUs
    Inherits MinoLix.Web.UI.BasePage
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the current profile is not a ProfileCommon.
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

    Protected Sub CydeTec_ContactUs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Page Title
        Page.Title = ConfigurationManager.AppSettings("CydeTecWebSiteName") + "Contact Us"

        'Add auto tab to the controls
        Page.ClientScript.RegisterClientScriptInclude(Page.GetType(), "Global", Me.ResolveClientUrl("~/Controls/autotab.js"))
        area.Attributes.Add("onKeyDown", "TabNext(this,'down',3)")
        ' Each key-up handler gets the next box's ClientID, so focus can pass from area to prefix
        ' to extension; ClientID is used because the rendered element ids differ from the server
        ' control ids.
        area.Attributes.Add("onKeyUp", "TabNext(this,'up',3,this.form." + prefix.ClientID + ")")
        prefix.Attributes.Add("onKeyDown", "TabNext(this,'down',3)")
        prefix.Attributes.Add("onKeyUp", "TabNext(this,'up',3,this.form." + extension.ClientID + ")")

    End Sub

    Protected Sub btnSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim objEmail As New MailMessage
        Dim objEmailDef As New MailDefinition
        Dim objEmailMsg As MailMessage
        Dim objEmailServer As SmtpClient
        Dim replacements As System.Collections.Specialized.ListDictionary
        Dim strEmailTo As String = String.Empty
        Dim objControl As New Control
        objEmailServer = New SmtpClient

        ' MailAddress throws FormatException on an empty or malformed address, which stops the
        ' submit before anything is sent.
        objEmail.From = New MailAddress(txtEmail.Text.Trim(), txtfirstName.Text.Trim + " " + txtLastName.Text.Trim)
        objEmail.To.Add(New MailAddress(ConfigurationManager.AppSettings("ContactUSEmail").ToString, "CydeTec Fulfillment Center"))
        ' AppSettings keys are looked up without regard to case, so this reads the same setting as
        ' the To address above.
        strEmailTo = ConfigurationManager.AppSettings("ContactUsEmail")

        objEmail.Bcc.Add(New MailAddress("webmaster@contactdesk.example"))
        objEmail.Subject = "CydeTec Fulfillment Center Question"
        objEmailDef.BodyFileName = "~/CydeTec/Email/ContactUsEmail.htm"
        objEmailDef.From = ConfigurationManager.AppSettings("ContactUsEmail").ToString
        'Filling the values for email 
        objEmailDef.IsBodyHtml = True
        replacements = New System.Collections.Specialized.ListDictionary()
        ' Each key is replaced in the template text with its value; encoding keeps typed markup as
        ' text, so "A&B" arrives as "A&amp;B".
        replacements.Add("<% FirstName %>", HttpUtility.HtmlEncode(txtfirstName.Text.Trim))
        replacements.Add("<% LastName %>", HttpUtility.HtmlEncode(txtLastName.Text.Trim))
        replacements.Add("<% Address %>", HttpUtility.HtmlEncode(txtAddress.Text.Trim))
        replacements.Add("<% Address2 %>", HttpUtility.HtmlEncode(txtAddress2.Text.Trim))
        replacements.Add("<% City %>", HttpUtility.HtmlEncode(txtCity.Text.Trim))
        replacements.Add("<% State %>", HttpUtility.HtmlEncode(ddlStates.SelectedValue))
        replacements.Add("<% Zip %>", HttpUtility.HtmlEncode(txtZip.Text.Trim))
        ' The three parts are joined with hyphens: "555", "123" and "4567" give "555-123-4567",
        ' and three empty boxes give "--".
        replacements.Add("<% Phone %>", HttpUtility.HtmlEncode(area.Text.Trim & "-" & prefix.Text.Trim & "-" & extension.Text.Trim))
        replacements.Add("<% Email %>", HttpUtility.HtmlEncode(txtEmail.Text.Trim))
        replacements.Add("<% DateSent %>", Now.ToString)
        replacements.Add("<% Question %>", HttpUtility.HtmlEncode(ddlQuestions.SelectedValue))
        replacements.Add("<% QuestionText %>", HttpUtility.HtmlEncode(txtQuestionText.Text.Trim))

        ' Only the body of the generated message is used; the message actually sent is objEmail.
        objEmailMsg = objEmailDef.CreateMailMessage(strEmailTo, replacements, objControl)
        ' A Nothing encoding leaves the view on the library default encoding.
        Dim htmlView As AlternateView = AlternateView.CreateAlternateViewFromString(objEmailMsg.Body, Nothing, System.Net.Mime.MediaTypeNames.Text.Html)
        objEmail.AlternateViews.Add(htmlView)
        'send the Email
        Try
            objEmailServer.Send(objEmail)
        Finally
            objEmailServer.Dispose()
            objEmail.Dispose()
            objEmailMsg.Dispose()
        End Try
        objEmailServer = Nothing
        objEmail = Nothing

        myModalPopup.ShowPopup(GenericPopup.PopUpButton.OK, GenericPopup.PopUpIcon.Success, GenericPopup.PopUpWidth.w350, "Thank You", "Thank you for contacting the CydeTec Fulfillment Center! We received your question and will respond to your email within 72 hours.", String.Empty, String.Empty)

        txtAddress.Text = String.Empty
        txtAddress2.Text = String.Empty
        txtCity.Text = String.Empty
        txtEmail.Text = String.Empty
        txtfirstName.Text = String.Empty
        txtLastName.Text = String.Empty
        txtQuestionText.Text = String.Empty
        txtZip.Text = String.Empty
        ' An index of -1 clears each list's selection.
        ddlStates.SelectedIndex = -1
        ddlQuestions.SelectedIndex = -1
        area.Text = String.Empty
        prefix.Text = String.Empty
        extension.Text = String.Empty

    End Sub
End Class
