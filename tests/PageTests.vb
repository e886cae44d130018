Imports System.Text
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome

' One test a job of the page, against the site as ./start.sh serves it, signed in through the
' stand-in's logins. Each test's files and rows carry a name of its own and are taken away after it.
Public Class PageTests
    Implements IDisposable

    Private ReadOnly name As String = "t" & Guid.NewGuid().ToString("N")
    Private ReadOnly image As Byte() = {137, 80, 78, 71, 1, 2, 3}

    Public Sub Dispose() Implements IDisposable.Dispose
        Site.Remove(name)
    End Sub

    <Fact>
    Public Sub OpensForSecurityAdministratorWithStyling()
        Using admin As New Site("admin")
            Dim response As HttpResponseMessage = admin.GetPage()
            Dim html As String = response.Content.ReadAsStringAsync().Result

            Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            Assert.Contains("Add New Account Type", html)
            Assert.Matches("(?s)<head.*<style type=""text/css"">.+</style>.*</head>", html)
            Assert.Contains("<div id=""RadUpload1"">", html)
        End Using
    End Sub

    <Fact>
    Public Sub RefusesOtherUsersAndPostBacksFromSessionsWithoutUser()
        Using user As New Site("user"), admin As New Site("admin"), newSession As New Site("admin")
            Site.AssertRedirect(user.GetPage(), "/error/nonsecurityadmin.aspx")
            Assert.Equal(HttpStatusCode.OK, user.GetPage("http://127.0.0.1:8080/error/nonsecurityadmin.aspx").StatusCode)

            ' Refused before the upload control runs: the file is not stored.
            Site.AssertRedirect(newSession.PostBack(admin.Form(), "SaveButton", name, name & ".png", image), "/error/nonsecurityadmin.aspx")
            Assert.False(File.Exists(Path.Combine(Site.ImagesFolder, name & ".png")))
            Assert.Empty(Site.AccountTypes(name))
        End Using
    End Sub

    <Fact>
    Public Sub SaveStoresAccountTypeAndCopiesImage()
        Using admin As New Site("admin")
            ' With no file, Save stores and copies nothing.
            Site.AssertRedirect(admin.PostBack(admin.Form(), "SaveButton", "Logo " & name), "/admin/customimages/default.aspx")
            ' An upper-case extension is allowed; the file is stored and read back lower-cased.
            Site.AssertRedirect(admin.PostBack(admin.Form(), "SaveButton", "Logo " & name, name.ToUpper() & ".PNG", image), "/admin/customimages/default.aspx")

            Assert.Equal(image, File.ReadAllBytes(Path.Combine(Site.ImagesFolder, name & ".png")))
            Assert.Equal(image, File.ReadAllBytes(Path.Combine(Site.MobileImagesFolder, name & ".png")))
            Assert.Equal(image, Site.AccountTypes(name)("Logo " & name))
            Assert.Equal(HttpStatusCode.OK, admin.GetPage("http://127.0.0.1:8080/admin/customimages/default.aspx").StatusCode)
        End Using
    End Sub

    <Fact>
    Public Sub RefusedExtensionIsListedAndNothingStored()
        Using admin As New Site("admin")
            Dim response As HttpResponseMessage = admin.PostBack(admin.Form(), "SaveButton", name, name & ".txt", Encoding.ASCII.GetBytes("notes"), "text/plain")
            Dim html As String = response.Content.ReadAsStringAsync().Result

            Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            Assert.Matches("(?s)Invalid files:.*" & name & "\.txt.*5 bytes.*text/plain", html)
            Assert.Empty(Directory.GetFiles(Site.ImagesFolder, name & "*"))
            Assert.Empty(Directory.GetFiles(Site.MobileImagesFolder, name & "*"))
            Assert.Empty(Site.AccountTypes(name))
        End Using
    End Sub

    <Fact>
    Public Sub ExistingNameIsSavedWithCounterAndFillsEmptyName()
        Dim secondImage As Byte() = {137, 80, 78, 71, 9}
        Dim thirdImage As Byte() = {137, 80, 78, 71, 8, 8}
        Using admin As New Site("admin")
            ' Upper-case names meet the lower-cased files already stored.
            admin.PostBack(admin.Form(), "SaveButton", name, name & ".png", image)
            admin.PostBack(admin.Form(), "SaveButton", "", name.ToUpper() & ".png", secondImage)
            admin.PostBack(admin.Form(), "SaveButton", "", name.ToUpper() & ".png", thirdImage)

            Assert.Equal(image, File.ReadAllBytes(Path.Combine(Site.ImagesFolder, name & ".png")))
            Dim rows As Dictionary(Of String, Byte()) = Site.AccountTypes(name)
            For Each saved In {New With {.Counter = "1", .Image = secondImage}, New With {.Counter = "2", .Image = thirdImage}}
                Assert.Equal(saved.Image, File.ReadAllBytes(Path.Combine(Site.ImagesFolder, name & saved.Counter & ".png")))
                Assert.Equal(saved.Image, File.ReadAllBytes(Path.Combine(Site.MobileImagesFolder, name & saved.Counter & ".png")))
                Assert.Equal(saved.Image, rows(Path.Combine(Site.ImagesFolder, name.ToUpper() & saved.Counter & ".png")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CancelStoresNothing()
        Using admin As New Site("admin")
            Site.AssertRedirect(admin.PostBack(admin.Form(), "CancelButton", name), "/admin/customimages/default.aspx")
            Assert.Empty(Site.AccountTypes(name))
        End Using
    End Sub

    <Fact>
    Public Sub BrowserFocusesNameValidatesAndFillsNameFromFile()
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--disable-component-update", "--disable-sync", "--no-first-run")
        Dim chosenFile As String = Path.Combine(Path.GetTempPath(), name, "logo.png")
        Directory.CreateDirectory(Path.GetDirectoryName(chosenFile))
        File.WriteAllBytes(chosenFile, image)

        Using driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
            driver.Navigate().GoToUrl("http://admin:admin@127.0.0.1:8080/admin/customimages/add.aspx")
            Threading.Thread.Sleep(1500)
            Assert.Equal("AccountType", driver.SwitchTo().ActiveElement().GetAttribute("id"))

            driver.ExecuteScript("window.notPosted = true;")
            driver.FindElement(By.Id("SaveButton")).Click()
            Dim alert As IAlert = driver.SwitchTo().Alert()
            Assert.Contains("Account Type is a required field", alert.Text)
            Assert.Contains("Please select an image file first.", alert.Text)
            alert.Accept()
            Assert.Equal(True, driver.ExecuteScript("return window.notPosted;"))

            driver.FindElement(By.Name("RadUpload1$file0")).SendKeys(chosenFile)
            Assert.Equal("logo", driver.FindElement(By.Id("AccountType")).GetDomProperty("value"))
        End Using
        Directory.Delete(Path.GetDirectoryName(chosenFile), True)
    End Sub
End Class
