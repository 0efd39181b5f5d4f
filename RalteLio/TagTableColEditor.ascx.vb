' A column-editing user control with move-left, move-right and delete links, each of whose Click
' handlers re-raises the click as a control-level event with the control itself as sender. A
' hosting page can therefore cast the sender back and read ColumnNumber to know which column to
' move or remove. ColumnNumber can be set as an attribute in markup.
Imports System.Web.UI.WebControls

Partial Public Class TagTableColEditor
    Inherits System.Web.UI.UserControl

    Public Event MoveColumnLeft(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MoveColumnRight(ByVal sender As Object, ByVal e As EventArgs)
    Public Event DeleteColumn(ByVal sender As Object, ByVal e As EventArgs)

    Protected mColumnNumber As Integer

    <System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.Attribute)> _
    Public Property ColumnNumber() As Integer
        Get
            Return mColumnNumber
        End Get
        Set(ByVal value As Integer)
            mColumnNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind; ASP.NET fills these fields from
    ''' the controls with matching IDs in the markup.
    ''' </summary>
    Protected WithEvents MoveLeftButton As LinkButton
    Protected WithEvents MoveRightButton As LinkButton
    Protected WithEvents DeleteButton As LinkButton

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        RaiseEvent DeleteColumn(Me, New EventArgs)
    End Sub

    Private Sub MoveLeftButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveLeftButton.Click
        RaiseEvent MoveColumnLeft(Me, New EventArgs)
    End Sub

    Private Sub MoveRightButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveRightButton.Click
        RaiseEvent MoveColumnRight(Me, New EventArgs)
    End Sub


End Class
