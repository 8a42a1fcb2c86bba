Namespace LocalizedText

    ''' <summary>
    ''' This class decodes nothing. The data of the hidden strings and flags is not in the
    ''' repository, so GetText returns an empty string and no flag is set.
    ''' </summary>
    Public Class FeatureFlags

        Public Shared Function GetText(ByVal id As Integer) As String
            Return ""
        End Function

        Public Shared Function IsSet(ByVal id As Integer) As Boolean
            Return False
        End Function

        Public Shared Function IsEnabled(ByVal id As Integer) As Boolean
            Return False
        End Function

    End Class

End Namespace
