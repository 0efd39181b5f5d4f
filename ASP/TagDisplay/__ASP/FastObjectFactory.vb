' Each call hands out a new ASP.tagdisplay_ascx instance, typed as Object.
Namespace __ASP
Friend Class FastObjectFactory_app_web_tagdisplay_ascx_cdcab7d2

    ''' <summary>
    ''' Private, so callers reach the factory only through its shared method.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_tagdisplay_ascx() As Object

        Return New Global.ASP.tagdisplay_ascx

    End Function

End Class
End Namespace
