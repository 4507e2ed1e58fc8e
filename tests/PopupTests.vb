Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

' The popup in headless Chromium, opened by the site's example page, which plays the admin site's RadWindow.
Public Class PopupTests
    ''' <summary>
    ''' Each test gets its own browser, which the caller must dispose, as the Using blocks do, so
    ''' the Chromium and chromedriver processes end.
    ''' </summary>
    Private Shared Function OpenExample() As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' Headless with the sandbox and GPU off, so the browser needs no display.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--no-first-run")
        Dim driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        ' The group name is percent-encoded, with %26 carrying the ampersand so it reaches the
        ' page inside the name instead of splitting the query.
        driver.Navigate().GoToUrl(SecurityGroupMembershipPageTests.Site & "/example.html?MemberType=Security%20Group" &
            "&SecurityGroupName=Sales%20%26%20Marketing&FQDN=corp.example.com&DomainControllerFQDN=" & SecurityGroupMembershipPageTests.Directory)
        Return driver
    End Function

    <Fact>
    Public Sub PopupSizesItselfOnOpen()
        Using driver = OpenExample()
            ' example.html opens the iframe at 300 x 200; ResizeWindow sets it to the popup's inner size, 35px higher
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(30))
            ' Until retries the check until it returns True, or throws a timeout after 30 seconds,
            ' so a popup that never resizes fails here by exception.
            Assert.True(wait.Until(Function(d) d.FindElement(By.Id("popup")).GetCssValue("height") = "235px"))
        End Using
    End Sub

    <Fact>
    Public Sub CloseButtonClosesThePopup()
        Using driver = OpenExample()
            ' The button is inside the iframe with id popup, so the driver must switch into it
            ' before searching.
            driver.SwitchTo().Frame("popup")
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(30))
            ' Waiting for the element first lets the frame's document finish loading before the
            ' click.
            wait.Until(Function(d) d.FindElement(By.Id("CloseButton"))).Click()
            ' Searching while still switched into the frame would look only inside the removed
            ' iframe.
            driver.SwitchTo().DefaultContent()
            ' FindElements gives an empty list instead of throwing, so this checks the iframe was
            ' removed.
            Assert.Empty(driver.FindElements(By.Id("popup")))
            Assert.Equal("Confirmed", driver.FindElement(By.Id("result")).Text)
        End Using
    End Sub
End Class
