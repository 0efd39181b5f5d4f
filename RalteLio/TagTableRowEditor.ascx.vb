' Shows move-up, move-down and delete link buttons for one table row and turns each click into a
' MoveRowUp, MoveRowDown or DeleteRow event. The event's sender is this control, not the button.
' RowNumber is set from a markup attribute and tells the listener which row raised the event. The
' control itself does no moving or deleting; the listening table does that.
Partial Public Class TagTableRowEditor
    Inherits System.Web.UI.UserControl

    Protected WithEvents MoveUpButton As System.Web.UI.WebControls.LinkButton
    Protected WithEvents MoveDownButton As System.Web.UI.WebControls.LinkButton
    Protected WithEvents DeleteButton As System.Web.UI.WebControls.LinkButton
    Public Event MoveRowUp(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MoveRowDown(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DeleteRow(ByVal sender As Object, ByVal e As System.EventArgs)
    Protected mRowNumber As Integer

<System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.Attribute)> _
Public Property RowNumber() As Integer
    Get
        Return mRowNumber
    End Get
    Set(ByVal Value As Integer)
        mRowNumber = Value
    End Set
End Property

#Region "handlers"
    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        RaiseEvent DeleteRow(Me, New System.EventArgs())
    End Sub
    Private Sub MoveDownButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveDownButton.Click
        RaiseEvent MoveRowDown(Me, New System.EventArgs())
    End Sub
    Private Sub MoveUpButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveUpButton.Click
        RaiseEvent MoveRowUp(Me, New System.EventArgs())
    End Sub
#End Region
End Class
