' Holds one saved view-definition row, scoped by record ID, site and config class, with its
' payload kept as a string in XValue. The properties store and return their fields unchanged, with
' no checks.
Namespace RealtimeDB
Public Class CustomWebViewDefRecord
    Protected mRecordID As String
    Protected mSiteID As String
    Protected mConfigClass As String
    Protected mItemID As String
    Protected mXValue As String

    Public Property RecordID() As String
        Get
            Return mRecordID
        End Get
        Set(ByVal Value As String)
            mRecordID = Value
        End Set
    End Property
    Public Property SiteID() As String
        Get
            Return mSiteID
        End Get
        Set(ByVal Value As String)
            mSiteID = Value
        End Set
    End Property
    Public Property ConfigClass() As String
        Get
            Return mConfigClass
        End Get
        Set(ByVal Value As String)
            mConfigClass = Value
        End Set
    End Property
    ''' <summary>
    ''' Title reads and writes the mItemID field; there is no separate title field.
    ''' </summary>
    Public Property Title() As String
        Get
            Return mItemID
        End Get
        Set(ByVal Value As String)
            mItemID = Value
        End Set
    End Property
    Public Property XValue() As String
        Get
            Return mXValue
        End Get
        Set(ByVal Value As String)
            mXValue = Value
        End Set
    End Property

End Class
End Namespace
