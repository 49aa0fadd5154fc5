<%@ Page Language="C#" Inherits="CydeTec_ContactUs" %>
<%@ Register TagPrefix="uc" TagName="GenericPopup" Src="~/Controls/GenericPopup.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title></title>
</head>
<body>
<form id="form1" runat="server">
    <asp:ScriptManager runat="server" />
    <h1>Contact Us</h1>
    <p>First Name<br />
        <asp:TextBox ID="txtfirstName" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender1" runat="server" TargetControlID="txtfirstName" WatermarkText="First Name" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="txtfirstName" ErrorMessage="Please enter your first name." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender1" runat="server" TargetControlID="RequiredFieldValidator1" />
    </p>
    <p>Last Name<br />
        <asp:TextBox ID="txtLastName" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender2" runat="server" TargetControlID="txtLastName" WatermarkText="Last Name" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="txtLastName" ErrorMessage="Please enter your last name." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender2" runat="server" TargetControlID="RequiredFieldValidator2" />
    </p>
    <p>Address<br />
        <asp:TextBox ID="txtAddress" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender7" runat="server" TargetControlID="txtAddress" WatermarkText="Street Address" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator8" runat="server" ControlToValidate="txtAddress" ErrorMessage="Please enter your address." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender8" runat="server" TargetControlID="RequiredFieldValidator8" />
        <asp:TextBox ID="txtAddress2" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender8" runat="server" TargetControlID="txtAddress2" WatermarkText="Apartment, Suite, etc." />
    </p>
    <p>City<br />
        <asp:TextBox ID="txtCity" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender9" runat="server" TargetControlID="txtCity" WatermarkText="City" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator9" runat="server" ControlToValidate="txtCity" ErrorMessage="Please enter your city." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender9" runat="server" TargetControlID="RequiredFieldValidator9" />
    </p>
    <p>State<br />
        <asp:DropDownList ID="ddlStates" runat="server">
            <asp:ListItem></asp:ListItem><asp:ListItem>Alabama</asp:ListItem><asp:ListItem>Alaska</asp:ListItem><asp:ListItem>Arizona</asp:ListItem><asp:ListItem>Arkansas</asp:ListItem>
            <asp:ListItem>California</asp:ListItem><asp:ListItem>Colorado</asp:ListItem><asp:ListItem>Connecticut</asp:ListItem><asp:ListItem>Delaware</asp:ListItem><asp:ListItem>Florida</asp:ListItem>
            <asp:ListItem>Georgia</asp:ListItem><asp:ListItem>Hawaii</asp:ListItem><asp:ListItem>Idaho</asp:ListItem><asp:ListItem>Illinois</asp:ListItem><asp:ListItem>Indiana</asp:ListItem>
            <asp:ListItem>Iowa</asp:ListItem><asp:ListItem>Kansas</asp:ListItem><asp:ListItem>Kentucky</asp:ListItem><asp:ListItem>Louisiana</asp:ListItem><asp:ListItem>Maine</asp:ListItem>
            <asp:ListItem>Maryland</asp:ListItem><asp:ListItem>Massachusetts</asp:ListItem><asp:ListItem>Michigan</asp:ListItem><asp:ListItem>Minnesota</asp:ListItem><asp:ListItem>Mississippi</asp:ListItem>
            <asp:ListItem>Missouri</asp:ListItem><asp:ListItem>Montana</asp:ListItem><asp:ListItem>Nebraska</asp:ListItem><asp:ListItem>Nevada</asp:ListItem><asp:ListItem>New Hampshire</asp:ListItem>
            <asp:ListItem>New Jersey</asp:ListItem><asp:ListItem>New Mexico</asp:ListItem><asp:ListItem>New York</asp:ListItem><asp:ListItem>North Carolina</asp:ListItem><asp:ListItem>North Dakota</asp:ListItem>
            <asp:ListItem>Ohio</asp:ListItem><asp:ListItem>Oklahoma</asp:ListItem><asp:ListItem>Oregon</asp:ListItem><asp:ListItem>Pennsylvania</asp:ListItem><asp:ListItem>Rhode Island</asp:ListItem>
            <asp:ListItem>South Carolina</asp:ListItem><asp:ListItem>South Dakota</asp:ListItem><asp:ListItem>Tennessee</asp:ListItem><asp:ListItem>Texas</asp:ListItem><asp:ListItem>Utah</asp:ListItem>
            <asp:ListItem>Vermont</asp:ListItem><asp:ListItem>Virginia</asp:ListItem><asp:ListItem>Washington</asp:ListItem><asp:ListItem>West Virginia</asp:ListItem><asp:ListItem>Wisconsin</asp:ListItem>
            <asp:ListItem>Wyoming</asp:ListItem>
        </asp:DropDownList>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator10" runat="server" ControlToValidate="ddlStates" ErrorMessage="Please select your state." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender10" runat="server" TargetControlID="RequiredFieldValidator10" />
    </p>
    <p>Zip<br />
        <asp:TextBox ID="txtZip" runat="server" MaxLength="5" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender10" runat="server" TargetControlID="txtZip" WatermarkText="Zip" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator11" runat="server" ControlToValidate="txtZip" ErrorMessage="Please enter your zip code." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender11" runat="server" TargetControlID="RequiredFieldValidator11" />
        <asp:RegularExpressionValidator ID="RegularExpressionValidator3" runat="server" ControlToValidate="txtZip" ValidationExpression="\d{5}" ErrorMessage="Please enter a 5 digit zip code." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender18" runat="server" TargetControlID="RegularExpressionValidator3" />
    </p>
    <p>Phone<br />
        <asp:TextBox ID="area" runat="server" MaxLength="3" Columns="3" />
        <asp:TextBox ID="prefix" runat="server" MaxLength="3" Columns="3" />
        <asp:TextBox ID="extension" runat="server" MaxLength="4" Columns="4" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender12" runat="server" TargetControlID="area" WatermarkText="555" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator14" runat="server" ControlToValidate="area" ErrorMessage="Please enter your area code." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender19" runat="server" TargetControlID="RequiredFieldValidator14" />
        <asp:RegularExpressionValidator ID="RegularExpressionValidator4" runat="server" ControlToValidate="area" ValidationExpression="\d{3}" ErrorMessage="Your area code must be 3 digits." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender22" runat="server" TargetControlID="RegularExpressionValidator4" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender13" runat="server" TargetControlID="prefix" WatermarkText="555" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator15" runat="server" ControlToValidate="prefix" ErrorMessage="Please enter your phone prefix." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender20" runat="server" TargetControlID="RequiredFieldValidator15" />
        <asp:RegularExpressionValidator ID="RegularExpressionValidator5" runat="server" ControlToValidate="prefix" ValidationExpression="\d{3}" ErrorMessage="Your phone prefix must be 3 digits." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender23" runat="server" TargetControlID="RegularExpressionValidator5" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender14" runat="server" TargetControlID="extension" WatermarkText="5555" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator16" runat="server" ControlToValidate="extension" ErrorMessage="Please enter your phone extension." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender21" runat="server" TargetControlID="RequiredFieldValidator16" />
        <asp:RegularExpressionValidator ID="RegularExpressionValidator6" runat="server" ControlToValidate="extension" ValidationExpression="\d{4}" ErrorMessage="Your phone extension must be 4 digits." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender24" runat="server" TargetControlID="RegularExpressionValidator6" />
    </p>
    <p>Email<br />
        <asp:TextBox ID="txtEmail" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender3" runat="server" TargetControlID="txtEmail" WatermarkText="you@example.com" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="txtEmail" ErrorMessage="Please enter your email address." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender3" runat="server" TargetControlID="RequiredFieldValidator3" />
        <asp:RegularExpressionValidator ID="regEmail" runat="server" ControlToValidate="txtEmail" ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" ErrorMessage="Please enter a valid email address." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender15" runat="server" TargetControlID="regEmail" />
    </p>
    <p>Question<br />
        <asp:DropDownList ID="ddlQuestions" runat="server">
            <asp:ListItem></asp:ListItem><asp:ListItem>Order Status</asp:ListItem><asp:ListItem>Shipping</asp:ListItem><asp:ListItem>Returns</asp:ListItem><asp:ListItem>Other</asp:ListItem>
        </asp:DropDownList>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator4" runat="server" ControlToValidate="ddlQuestions" ErrorMessage="Please select a question." Display="None" />
        <ajaxToolkit:ValidatorCalloutExtender ID="ValidatorCalloutExtender4" runat="server" TargetControlID="RequiredFieldValidator4" />
        <br /><asp:TextBox ID="txtQuestionText" runat="server" TextMode="MultiLine" Rows="5" Columns="40" />
    </p>
    <asp:ImageButton ID="btnSubmit" runat="server" ImageUrl="~/CydeTec/Images/submit.png" AlternateText="Submit" OnClientClick="if (!Page_ClientValidate()) return false;" />
    <asp:Panel ID="Panel1" runat="server">
        <uc:GenericPopup ID="myModalPopup" runat="server" />
    </asp:Panel>
    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate></ContentTemplate>
    </asp:UpdatePanel>
    <asp:UpdateProgress ID="UpdateProgress1" runat="server" AssociatedUpdatePanelID="UpdatePanel1">
        <ProgressTemplate>Sending...</ProgressTemplate>
    </asp:UpdateProgress>
    <p>
        <asp:HyperLink ID="lnkHaveQuestions" runat="server" NavigateUrl="~/contactus.aspx" Text="Have questions? Contact us." />
        <asp:HyperLink ID="lnkAd2" runat="server" />
    </p>
</form>
</body>
</html>
