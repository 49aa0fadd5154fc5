Imports System.IO
Imports System.Threading
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Xunit

' Drives the page that start.sh serves in headless Chromium: ./start.sh dotnet test tests
Public Class ContactUsTests

    ''' <summary>
    ''' Path of the SMTP server's log file, read by MailSince and measured before each submit, so it
    ''' must name a readable file before the mail tests run.
    ''' </summary>
    Private Shared ReadOnly SmtpLog As String = Environment.GetEnvironmentVariable("SMTP_LOG")

    ''' <summary>
    ''' Starts headless Chromium and loads the contact page; each test owns the driver through
    ''' Using, so the browser closes when it ends.
    ''' </summary>
    Private Shared Function OpenPage(Optional ByVal script As Boolean = True) As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--disable-component-update", "--disable-sync")
        ' Setting this managed content preference to 2 blocks JavaScript, so client-side
        ' validators never run and the form posts as typed.
        If Not script Then options.AddUserProfilePreference("profile.managed_default_content_settings.javascript", 2)
        Dim browser As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        browser.Navigate().GoToUrl("http://localhost:8080/contactus.aspx")
        Return browser
    End Function

    ''' <summary>
    ''' Types a full, valid question; the "&amp;" in the address checks that the mail encodes it as
    ''' "&amp;amp;".
    ''' </summary>
    Private Shared Sub Fill(ByVal browser As ChromeDriver, ByVal email As String)
        For Each field In {("txtfirstName", "Ann"), ("txtLastName", "Lee"), ("txtAddress", "Smith & Sons, 1 Main St"), ("txtAddress2", "Suite 2"),
                           ("txtCity", "Springfield"), ("txtZip", "62701"), ("area", "555"), ("prefix", "123"), ("extension", "4567"),
                           ("txtEmail", email), ("txtQuestionText", "Where is my order?")}
            browser.FindElement(By.Id(field.Item1)).SendKeys(field.Item2)
        Next
        ' SendKeys on a select picks the first option whose text starts with the typed letters.
        browser.FindElement(By.Id("ddlStates")).SendKeys("Illinois")
        browser.FindElement(By.Id("ddlQuestions")).SendKeys("Shipping")
    End Sub

    ' What the SMTP server has printed since its log held the given length.
    Private Shared Function MailSince(ByVal length As Long) As String
        ' A fixed one-second wait, with no polling, gives the server time to write the message
        ' before the log is read.
        Thread.Sleep(1000)
        ' FileShare.ReadWrite lets the test open the log while the server still writes it;
        ' starting at the saved length returns only what was appended since.
        Using log As New FileStream(SmtpLog, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            log.Position = length
            Return New StreamReader(log).ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub PageOpensWithItsTitleAndThePhoneBoxesTabOn()
        Using browser = OpenPage()
            Assert.Equal("CydeTec Fulfillment Center - Contact Us", browser.Title)
            browser.FindElement(By.Id("area")).SendKeys("555")
            ' Three digits in the area box move focus to prefix on their own, and three in prefix
            ' move it on to extension.
            Assert.Equal("prefix", browser.SwitchTo().ActiveElement().GetAttribute("id"))
            browser.FindElement(By.Id("prefix")).SendKeys("123")
            Assert.Equal("extension", browser.SwitchTo().ActiveElement().GetAttribute("id"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrBadFieldsShowTheirMessagesAndPostNothing()
        Using browser = OpenPage()
            ' A postback reloads the page and drops this flag, so reading True later proves
            ' nothing was posted.
            browser.ExecuteScript("window.notPosted = true")
            browser.FindElement(By.Id("btnSubmit")).Click()
            Assert.True(browser.FindElement(By.Id("RequiredFieldValidator1")).Displayed)
            ' An empty zip fails only the required check, since ASP.NET pattern validators pass
            ' empty input.
            Assert.False(browser.FindElement(By.Id("RegularExpressionValidator3")).Displayed)

            Fill(browser, "ann@example.com")
            ' Backspace leaves the zip as "6270", four digits, which the pattern rejects while the
            ' required check passes.
            browser.FindElement(By.Id("txtZip")).SendKeys(Keys.Backspace)
            browser.FindElement(By.Id("btnSubmit")).Click()
            Assert.False(browser.FindElement(By.Id("RequiredFieldValidator1")).Displayed)
            Assert.True(browser.FindElement(By.Id("RegularExpressionValidator3")).Displayed)
            Assert.Equal(True, browser.ExecuteScript("return window.notPosted"))
        End Using
    End Sub

    <Fact>
    Public Sub GoodQuestionIsMailedAndTheVisitorThankedOverAnEmptyForm()
        Using browser = OpenPage()
            Fill(browser, "ann@example.com")
            ' Taken before the click so MailSince sees only this post's mail.
            Dim logLength = New FileInfo(SmtpLog).Length
            browser.FindElement(By.Id("btnSubmit")).Click()

            Dim mail = MailSince(logLength)
            ' Headers first, then each value as element text, with the phone joined as
            ' area-prefix-extension.
            For Each expected In {"From: ""Ann Lee"" <ann@example.com>", "To: ""CydeTec Fulfillment Center"" <fulfillment@cydetec.example>",
                                  "Subject: CydeTec Fulfillment Center Question", ">Ann<", ">Lee<", ">Smith &amp; Sons, 1 Main St<", ">Suite 2<",
                                  ">Springfield<", ">Illinois<", ">62701<", ">555-123-4567<", ">ann@example.com<", ">Shipping<", ">Where is my order?<"}
                Assert.Contains(expected, mail)
            Next
            Dim popup = browser.FindElement(By.Id("myModalPopup_pnlPopup"))
            Assert.Contains("Thank You", popup.Text)
            ' After sending, every box and both dropdowns come back with an empty value.
            For Each field In {"txtfirstName", "txtLastName", "txtAddress", "txtAddress2", "txtCity", "ddlStates", "txtZip", "area", "prefix", "extension", "txtEmail", "ddlQuestions", "txtQuestionText"}
                Assert.Equal("", browser.FindElement(By.Id(field)).GetAttribute("value"))
            Next
            browser.FindElement(By.Id("myModalPopup_btnOK")).Click()
            Assert.False(popup.Displayed)
        End Using
    End Sub

    <Fact>
    Public Sub MalformedEmailSendsNothingAndShowsNoPopup()
        ' With script off the email pattern check can't stop the post, so the server receives "ann
        ' at example.com" and must send nothing, answering with a page that names FormatException.
        Using browser = OpenPage(script:=False)
            Fill(browser, "ann at example.com")
            Dim logLength = New FileInfo(SmtpLog).Length
            browser.FindElement(By.Id("btnSubmit")).Click()
            Assert.Equal("", MailSince(logLength))
            Assert.DoesNotContain("Thank You", browser.PageSource)
            Assert.Contains("FormatException", browser.PageSource)
        End Using
    End Sub
End Class
