' Lets a security administrator choose a site, find a user account or security group, and edit
' that member's View and Modify access to each password in the session's current password list.
' Page_Load runs only on the first request: it checks the session and admin role, copies the
' strength policy into Session and fills the site combo. Selecting a search result loads the
' member's current access into the visible lists and into hidden copies; the Grant and Revoke
' buttons change only the visible lists. SavePasswordPermissions treats the hidden copies as the
' saved baseline and turns each difference into a remove or grant call. The expected order is
' site, search, select result, move entries, save; changing the site or the search type clears
' every list, hidden copies included.
Imports System.Drawing
Imports Telerik.Web.UI
Imports Passwordstate

Partial Class admin_passwords_bulkpermissionspasswords
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Setup runs once, on the first request. Later events rely on the site combo, the Session
    ''' values and the list contents that earlier requests left behind.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then

            ' Called with this page's path before any Session value below is read.
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine & Common.ReturnCSSStyling()

            ' The list's display name is kept in Session("PasswordList"). SavePasswordPermissions
            ' passes it to every remove, grant, reset-recommendation and delta-report call. It is
            ' fetched without a permission check, before the role test below.
            Session("PasswordList") = PasswordList.ReturnPasswordListNameWithoutPermissionCheck(Session("PasswordListID"))

            If SecurityAdmin.QueryIfSecurityAdminRole("PS Password Lists") = False Then
                ' Passing True ends the response, so a user without the role never reaches the
                ' policy lookup or the site list.
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            ' So we can query password strength policy
            QueryPasswordStrengthPolicy(Session("PasswordStrengthPolicyID"))

            QuerySites()
        End If

    End Sub


    ''' <summary>
    ''' Wraps the single policy ID in a one-element array for the lookup, then copies the policy's
    ''' columns into Session keys of the same names. When no row comes back, it records where the
    ''' lookup failed and redirects.
    ''' </summary>
    Sub QueryPasswordStrengthPolicy(ByVal PasswordStrengthPolicyID As Integer)

        Dim objData As DataTable
        objData = New DataTable

        Dim objRow As DataRow

        Dim PasswordStrengthPolicyIDArray(0) As String

        ' The Integer is stored in a String element, so an ID of 3 is passed as "3".
        PasswordStrengthPolicyIDArray(0) = PasswordStrengthPolicyID

        objData = PasswordStrengthPolicy.QueryPasswordStrengthPolicy(PasswordStrengthPolicyIDArray)

        If objData.Rows.Count = 0 Then

            ' Stores a string of the form "Page = <path>, Method = QueryPasswordStrengthPolicy" in
            ' Session("FunctionCall").
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod.Name.ToString
            ' False leaves the response running, so Page_Load still goes on to QuerySites before
            ' the redirect takes effect at the end of the request.
            Response.Redirect("/error/recordnotfound.aspx", False)

        Else

            ' Each row overwrites the same keys. If several rows came back, the last row's values
            ' remain.
            For Each objRow In objData.Rows
                Session("MinimumLowerCaseCharacters") = objRow.Item("MinimumLowerCaseCharacters")
                Session("MinimumUpperCaseCharacters") = objRow.Item("MinimumUpperCaseCharacters")
                Session("MinimumNumericCharacters") = objRow.Item("MinimumNumericCharacters")
                Session("MinimumSymbolCharacters") = objRow.Item("MinimumSymbolCharacters")
                Session("PreferredPasswordLength") = objRow.Item("PreferredPasswordLength")
                Session("RequiresUpperAndLowerCase") = objRow.Item("RequiresUpperAndLowerCase")
                Session("CalculationWeightings") = objRow.Item("CalculationWeightings")
                Session("PasswordStrengthCompliance") = objRow.Item("PasswordStrengthCompliance")
                Session("ComplianceMandatory") = objRow.Item("ComplianceMandatory")
            Next 'objRow   

        End If

        objData.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the Sites combo. An internal session (SiteID "0") gets only the "Internal" entry. Any
    ''' other session loads every site location, using a single empty-string filter, and keeps only
    ''' the row whose SiteID matches its own. For example, with SiteID "4" the combo becomes
    ''' Internal (0) followed by site 4.
    ''' </summary>
    Sub QuerySites()

        ' Session("SiteID") is compared as a string against "0".
        If Session("SiteID") <> "0" Then

            Dim row As DataRow
            Dim data As DataTable = SiteLocation.QuerySiteLocations(New String() {""})

            Dim x As Integer

            x = 0

            For Each row In data.Rows

                ' Only the session's own site passes. Other sites are never offered to a
                ' site-bound administrator.
                If Session("SiteID") = row.Item("SiteID") Then

                    Dim li As New RadComboBoxItem
                    li.Text = row.Item("SiteLocation").ToString
                    li.Value = row.Item("SiteID")
                    ' x advances with each insert, so matching rows keep their read order. The
                    ' Internal entry is then inserted ahead of them.
                    Sites.Items.Insert(x, li)

                    x = x + 1

                End If

            Next row

            data.Dispose()

        End If

        ' Add Internal Users
        Dim liInternal As New RadComboBoxItem
        liInternal.Text = "Internal"
        liInternal.Value = "0"
        ' Inserted at index 0 after the loop, so "Internal" with value "0" is always the first
        ' entry. The search methods compare this value with each row's SiteID.
        Sites.Items.Insert(0, liInternal)

        Sites.DataBind()

    End Sub


    ''' <summary>
    ''' Clears the previous results before searching. The value "User" runs the user search; any
    ''' other value runs the security group search.
    ''' </summary>
    Protected Sub SearchButton_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles SearchButton.Click

        SearchResultsListBox.Items.Clear()

        If SearchForRadioButton.SelectedValue = "User" Then
            ' The argument must be exactly "SearchResultsListBox". QueryUserAccounts only fills
            ' the search text and adds items when it matches.
            QueryUserAccounts("SearchResultsListBox")
        Else
            QuerySecurityGroups()
        End If

    End Sub


    Protected Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click

        Response.Redirect("default.aspx")

    End Sub


    ''' <summary>
    ''' Does nothing when the search box is empty. "*" is sent as an empty search string; any other
    ''' text is passed as typed. Only rows whose SiteID string equals the selected site value are
    ''' listed, so "Internal" (0) lists users with SiteID 0. Each item's value is the UserID, and
    ''' its attributes carry MemberType "User Account" and the SiteID, which the selection handler
    ''' and SavePasswordPermissions read later.
    ''' </summary>
    Sub QueryUserAccounts(ByVal strSearchResultsListBox As String)

        If SearchTextBox.Text <> "" Then

            Dim strUserID As String

            strUserID = ""

            Dim objData As DataTable
            objData = New DataTable

            Dim objRow As DataRow

            Dim liSearchItem As RadListBoxItem

            Dim blnItemAdded As Boolean = False

            ' With any other list name, strUserID stays "" and the search runs with an empty
            ' string, but no item is added.
            If strSearchResultsListBox = "SearchResultsListBox" Then

                If SearchTextBox.Text = "*" Then
                    strUserID = ""
                Else
                    strUserID = SearchTextBox.Text
                End If

            End If

            objData = Passwordstate.User.SearchForUsers(strUserID, False, True)

            If objData.Rows.Count = 0 Then


            Else

                For Each objRow In objData.Rows

                    ' List Internal or Site Location Users
                    If Sites.SelectedValue = objRow.Item("SiteID").ToString() Then

                        ' Set for any row on the selected site, even if the item ends up disabled.
                        blnItemAdded = True


                        ' Text is "FirstName Surname" and value is the UserID. The selection
                        ' handler passes the UserID to QueryPasswordAccessForUser, and
                        ' SavePasswordPermissions passes it as the member to remove or grant. The
                        ' tooltip reads "FirstName Surname (UserID)".
                        liSearchItem = New RadListBoxItem(objRow.Item("FirstName").ToString & " " & objRow.Item("Surname").ToString, objRow.Item("UserID").ToString)
                        liSearchItem.ImageUrl = "~/images/useraccount_12x12.png"
                        liSearchItem.ToolTip = objRow.Item("FirstName").ToString & " " & objRow.Item("Surname").ToString & " (" & objRow.Item("UserID").ToString & ")"
                        ' The later handlers branch on this attribute, so the text must stay
                        ' exactly "User Account".
                        liSearchItem.Attributes.Add("MemberType", "User Account")
                        liSearchItem.Attributes.Add("SiteID", objRow.Item("SiteID").ToString())

                        ' don't allow us to grant ourself access to Passwords when we are in the Administration Area - following CR found in version 3.0
                        If Session("NavigatedFromAdministration") = "True" Then
                            ' When the page was reached from the Administration area, the row for
                            ' the logged-in user is compared as a string against
                            ' Session("UserID").
                            If objRow.Item("UserID").ToString() = Session("UserID") Then
                                ' The logged-in user's own entry stays listed but is disabled and
                                ' greyed in italics, and its tooltip is replaced with the reason.
                                liSearchItem.Enabled = False
                                liSearchItem.ToolTip = "Disabled as you are not allowed to grant yourself access to Password(s) via the Administration Area"
                                liSearchItem.ForeColor = Color.DarkGray
                                liSearchItem.BackColor = Color.Transparent
                                liSearchItem.BorderColor = Color.Transparent
                                liSearchItem.Font.Italic = True
                            End If
                        End If

                        ' Add search result to Access Search Results listbox, if filtering is required
                        If strSearchResultsListBox = "SearchResultsListBox" Then

                            SearchResultsListBox.Items.Add(liSearchItem)

                        End If

                    End If

                Next 'objRow

            End If

            objData.Dispose()

            ' The status label is only written when no row matched. A message from an earlier
            ' search is not reset when matches are found.
            If blnItemAdded = False Then
                StatusLabel.Text = "Status: No user details found"
            End If

        End If

    End Sub


    ''' <summary>
    ''' Follows the same pattern as the user search, but for security groups. "*" becomes an empty
    ''' search string. Rows are filtered to the selected site. Each item's value and its
    ''' SecurityGroupID attribute both hold the group ID. MemberType is "Active Directory Security
    ''' Group" or "Local Security Group", depending on the ADSecurityGroup column.
    ''' </summary>
    Sub QuerySecurityGroups()

        If SearchTextBox.Text <> "" Then

            Dim strText As String

            strText = ""

            Dim objData As DataTable
            objData = New DataTable
            Dim blnItemAdded As Boolean = False

            Dim objRow As DataRow

            Dim liSearchItem As RadListBoxItem
            Dim blnIsUserInSecurityGroup As Boolean

            If SearchTextBox.Text = "*" Then
                strText = ""
            Else
                strText = SearchTextBox.Text
            End If

            ' The second argument, False, is passed unchanged to the search.
            objData = SecurityGroup.SearchForSecurityGroups(strText, False)

            If objData.Rows.Count = 0 Then


            Else

                For Each objRow In objData.Rows

                    ' List Internal or Site Location Users
                    If Sites.SelectedValue = objRow.Item("SiteID").ToString() Then

                        blnItemAdded = True


                        liSearchItem = New RadListBoxItem(objRow.Item("SecurityGroupName").ToString, objRow.Item("SecurityGroupID").ToString)

                        ' The column is compared through ToString, so only a value that prints as
                        ' "True" counts as an AD group. A DBNull prints as "" and is treated as a
                        ' local group.
                        If objRow.Item("ADSecurityGroup").ToString() = "True" Then
                            liSearchItem.ImageUrl = "~/images/securitygroups_12x12.png"
                            liSearchItem.ToolTip = "Active Directory Security Group"

                            liSearchItem.Attributes.Add("MemberType", "Active Directory Security Group")
                            liSearchItem.Attributes.Add("SecurityGroupID", objRow.Item("SecurityGroupID"))
                        Else
                            liSearchItem.ImageUrl = "~/images/securitygroupslocal_12x12.png"
                            liSearchItem.ToolTip = "Local Security Group"

                            liSearchItem.Attributes.Add("MemberType", "Local Security Group")
                            liSearchItem.Attributes.Add("SecurityGroupID", objRow.Item("SecurityGroupID"))
                        End If

                        ' don't allow us to grant ourself access to Passwords when we are in the Administration Area - following CR found in version 3.0
                        If Session("NavigatedFromAdministration") = "True" Then

                            ' Check if user is in membership of this SG
                            blnIsUserInSecurityGroup = SecurityGroup.QueryIfUserExistsInSecurityGroupsMembership(objRow.Item("SecurityGroupID"), Session("UserID"))

                            ' This check runs only in the Administration case and costs one
                            ' membership query per listed group. A group that contains the
                            ' logged-in user is shown disabled, so the admin cannot reach their
                            ' own access through it.
                            If blnIsUserInSecurityGroup = True Then

                                liSearchItem.Enabled = False
                                liSearchItem.ToolTip = "Disabled as you are not allowed to grant yourself access to Passwords via the Administration Area - you're a member of this Security Group"
                                liSearchItem.ForeColor = Color.DarkGray
                                liSearchItem.BackColor = Color.Transparent
                                liSearchItem.BorderColor = Color.Transparent
                                liSearchItem.Font.Italic = True

                            End If

                        End If

                        ' Added after the AD/local branch so every group item carries a SiteID,
                        ' just as user items do.
                        liSearchItem.Attributes.Add("SiteID", objRow.Item("SiteID").ToString())

                        ' Disabled groups are still added, so the admin can see the group and why
                        ' it is blocked.
                        SearchResultsListBox.Items.Add(liSearchItem)

                    End If

                Next 'objRow

            End If

            objData.Dispose()

            If blnItemAdded = False Then
                StatusLabel.Text = "Status: No Security Group found"
            End If

        End If

    End Sub


    ''' <summary>
    ''' Walks the available list from last to first and, for each selected entry, adds the list's
    ''' selected item to the View list. Then it sorts and clears the selection. An entry in the View
    ''' list that is absent from Hidden_ViewPasswordsAccessListBox is granted "V" on save.
    ''' </summary>
    Protected Sub GrantViewButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrantViewButton.Click

        For i = AvailablePasswordLists.Items.Count - 1 To 0 Step -1
            If AvailablePasswordLists.Items.Item(i).Selected = True Then
                ViewPasswordsAccessListBox.Items.Add(AvailablePasswordLists.SelectedItem)
            End If
        Next
        ViewPasswordsAccessListBox.SortItems()
        ViewPasswordsAccessListBox.ClearSelection()

    End Sub


    ''' <summary>
    ''' Same as the View grant, but targets the Modify list. New entries there are granted "M" on
    ''' save.
    ''' </summary>
    Protected Sub GrantModifyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrantModifyButton.Click

        For i = AvailablePasswordLists.Items.Count - 1 To 0 Step -1
            If AvailablePasswordLists.Items.Item(i).Selected = True Then
                ModifyPasswordsAccessListBox.Items.Add(AvailablePasswordLists.SelectedItem)
            End If
        Next
        ModifyPasswordsAccessListBox.SortItems()
        ModifyPasswordsAccessListBox.ClearSelection()

    End Sub


    ''' <summary>
    ''' Puts the selected View entry back into the available list. Once it is missing from the View
    ''' list but still in the hidden View copy, saving removes that access using the hidden item's
    ''' PasswordACLID.
    ''' </summary>
    Protected Sub RevokeViewButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RevokeViewButton.Click

        For i = ViewPasswordsAccessListBox.Items.Count - 1 To 0 Step -1
            If ViewPasswordsAccessListBox.Items.Item(i).Selected = True Then
                AvailablePasswordLists.Items.Add(ViewPasswordsAccessListBox.SelectedItem)
            End If
        Next
        AvailablePasswordLists.SortItems()
        AvailablePasswordLists.ClearSelection()

    End Sub


    ''' <summary>
    ''' Same as the View revoke, but for the Modify list and its hidden copy.
    ''' </summary>
    Protected Sub RevokeModifyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RevokeModifyButton.Click

        For i = ModifyPasswordsAccessListBox.Items.Count - 1 To 0 Step -1
            If ModifyPasswordsAccessListBox.Items.Item(i).Selected = True Then
                AvailablePasswordLists.Items.Add(ModifyPasswordsAccessListBox.SelectedItem)
            End If
        Next
        AvailablePasswordLists.SortItems()
        AvailablePasswordLists.ClearSelection()

    End Sub


    ''' <summary>
    ''' Writes all differences first, then redirects. The single-argument Redirect ends the
    ''' response, so nothing runs after it.
    ''' </summary>
    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        SavePasswordPermissions()

        Response.Redirect("default.aspx")

    End Sub


    ''' <summary>
    ''' Works out the expiry settings once, then makes four passes. The first two remove access:
    ''' entries in a hidden copy that are gone from their visible list. The last two grant access:
    ''' entries in a visible list that are absent from its hidden copy, with "V" or "M". Removals
    ''' run before grants, so moving a password from View to Modify removes the V entry and then
    ''' grants M. Example: hidden View {10, 11} and visible View {11, 12} removes 10 and grants 12.
    ''' Every pass reads the member from the selected search result, so one must be selected
    ''' whenever a difference exists.
    ''' </summary>
    Sub SavePasswordPermissions()

        Dim dataRecords As DataTable
        Dim enablePasswordExpiration As Boolean
        Dim timeBasedOption, strResetPasswordExpiration, strMemberType As String
        Dim intIndex_ViewPasswordsAccessListBox, intIndex_ModifyPasswordsAccessListBox As Integer

        enablePasswordExpiration = False
        timeBasedOption = TimeBasedRadioList.SelectedValue
        strResetPasswordExpiration = ""
        dataRecords = New DataTable

        ' If we're granting access to Passwords we need to collect the value of ResetPasswordAccessExpires 
        ' otherwise the validation will fail on server and not be captured on client
        If timeBasedOption = "Expires_Never" Then
            ' With "Expires_Never", the reset-on-expiry checkbox is ignored and False is sent to
            ' every grant.
            enablePasswordExpiration = False
        Else
            enablePasswordExpiration = ResetPasswordAccessExpires.Checked
        End If

        ' The day, hour and minute validators are enabled only for "Expires_In".
        ' strResetPasswordExpiration stays "" for "Expires_Never".
        Select Case timeBasedOption
            Case "Expires_Never"
                Validator_TBA_Expires_In_Days.Enabled = False
                Validator_TBA_Expires_In_Hours.Enabled = False
                Validator_TBA_Expires_In_Minutes.Enabled = False

            Case "Expires_In"
                Validator_TBA_Expires_In_Days.Enabled = True
                Validator_TBA_Expires_In_Hours.Enabled = True
                Validator_TBA_Expires_In_Minutes.Enabled = True

                ' Adds days, then hours, then minutes to the current date and time, converting to
                ' a string between steps. For example, 1 day, 2 hours and 30 minutes from 09:00
                ' gives 11:30 the next day. CInt needs numeric text; the radio-list handler puts
                ' "0" into boxes it disables.
                strResetPasswordExpiration = CStr(DateAdd("d", CInt(TBA_Expires_In_Days.Text), Common.GetCurrentDateTime()))

                ' DateAdd parses the string from the previous step back into a date, so the round
                ' trip depends on the current culture's date format.
                strResetPasswordExpiration = CStr(DateAdd("h", CInt(TBA_Expires_In_Hours.Text), strResetPasswordExpiration))

                ' In DateAdd, "n" means minutes; "m" would add months.
                strResetPasswordExpiration = CStr(DateAdd("n", CInt(TBA_Expires_In_Minutes.Text), strResetPasswordExpiration))

            Case "Expires_At"
                Validator_TBA_Expires_In_Days.Enabled = False
                Validator_TBA_Expires_In_Hours.Enabled = False
                Validator_TBA_Expires_In_Minutes.Enabled = False

                ' Joins the date picker's value, a space, the time picker's hour and minute, and
                ' ":00", then parses the result with CDate and stores it back as a string. Hour
                ' and minute are not zero-padded, so hour 9 and minute 5 give "9:5:00".
                Dim dateArray(5) As String
                dateArray(0) = TBA_Expires_At_Date.SelectedDate
                dateArray(1) = " "
                dateArray(2) = Hour(TBA_Expires_At_Time.SelectedDate)
                dateArray(3) = ":"
                dateArray(4) = Minute(TBA_Expires_At_Time.SelectedDate)
                dateArray(5) = ":00"
                strResetPasswordExpiration = CDate(String.Concat(dateArray))

        End Select


        ' First pass: View access removals, checked against the baseline loaded when the search
        ' result was selected.
        For intIndex_ViewPasswordsAccessListBox = Hidden_ViewPasswordsAccessListBox.Items.Count - 1 To 0 Step -1

            ' The visible View list is searched by numeric value for the hidden entry's
            ' PasswordID. A miss means the admin revoked View access.
            If ListBoxContains(ViewPasswordsAccessListBox, Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value) = False Then

                ' Removed permissions - Run a query first so we can capture original details for -delta- permissions report
                If Session("Delta Permissions Report") = True Then
                    ' The ACL snapshot is taken before the removal, so the delta report receives
                    ' the state as it was before the change.
                    dataRecords = Password.QueryPasswordsACL(Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordListID"))
                End If

                ' The member type comes from the selected search result, not from the password
                ' entry. It decides which argument slot receives the member ID.
                strMemberType = SearchResultsListBox.SelectedItem.Attributes.Item("MemberType")

                If strMemberType = "User Account" Then
                    ' Passes the hidden item's PasswordACLID, the PasswordID, the password's
                    ' title, the list ID and the list name. The UserID goes in the sixth argument,
                    ' with "" in the seventh.
                    Password.RemovePasswordAccess(Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), SearchResultsListBox.SelectedValue, "")
                    ' Follows each removal, with the same list, password ID and title.
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, "")
                ElseIf strMemberType = "Active Directory Security Group" Then
                    ' For both kinds of security group, the sixth argument is empty and the
                    ' SecurityGroupID goes in the seventh.
                    Password.RemovePasswordAccess(Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), "", SearchResultsListBox.SelectedValue)
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, "")
                ElseIf strMemberType = "Local Security Group" Then
                    Password.RemovePasswordAccess(Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), "", SearchResultsListBox.SelectedValue)
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, "")
                End If

                If Session("Delta Permissions Report") = True Then
                    ' Receives the snapshot taken before the change. If the report is off,
                    ' dataRecords is never refreshed, but it is not used either.
                    PasswordList.GenerateDeltaPermissionsReport(Session("PasswordListID"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, dataRecords, False)
                End If

            End If

        Next intIndex_ViewPasswordsAccessListBox


        ' Second pass: the same removal logic, applied to the Modify list and its hidden copy.
        For intIndex_ModifyPasswordsAccessListBox = Hidden_ModifyPasswordsAccessListBox.Items.Count - 1 To 0 Step -1

            If ListBoxContains(ModifyPasswordsAccessListBox, Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value) = False Then

                ' Removed permissions - Run a query first so we can capture original details for -delta- permissions report
                If Session("Delta Permissions Report") = True Then
                    dataRecords = Password.QueryPasswordsACL(Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordListID"))
                End If

                strMemberType = SearchResultsListBox.SelectedItem.Attributes.Item("MemberType")

                If strMemberType = "User Account" Then
                    Password.RemovePasswordAccess(Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), SearchResultsListBox.SelectedValue, "")
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, "")
                ElseIf strMemberType = "Active Directory Security Group" Then
                    Password.RemovePasswordAccess(Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), "", SearchResultsListBox.SelectedValue)
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, "")
                ElseIf strMemberType = "Local Security Group" Then
                    Password.RemovePasswordAccess(Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Attributes.Item("PasswordACLID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordListID"), Session("PasswordList"), "", SearchResultsListBox.SelectedValue)
                    Email.RecommendPasswordReset(Session("PasswordListID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, "")
                End If

                If Session("Delta Permissions Report") = True Then
                    PasswordList.GenerateDeltaPermissionsReport(Session("PasswordListID"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordList"), Hidden_ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, dataRecords, False)
                End If

            End If

        Next intIndex_ModifyPasswordsAccessListBox

        ' Third pass: entries in the visible View list that are missing from the hidden copy are
        ' new grants with permission "V".
        For intIndex_ViewPasswordsAccessListBox = ViewPasswordsAccessListBox.Items.Count - 1 To 0 Step -1

            If ListBoxContains(Hidden_ViewPasswordsAccessListBox, ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value) = False Then

                ' Added permissions - Run a query first so we can capture original details for -delta- permissions report
                If Session("Delta Permissions Report") = True Then
                    ' The snapshot is taken before the grant, so the delta report can compare the
                    ' earlier ACL with the new one.
                    dataRecords = Password.QueryPasswordsACL(ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordListID"))
                End If

                strMemberType = SearchResultsListBox.SelectedItem.Attributes.Item("MemberType")

                ' For User Accounts from the External Site Password List
                If strMemberType = "User Account" Then
                    ' A user grant passes "" as the display-name argument; group grants pass the
                    ' selected result's text. The expiry string, the expires-on-change checkbox,
                    ' the notes, one-time access and the expiry flag are shared by every grant in
                    ' this save.
                    If Password.GrantPasswordAccess("User Account", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordList"), "", "V", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                    End If
                ElseIf strMemberType = "Active Directory Security Group" Then
                    If Password.GrantPasswordAccess("Active Directory Security Group", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordList"), SearchResultsListBox.SelectedItem.Text, "V", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                    End If
                Else
                    ' For Local Security Groups from the External Site Password List
                    If strMemberType = "Local Security Group" Then
                        If Password.GrantPasswordAccess("Local Security Group", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, Session("PasswordList"), SearchResultsListBox.SelectedItem.Text, "V", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                        End If
                    End If
                End If

                If Session("Delta Permissions Report") = True Then
                    PasswordList.GenerateDeltaPermissionsReport(Session("PasswordListID"), ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Value, Session("PasswordList"), ViewPasswordsAccessListBox.Items(intIndex_ViewPasswordsAccessListBox).Text, dataRecords, False)
                End If

            End If

        Next intIndex_ViewPasswordsAccessListBox

        ' Fourth pass: the same grant logic for the Modify list, with permission "M".
        For intIndex_ModifyPasswordsAccessListBox = ModifyPasswordsAccessListBox.Items.Count - 1 To 0 Step -1

            If ListBoxContains(Hidden_ModifyPasswordsAccessListBox, ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value) = False Then

                ' Added permissions - Run a query first so we can capture original details for -delta- permissions report
                If Session("Delta Permissions Report") = True Then
                    dataRecords = Password.QueryPasswordsACL(ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordListID"))
                End If

                strMemberType = SearchResultsListBox.SelectedItem.Attributes.Item("MemberType")

                ' For User Accounts from the External Site Password List
                If strMemberType = "User Account" Then
                    If Password.GrantPasswordAccess("User Account", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordList"), "", "M", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                    End If
                ElseIf strMemberType = "Active Directory Security Group" Then
                    If Password.GrantPasswordAccess("Active Directory Security Group", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordList"), SearchResultsListBox.SelectedItem.Text, "M", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                    End If
                Else
                    ' For Local Security Groups from the External Site Password List
                    If strMemberType = "Local Security Group" Then
                        If Password.GrantPasswordAccess("Local Security Group", SearchResultsListBox.SelectedValue, Session("PasswordListID"), ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, Session("PasswordList"), SearchResultsListBox.SelectedItem.Text, "M", strResetPasswordExpiration, TBA_AccessExpiresOnPasswordChange.Checked, AccessNotes.Text, OneTimeAccess.Checked, enablePasswordExpiration) = True Then
                        End If
                    End If
                End If


                If Session("Delta Permissions Report") = True Then
                    PasswordList.GenerateDeltaPermissionsReport(Session("PasswordListID"), ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Value, Session("PasswordList"), ModifyPasswordsAccessListBox.Items(intIndex_ModifyPasswordsAccessListBox).Text, dataRecords, False)
                End If

            End If

        Next intIndex_ModifyPasswordsAccessListBox

        dataRecords = Nothing

    End Sub


    ''' <summary>
    ''' Linear scan that reports whether any item's Value equals intValue. It keeps scanning after a
    ''' match and returns False for an empty list. Callers pass item Value strings, which are
    ''' converted to Integer on the way in, so each value must be numeric. The comparison is
    ''' numeric, so "7" matches 7.
    ''' </summary>
    Protected Function ListBoxContains(ByVal myRadListBox As RadListBox, ByVal intValue As Integer) As Boolean

        Dim blnFound As Boolean = False
        Dim intIndex As Integer

        For intIndex = 0 To myRadListBox.Items.Count - 1
            If myRadListBox.Items(intIndex).Value = intValue Then
                blnFound = True
            End If
        Next intIndex

        Return blnFound

    End Function


    ''' <summary>
    ''' Enables only the inputs for the chosen expiry mode. Number boxes that are disabled are set
    ''' to "0", and the date pickers are cleared whenever "Expires_At" is not chosen. Choosing
    ''' "Expires_In" keeps whatever numbers were already in the boxes.
    ''' </summary>
    Protected Sub TimeBasedRadioList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeBasedRadioList.SelectedIndexChanged

        Dim timeBasedOption As String = TimeBasedRadioList.SelectedValue

        Select Case timeBasedOption
            Case "Expires_Never"
                TBA_Expires_In_Days.Enabled = False
                TBA_Expires_In_Hours.Enabled = False
                TBA_Expires_In_Minutes.Enabled = False
                TBA_Expires_At_Date.Enabled = False
                TBA_Expires_At_Time.Enabled = False

                ' Assigning the Integer 0 to Text stores the string "0".
                TBA_Expires_In_Days.Text = 0
                TBA_Expires_In_Hours.Text = 0
                TBA_Expires_In_Minutes.Text = 0
                TBA_Expires_At_Date.Clear()
                TBA_Expires_At_Time.Clear()

            Case "Expires_In"
                TBA_Expires_In_Days.Enabled = True
                TBA_Expires_In_Hours.Enabled = True
                TBA_Expires_In_Minutes.Enabled = True
                TBA_Expires_At_Date.Enabled = False
                TBA_Expires_At_Time.Enabled = False
                TBA_Expires_At_Date.Clear()
                TBA_Expires_At_Time.Clear()

            Case "Expires_At"
                TBA_Expires_In_Days.Enabled = False
                TBA_Expires_In_Hours.Enabled = False
                TBA_Expires_In_Minutes.Enabled = False
                TBA_Expires_At_Date.Enabled = True
                TBA_Expires_At_Time.Enabled = True

                TBA_Expires_In_Days.Text = 0
                TBA_Expires_In_Hours.Text = 0
                TBA_Expires_In_Minutes.Text = 0
        End Select

    End Sub


    ''' <summary>
    ''' Clears the search results, all visible lists and their hidden copies, so a save cannot
    ''' compare one member's lists against another member's baseline.
    ''' </summary>
    Protected Sub SearchForRadioButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchForRadioButton.SelectedIndexChanged

        SearchResultsListBox.Items.Clear()

        AvailablePasswordLists.Items.Clear()
        ViewPasswordsAccessListBox.Items.Clear()
        ModifyPasswordsAccessListBox.Items.Clear()
        ListAdminAccessListBox.Items.Clear()

        Hidden_ViewPasswordsAccessListBox.Items.Clear()
        Hidden_ModifyPasswordsAccessListBox.Items.Clear()
        Hidden_ListAdminAccessListBox.Items.Clear()

        ' View Details is enabled only in group mode, because its handler reads the selected
        ' item's SecurityGroupID attribute.
        If SearchForRadioButton.SelectedValue = "User" Then
            ViewDetailsButton.Enabled = False
            ViewDetailsButton.ImageUrl = "~/images/grey-view-members-16.png"
        Else
            ViewDetailsButton.Enabled = True
            ViewDetailsButton.ImageUrl = "~/images/black-view-members-16.png"
        End If

    End Sub


    ''' <summary>
    ''' User entries pass their value, the UserID. Both group types pass their SecurityGroupID
    ''' attribute. Either way, the lists and the hidden baselines are rebuilt.
    ''' </summary>
    Protected Sub SearchResultsListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchResultsListBox.SelectedIndexChanged

        If SearchResultsListBox.SelectedItem.Attributes.Item("MemberType") = "User Account" Then
            QueryPasswordAccessForUser(SearchResultsListBox.SelectedValue)
        Else
            QueryPasswordAccessForSecurityGroup(SearchResultsListBox.SelectedItem.Attributes.Item("SecurityGroupID"))
        End If

    End Sub


    ''' <summary>
    ''' Clears every list, then loads all passwords in the session's list and this user's access
    ''' rows for that list. For each password it scans every access row. A row with the same
    ''' PasswordID and "V" goes to View and the hidden View copy; "M" goes to Modify and the hidden
    ''' Modify copy. Passwords with no such row go to Available. Example: passwords 10, 11, 12 with
    ''' rows (10, V, ACL 501) and (12, M, ACL 502) give View {10}, Modify {12} and Available {11}.
    ''' </summary>
    Sub QueryPasswordAccessForUser(ByVal UserID As String)

        AvailablePasswordLists.Items.Clear()
        ViewPasswordsAccessListBox.Items.Clear()
        ModifyPasswordsAccessListBox.Items.Clear()
        ListAdminAccessListBox.Items.Clear()

        Hidden_ViewPasswordsAccessListBox.Items.Clear()
        Hidden_ModifyPasswordsAccessListBox.Items.Clear()
        Hidden_ListAdminAccessListBox.Items.Clear()

        Dim objData, objData2 As DataTable

        objData = New DataTable
        objData2 = New DataTable

        Dim objRow, objRow2 As DataRow

        Dim liPasswordsListItem, liPasswordsListItemHidden, liPasswordsAccessListItem As RadListBoxItem
        Dim blnItemAdded As Boolean
        blnItemAdded = False ' flag to mark we have added the item to the appropriate listbox

        '' so we can view all Passwords in top left listbox.
        objData = Password.QueryPasswords_Admin(Session("PasswordListID"), "")

        ' Query Password Access for User to bind listboxes to
        objData2 = Passwordstate.User.QueryPasswordAccessForUser(UserID, Session("PasswordListID"))

        If objData.Rows.Count = 0 Then


        Else

            ' The work is passwords times access rows. With no access rows at all, every password
            ' goes to Available.
            For Each objRow In objData.Rows
                ' Check if we have any Access Rights for User, based on this Site ID
                If objData2.Rows.Count = 0 Then


                Else

                    For Each objRow2 In objData2.Rows

                        ' Separate objects for the visible and hidden lists, so moving the visible
                        ' entry leaves the hidden one as the saved baseline.
                        liPasswordsListItem = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)
                        liPasswordsListItemHidden = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)

                        If objRow.Item("PasswordID").ToString = objRow2.Item("PasswordID").ToString Then

                            ' The tooltip shows the description, then on a new line the tree path
                            ' in parentheses.
                            liPasswordsListItem.ToolTip = objRow.Item("Description") & vbCr & "(Tree Path = " & objRow.Item("TreePath").ToString & ")"

                            ' Granted entries take their icon from the access row's ImageFileName.
                            ' Available entries use the password row's PasswordListImage. An empty
                            ' name falls back to the key bullet.
                            If objRow2.Item("ImageFileName").ToString = "" Then
                                liPasswordsListItem.ImageUrl = "~/images/bullet_key.png"
                            Else
                                liPasswordsListItem.ImageUrl = "/images/LookupImages/" & objRow2.Item("ImageFileName").ToString
                            End If

                            ' Only the hidden copy carries PasswordACLID. SavePasswordPermissions
                            ' reads it from there when removing access.
                            liPasswordsListItemHidden.Attributes.Add("PasswordACLID", objRow2.Item("PasswordACLID").ToString)

                            ' A matching row whose Permissions code is neither "V" nor "M" adds
                            ' nothing, so that password lands in Available.
                            If objRow2.Item("Permissions").ToString = "V" Then

                                ViewPasswordsAccessListBox.Items.Add(liPasswordsListItem)
                                Hidden_ViewPasswordsAccessListBox.Items.Add(liPasswordsListItemHidden)

                                blnItemAdded = True

                            End If

                            If objRow2.Item("Permissions").ToString = "M" Then

                                ModifyPasswordsAccessListBox.Items.Add(liPasswordsListItem)
                                Hidden_ModifyPasswordsAccessListBox.Items.Add(liPasswordsListItemHidden)

                                blnItemAdded = True

                            End If

                        End If

                    Next 'objRow2

                End If


                ' Set only by a V or M match for this password, so a password the member can
                ' already access is never offered as available.
                If blnItemAdded = False Then

                    liPasswordsAccessListItem = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)
                    liPasswordsAccessListItem.ToolTip = objRow.Item("Description") & vbCr & "(Tree Path = " & objRow.Item("TreePath").ToString & ")"

                    If objRow.Item("PasswordListImage").ToString = "" Then
                        liPasswordsAccessListItem.ImageUrl = "~/images/bullet_key.png"
                    Else
                        liPasswordsAccessListItem.ImageUrl = "/images/LookupImages/" & objRow.Item("PasswordListImage").ToString
                    End If

                    AvailablePasswordLists.Items.Add(liPasswordsAccessListItem)

                End If

                ' Reset for every password, so the flag reflects only that password's access rows.
                blnItemAdded = False

            Next 'objRow

        End If

        objData2.Dispose()
        objData.Dispose()

    End Sub


    ''' <summary>
    ''' Same as QueryPasswordAccessForUser, except the access rows come from the security group
    ''' lookup. Here tooltips show only the description, without the tree path.
    ''' </summary>
    Sub QueryPasswordAccessForSecurityGroup(ByVal SecurityGroupID As String)

        AvailablePasswordLists.Items.Clear()
        ViewPasswordsAccessListBox.Items.Clear()
        ModifyPasswordsAccessListBox.Items.Clear()
        ListAdminAccessListBox.Items.Clear()

        Hidden_ViewPasswordsAccessListBox.Items.Clear()
        Hidden_ModifyPasswordsAccessListBox.Items.Clear()
        Hidden_ListAdminAccessListBox.Items.Clear()

        Dim objData, objData2 As DataTable

        objData = New DataTable
        objData2 = New DataTable

        Dim objRow, objRow2 As DataRow

        Dim liPasswordsListItem, liPasswordsListItemHidden, liPasswordsAccessListItem As RadListBoxItem
        Dim blnItemAdded As Boolean
        blnItemAdded = False ' flag to mark we have added the item to the appropriate listbox

        '' so we can view all Passwords in top left listbox.
        objData = Password.QueryPasswords_Admin(Session("PasswordListID"), "")  ' so we can view all Passwords in top left listbox.

        ' Query Password Access for Security Group to bind listboxes to
        objData2 = Password.QueryPasswordAccessForSecurityGroup(SecurityGroupID, Session("PasswordListID"))

        If objData.Rows.Count = 0 Then


        Else

            For Each objRow In objData.Rows
                ' Check if we have any Access Rights for User, based on this Site ID
                If objData2.Rows.Count = 0 Then


                Else

                    For Each objRow2 In objData2.Rows

                        liPasswordsListItem = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)
                        liPasswordsListItemHidden = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)

                        ' PasswordIDs are compared as strings on both sides.
                        If objRow.Item("PasswordID").ToString = objRow2.Item("PasswordID").ToString Then

                            liPasswordsListItem.ToolTip = objRow.Item("Description")

                            If objRow2.Item("ImageFileName").ToString = "" Then
                                liPasswordsListItem.ImageUrl = "~/images/bullet_key.png"
                            Else
                                liPasswordsListItem.ImageUrl = "/images/LookupImages/" & objRow2.Item("ImageFileName").ToString
                            End If

                            ' As in the user version, the PasswordACLID needed for removals is
                            ' stored only on the hidden copy.
                            liPasswordsListItemHidden.Attributes.Add("PasswordACLID", objRow2.Item("PasswordACLID").ToString)

                            If objRow2.Item("Permissions").ToString = "V" Then

                                ViewPasswordsAccessListBox.Items.Add(liPasswordsListItem)
                                Hidden_ViewPasswordsAccessListBox.Items.Add(liPasswordsListItemHidden)

                                blnItemAdded = True

                            End If

                            If objRow2.Item("Permissions").ToString = "M" Then

                                ModifyPasswordsAccessListBox.Items.Add(liPasswordsListItem)
                                Hidden_ModifyPasswordsAccessListBox.Items.Add(liPasswordsListItemHidden)

                                blnItemAdded = True

                            End If

                        End If

                    Next 'objRow2

                End If


                If blnItemAdded = False Then

                    liPasswordsAccessListItem = New RadListBoxItem(objRow.Item("Title").ToString, objRow.Item("PasswordID").ToString)
                    liPasswordsAccessListItem.ToolTip = objRow.Item("Description")

                    If objRow.Item("PasswordListImage").ToString = "" Then
                        liPasswordsAccessListItem.ImageUrl = "~/images/bullet_key.png"
                    Else
                        liPasswordsAccessListItem.ImageUrl = "/images/LookupImages/" & objRow.Item("PasswordListImage").ToString
                    End If

                    AvailablePasswordLists.Items.Add(liPasswordsAccessListItem)

                End If

                ' Reset for each password, as in the user version.
                blnItemAdded = False

            Next 'objRow

        End If

        objData2.Dispose()
        objData.Dispose()

    End Sub


    ''' <summary>
    ''' Only stores the selected group's ID in Session("SecurityGroupID"). A search result must be
    ''' selected, and the button is disabled in user mode.
    ''' </summary>
    Protected Sub ViewDetailsButton_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ViewDetailsButton.Click

        Session("SecurityGroupID") = SearchResultsListBox.SelectedItem.Attributes.Item("SecurityGroupID")

    End Sub


    ''' <summary>
    ''' Changing site clears the search results, the visible lists and their hidden copies.
    ''' </summary>
    Private Sub Sites_SelectedIndexChanged(ByVal sender As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs) Handles Sites.SelectedIndexChanged

        ' Search results are cleared too, because they were filtered by the previously selected
        ' site.
        AvailablePasswordLists.Items.Clear()
        SearchResultsListBox.Items.Clear()
        ViewPasswordsAccessListBox.Items.Clear()
        ModifyPasswordsAccessListBox.Items.Clear()
        ListAdminAccessListBox.Items.Clear()

        Hidden_ViewPasswordsAccessListBox.Items.Clear()
        Hidden_ModifyPasswordsAccessListBox.Items.Clear()
        Hidden_ListAdminAccessListBox.Items.Clear()

        ' Any site other than "Internal" (value "0") disables the Modify and List Admin grant and
        ' revoke buttons and sets a tooltip explaining why. Choosing "Internal" re-enables them
        ' and clears the tooltips.
        If Sites.SelectedValue <> "0" Then
            ' Disable Modify & List Admin Paasswords
            GrantModifyButton.Enabled = False
            GrantModifyButton.ToolTip = "Remote Site Location Users are only allowed View access."

            GrantListAdminButton.Enabled = False
            GrantListAdminButton.ToolTip = "Remote Site Location Users are only allowed View access."

            RevokeModifyButton.Enabled = False
            RevokeModifyButton.ToolTip = "Remote Site Location Users are only allowed View access."

            RevokeListAdminButton.Enabled = False
            RevokeListAdminButton.ToolTip = "Remote Site Location Users are only allowed View access."
        Else
            ' Enable Modify Paasswords
            GrantModifyButton.Enabled = True
            GrantModifyButton.ToolTip = ""

            GrantListAdminButton.Enabled = True
            GrantListAdminButton.ToolTip = ""

            RevokeModifyButton.Enabled = True
            RevokeModifyButton.ToolTip = ""

            RevokeListAdminButton.Enabled = True
            RevokeListAdminButton.ToolTip = ""
        End If

    End Sub


End Class
