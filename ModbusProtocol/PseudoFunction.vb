Namespace PseudoFunction

    ''' <summary>
    ''' Separator between the entries of a page description.
    ''' </summary>
    Public NotInheritable Class Character
        Public Const Section As String = "§"
    End Class

End Namespace
