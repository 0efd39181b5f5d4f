''' <summary>
''' Static methods to swap properties between TagDisplayEditor objects during updates.
''' </summary>
''' <remarks></remarks>
Public Class TagDisplayEditorUpdater

    Private Sub New()
        ' utility class only, not meant to be instantiated
        MyBase.New()
    End Sub

    Shared Sub SwapTagDisplayEditorProperties( _
            ByVal tde1 As RalteLio.TagDisplayEditor, _
            ByVal tde2 As RalteLio.TagDisplayEditor)

        ' swap every ITagDisplay property
        TagDisplayUpdater.SwapTagDisplayProperties(tde1, tde2)

        ' swap every RalteLio.TagDisplayEditor property

        Dim tde1_editmode As Boolean = tde1.IsInEditMode
        Dim tde2_editmode As Boolean = tde2.IsInEditMode

        ' Xor is true only when the modes differ; when both match, nothing changes.
        If (tde1_editmode Xor tde2_editmode) Then
            ' one is in edit mode, 1 not
            ' swap the edit modes
            If tde1_editmode Then
                tde1.EndEdit()
                ' BeginEdit runs after the property swap above, so the form fills from the values
                ' just swapped in.
                tde2.BeginEdit()
            Else
                tde1.BeginEdit()
                tde2.EndEdit()
            End If
        Else
            ' both are in same edit mode, so nothing to do
        End If



    End Sub

End Class
