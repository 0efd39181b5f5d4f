' Holds one time-stamped value for a tag, interval and site, together with display data for the
' value's MC code. ValueFormatted turns the nullable decimal into text and uses Precision as the
' number of decimal places when it is set. MC is exposed as Integer? but stored as Short?, so the
' getter widens the value and the setter narrows it. Nothing in the class requires the fields to
' be set in any order.
Namespace RealtimeDB
''' <summary>
''' The fields are Protected, so subclasses can read and write them directly without going through
''' the properties.
''' </summary>
Public Class CurrentVMCRecord
    ' This table has time-weighted quantites for ach period/shift, plus factory/Core data
    ' along with the MC assoc with the value.  A SiteID field is required here.
    Protected mSiteID As String
    Protected mTagID As Integer
    Protected mIntervalType As String
    Protected mTStamp As DateTime
    Protected mValue As Decimal?
    Protected mMC As Short?
    Protected mMCLongName As String
    Protected mMCShortName As String
    Protected mMCHtmlForecolor As String
    Protected mMCHtmlBackcolor As String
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
    Public Property TStamp() As DateTime
        Get
            Return mTStamp
        End Get
        Set(ByVal Value As DateTime)
            mTStamp = Value
        End Set
    End Property
    Public Property Value() As Decimal?
        Get
            Return mValue
        End Get
        Set(ByVal Value As Decimal?)
            mValue = Value
        End Set
    End Property
    Public ReadOnly Property ValueFormatted() As String
        Get
            ' A missing value gives Nothing, not an empty or zero string.
            If Not Me.Value.HasValue Then Return Nothing

            ' FormatNumber is called with a leading digit, no parentheses for negatives and no
            ' grouping. For example, 1234.5 with precision 2 gives "1234.50", and -0.456 with
            ' precision 2 gives "-0.46".
            If Me.mPrecision.HasValue Then
                ' we want a string using specified number of decimal places, with leading zero, and no thousands separator
                Return FormatNumber(Me.mValue.Value, Me.mPrecision.Value, TriState.True, TriState.False, TriState.False)
            Else
                ' With no precision, Decimal's own ToString is used, which keeps the stored scale
                ' and the current culture. So 12.50 stays "12.50".
                Return Me.mValue.ToString
            End If

        End Get
    End Property
    ''' <summary>
    ''' Nothing passes through in both directions, so a missing MC stays distinct from zero.
    ''' </summary>
    Public Property MC() As Integer?
        Get
            If Not Me.mMC.HasValue Then
                Return Nothing
            Else
                Return New Integer?(Me.mMC.Value)
            End If
        End Get
        Set(ByVal Value As Integer?)
            If Not Value.HasValue Then
                Me.mMC = Nothing
            Else
                ' CShort throws OverflowException for values outside -32768 to 32767, such as
                ' 40000, so the setter fails instead of storing a wrapped value.
                Me.mMC = New Short?(CShort(Value.Value))
            End If
        End Set
    End Property
    Public Property MCLongName() As String
        Get
            Return mMCLongName
        End Get
        Set(ByVal Value As String)
            mMCLongName = Value
        End Set
    End Property
    Public Property MCShortName() As String
        Get
            Return mMCShortName
        End Get
        Set(ByVal Value As String)
            mMCShortName = Value
        End Set
    End Property
    Public Property MCHtmlForecolor() As String
        Get
            Return mMCHtmlForecolor
        End Get
        Set(ByVal Value As String)
            mMCHtmlForecolor = Value
        End Set
    End Property
    Public Property MCHtmlBackcolor() As String
        Get
            Return mMCHtmlBackcolor
        End Get
        Set(ByVal Value As String)
            mMCHtmlBackcolor = Value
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
