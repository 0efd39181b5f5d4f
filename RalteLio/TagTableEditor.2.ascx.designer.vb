Option Strict On
Option Explicit On


Partial Public Class TagTableEditor
    Inherits Global.System.Web.UI.UserControl

    Public Sub New()
    End Sub

End Class
