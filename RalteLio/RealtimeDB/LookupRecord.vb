' Holds one site-scoped lookup entry: a name, its value and a comment, identified by RecordID.
' Each property stores and returns its field exactly as given, with no checks. Null strings pass
' through, and duplicate names are not detected here. The fields are Protected, so a subclass can
' change them without going through the setters.
Namespace RealtimeDB
Public Class LookupRecord
    Protected mRecordID As String
    Protected mSiteID As String
    Protected mItemName As String
    Protected mItemValue As String
    Protected mItemComment As String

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
    Public Property ItemName() As String
        Get
            Return mItemName
        End Get
        Set(ByVal Value As String)
            mItemName = Value
        End Set
    End Property
    Public Property ItemValue() As String
        Get
            Return mItemValue
        End Get
        Set(ByVal Value As String)
            mItemValue = Value
        End Set
    End Property
    Public Property ItemComment() As String
        Get
            Return mItemComment
        End Get
        Set(ByVal Value As String)
            mItemComment = Value
        End Set
    End Property
End Class
End Namespace
