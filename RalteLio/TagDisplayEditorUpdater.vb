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

        Dim tde1_editmode As Boolean = tde1.IsInEditMode
        Dim tde2_editmode As Boolean = tde2.IsInEditMode

        ' An open edit is ended before the swap, so its pending values move with the swap.
        If tde1_editmode Then tde1.EndEdit()
        If tde2_editmode Then tde2.EndEdit()

        ' swap every ITagDisplay property
        TagDisplayUpdater.SwapTagDisplayProperties(tde1, tde2)

        ' swap every RalteLio.TagDisplayEditor property

        ' Xor is true only when the modes differ.
        If (tde1_editmode Xor tde2_editmode) Then
            ' one is in edit mode, 1 not
            ' swap the edit modes
            If tde1_editmode Then
                ' BeginEdit runs after the property swap above, so the form fills from the values
                ' just swapped in.
                tde2.BeginEdit()
            Else
                tde1.BeginEdit()
            End If
        ElseIf tde1_editmode Then
            ' both are in edit mode, so both edits reopen on the values swapped in
            tde1.BeginEdit()
            tde2.BeginEdit()
        End If



    End Sub

End Class
