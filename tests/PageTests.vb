Imports System.Net
Imports Xunit

''' <summary>
''' Fetches UploadedCaseSheet.aspx over plain HTTP from the shared site and checks the raw HTML. The
''' first test checks that query values are written into the inline script, that the expected
''' elements and ASP.NET script references are present, and that the upload controls are absent. The
''' second test checks that markup in the query is rejected.
''' </summary>
<Collection("site")>
Public Class PageTests
    Private ReadOnly site As SiteFixture

    Public Sub New(site As SiteFixture)
        Me.site = site
    End Sub

    <Fact>
    Public Sub OpensWithEachValueEncodedIntoTheScript()
        Dim response = site.Client.GetAsync(site.BaseUrl & "?pt_no=O%27Brien%22%5C&Ipno=I9&DoCode=D3&AdmitDate=2026-12-01&VisitNo=V7&Page=NS").Result
        Dim html = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        ' The pt_no value holds an apostrophe, a double quote and a backslash, and it must appear
        ' JavaScript-escaped exactly four times. Split gives one more piece than there are
        ' matches, so the count is Length minus one.
        Assert.Equal(4, html.Split("O\u0027Brien\""\\").Length - 1)
        Assert.Contains("var Page = 'NS';", html)
        Assert.Contains("""&Ipno="" + 'I9' + ""&DoCode="" + 'D3' + ""&AdmitDate="" + '2026-12-01'", html)
        Assert.Contains("""&VisitNo="" + 'V7'", html)
        Assert.Contains("<form method=""post""", html)
        ' The presence of ScriptResource.axd shows that the ASP.NET script manager emitted its
        ' scripts.
        Assert.Contains("ScriptResource.axd", html)
        Assert.Contains("Working...Please Wait...", html)
        For Each id In {"hidFolderName", "DivContent1", "divnRows", "divprint"}
            Assert.Contains($"id=""{id}""", html)
        Next
        ' Upload input and Save/Cancel buttons must not be rendered on this page.
        Assert.DoesNotContain("divAttach", html)
        Assert.DoesNotContain("FileUpload1", html)
        Assert.DoesNotContain(" Save ", html)
        Assert.DoesNotContain(" Cancel ", html)
    End Sub

    <Fact>
    Public Sub RefusesMarkupInTheQuery()
        Dim response = site.Client.GetAsync(site.BaseUrl & "?pt_no=%3Cb%3Ex").Result
        ' ASP.NET request validation throws on markup in the query, which gives a 500 whose error
        ' page names the cause.
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("potentially dangerous Request.QueryString value", response.Content.ReadAsStringAsync().Result)
    End Sub
End Class
