Namespace Passwordstate

    Public Class PasswordStrengthPolicy

        Public Shared Function QueryPasswordStrengthPolicy(ByVal PasswordStrengthPolicyIDs As String()) As DataTable
            ' The IN list takes its placeholders from ParameterList for as many values as there
            ' are IDs, and the IDs go in as the query's parameters.
            Return Database.Query("SELECT * FROM PasswordStrengthPolicy WHERE PasswordStrengthPolicyID IN (" & Database.ParameterList(0, PasswordStrengthPolicyIDs.Length) & ")", PasswordStrengthPolicyIDs)
        End Function

    End Class

End Namespace
