' Builds a static error page whose markup is assembled in code as a control tree rather than
' parsed from a template. FrameworkInitialize calls __BuildControlTree, which places literal
' markup around a head and a form made by the other builder methods, then registers file
' dependencies and turns on request validation. The dependency list is shared: the constructor
' fills it once, on the first instance, and every later instance reuses it. Child order in each
' builder is the order the markup renders.
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP

    <CompilerGlobalScope()> _
    Public Class errorpage_aspx
        Inherits Global.ErrorPage

        ''' <summary>
        ''' Shared flags let the constructor skip rebuilding the dependency list after the first
        ''' page instance.
        ''' </summary>
        Private Shared __initialized As Boolean
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()> _
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/ErrorPage.aspx"
            If Not __initialized Then
                Dim dependencies(1) As String
                dependencies(0) = "~/ErrorPage.aspx"
                dependencies(1) = "~/ErrorPage.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs on every construction, unlike the guarded block above.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' Returning False stops ASP.NET from wiring handlers such as Page_Load by name, so
                ' no page events are hooked automatically.
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("CeDAR Error"))
            Return title
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "MainStyleSheet.css"
            ' HtmlLink exposes only Href, so rel and type are set as plain attributes.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control2() As HtmlHead
            ' The title is added before the link, so it renders first inside the head.
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle = __BuildControl__control3()
            Dim link As HtmlLink
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            link = __BuildControl__control4()
            parser.AddParsedSubObject(link)
            Return head
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            ' The form1 reference is stored before the form is filled, so it is set even if adding
            ' children fails.
            Me.form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "    <h3 class=""CedarPageTitle"">CeDAR by CalraNex</h3>" & vbCrLf & "    </div>" & vbCrLf & "    <div style=""font-size: smaller"">" & vbCrLf & "    An error has occurred. Please contact CalraNex software support if the error persists." & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControlTree(ByVal __ctrl As errorpage_aspx)
            ' Culture is set before any control is added.
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            ' The doctype and opening html tag are plain text, and the head and form are inserted
            ' between literals.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()> _
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            ' This uses the list filled in the constructor, so New must run before this method.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' ValidateInput enables validation of the request collections, which is applied when
            ' they are later read.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()> _
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1409176043
        End Function

        <DebuggerNonUserCode()> _
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class
End Namespace
