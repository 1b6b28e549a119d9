Module InputDialog
    ''' <summary>Asks for a text: the text typed on OK, and "" on Cancel.</summary>
    Public Function InputBox(ByVal prompt As String, ByVal title As String, ByVal defaultResponse As String) As String
        Return Interaction.InputBox(prompt, title, defaultResponse)
    End Function
End Module
