Namespace Passwordstate

    Public Class SiteLocation

        ''' <summary>
        ''' The site locations with the given IDs; an empty ID among them means every site.
        ''' </summary>
        Public Shared Function QuerySiteLocations(ByVal SiteIDs As String()) As DataTable
            If SiteIDs.Contains("") Then
                Return Database.Query("SELECT SiteID, SiteLocation FROM SiteLocations ORDER BY SiteLocation")
            End If
            Return Database.Query("SELECT SiteID, SiteLocation FROM SiteLocations WHERE SiteID IN (" & Database.ParameterList(0, SiteIDs.Length) & ") ORDER BY SiteLocation", SiteIDs)
        End Function

    End Class

End Namespace
