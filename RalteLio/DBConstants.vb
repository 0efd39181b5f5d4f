''' <summary>
''' Config and other components use these same names, so changing a string breaks the shared
''' lookups.
''' </summary>
Public Class DBConstants

    Public Shared ReadOnly Property FacilityNameLookupItemName As String
        Get
            Return "FacilityName"
        End Get
    End Property

    Public Shared ReadOnly Property ConfigClass_Lookup As String
        Get
            '-- System configuration and edit data
            '-- Read-write for CMS/DR/Web, read also by Config
            Return "C5LOOKUP"
        End Get
    End Property

    Public Shared ReadOnly Property ConfigClass_CustomWebViewDef As String
        Get
            '-- Single folder/view in RalteLio
            '-- form: object = folder/view key
            '--       configname = folder/view object text
            '--       classdata = action.viewname.threadstyle.classfilter(s)
            '-- Read-only by RalteLio, read and written by Config
            Return "C5LOOKUP-CUSTOMWEBVIEWDEF"
        End Get
    End Property

    Public Shared ReadOnly Property RealtimeMessageClass_C5DRCommand As String
        Get
            '-- Single C5DR Command
            '-- objtype = 'POST.CMD'
            Return "C5DRCOMMAND"
        End Get
    End Property


    Public Shared ReadOnly Property UIClass_UIViewXml As String
        Get
            Return "C5UIVIEWXML"
        End Get
    End Property

End Class
