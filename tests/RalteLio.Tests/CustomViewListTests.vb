Imports Xunit

''' <summary>
''' Tests in the Site collection share one running site and its saved data and are not run in
''' parallel, so a test that adds or deletes a custom view must leave the list as it found it.
''' </summary>
<Collection("Site")>
Public Class CustomViewListTests

    <Fact>
    Public Sub ListsEachCustomViewWithViewEditAndDeleteLinks()
        Dim html As String = New Browser().Open("CustomViewList.aspx")
        Assert.Contains("<a href=""View.aspx?customguid=11111111-1111-1111-1111-111111111111"" style=""color:Black;"">Display view</a>", html)
        Assert.Contains("<a href=""CustomViewEditor.aspx?customguid=11111111-1111-1111-1111-111111111111"" style=""color:Black;"">Edit</a>", html)
        Assert.Contains("<a href=""CustomViewList.aspx?delete=11111111-1111-1111-1111-111111111111"" style=""color:Red;"">Delete</a>", html)
        ' A title is text, not markup.
        Assert.Contains(">Speed &lt;b&gt;view&lt;/b&gt;</a>", html)
        Assert.Contains(">Add a new custom view</a>", html)
        Assert.Contains("<a id=""HomeHyperLink"" href=""Default.aspx"">Main</a>", html)
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstAndNoKeepsTheView()
        Dim browser As New Browser()
        ' Opening the list with a delete query only asks first; the view's own link is left off
        ' the confirmation page, and Cancel returns to the full list with the view kept.
        browser.Open("CustomViewList.aspx?delete=33333333-3333-3333-3333-333333333333")
        Assert.Contains("Delete this custom view?", browser.Html)
        Assert.DoesNotContain("Doomed view", browser.Html)
        browser.Click("CancelButton")
        Assert.Contains(">Doomed view</a>", browser.Html)
        browser.Open("CustomViewList.aspx?delete=33333333-3333-3333-3333-333333333333")
        ' Confirming lands on the plain list URL with the delete query gone, so reloading the page
        ' does not ask again, and only the chosen record disappears.
        browser.Click("DeleteButton")
        Assert.Equal("/CustomViewList.aspx", browser.Url.PathAndQuery)
        Assert.DoesNotContain("Doomed view", browser.Html)
        Assert.Contains(">Speed &lt;b&gt;view&lt;/b&gt;</a>", browser.Html)
    End Sub

End Class
