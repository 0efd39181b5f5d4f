Partial Public Class TagTableEditor
    Inherits System.Web.UI.UserControl

End Class
