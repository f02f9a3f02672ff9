Imports System.Net

''' <summary>
''' The rules that the page's jobs rest on: who may be granted access, how Save tells changes from
''' what stayed, the call shapes of users and groups, and the business layer's filters and errors.
''' </summary>
<Collection("Site")>
Public Class RuleTests

    ''' <summary>
    ''' The same shared fixture as in PageTests; changes to settings or users are undone in Finally
    ''' blocks so other tests see the seeded data.
    ''' </summary>
    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal site As SiteFixture)
        Me.Site = site
    End Sub

    <Fact>
    Public Sub NoGrantingToOneself_DisablesTheOwnAccountAndTheGroupsOfTheAdministrator()
        ' On site 1 the administrator's own account is listed but disabled, with a tooltip saying
        ' why, while other users there stay selectable.
        Dim page As Browser = Search(ChooseSite(Site.OpenPage(), "1"), "*")
        Dim users As List(Of ListOption) = page.Options("SearchResultsListBox")
        Assert.True(users.Single(Function(o) o.Value = "corp\jadmin").Disabled)
        Assert.StartsWith("Disabled as you are not allowed to grant yourself", users.Single(Function(o) o.Value = "corp\jadmin").ToolTip)
        Assert.False(users.Single(Function(o) o.Value = "corp\rita").Disabled)
        Dim groups As List(Of ListOption) = Search(SearchFor(page, "Security Group"), "remote").Options("SearchResultsListBox")
        Assert.Equal({"Remote Admins", "Remote Staff"}, groups.Select(Function(o) o.Text))
        ' The group the administrator belongs to is disabled and the other group with a matching
        ' name is not.
        Assert.Equal({True, False}, groups.Select(Function(o) o.Disabled))
        Assert.Contains("you're a member of this Security Group", groups(0).ToolTip)
    End Sub

    <Fact>
    Public Sub Save_MovingModifyToView_RevokesModifyAndGrantsView()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "mara"), "corp\mara")
        page.Choose("ModifyPasswordsAccessListBox", "1").Click("RevokeModifyButton")
        ' Revoking Modify on list 1 and granting View on it before one Save leaves only the View
        ' row.
        page.Choose("AvailablePasswordLists", "1").Click("GrantViewButton").PostBack("SaveButton")
        Assert.Equal(HttpStatusCode.Found, page.Status)
        Assert.Equal({"1:V"}, Site.Access("UserID", "corp\mara"))
    End Sub

    <Fact>
    Public Sub Save_ForAGroup_RecordsAndRemovesTheGroupsAccess()
        Dim page As Browser = SelectResult(Search(SearchFor(Site.OpenPage(), "Security Group"), "auditors"), "2")
        page.Choose("ViewPasswordsAccessListBox", "4").Click("RevokeViewButton")
        page.Choose("AvailablePasswordLists", "1").Click("GrantViewButton").PostBack("SaveButton")
        Assert.Equal({"1:V"}, Site.Access("SecurityGroupID", 2))
        ' A group's row is keyed by SecurityGroupID and leaves UserID null.
        Assert.Equal({DBNull.Value}, Site.Row("SELECT UserID FROM PasswordsACL WHERE SecurityGroupID = 2"))
    End Sub

    <Fact>
    Public Sub Save_WithTheDeltaReportOff_MailsOnlyTheResetRecommendation()
        ' With the delta report off, a revoke still mails the reset recommendation; the Finally
        ' block turns the report back on.
        Site.Execute("UPDATE SystemSettings SET DeltaPermissionsReport = 0")
        Try
            Dim mailsBefore As List(Of String) = Site.Mails()
            SelectResult(Search(Site.OpenPage(), "nina"), "corp\nina").Choose("ViewPasswordsAccessListBox", "4").Click("RevokeViewButton").PostBack("SaveButton")
            Assert.Empty(Site.Access("UserID", "corp\nina"))
            Dim mail As String = Assert.Single(Site.Mails().Except(mailsBefore))
            Assert.Contains("Subject: Password Reset Recommended - Delta", mail)
            Assert.Contains("To: jane@test.local", mail)
        Finally
            Site.Execute("UPDATE SystemSettings SET DeltaPermissionsReport = 1")
        End Try
    End Sub

    <Fact>
    Public Sub Sites_OfAnAdministratorAtInternal_OfferOnlyInternal()
        ' An administrator placed at site 0 is offered only Internal, where one at site 1 sees
        ' both sites.
        Site.Execute("UPDATE Users SET SiteID = 0 WHERE UserID = 'corp\jadmin'")
        Try
            Assert.Equal({"Internal"}, Site.OpenPage().Texts("Sites"))
        Finally
            Site.Execute("UPDATE Users SET SiteID = 1 WHERE UserID = 'corp\jadmin'")
        End Try
    End Sub

    <Fact>
    Public Sub SearchUsers_MatchesTheAccountIdAndTheFullName()
        ' The search text matches the start of the account ID as well as the full name.
        Dim page As Browser = Search(Site.OpenPage(), "corp\ot")
        Assert.Equal({"Otto Other"}, page.Texts("SearchResultsListBox"))
        Assert.Equal({"Ingrid Inside"}, Search(page, "Ingrid Ins").Texts("SearchResultsListBox"))
    End Sub

    <Fact>
    Public Sub OpenPage_ForAListWithoutItsStrengthPolicy_RedirectsToRecordNotFound()
        ' A new Browser starts with no cookies; list 3, which lacks its strength policy, redirects
        ' with 302 to the record-not-found page.
        Dim page As Browser = New Browser(Site.BaseUrl).Open(SiteFixture.PageUrl(3))
        Assert.Equal(HttpStatusCode.Found, page.Status)
        Assert.Equal("/error/recordnotfound.aspx", page.Location)
    End Sub

End Class
