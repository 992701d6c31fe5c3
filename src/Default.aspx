<%@ Page Language="C#" AutoEventWireup="false" Inherits="AppClass1" %>
<%@ Register TagPrefix="fb" Namespace="FooBasicWebLibrary" Assembly="FooBasic" %>
<%@ Register TagPrefix="fb" Namespace="FooBasicFormContent" Assembly="FooBasic" %>
<%@ Register TagPrefix="fb" Namespace="FooBasicPopupWin" Assembly="FooBasic" %>
<%@ Register TagPrefix="fb" Namespace="FooBasicWebDataControl" Assembly="FooBasic" %>
<!DOCTYPE html>
<html>
<head runat="server"><title></title></head>
<body>
<form id="main" runat="server">
<asp:ScriptManager runat="server" />
<asp:HiddenField ID="FB_HF_CurrentForm" runat="server" />
<fb:FooBasicWebLibrary ID="FooBasicWebLibrary1" runat="server" />
<asp:UpdatePanel ID="FooBasicParent_UpdatePanel1" runat="server" UpdateMode="Conditional" ChildrenAsTriggers="false"><ContentTemplate>
<fb:FooBasicFormContent ID="Label1_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label1" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Popup1_RefreshNow" runat="server"><ContentTemplate><fb:FooBasicPopupWin ID="Popup1" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="btnSignout_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="btnSignout" runat="server" Text="Sign out" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="btnSignIn_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="btnSignIn" runat="server" Text="Sign in" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label7_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label7" runat="server" Text="Back end" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="HyperLink1_RefreshNow" runat="server"><ContentTemplate><asp:LinkButton ID="HyperLink1" runat="server" Text="Create an account" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Image3_RefreshNow" runat="server"><ContentTemplate><asp:ImageButton ID="Image3" runat="server" ImageUrl="~/blank.gif" AlternateText="" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="btnMemberArea_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="btnMemberArea" runat="server" Text="Member area" /></ContentTemplate></fb:FooBasicFormContent>
<asp:Menu ID="Menu1" runat="server" RenderingMode="Table" OnMenuItemClick="menu1_MenuItemClick"><Items>
<asp:MenuItem Text="Members only" Value="RequiresAuthentication" /><asp:MenuItem Text="Open to all" Value="NoAuthentication" />
</Items></asp:Menu>
<div id="form1">
<fb:FooBasicFormContent ID="Label17_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label17" runat="server" Text="Home page" /></ContentTemplate></fb:FooBasicFormContent>
<asp:SqlDataSource ID="MyUsersTableDatasource" runat="server" />
<fb:FooBasicWebDataControl ID="MyUsersTableDatasource_Device" runat="server" />
<fb:FooBasicFormContent ID="Label18_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label18" runat="server" Text="Sign in, or create an account, to enter the member area." /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Image4_RefreshNow" runat="server"><ContentTemplate><asp:ImageButton ID="Image4" runat="server" ImageUrl="~/blank.gif" AlternateText="" /></ContentTemplate></fb:FooBasicFormContent>
</div>
<div id="frmSignin" style="display:none">
<fb:FooBasicFormContent ID="Button6_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button6" runat="server" Text="Sign in" ValidationGroup="SignIn" /><fb:FooBasicFormContent ID="Timer1_RefreshNow" runat="server"><ContentTemplate><asp:Timer ID="Timer1" runat="server" Enabled="false" /></ContentTemplate></fb:FooBasicFormContent></ContentTemplate></fb:FooBasicFormContent>

<fb:FooBasicFormContent ID="txtUserID_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtUserID" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtPassword_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtPassword" runat="server" TextMode="Password" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Button8_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button8" runat="server" Text="Cancel" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label4_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label4" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label5_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label5" runat="server" Text="User ID" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label6_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label6" runat="server" Text="Password" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Image1_RefreshNow" runat="server"><ContentTemplate><asp:ImageButton ID="Image1" runat="server" ImageUrl="~/blank.gif" AlternateText="" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="HyperLink2_RefreshNow" runat="server"><ContentTemplate><asp:LinkButton ID="HyperLink2" runat="server" Text="Create an account" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry6_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry6" runat="server" ControlToValidate="txtUserID" ErrorMessage="Enter your user ID." ValidationGroup="SignIn" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry7_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry7" runat="server" ControlToValidate="txtPassword" ErrorMessage="Enter your password." ValidationGroup="SignIn" /></ContentTemplate></fb:FooBasicFormContent>
</div>
<div id="form2">
<fb:FooBasicFormContent ID="Button4_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button4" runat="server" Text="What time is it?" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label3_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label3" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label2_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label2" runat="server" Text="Member area" /></ContentTemplate></fb:FooBasicFormContent>
</div>
<div id="form3">
<fb:FooBasicFormContent ID="Label16_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label16" runat="server" Text="This area needs no sign-in." /></ContentTemplate></fb:FooBasicFormContent>
</div>
<fb:FooBasicFormContent ID="Button5_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button5" runat="server" Text="Home page" /></ContentTemplate></fb:FooBasicFormContent>
<div id="frmCreateAccount" style="display:none">
<fb:FooBasicFormContent ID="Label8_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label8" runat="server" Text="Create an account" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label9_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label9" runat="server" Text="User ID" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label10_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label10" runat="server" Text="Password" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label11_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label11" runat="server" Text="Email address" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label12_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label12" runat="server" Text="Security question" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label13_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label13" runat="server" Text="Security answer" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Button1_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button1" runat="server" Text="Create account" ValidationGroup="CreateAccount" /><fb:FooBasicFormContent ID="Timer2_RefreshNow" runat="server"><ContentTemplate><asp:Timer ID="Timer2" runat="server" Enabled="false" /></ContentTemplate></fb:FooBasicFormContent></ContentTemplate></fb:FooBasicFormContent>

<fb:FooBasicFormContent ID="Button2_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button2" runat="server" Text="Cancel" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Image2_RefreshNow" runat="server"><ContentTemplate><asp:ImageButton ID="Image2" runat="server" ImageUrl="~/blank.gif" AlternateText="" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtUser_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtUser" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtPass_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtPass" runat="server" TextMode="Password" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtEmailAddress_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtEmailAddress" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtSecQuestion_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtSecQuestion" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="txtSecAnswer_RefreshNow" runat="server"><ContentTemplate><asp:TextBox ID="txtSecAnswer" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Label14_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label14" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry1_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry1" runat="server" ControlToValidate="txtUser" ErrorMessage="Enter a user ID." ValidationGroup="CreateAccount" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry2_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry2" runat="server" ControlToValidate="txtPass" ErrorMessage="Enter a password." ValidationGroup="CreateAccount" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry3_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry3" runat="server" ControlToValidate="txtEmailAddress" ErrorMessage="Enter your email address." ValidationGroup="CreateAccount" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry4_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry4" runat="server" ControlToValidate="txtSecQuestion" ErrorMessage="Enter a security question." ValidationGroup="CreateAccount" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="RequireEntry5_RefreshNow" runat="server"><ContentTemplate><asp:RequiredFieldValidator ID="RequireEntry5" runat="server" ControlToValidate="txtSecAnswer" ErrorMessage="Enter the answer to your question." ValidationGroup="CreateAccount" /></ContentTemplate></fb:FooBasicFormContent>
</div>
<div id="frmMsg" style="display:none">
<fb:FooBasicFormContent ID="Label15_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="Label15" runat="server" Text="Message" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="Button3_RefreshNow" runat="server"><ContentTemplate><asp:Button ID="Button3" runat="server" Text="OK" /></ContentTemplate></fb:FooBasicFormContent>
<fb:FooBasicFormContent ID="lblMsg_RefreshNow" runat="server"><ContentTemplate><asp:Label ID="lblMsg" runat="server" /></ContentTemplate></fb:FooBasicFormContent>
</div>
</ContentTemplate></asp:UpdatePanel>
</form>
</body>
</html>
