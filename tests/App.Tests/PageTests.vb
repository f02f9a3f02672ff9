Imports System.Net

''' <summary>
''' One test for each job of the page, driven over HTTP against the started site.
''' </summary>
<Collection("Site")>
Public Class PageTests

    ''' <summary>
    ''' The collection's shared fixture, passed in by xUnit; every test of the Site collection runs
    ''' against this one site and database, so a test that changes rows puts them back in a Finally
    ''' block.
    ''' </summary>
    Private ReadOnly Site As SiteFixture

    Public Sub New(ByVal site As SiteFixture)
        Me.Site = site
    End Sub

    <Fact>
    Public Sub OpenPage_ShowsTheListAndTheSites_AndTurnsAwayNonAdministrators()
        Dim page As Browser = Site.OpenPage()
        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Equal("text/html; charset=utf-8", page.ContentType)
        Assert.Contains("in the Password List <strong>'Test Vault'</strong>", page.Html)
        Assert.Equal({"Internal", "Remote Office"}, page.Texts("Sites"))
        ' With no administrator roles left, the same request is redirected with 302 to the error
        ' page, and the Finally block restores the role so the other tests still open the page.
        Site.Execute("DELETE FROM SecurityAdminRoles")
        Try
            page = Site.OpenPage()
            Assert.Equal(HttpStatusCode.Found, page.Status)
            Assert.Equal("/error/nonsecurityadmin.aspx", page.Location)
        Finally
            Site.Execute("INSERT INTO SecurityAdminRoles VALUES ('corp\jadmin', 'PS Password Lists')")
        End Try
    End Sub

    <Fact>
    Public Sub SearchUsers_ListsTheChosenSitesMatches()
        ' With the first site chosen, '*' lists its five users; Rita appears only after ChooseSite
        ' moves to site 1.
        Dim page As Browser = Search(Site.OpenPage(), "*")
        Assert.Equal({"Ingrid Inside", "Ivan Inside", "Mara Mover", "Nina Noreport", "Otto Other"}, page.Texts("SearchResultsListBox"))
        Search(page, "van")
        Assert.Equal({"Ivan Inside"}, page.Texts("SearchResultsListBox"))
        Search(page, "zzz")
        Assert.Empty(page.Texts("SearchResultsListBox"))
        Assert.Contains("Status: No user details found", page.Html)
        ' The kind is set to User without posting the radio list, so only the empty search itself
        ' is tested, and it reports no match instead of listing everyone.
        Search(page.Set("SearchForRadioButton", "User"), "")
        Assert.Empty(page.Texts("SearchResultsListBox"))
        Assert.Contains("Status: No user details found", page.Html)
        Search(ChooseSite(page, "1"), "rita")
        Assert.Equal({"Rita Remote"}, page.Texts("SearchResultsListBox"))
    End Sub

    <Fact>
    Public Sub SearchSecurityGroups_TellsActiveDirectoryAndLocalGroupsApart()
        Dim page As Browser = Search(SearchFor(Site.OpenPage(), "Security Group"), "*")
        Dim groups As List(Of ListOption) = page.Options("SearchResultsListBox")
        Assert.Equal({"AD Operators", "Local Auditors"}, groups.Select(Function(o) o.Text))
        ' The tooltip is what tells an Active Directory group from a local one, as both show only
        ' their names.
        Assert.Equal({"Active Directory Security Group", "Local Security Group"}, groups.Select(Function(o) o.ToolTip))
        Search(page, "nothing like it")
        Assert.Contains("Status: No Security Group found", page.Html)
    End Sub

    <Fact>
    Public Sub SwitchSearchFor_ClearsTheLists_AndEnablesViewMembersForGroupsOnly()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "ivan"), "corp\ivan")
        Assert.True(page.IsDisabled("ViewDetailsButton"))
        ' Switching the kind empties all four lists and swaps the View Members image from grey and
        ' disabled to black and enabled, and back again for users.
        SearchFor(page, "Security Group")
        For Each list As String In {"SearchResultsListBox", "AvailablePasswordLists", "ViewPasswordsAccessListBox", "ModifyPasswordsAccessListBox"}
            Assert.Empty(page.Options(list))
        Next
        Assert.False(page.IsDisabled("ViewDetailsButton"))
        Assert.Contains("black-view-members-16.png", page.Tag("ViewDetailsButton"))
        Assert.True(SearchFor(page, "User").IsDisabled("ViewDetailsButton"))
        Assert.Contains("grey-view-members-16.png", page.Tag("ViewDetailsButton"))
    End Sub

    <Fact>
    Public Sub ChangeSite_ClearsTheLists_AndAllowsOnlyViewOffInternal()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "ivan"), "corp\ivan")
        Assert.NotEmpty(page.Options("AvailablePasswordLists"))
        ' On site 1 the Modify buttons are disabled and Grant View is not; going back to site 0
        ' enables them again.
        ChooseSite(page, "1")
        Assert.Empty(page.Options("SearchResultsListBox"))
        Assert.Empty(page.Options("AvailablePasswordLists"))
        Assert.True(page.IsDisabled("GrantModifyButton"))
        Assert.True(page.IsDisabled("RevokeModifyButton"))
        Assert.False(page.IsDisabled("GrantViewButton"))
        Assert.False(ChooseSite(page, "0").IsDisabled("GrantModifyButton"))
        Assert.EndsWith("default.aspx", page.PostBack("SaveButton").Location)
        ' Site.Access pairs a password list's value with V for view or M for modify, as granting
        ' view on 3 later gives 3:V; the site change saved nothing, so both earlier rows stay.
        Assert.Equal({"1:V", "2:M"}, Site.Access("UserID", "corp\ivan"))
    End Sub

    <Fact>
    Public Sub SelectUserOrGroup_FillsTheListsFromTheirAccess()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "ivan"), "corp\ivan")
        Assert.Equal({"Charlie", "Delta"}, page.Texts("AvailablePasswordLists"))
        Assert.Equal({"Alpha"}, page.Texts("ViewPasswordsAccessListBox"))
        Assert.Equal({"Bravo"}, page.Texts("ModifyPasswordsAccessListBox"))
        ' A group is chosen by its ID value, here 1, where a user is chosen by its account.
        SelectResult(Search(SearchFor(page, "Security Group"), "operators"), "1")
        Assert.Equal({"Alpha", "Bravo", "Delta"}, page.Texts("AvailablePasswordLists"))
        Assert.Empty(page.Options("ViewPasswordsAccessListBox"))
        Assert.Equal({"Charlie"}, page.Texts("ModifyPasswordsAccessListBox"))
    End Sub

    <Fact>
    Public Sub GrantAndRevoke_MoveSeveralPasswordsBetweenTheLists()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "otto"), "corp\otto")
        ' Two values in one Choose grant both in a single postback, and the lists show them by
        ' name whatever order they were chosen in.
        page.Choose("AvailablePasswordLists", "3", "1").Click("GrantViewButton")
        page.Choose("AvailablePasswordLists", "2", "4").Click("GrantModifyButton")
        Assert.Empty(page.Options("AvailablePasswordLists"))
        Assert.Equal({"Alpha", "Charlie"}, page.Texts("ViewPasswordsAccessListBox"))
        Assert.Equal({"Bravo", "Delta"}, page.Texts("ModifyPasswordsAccessListBox"))
        page.Choose("ViewPasswordsAccessListBox", "1", "3").Click("RevokeViewButton")
        page.Choose("ModifyPasswordsAccessListBox", "4").Click("RevokeModifyButton")
        Assert.Equal({"Alpha", "Charlie", "Delta"}, page.Texts("AvailablePasswordLists"))
        Assert.Equal({"Bravo"}, page.Texts("ModifyPasswordsAccessListBox"))
        ' Grants and revokes only move items between the page's lists; without Save nothing
        ' reaches the database, so the user still has no rows.
        Assert.Empty(Site.Access("UserID", "corp\otto"))
    End Sub

    <Fact>
    Public Sub TimeBasedAccess_EnablesAndResetsTheFieldsOfTheChosenOption()
        Dim page As Browser = ExpiresIn(Site.OpenPage())
        Assert.False(page.IsDisabled("TBA_Expires_In_Days"))
        Assert.True(page.IsDisabled("TBA_Expires_At_Date"))
        ' Choosing Expires At disables the Expires In days field and resets it from 3 to 0.
        ExpiresAt(page.Set("TBA_Expires_In_Days", "3"))
        Assert.True(page.IsDisabled("TBA_Expires_In_Days"))
        Assert.Contains("value=""0""", page.Tag("TBA_Expires_In_Days"))
        Assert.False(page.IsDisabled("TBA_Expires_At_Time"))
        ' Item 0 of the radio list is Never, as ExpiresIn uses item 1 and ExpiresAt item 2;
        ' choosing it disables the date and drops the date typed in.
        page.Set("TBA_Expires_At_Date", "2027-01-20").Set("TimeBasedRadioList", "Expires_Never").PostBack("TimeBasedRadioList_0")
        Assert.True(page.IsDisabled("TBA_Expires_At_Date"))
        Assert.DoesNotContain("2027-01-20", page.Html)
    End Sub

    <Fact>
    Public Sub Save_RevokesAndGrantsWithTheTimeBasedOptions_MailsAndReturns()
        Dim mailsBefore As List(Of String) = Site.Mails()
        ' The ID of the untouched Modify row on list 2 is kept to prove Save leaves that row in
        ' place instead of deleting and inserting it again.
        Dim keptID As Object() = Site.Row("SELECT PasswordACLID FROM PasswordsACL WHERE UserID = 'corp\ingrid' AND PasswordID = 2")
        Dim page As Browser = ExpiresIn(SelectResult(Search(Site.OpenPage(), "ingrid"), "corp\ingrid"))
        page.Choose("ViewPasswordsAccessListBox", "1").Click("RevokeViewButton")
        page.Choose("AvailablePasswordLists", "3").Click("GrantViewButton")
        page.Set("TBA_Expires_In_Days", "1").Set("TBA_Expires_In_Hours", "2").Set("TBA_Expires_In_Minutes", "30")
        page.Set("AccessNotes", "Covering for leave").Set("OneTimeAccess", "on").Set("ResetPasswordAccessExpires", "on").PostBack("SaveButton")
        Assert.Equal(HttpStatusCode.Found, page.Status)
        Assert.EndsWith("default.aspx", page.Location)
        Assert.Equal({"2:M", "3:V"}, Site.Access("UserID", "corp\ingrid"))
        Assert.Equal(keptID, Site.Row("SELECT PasswordACLID FROM PasswordsACL WHERE UserID = 'corp\ingrid' AND PasswordID = 2"))
        Dim granted As Object() = Site.Row("SELECT ExpiresAt, Notes, OneTimeAccess, ResetOnExpiry, ExpiresOnPasswordChange FROM PasswordsACL WHERE UserID = 'corp\ingrid' AND PasswordID = 3")
        ' One day, 2 hours and 30 minutes make 24*60+150 = 1590 minutes; the expiry was fixed at
        ' Save, before this line, so it lies at most 1590 minutes past now, and the 2-minute floor
        ' allows for time passed since.
        Assert.InRange(Date.Parse(granted(0)), Date.Now.AddMinutes(24 * 60 + 150 - 2), Date.Now.AddMinutes(24 * 60 + 150))
        ' ExpiresOnPasswordChange is false because its box was never set.
        Assert.Equal({"Covering for leave", True, True, False}, granted.Skip(1))
        Dim mails As List(Of String) = Site.Mails().Except(mailsBefore).ToList()
        Assert.Single(mails, Function(m) m.Contains("Subject: Password Reset Recommended - Alpha"))
        Assert.Single(mails, Function(m) m.Contains("Subject: Delta Permissions Report - Alpha") AndAlso m.Contains("Revoked: Ingrid Inside (corp\ingrid) - View"))
        Assert.Single(mails, Function(m) m.Contains("Subject: Delta Permissions Report - Charlie") AndAlso m.Contains("Granted: Ingrid Inside (corp\ingrid) - View"))
        ' Revoking Alpha gives a reset recommendation and a delta report, granting Charlie a
        ' second report, and nothing more is sent.
        Assert.Equal(3, mails.Count)
    End Sub

    <Fact>
    Public Sub Save_RecordsAnExpiryAtTheChosenDateAndTime()
        Dim page As Browser = ExpiresAt(SelectResult(Search(Site.OpenPage(), "otto"), "corp\otto"))
        page.Choose("AvailablePasswordLists", "4").Click("GrantModifyButton")
        ' The date and the time field combine into one expiry, 14:05 on that day.
        page.Set("TBA_Expires_At_Date", "2027-01-20").Set("TBA_Expires_At_Time", "14:05").Set("TBA_AccessExpiresOnPasswordChange", "on").PostBack("SaveButton")
        Assert.Equal(HttpStatusCode.Found, page.Status)
        Dim granted As Object() = Site.Row("SELECT ExpiresAt, ExpiresOnPasswordChange FROM PasswordsACL WHERE UserID = 'corp\otto' AND PasswordID = 4 AND Permissions = 'M'")
        Assert.Equal(New Date(2027, 1, 20, 14, 5, 0), Date.Parse(granted(0)))
        Assert.True(granted(1))
    End Sub

    <Fact>
    Public Sub Cancel_ReturnsToTheListWithoutSaving()
        Dim page As Browser = SelectResult(Search(Site.OpenPage(), "ivan"), "corp\ivan")
        ' BackButton leaves after the grant of 3 without saving, so Ivan keeps only his two
        ' earlier rows.
        page.Choose("AvailablePasswordLists", "3").Click("GrantViewButton").PostBack("BackButton")
        Assert.Equal(HttpStatusCode.Found, page.Status)
        Assert.EndsWith("default.aspx", page.Location)
        Assert.Equal({"1:V", "2:M"}, Site.Access("UserID", "corp\ivan"))
    End Sub

    <Fact>
    Public Sub ViewMembers_OfTheSelectedGroup_PostsBack()
        Dim page As Browser = SelectResult(Search(SearchFor(Site.OpenPage(), "Security Group"), "auditors"), "2").ClickImage("ViewDetailsButton")
        Assert.Equal(HttpStatusCode.OK, page.Status)
        ' The selected group stays selected after the postback and the page renders without an
        ' error.
        Assert.Equal("2", page.Options("SearchResultsListBox").Single(Function(o) o.Selected).Value)
        Assert.DoesNotContain("Exception", page.Html)
    End Sub

End Class

''' <summary>
''' What a user does on the page, as the postbacks that the browser sends for it.
''' </summary>
Public Module PageSteps

    Function Search(ByVal page As Browser, ByVal text As String) As Browser
        ' The search runs on the image button's click, so the text field must be set before it.
        Return page.Set("SearchTextBox", text).ClickImage("SearchButton")
    End Function

    Function SearchFor(ByVal page As Browser, ByVal kind As String) As Browser
        ' The second argument names the radio item to post back from: item 0 for User, item 1 for
        ' any other kind.
        Return page.Set("SearchForRadioButton", kind).PostBack(If(kind = "User", "SearchForRadioButton_0", "SearchForRadioButton_1"))
    End Function

    Function SelectResult(ByVal page As Browser, ByVal value As String) As Browser
        ' Choosing and posting back with the list as target does what an AutoPostBack list's
        ' onchange does.
        Return page.Choose("SearchResultsListBox", value).PostBack("SearchResultsListBox")
    End Function

    Function ChooseSite(ByVal page As Browser, ByVal siteID As String) As Browser
        Return page.Choose("Sites", siteID).PostBack("Sites")
    End Function

    Function ExpiresIn(ByVal page As Browser) As Browser
        ' Item 1 of the time-based radio list is Expires In.
        Return page.Set("TimeBasedRadioList", "Expires_In").PostBack("TimeBasedRadioList_1")
    End Function

    Function ExpiresAt(ByVal page As Browser) As Browser
        Return page.Set("TimeBasedRadioList", "Expires_At").PostBack("TimeBasedRadioList_2")
    End Function

End Module
