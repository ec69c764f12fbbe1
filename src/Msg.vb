''' <summary>The program's message boxes.</summary>
Module Msg

    ''' <summary>Shows the text in an error message box, right to left.</summary>
    Public Sub Err(ByVal Text As String)
        MsgBox(Text, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "خطا")
    End Sub

End Module
