' Holds one stored UI item for a site and UI class: its ID, name and string payload, with an
' optional modification date and a record ID. The properties only store and return their fields,
' with no checks. The fields are Private, unlike the Protected fields of the other record classes,
' so subclasses must go through the properties.
Namespace RealtimeDB
Public Class UIViewRecord
    Private mSiteID As String
    Private mUIClass As String
    Private mItemID As String
    Private mItemName As String
    Private mXValue As String
    Private mModDate As Date?
    Private mRecordID As String

    Public Property SiteID() As String
        Get
            Return mSiteID
        End Get
        Set(ByVal Value As String)
            mSiteID = Value
        End Set
    End Property
    Public Property UIClass() As String
        Get
            Return mUIClass
        End Get
        Set(ByVal Value As String)
            mUIClass = Value
        End Set
    End Property

    Public Property ItemID() As String
        Get
            Return mItemID
        End Get
        Set(ByVal Value As String)
            mItemID = Value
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

    Public Property XValue() As String
        Get
            Return mXValue
        End Get
        Set(ByVal Value As String)
            mXValue = Value
        End Set
    End Property

    ''' <summary>
    ''' ModDate is nullable, so a record never saved with a date reads Nothing instead of
    ''' Date.MinValue.
    ''' </summary>
    Public Property ModDate() As Date?
        Get
            Return mModDate
        End Get
        Set(ByVal Value As Date?)
            mModDate = Value
        End Set
    End Property

    Public Property RecordID() As String
        Get
            Return mRecordID
        End Get
        Set(ByVal Value As String)
            mRecordID = Value
        End Set
    End Property

End Class

End Namespace
