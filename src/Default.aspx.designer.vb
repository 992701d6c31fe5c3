Partial Class AppClass1

    '''<summary>
    '''FB_HF_CurrentForm control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents FB_HF_CurrentForm As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''FooBasicWebLibrary1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents FooBasicWebLibrary1 As Global.FooBasicWebLibrary.FooBasicWebLibrary

    '''<summary>
    '''FooBasicParent_UpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents FooBasicParent_UpdatePanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Label1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Popup1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Popup1 As Global.FooBasicPopupWin.FooBasicPopupWin

    '''<summary>
    '''Popup1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Popup1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''btnSignout control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnSignout As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnSignout_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnSignout_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''btnSignIn control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnSignIn As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnSignIn_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnSignIn_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label7_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label7_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''HyperLink1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents HyperLink1 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''HyperLink1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents HyperLink1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Image3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image3 As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Image3_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image3_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''btnMemberArea control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnMemberArea As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnMemberArea_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents btnMemberArea_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Menu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Menu1 As Global.System.Web.UI.WebControls.Menu

    '''<summary>
    '''Label17 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label17 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label17_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label17_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''MyUsersTableDatasource control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents MyUsersTableDatasource As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''MyUsersTableDatasource_Device control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents MyUsersTableDatasource_Device As Global.FooBasicWebDataControl.FooBasicWebDataControl

    '''<summary>
    '''Label18 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label18 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label18_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label18_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Image4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image4 As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Image4_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image4_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button6 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button6_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button6_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtUserID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtUserID As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtUserID_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtUserID_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtPassword control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtPassword As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtPassword_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtPassword_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button8 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button8_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button8_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label4_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label4_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label5_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label5_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label6_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label6_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Image1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image1 As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Image1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Timer1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Timer1 As Global.System.Web.UI.Timer

    '''<summary>
    '''Timer1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Timer1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''HyperLink2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents HyperLink2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''HyperLink2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents HyperLink2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry6 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry6_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry6_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry7 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry7_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry7_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button4 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button4_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button4_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label3_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label3_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label16 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label16 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label16_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label16_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button5 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button5_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button5_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label8_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label8_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label9_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label9_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label10 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label10_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label10_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label11 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label11_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label11_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label12 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label12_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label12_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label13 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label13 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label13_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label13_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button1 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button2 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Image2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image2 As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Image2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Image2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtUser control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtUser_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtUser_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtPass control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtPass As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtPass_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtPass_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtEmailAddress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtEmailAddress As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtEmailAddress_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtEmailAddress_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtSecQuestion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtSecQuestion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSecQuestion_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtSecQuestion_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''txtSecAnswer control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtSecAnswer As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSecAnswer_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents txtSecAnswer_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Timer2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Timer2 As Global.System.Web.UI.Timer

    '''<summary>
    '''Timer2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Timer2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label14 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label14 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label14_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label14_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry1 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry1_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry1_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry2 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry2_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry2_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry3 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry3_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry3_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry4 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry4_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry4_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''RequireEntry5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry5 As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RequireEntry5_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents RequireEntry5_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Label15 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label15 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label15_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Label15_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''Button3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button3 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button3_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents Button3_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent

    '''<summary>
    '''lblMsg control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents lblMsg As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblMsg_RefreshNow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents lblMsg_RefreshNow As Global.FooBasicFormContent.FooBasicFormContent
End Class
