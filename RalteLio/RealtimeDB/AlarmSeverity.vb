' Lists alarm severities; members take implicit values 0 (Unknown) through 4 (Serious).
Namespace RealtimeDB
    Public Enum AlarmSeverity
        Unknown
        LogOnly
        Info
        Warning
        Serious
    End Enum
End Namespace
