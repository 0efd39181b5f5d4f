' Carries a problem message to event handlers, optionally paired with the exception that caused it
' or the XML serializer node event behind it; the Friend constructors let only this assembly raise
' it, and each constructor leaves the detail it does not take as Nothing.
Imports System.Xml.Serialization


Public Class ProblemEventArgs
    Inherits EventArgs

    Private mMsg As String
    Private mEx As Exception
    Private mNodeEventArgs As XmlNodeEventArgs

    Friend Sub New(ByVal msg As String)
        mMsg = msg
    End Sub

    Friend Sub New(ByVal msg As String, ByVal ex As Exception)
        mMsg = msg
        mEx = ex
    End Sub

    Friend Sub New(ByVal msg As String, ByVal nea As XmlNodeEventArgs)
        mMsg = msg
        mNodeEventArgs = nea
    End Sub

    Public ReadOnly Property Message() As String
        Get
            Return mMsg
        End Get
    End Property

    Public ReadOnly Property Exception() As Exception
        Get
            Return mEx
        End Get
    End Property

    Public ReadOnly Property NodeEventArgs() As XmlNodeEventArgs
        Get
            Return mNodeEventArgs
        End Get
    End Property

End Class
