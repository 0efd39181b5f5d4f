Imports Xunit

<Collection("Site")>
Public Class ErrorPageTests

    <Fact>
    Public Sub UnhandledErrorEndsOnTheErrorPage()
        Dim browser As New Browser()
        ' Request validation rejects a form that holds markup; customErrors sends the error on.
        browser.Post("View.aspx?uiviewid=10", New Dictionary(Of String, String) From {{"comment", "<script>alert(1)</script>"}})
        Assert.Equal("/ErrorPage.aspx", browser.Url.AbsolutePath)
        Assert.Contains("An error has occurred.", browser.Html)
    End Sub

End Class
