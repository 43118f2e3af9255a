' Stand-in for the maker's utility library, which can't be had: only the member the program calls.
Namespace TSSIFL.Utility
    Public Class General
        Public Shared Function InStrings(ByVal value As String, ByVal values As String()) As Boolean
            Return Array.IndexOf(values, value) >= 0
        End Function
    End Class
End Namespace
