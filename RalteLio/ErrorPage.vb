''' <summary>
''' An ASP.NET page class that adds no members or behavior to System.Web.UI.Page.
''' </summary>
Class ErrorPage
    Inherits System.Web.UI.Page

End Class
