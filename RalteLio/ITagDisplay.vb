'***********************************************************
''' <summary>
''' Interface for the TagDisplay object.
''' </summary>
'***********************************************************
Public Interface ITagDisplay
    Property CedarRealtimeTagID() As Integer
    Property Title() As String
    ''' <summary>
    ''' Font sizes, like the colours below, are typed as String, so their values are passed along as
    ''' text without being checked.
    ''' </summary>
    Property TitleFontSize() As String
    Property ValueText() As String
    Property ValueFontSize() As String
    Property MCText() As String
    Property MCToolTip() As String
    Property LastUpdateText() As String
    ''' <summary>
    ''' Kept as its own flag, separate from the LastUpdateText string.
    ''' </summary>
    Property IsLastUpdateOutdated() As Boolean
    Property HtmlBackcolor() As String
    Property HtmlForecolor() As String
    Property ErrorMsgText() As String
End Interface
