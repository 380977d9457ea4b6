Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Xunit

''' <summary>
''' Drives a headless Chromium against the shared running site and checks which page the site's own
''' script puts into the divFileUpload frame for various query strings. Each instance of this class
''' starts its own browser in the constructor and quits it in Dispose. The site process is shared
''' through the "site" collection. Every test calls Open with a query, and most then read the
''' frame's src through FrameSource.
''' </summary>
<Collection("site")>
Public Class BrowserTests
    Implements IDisposable

    Private ReadOnly site As SiteFixture
    Private ReadOnly driver As ChromeDriver

    Public Sub New(site As SiteFixture)
        Me.site = site
        Dim options As New ChromeOptions() With {.BinaryLocation = "/usr/bin/chromium"}
        ' These flags let the browser run with no display or GPU.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking")
        ' The chromedriver executable is looked up in /usr/bin rather than on the path.
        driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin"), options)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        driver.Quit()
    End Sub

    Private Sub Open(query As String)
        driver.Navigate().GoToUrl(site.BaseUrl & query)
    End Sub

    Private Function FrameSource() As String
        ' GetDomAttribute returns src as written in the markup rather than as a resolved absolute
        ' URL, so tests can compare relative paths.
        Return driver.FindElement(By.Id("divFileUpload")).GetDomAttribute("src")
    End Function

    <Fact>
    Public Sub OpensThePatientsFilesInTheFrame()
        Open("?pt_no=P1")
        Assert.Equal("PatientAllFile.aspx?pt_no=P1", FrameSource())
        ' With ExternalFile=Y the frame switches to the update page, and only pt_no is carried
        ' over.
        Open("?pt_no=P1&ExternalFile=Y")
        Assert.Equal("PatientFileUpdate.aspx?pt_no=P1", FrameSource())
    End Sub

    <Fact>
    Public Sub PrintLoadsThePrintPageAndClosesTheDialog()
        Open("?pt_no=P1&Ipno=I9&DoCode=D3&AdmitDate=2026-12-01")
        ' Replaces the jQuery UI dialog plugin with a stub that stores its argument, so the test
        ' can see that clicking print asked the dialog to close without a real dialog opening.
        driver.ExecuteScript("$.fn.dialog = function (arg) { window.dialogArg = arg; };")
        driver.FindElement(By.Id("divprint")).Click()
        Assert.Equal("PatientAllFilePrint.aspx?pt_no=P1&Ipno=I9&DoCode=D3&AdmitDate=2026-12-01", FrameSource())
        Assert.Equal("close", CStr(driver.ExecuteScript("return window.dialogArg;")))
    End Sub

    <Fact>
    Public Sub ReloadLoadsThePageAgainInTheFrame()
        Open("?pt_no=P1&DoCode=D3&VisitNo=V7&Page=NS")
        driver.ExecuteScript("ReloadUploadedCaseSheet();")
        ' physlno and imgCode are empty and nRows is 0 because the query supplies none of them.
        Assert.Equal("UploadedCaseSheet.aspx?Page=NS&PT_NO=P1&DoCode=D3&physlno=&imgCode=&nRows=0&VisitNo=V7", FrameSource())
    End Sub
End Class
