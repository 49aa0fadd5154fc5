Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Xunit

' Drives the page that start.sh serves in headless Chromium: ./start.sh dotnet test tests
Public Class ContactUsTests

    Private Shared Function OpenPage(Optional ByVal script As Boolean = True) As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--disable-component-update", "--disable-sync")
        If Not script Then options.AddUserProfilePreference("profile.managed_default_content_settings.javascript", 2)
        Dim browser As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        browser.Navigate().GoToUrl("http://localhost:8080/contactus.aspx")
        Return browser
    End Function

    Private Shared Sub Fill(ByVal browser As ChromeDriver, ByVal email As String)
        For Each field In {("txtfirstName", "Ann"), ("txtLastName", "Lee"), ("txtAddress", "Smith & Sons, 1 Main St"), ("txtAddress2", "Suite 2"),
                           ("txtCity", "Springfield"), ("txtZip", "62701"), ("area", "555"), ("prefix", "123"), ("extension", "4567"),
                           ("txtEmail", email), ("txtQuestionText", "Where is my order?")}
            browser.FindElement(By.Id(field.Item1)).SendKeys(field.Item2)
        Next
        browser.FindElement(By.Id("ddlStates")).SendKeys("Illinois")
        browser.FindElement(By.Id("ddlQuestions")).SendKeys("Shipping")
    End Sub

    <Fact>
    Public Sub PageOpensWithItsTitleAndThePhoneBoxesTabOn()
        Using browser = OpenPage()
            Assert.Equal("CydeTec Fulfillment Center - Contact Us", browser.Title)
            browser.FindElement(By.Id("area")).SendKeys("555")
            Assert.Equal("prefix", browser.SwitchTo().ActiveElement().GetAttribute("id"))
            browser.FindElement(By.Id("prefix")).SendKeys("123")
            Assert.Equal("extension", browser.SwitchTo().ActiveElement().GetAttribute("id"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrBadFieldsShowTheirMessagesAndPostNothing()
        Using browser = OpenPage()
            browser.ExecuteScript("window.notPosted = true")
            browser.FindElement(By.Id("btnSubmit")).Click()
            Assert.True(browser.FindElement(By.Id("RequiredFieldValidator1")).Displayed)
            Assert.False(browser.FindElement(By.Id("RegularExpressionValidator3")).Displayed)

            Fill(browser, "ann@example.com")
            browser.FindElement(By.Id("txtZip")).SendKeys(Keys.Backspace)
            browser.FindElement(By.Id("btnSubmit")).Click()
            Assert.False(browser.FindElement(By.Id("RequiredFieldValidator1")).Displayed)
            Assert.True(browser.FindElement(By.Id("RegularExpressionValidator3")).Displayed)
            Assert.Equal(True, browser.ExecuteScript("return window.notPosted"))
        End Using
    End Sub
End Class
