Imports System.Web.UI
Imports System.Web.SessionState

Partial Public Class ErrorPage
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

End Class
