''' <summary>
''' Supplies the fixed colours for showing a loss of communication: white text on a magenta
''' background.
''' </summary>
Public Class ColorConstants

    Public Shared ReadOnly Property LossOfCommBackcolor() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Magenta
        End Get
    End Property

    Public Shared ReadOnly Property LossOfCommForecolor() As System.Drawing.Color
        Get
            Return System.Drawing.Color.White
        End Get
    End Property

End Class
