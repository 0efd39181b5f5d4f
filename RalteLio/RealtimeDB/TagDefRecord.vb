' Holds a tag's definition for a site and interval type: its description, its engineering-unit
' text and an optional precision. The properties only store and return their fields, with no
' checks or derived values. TagID is a plain Integer, so a record whose ID was never set reads 0
' and cannot be told apart from a real tag 0. The fields are Protected, so subclasses can change
' them directly without calling the setters.
Namespace RealtimeDB
    Public Class TagDefRecord
        Protected mSiteID As String     ' site identifier
        Protected mTagID As Integer
        Protected mIntervalType As String
        Protected mTagDesc As String   ' For display purposes
        Protected mEU As String
        ''' <summary>
        ''' Precision is nullable so that a missing precision stays distinct from a precision of
        ''' zero decimal places.
        ''' </summary>
        Protected mPrecision As Integer?

        Public Property SiteID() As String
            Get
                Return mSiteID
            End Get
            Set(ByVal Value As String)
                mSiteID = Value
            End Set
        End Property
        Public Property TagID() As Integer
            Get
                Return mTagID
            End Get
            Set(ByVal Value As Integer)
                mTagID = Value
            End Set
        End Property
        Public Property IntervalType() As String
            Get
                Return mIntervalType
            End Get
            Set(ByVal Value As String)
                mIntervalType = Value
            End Set
        End Property
        Public Property TagDesc() As String
            Get
                Return mTagDesc
            End Get
            Set(ByVal value As String)
                mTagDesc = value
            End Set
        End Property
        Public Property EU() As String
            Get
                Return mEU
            End Get
            Set(ByVal value As String)
                mEU = value
            End Set
        End Property
        Public Property Precision() As Integer?
            Get
                Return mPrecision
            End Get
            Set(ByVal Value As Integer?)
                mPrecision = Value
            End Set
        End Property

    End Class
End Namespace
