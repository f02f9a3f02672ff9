<%@ page title="" language="VB" autoeventwireup="false" codefile="bulkpermissionspasswords.aspx.vb" enableEventValidation="false" inherits="admin_passwords_bulkpermissionspasswords" EnableViewState="true" ValidateRequest="false" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">

<style type="text/css">
.loadingImage
{
    float: left;
    padding-top: 5px;
    padding-left: 5px;
}
.style1
    {
        height: 25px;
    }
</style>
<link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
<script type="text/javascript" src="/App_JScript/jquery-1.12.4.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8537.min.js"></script>
<title></title>
<asp:literal id="litHead" runat="server" />
<telerik:RadCodeBlock runat="server">
<img style="display: none;" src='<%=Telerik.Web.SkinRegistrar.GetWebResourceUrl(Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png") %>' alt="" />
</telerik:RadCodeBlock>
<telerik:RadCodeBlock ID="RadCodeBlock2" runat="server">
    <script type="text/javascript">

       var listBox1;
       var listBox2;
       var listBox3;
       var listBox4;

       function pageLoad(sender, args) {
           listBox1 = $find("<%= SearchResultsListBox.ClientID %>");
           listBox2 = $find("<%= ViewPasswordsAccessListBox.ClientID %>");
           listBox3 = $find("<%= ModifyPasswordsAccessListBox.ClientID %>");
           listBox4 = $find("<%= ListAdminAccessListBox.ClientID %>");
       }

       // ################################################################
       // ################################################################
       // ################################################################
       // ################################################################
       // ################################################################
       function UserInteractions() {
       }

       UserInteractions.prototype.MoveSelectedItems =
            function (sourceListBoxID, destinationListBoxID) {

                var listBoxFrom;
                var listBoxTo;

                // Indicate that the work is in progress 
                this.EnterWorkingMode();

                // Locate the source listbox using the ClientID and retrieve the reference to it via the $find function.
                // Locate the destination listbox using the ClientID and retrieve the reference to it via the $find function.
                if (sourceListBoxID == listBox1.get_id()) {
                    listBoxFrom = listBox1;
                }
                else if (sourceListBoxID == listBox2.get_id()) {
                    listBoxFrom = listBox2;
                }
                else if (sourceListBoxID == listBox3.get_id()) {
                    listBoxFrom = listBox3;
                }
                else if (sourceListBoxID == listBox4.get_id()) {
                    listBoxFrom = listBox4;
                }

                if (destinationListBoxID == listBox2.get_id()) {
                    listBoxTo = listBox2;
                }
                else if (destinationListBoxID == listBox3.get_id()) {
                    listBoxTo = listBox3;
                }
                else if (destinationListBoxID == listBox4.get_id()) {
                    listBoxTo = listBox4;
                }

                // Get the Items collection of the source
                var itemsFrom = listBoxFrom.get_items();

                // Get the Items collection of the destination
                var itemsTo = listBoxTo.get_items();

                // Turn UI refresh for the destination off
                itemsTo.get_owner()._enableTextUpdate = false;
                itemsTo.get_owner()._enableChildUpdate = false;

                // Loop while there are items in the source with the array of selected items
                while (listBoxFrom.get_selectedItems().length) {

                    // returns and remove the last selected item in the array
                    var selectedItem = listBoxFrom.get_selectedItems().pop();

                    // Add the deta{ched item to the item collection of the destination
                    itemsTo.add(listBoxFrom.trackItem(selectedItem));
                }

                // Turn UI refresh for the destination on
                itemsTo.get_owner()._enableTextUpdate = true;
                itemsTo.get_owner()._enableChildUpdate = true;

                // Let the server know the results and let the form know that the work is done.
                this.ExitWorkingMode();
            };

        // Perform tasks when work is completed. 
        UserInteractions.prototype.ExitWorkingMode =
            function () {
                this.listBox.set_enabled(true);
            };

        // Perform tasks when work is in process.
        UserInteractions.prototype.EnterWorkingMode =
            function () {
                this.listBox.set_enabled(false);
            };


        // Server-side logic calls this method when the result is returned after the custom fetch
        function ReturnCustomItemsToClient() {
            var userInteractions = new UserInteractions();
            userInteractions.ExitWorkingMode();
        }


        // ################################################################
        // ################################################################
        // ################################################################
        // ################################################################
        // ################################################################

    </script>
</telerik:RadCodeBlock>
</head>
<body>
    <form id="form1" runat="server">
    <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600"></telerik:RadScriptManager>
        <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server">
            <AjaxSettings>
               <telerik:AjaxSetting AjaxControlID="SearchResultsListBox">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="AvailablePasswordLists" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="ViewPasswordsAccessListBox" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="ModifyPasswordsAccessListBox" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="ListAdminAccessListBox" UpdatePanelRenderMode="Inline" />

                        <telerik:AjaxUpdatedControl ControlID="Hidden_ViewPasswordsAccessListBox" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="Hidden_ModifyPasswordsAccessListBox" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="Hidden_ListAdminAccessListBox" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

               <telerik:AjaxSetting AjaxControlID="GrantViewButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

               <telerik:AjaxSetting AjaxControlID="RevokeViewButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

               <telerik:AjaxSetting AjaxControlID="GrantModifyButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

               <telerik:AjaxSetting AjaxControlID="RevokeModifyButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

               <telerik:AjaxSetting AjaxControlID="GrantListAdminButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

            </AjaxSettings>
        </telerik:RadAjaxManager>

    <table width="100%">
        <tr>
            <td class="style1" width="50%"></td>
            <td width="50%"></td>
        </tr>
    </table>

    <div id="RightPanel" style="width: 100%; overflow: auto; padding: 10px 20px 0 0;">
                    <telerik:RadAjaxPanel ID="MainPanel" runat="server">
                            <table width="100%">
                            <tr>
                                <td>

                                    <p class="note">In this section you can bulk assign permissions to a number of different Secure Groups and/or Password Lists. <br /> Firstly you will need to choose one or more items from a particular section, and then you will be able to schedule how you want the results to be processed.</p>
                                    <p style="font-weight:bold;">Clicking on the small expand/collapse icon for each of the list boxes, will give you instructions specific to that list.</p>
                                    <br />

                                    </td>
                            </tr>
                            <tr>
                                <td>

                                    <!-- Grant/Revoke Passwords List Container --> 
                                    <div id="DIV2" class="panel" style="width: 100%;"">
                                        <div class="heading">
                                            <div style="float: left; padding-top: 4px;">Set Permissions for one or more Users</div>
                                            <div class="widget" style="float: right;">
                                            <ul> 
                                                        <li class="expand"></li>
                                                      </ul>
                                            </div>
                                        </div>
                                        <div class="content" style="display: none; overflow: hidden;" >

                                        <table width="100%">
                                        <tr>
                                        <td>
                                        </td>
                                        </tr>
                                    <tr>
                                    <td width="100%">
                                    <p>If you select one or more Users and/or Templates in the list box below, and then click the appropriate button, then the system will assign access to the Password List(s) selected under the section "Passwords List Groups and Lists" below.</p>
                                    </td>
                                    </tr>
                                    </table>

                                               <table width="100%">
                                                <tr>
                                                <td width="33%" valign="top">
                                                 <telerik:RadListBox ID="SearchResultsListBox" Height="200" CheckBoxes="true" AppendDataBoundItems="true" Width="99%" Runat="server" DataCheckField="Company">
                                                    <HeaderTemplate>
                                                        Users and/or Templates
                                                    </HeaderTemplate> 
                                                 </telerik:RadListBox>
                                                 </td>
                                                 <td width="33%" valign="top" align="center">

                                                 <telerik:RadButton ID="GrantViewButton" runat="server" Height="23px" style="margin-top: 10px;" Width="130px" /><br /><br />
                                                 <telerik:RadButton ID="GrantModifyButton" runat="server" Height="23px" Width="130px" /><br /><br />
                                                 <telerik:RadButton ID="GrantListAdminButton" runat="server" Height="23px" Width="130px" /> 
                                                 </td>

                                                 <td width="33%" valign="top">
                                               
                                                 <telerik:RadListBox ID="ViewPasswordsAccessListBox" Height="200" CheckBoxes="true" AppendDataBoundItems="true" Width="99%" Runat="server" DataCheckField="Company">
                                                    <HeaderTemplate>
                                                        Currently has View Access
                                                    </HeaderTemplate> 
                                                 </telerik:RadListBox>
                                                 
                                                 <telerik:RadListBox ID="ModifyPasswordsAccessListBox" Height="200" CheckBoxes="true" AppendDataBoundItems="true" Width="99%" Runat="server" DataCheckField="Company">
                                                    <HeaderTemplate>
                                                        Currently has Modify Access
                                                    </HeaderTemplate> 
                                                 </telerik:RadListBox>

                                                 <telerik:RadListBox ID="ListAdminAccessListBox" Height="200" CheckBoxes="true" AppendDataBoundItems="true" Width="99%" Runat="server" DataCheckField="Company">
                                                    <HeaderTemplate>
                                                        Currently has Manage Access
                                                    </HeaderTemplate> 
                                                 </telerik:RadListBox>

                                                 </td>

                                                 </td>
                                                </tr>
                                                </table>

                                        </div>
                                    </div>
                                    <!-- End Grant/Revoke Passwords List Container -->

                                    </td>
                                    </tr>

                                    <tr>
                                    <td>


                                    <!-- Revoke/Grant Passwords List Container --> 
                                    <div id="InstructionsContainer" class="panel" style="width: 100%;"">
                                        <div class="heading">
                                            <div style="float: left; padding-top: 4px;">Revoke Permissions for one or more Users</div>
                                            <div class="widget" style="float: right;">
                                            <ul> 
                                                        <li class="expand"></li>
                                                      </ul>
                                            </div>
                                        </div>
                                        <div class="content" style="display: none; overflow: hidden;" >

                                    <table width="100%">
                                    <tr>
                                    <td width="100%">
                                    <p>If you select one or more Users and/or Templates in the list box below, and then click the appropriate button, then the system will revoke access to the Password List(s) selected under the section "Passwords List Groups and Lists" below.</p>
                                    
                                    </td>
                                    </tr>
                                    </table>

                                             <table width="100%">
                                                <tr>
                                                         <td width="33%" valign="top" align="center">

                                                            <telerik:RadButton ID="RevokeViewButton" runat="server" Height="23px" style="margin-top: 10px;" Width="130px" /><br /><br />
                                                            <telerik:RadButton ID="RevokeModifyButton" runat="server" Height="23px" Width="130px" /><br /><br />
                                                            <telerik:RadButton ID="RevokeListAdminButton" runat="server" Visible="false" Height="23px" Width="130px" /> 

                                                         </td>
                                                </tr>
                                                </table>

                                        </div>
                                    </div>
                                    <!-- End Revoke/Grant Passwords List Container -->

                                    </td>
                                    </tr>

                                    </table>

                        <table width="100%">
                            <tr>
                                <td style="width:100%" valign="top">

                                                    <div id="SearchOrModifyGridDiv">

                                                    <!-- Passwords List Container --> 
                                                    <div id="DIV1" style="width: 100%;"">
                                                        <div class="heading">
                                                            <div style="float: left; padding-top: 4px;">Modify Permissions for one or more Secure Groups</div>
                                                            <div class="widget" style="float: right;"><ul> 
                                                        <li class="expand"></li>
                                                      </ul></div>
                                                        </div>
                                                        <div id="OneMoreUsersGridDiv" class="content" style="display: none;" > 
                                                        <p>Or click on each individual item below to modify the permissions for that item.</p>
                                                        <telerik:RadListBox ID="AvailablePasswordLists" Height="200" CheckBoxes="true" AppendDataBoundItems="true" Width="99%" Runat="server">
                                                            <HeaderTemplate>
                                                                Password List Groups and Lists
                                                            </HeaderTemplate> 
                                                        </telerik:RadListBox>
                                                        </div>
                                                    </div>
                                                    <!-- End Passwords List Container -->

                                                    </div>
                                </td>
                            </tr>
                        </table>

                        <telerik:RadListBox ID="Hidden_ViewPasswordsAccessListBox" Runat="server" Style="display: none;" />
                        <telerik:RadListBox ID="Hidden_ModifyPasswordsAccessListBox" Runat="server" Style="display: none;" />
                        <telerik:RadListBox ID="Hidden_ListAdminAccessListBox" Runat="server" Style="display: none;" />

                    </telerik:RadAjaxPanel>

    </div>
    </form>
</body>
</html>
