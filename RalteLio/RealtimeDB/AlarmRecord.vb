' Holds one alarm row with settable raw fields, plus read-only properties that derive display text
' and state from them. SeverityTextLocalized maps the severity enum to fixed English words. The
' date texts show only the time of day. IsAckRequired depends on the numeric order of the severity
' values, and IsActive depends on whether an inactive date has been set. The getters derive values
' only and never change stored fields.
Namespace RealtimeDB
    Public Class AlarmRecord
        Private mRecordID As String
        Private mSiteID As String
        Private mCategory As String
        Private mSeverity As AlarmSeverity
        Private mAlarmMsg As String
        Private mActiveDate As DateTime
        Private mInactiveDate As Date?
        Private mXAckData As String  ' Acknowledge date/user, PlotTStamp for DiscSummary plots

        ''' <summary>
        ''' If defined, this will be the unique ID for a single object that was created
        ''' upon specification of a UI.  NULL for many routine alarms.
        ''' </summary>
        Public Property RecordID() As String
            Get
                Return mRecordID
            End Get
            Set(ByVal value As String)
                mRecordID = value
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

        Public Property Category() As String
            Get
                Return mCategory
            End Get
            Set(ByVal Value As String)
                mCategory = Value
            End Set
        End Property
        ''' <summary>
        ''' Returns the stored category unchanged, so it reads the same as Category.
        ''' </summary>
        Public ReadOnly Property CategoryLocalized() As String
            Get
                Return mCategory
            End Get
        End Property

        Public Property Severity() As AlarmSeverity
            Get
                Return mSeverity
            End Get
            Set(ByVal Value As AlarmSeverity)
                mSeverity = Value
            End Set
        End Property
        Public ReadOnly Property SeverityTextLocalized() As String
            Get
                ' A severity value that matches no named case falls through to its integer form.
                ' For example, a stored value of 7 yields "7".
                Select Case mSeverity
                    Case AlarmSeverity.Serious
                        Return "Serious"
                    Case AlarmSeverity.Warning
                        Return "Warning"
                    Case AlarmSeverity.Info
                        Return "Info"
                    Case AlarmSeverity.LogOnly
                        Return "LogOnly"
                    Case Else
                        Return CInt(mSeverity).ToString
                End Select
            End Get
        End Property

        Public Property AlarmMsg() As String
            Get
                Return mAlarmMsg
            End Get
            Set(ByVal Value As String)
                mAlarmMsg = Value
            End Set
        End Property

        Public Property ActiveDate() As DateTime
            Get
                Return mActiveDate
            End Get
            Set(ByVal Value As DateTime)
                mActiveDate = Value
            End Set
        End Property
        Public ReadOnly Property ActiveDateText() As String
            Get
                ' The "T" format is the current culture's long time pattern, so the date part is
                ' dropped. Two alarms on different days at 14:05:30 give the same text.
                Return mActiveDate.ToString("T")
            End Get
        End Property

        Public Property InactiveDate() As Date?
            Get
                Return mInactiveDate
            End Get
            Set(ByVal Value As Date?)
                mInactiveDate = Value
            End Set
        End Property
        Public ReadOnly Property InactiveDateText() As String
            Get
                ' An unset inactive date gives Nothing, not an empty string, so bound controls
                ' show a blank value.
                If mInactiveDate.HasValue Then
                    Return mInactiveDate.Value.ToString("T")
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Property XAckData() As String
            Get
                Return mXAckData
            End Get
            Set(ByVal Value As String)
                mXAckData = Value
            End Set
        End Property


        Public ReadOnly Property IsAckRequired() As Boolean
            Get
                ' The comparison uses the enum's numeric order: Warning and every value above it
                ' need acknowledgement, and anything below does not.
                Return mSeverity >= AlarmSeverity.Warning
            End Get
        End Property

        Public ReadOnly Property IsActive() As Boolean
            Get
                ' An alarm counts as active when the inactive date is missing or equals
                ' Date.MinValue. A stored minimum date is therefore treated the same as "not yet
                ' cleared".
                Return Not mInactiveDate.HasValue OrElse mInactiveDate.Value = Date.MinValue
            End Get
        End Property

    End Class

End Namespace
