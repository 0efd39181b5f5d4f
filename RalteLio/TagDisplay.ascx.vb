' Renders one tag as a titled box with a title, a value, an MC label, a last-update strip and an
' error message. Each label is hidden whenever its text is null or empty. The tag ID is kept as
' text in TagIDField, font sizes pass through FontUnit parsing and colors through HTML color
' strings, so each property can be set and read back as plain values. Page_PreRender runs after
' the setters of the request and uses the title, value and MC texts to choose the "(not
' configured)" message and which line breaks appear.
Imports System.Web.UI.WebControls

Public Class TagDisplay
    Inherits System.Web.UI.UserControl
    Implements ITagDisplay

    ''' <summary>
    ''' Reads back 0 when TagIDField holds text that does not parse as an integer, such as an empty
    ''' value; the editor treats 0 as its "(none)" entry.
    ''' </summary>
    Public Property CedarRealtimeTagID() As Integer Implements ITagDisplay.CedarRealtimeTagID
        Get
            Dim val As Integer
            If Integer.TryParse(Me.TagIDField.Value, val) Then
                Return val
            Else
                Return 0
            End If

        End Get
        Set(ByVal value As Integer)
            Dim val As Integer
            If Integer.TryParse(CStr(value), val) Then
                Me.TagIDField.Value = value.ToString
            Else
                Me.TagIDField.Value = Nothing
            End If
        End Set
    End Property

    Public Property Title() As String Implements ITagDisplay.Title
        Get
            Return Me.TitleLabel.Text
        End Get
        Set(ByVal value As String)
            Me.TitleLabel.Text = value
            ' Page_PreRender reads this text, not the label's visibility, to place the breaks, so
            ' both stay consistent only through this setter.
            Me.TitleLabel.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property TitleFontSize() As String Implements ITagDisplay.TitleFontSize
        Get
            ' Returns FontUnit text, so a size set as "14pt" reads back in that form and can be
            ' fed to the setter again, which is how the editor round-trips it.
            Return Me.TitleLabel.Font.Size.ToString
        End Get
        Set(ByVal value As String)
            ' Text FontUnit cannot parse, such as "abc", throws here. It is traced under
            ' RALTELIO-0012 and the previous size is kept.
            Try
                Me.TitleLabel.Font.Size = New FontUnit(value)
            Catch ex As Exception
                Trace.Warn("Exception", "RALTELIO-0012", ex)
            End Try
        End Set
    End Property

    Public Property ValueFontSize() As String Implements ITagDisplay.ValueFontSize
        Get
            Return Me.ValueLabel.Font.Size.ToString
        End Get
        Set(ByVal value As String)
            ' Same rule as TitleFontSize: unparsable text leaves the old size and is traced under
            ' its own category.
            Try
                Me.ValueLabel.Font.Size = New FontUnit(value)
            Catch ex As Exception
                Trace.Warn("Exception", "RALTELIO-0013", ex)
            End Try
        End Set
    End Property

    Public Property ValueText() As String Implements ITagDisplay.ValueText
        Get
            Return Me.ValueLabel.Text
        End Get
        Set(ByVal value As String)
            Me.ValueLabel.Text = value
            Me.ValueLabel.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property MCText() As String Implements ITagDisplay.MCText
        Get
            Return Me.MCLabel.Text
        End Get
        Set(ByVal value As String)
            Me.MCLabel.Text = value
            Me.MCLabel.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property MCToolTip() As String Implements ITagDisplay.MCToolTip
        Get
            Return Me.MCLabel.ToolTip
        End Get
        Set(ByVal value As String)
            Me.MCLabel.ToolTip = value
        End Set
    End Property

    Public Property LastUpdateText() As String Implements ITagDisplay.LastUpdateText
        Get
            Return Me.LastUpdateLabel.Text
        End Get
        Set(ByVal value As String)
            Me.LastUpdateLabel.Text = value
            Me.LastUpdateLabel.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property IsLastUpdateOutdated() As Boolean Implements ITagDisplay.IsLastUpdateOutdated
        Get
            ' No separate flag is stored; the state is read from the panel's back color, so it is
            ' true only while that color equals the loss-of-comm back color.
            Return (Me.LastUpdatePanel.BackColor = ColorConstants.LossOfCommBackcolor)
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me.LastUpdatePanel.BackColor = ColorConstants.LossOfCommBackcolor
                Me.LastUpdatePanel.ForeColor = ColorConstants.LossOfCommForecolor
            Else
                ' Nothing is the empty Color, so the panel's own colors are cleared and the getter
                ' above then returns False.
                Me.LastUpdatePanel.BackColor = Nothing
                Me.LastUpdatePanel.ForeColor = Nothing
            End If
            ' The panel is shown only while the update is marked outdated.
            Me.LastUpdatePanel.Visible = value
        End Set
    End Property

    Public Property ErrorMsgText() As String Implements ITagDisplay.ErrorMsgText
        Get
            Return Me.ErrorMsgLabel.Text
        End Get
        Set(ByVal value As String)
            Me.ErrorMsgLabel.Text = value
            Me.ErrorMsgLabel.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property HtmlBackcolor() As String Implements ITagDisplay.HtmlBackcolor
        Get
            Return System.Drawing.ColorTranslator.ToHtml(Me.MainPanel.BackColor)
        End Get
        Set(ByVal value As String)
            ' FromHtml accepts forms such as "#FF0000" or "Red"; unlike the font sizes, an
            ' unparsable string is not caught here, so its exception reaches the caller.
            Me.MainPanel.BackColor = System.Drawing.ColorTranslator.FromHtml(value)
        End Set
    End Property

    Public Property HtmlForecolor() As String Implements ITagDisplay.HtmlForecolor
        Get
            Return System.Drawing.ColorTranslator.ToHtml(Me.MainPanel.ForeColor)
        End Get
        Set(ByVal value As String)
            Me.MainPanel.ForeColor = System.Drawing.ColorTranslator.FromHtml(value)
        End Set
    End Property


    Private Sub Page_PreRender(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles Me.PreRender

        ' These read the label texts, so the decisions below reflect whatever the setters and any
        ' postback event handlers left in place earlier in the request. For example, Title "Flow"
        ' alone gives hasTitle true and the others false: no error, and neither break is shown.
        Dim hasTitle As Boolean = Not String.IsNullOrEmpty(Me.Title)
        Dim hasValue As Boolean = Not String.IsNullOrEmpty(Me.ValueText)
        ' Only an error equal to "(not configured)" is cleared below once any of the three has
        ' text; any other error message set by a caller stays.
        Dim hasMc As Boolean = Not String.IsNullOrEmpty(Me.MCText)

        ' if havent configured this control
        If (Not (hasTitle OrElse hasValue OrElse hasMc)) Then
            ' display an error msg
            Me.ErrorMsgText = "(not configured)"
        ElseIf Me.ErrorMsgText = "(not configured)" Then
            ' configured since that message was shown
            Me.ErrorMsgText = Nothing
        End If

        ' Only show the BreakAfterTitle literal if the TitleLabel is visible AND 
        ' if something is inside the area below (i.e. visible) 
        ' eg we dont want to add an extra vertical space if nothing is showing below the title
        Me.BreakAfterTitle.Visible = hasTitle AndAlso (hasValue OrElse hasMc)

        ' Only show the BreakAfterValue literal if the ValueLabel is visible AND  
        ' if something is inside the area below (i.e. visible) 
        ' eg we dont want to add an extra vertical space if nothing is showing below the value
        Me.BreakAfterValue.Visible = hasValue AndAlso hasMc
    End Sub

End Class
