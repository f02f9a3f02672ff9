Partial Public Class admin_passwords_bulkpermissionspasswords

    '''<summary>
    '''litHead control.
    '''</summary>
    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''RadCodeBlock2 control.
    '''</summary>
    Protected WithEvents RadCodeBlock2 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''Head1 control.
    '''</summary>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead

    '''<summary>
    '''RadScriptManager1 control.
    '''</summary>
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager

    '''<summary>
    '''RadAjaxManager1 control.
    '''</summary>
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager

    '''<summary>
    '''Image2 control.
    '''</summary>
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''RadTabStrip1 control.
    '''</summary>
    Protected WithEvents RadTabStrip1 As Global.Telerik.Web.UI.RadTabStrip

    '''<summary>
    '''RadCodeBlock1 control.
    '''</summary>
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''Sites control.
    '''</summary>
    Protected WithEvents Sites As Global.Telerik.Web.UI.RadComboBox

    '''<summary>
    '''Label9 control.
    '''</summary>
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''SearchTextBox control.
    '''</summary>
    Protected WithEvents SearchTextBox As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''SearchButton control.
    '''</summary>
    Protected WithEvents SearchButton As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''SearchForRadioButton control.
    '''</summary>
    Protected WithEvents SearchForRadioButton As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''VertSpacingImage1 control.
    '''</summary>
    Protected WithEvents VertSpacingImage1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''ViewDetailsButton control.
    '''</summary>
    Protected WithEvents ViewDetailsButton As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''SearchResultsListBox control.
    '''</summary>
    Protected WithEvents SearchResultsListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''RadAjaxPanel1 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel1 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''AvailablePasswordLists control.
    '''</summary>
    Protected WithEvents AvailablePasswordLists As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''RadAjaxPanel5 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel5 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''GrantViewButton control.
    '''</summary>
    Protected WithEvents GrantViewButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''RevokeViewButton control.
    '''</summary>
    Protected WithEvents RevokeViewButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''ViewPasswordsAccessListBox control.
    '''</summary>
    Protected WithEvents ViewPasswordsAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''RadAjaxPanel2 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel2 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''GrantModifyButton control.
    '''</summary>
    Protected WithEvents GrantModifyButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''RevokeModifyButton control.
    '''</summary>
    Protected WithEvents RevokeModifyButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''ModifyPasswordsAccessListBox control.
    '''</summary>
    Protected WithEvents ModifyPasswordsAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''RadAjaxPanel3 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel3 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''GrantListAdminButton control.
    '''</summary>
    Protected WithEvents GrantListAdminButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''RevokeListAdminButton control.
    '''</summary>
    Protected WithEvents RevokeListAdminButton As Global.Telerik.Web.UI.RadButton

    '''<summary>
    '''ListAdminAccessListBox control.
    '''</summary>
    Protected WithEvents ListAdminAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''RadAjaxPanel4 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel4 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''Image5 control.
    '''</summary>
    Protected WithEvents Image5 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''AccessNotes control.
    '''</summary>
    Protected WithEvents AccessNotes As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''AccessPermissionsPage control.
    '''</summary>
    Protected WithEvents AccessPermissionsPage As Global.Telerik.Web.UI.RadPageView

    '''<summary>
    '''RadCodeBlock3 control.
    '''</summary>
    Protected WithEvents RadCodeBlock3 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''Image1 control.
    '''</summary>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''TimeBasedRadioList control.
    '''</summary>
    Protected WithEvents TimeBasedRadioList As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''TBA_Expires_In_Days control.
    '''</summary>
    Protected WithEvents TBA_Expires_In_Days As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TBA_Expires_In_Hours control.
    '''</summary>
    Protected WithEvents TBA_Expires_In_Hours As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TBA_Expires_In_Minutes control.
    '''</summary>
    Protected WithEvents TBA_Expires_In_Minutes As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label8 control.
    '''</summary>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TBA_Expires_At_Date control.
    '''</summary>
    Protected WithEvents TBA_Expires_At_Date As Global.Telerik.Web.UI.RadDatePicker

    '''<summary>
    '''Label10 control.
    '''</summary>
    Protected WithEvents Label10 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TBA_Expires_At_Time control.
    '''</summary>
    Protected WithEvents TBA_Expires_At_Time As Global.Telerik.Web.UI.RadTimePicker

    '''<summary>
    '''ResetPasswordAccessExpires control.
    '''</summary>
    Protected WithEvents ResetPasswordAccessExpires As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''ResetPasswordAccessExpiresDIV control.
    '''</summary>
    Protected WithEvents ResetPasswordAccessExpiresDIV As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Image3 control.
    '''</summary>
    Protected WithEvents Image3 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''TBA_AccessExpiresOnPasswordChange control.
    '''</summary>
    Protected WithEvents TBA_AccessExpiresOnPasswordChange As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''OnPasswordChangeFieldSet control.
    '''</summary>
    Protected WithEvents OnPasswordChangeFieldSet As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Image6 control.
    '''</summary>
    Protected WithEvents Image6 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''OneTimeAccess control.
    '''</summary>
    Protected WithEvents OneTimeAccess As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''OneTimeAccessFieldset control.
    '''</summary>
    Protected WithEvents OneTimeAccessFieldset As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''TimeBasedAccessPage control.
    '''</summary>
    Protected WithEvents TimeBasedAccessPage As Global.Telerik.Web.UI.RadPageView

    '''<summary>
    '''RadMultiPage1 control.
    '''</summary>
    Protected WithEvents RadMultiPage1 As Global.Telerik.Web.UI.RadMultiPage

    '''<summary>
    '''StatusLabel control.
    '''</summary>
    Protected WithEvents StatusLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''SaveButton control.
    '''</summary>
    Protected WithEvents SaveButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''BackButton control.
    '''</summary>
    Protected WithEvents BackButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''loadingImage1 control.
    '''</summary>
    Protected WithEvents loadingImage1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''RadAjaxLoadingPanel1 control.
    '''</summary>
    Protected WithEvents RadAjaxLoadingPanel1 As Global.Telerik.Web.UI.RadAjaxLoadingPanel

    '''<summary>
    '''loadingImage2 control.
    '''</summary>
    Protected WithEvents loadingImage2 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''RadAjaxLoadingPanel2 control.
    '''</summary>
    Protected WithEvents RadAjaxLoadingPanel2 As Global.Telerik.Web.UI.RadAjaxLoadingPanel

    '''<summary>
    '''Hidden_ViewPasswordsAccessListBox control.
    '''</summary>
    Protected WithEvents Hidden_ViewPasswordsAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''Hidden_ModifyPasswordsAccessListBox control.
    '''</summary>
    Protected WithEvents Hidden_ModifyPasswordsAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''Hidden_ListAdminAccessListBox control.
    '''</summary>
    Protected WithEvents Hidden_ListAdminAccessListBox As Global.Telerik.Web.UI.RadListBox

    '''<summary>
    '''MainPanel control.
    '''</summary>
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''Validator_TBA_Expires_At_Date control.
    '''</summary>
    Protected WithEvents Validator_TBA_Expires_At_Date As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''Validator_TBA_Expires_At_Time control.
    '''</summary>
    Protected WithEvents Validator_TBA_Expires_At_Time As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''Validator_TBA_Expires_In_Days control.
    '''</summary>
    Protected WithEvents Validator_TBA_Expires_In_Days As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''Validator_TBA_Expires_In_Hours control.
    '''</summary>
    Protected WithEvents Validator_TBA_Expires_In_Hours As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''Validator_TBA_Expires_In_Minutes control.
    '''</summary>
    Protected WithEvents Validator_TBA_Expires_In_Minutes As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''ValidationSummary1 control.
    '''</summary>
    Protected WithEvents ValidationSummary1 As Global.System.Web.UI.WebControls.ValidationSummary

    '''<summary>
    '''form1 control.
    '''</summary>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Profile property.
    '''</summary>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property
End Class
