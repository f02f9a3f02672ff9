Namespace Passwordstate

    Public Class SecurityGroup

        ''' <summary>
        ''' Security groups whose name contains the text; "" matches every group. The page passes
        ''' False for the option, whose meaning its call doesn't show; it doesn't change the search.
        ''' </summary>
        Public Shared Function SearchForSecurityGroups(ByVal SearchText As String, ByVal Option1 As Boolean) As DataTable
            Return Database.Query("SELECT SecurityGroupID, SecurityGroupName, ADSecurityGroup, SiteID FROM SecurityGroups WHERE SecurityGroupName LIKE '%' || @p0 || '%' ORDER BY SecurityGroupName", SearchText)
        End Function

        Public Shared Function QueryIfUserExistsInSecurityGroupsMembership(ByVal SecurityGroupID As Integer, ByVal UserID As String) As Boolean
            Return Database.Query("SELECT 1 FROM SecurityGroupMembership WHERE SecurityGroupID = @p0 AND UserID = @p1", SecurityGroupID, UserID).Rows.Count > 0
        End Function

    End Class

End Namespace
