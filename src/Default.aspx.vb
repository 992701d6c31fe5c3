' Code-behind for a page where visitors sign in, create an account, sign out and switch forms,
' using ASP.NET Membership and forms authentication. Sign-in and account creation run in two
' steps: the click handler disables its two buttons and arms a 100 ms timer, then that timer's
' Tick handler turns itself off, does the Membership work, and either redirects to default.aspx or
' re-enables the buttons. UpdateSigninStatus is the shared routine that sets the sign-in and
' sign-out buttons, status label, member-area button and HyperLink1 from one Boolean. Popups are
' opened and closed through Popup1 by form name, and forms are switched by ShowForm with the
' FB_HF_CurrentForm hidden field. Most event handlers have an empty Catch, so an exception ends
' them silently; only the two Tick handlers report errors to the user.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls
Imports System.Web.Security
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Web.Configuration
Imports System.Security.Principal

Partial Public Class AppClass1
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Runs on every request, postbacks included, before the first-request setup below.
            FooBasicWebLibrary.FooBasicWebLibrary.FooBasic_Req_Cookies_Flash(Page,False,"9.0.115")'UI_code_v1.xml
            If Not (Page.IsPostBack) Then
            ' The hidden field is empty only on a fresh page, so "form1" becomes the starting form
            ' and the client script is told the same name.
            If FB_HF_CurrentForm.Value = "" Then
                 FB_HF_CurrentForm.Value = "form1"
                 ScriptManager.RegisterClientScriptBlock(Page, Page.GetType(), "FooBasic00001s", "SetLastForm('form1');", True)
            End If
               ' When an id_sess query value is present, the first-request status setup is
               ' skipped. Otherwise the FormLoad handler is called directly, so the sign-in
               ' controls match the current identity.
               If (Page.Request.QueryString("id_sess") IsNot Nothing)Then
               Else
                  FooBasicWebLibrary1_FormLoad("form1")
               End If
            End If
         
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub Page_SaveStateComplete(sender As Object, e As System.EventArgs) Handles Me.SaveStateComplete
        ' Caption is set only on the first request, after view state is saved.
        If Not (Page.IsPostBack) Then
            FooBasicWebLibrary.FooBasicWebLibrary.Caption(Page,"Form1")'UI_code_v1.xml
        End If
    End Sub
    '------------------------------------------------------------------
    Protected Sub btnmemberarea_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMemberArea.Click
         Try
        ' An unauthenticated click only resets the controls to the signed-out state. An
        ' authenticated one shows form2.
        If (HttpContext.Current.User.Identity.IsAuthenticated = False) Then
            Call UpdateSigninStatus(False)
            Exit Sub
        End If
            FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"Welcome!","form2",0)
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub btnsignin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSignIn.Click
        Try
        ' If the user is already signed in, the controls are refreshed to the signed-in state and
        ' no popup opens.
        If (HttpContext.Current.User.Identity.IsAuthenticated = True) Then
            Call UpdateSigninStatus(True)
            Exit Sub
        End If
            FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,True)'UI_code_v1.xml
            ' Clearing first means a reopened popup never shows the previous user ID, password or
            ' error text.
            Call ClearSignInForm()
            Popup1.PopupOpen(Page,"frmSignin", True, True, 1, 1, True, True, True, 0, 0, False, 10, "White", "Tahoma", False)
            txtUserID.Focus
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub btnsignout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSignout.Click
        Try
            ' Session data is dropped and the forms-authentication cookie is removed before the
            ' redirect. On the fresh GET that follows, Page_Load rebuilds the controls from an
            ' unauthenticated identity.
            Session.Clear()
            Session.Abandon()
            FormsAuthentication.SignOut()
            FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"Form1","form1",0)
            Call UpdateSigninStatus(False)
            Response.Redirect("default.aspx")
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            
            ' Both popup buttons stay disabled until timer2_Tick re-enables them, so the create
            ' request cannot be sent twice while it runs.
            Button1.Enabled = False 
            Button1_RefreshNow.update()
            Button2.Enabled = False 
            Button2_RefreshNow.update()
            ' The interval is in milliseconds, so account creation starts about 100 ms after this
            ' postback returns.
            Timer2.Interval = 100 
            Timer2.Enabled = True
    
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Try
            ' Cancels the create-account popup and restores browser scrolling, which was disabled
            ' when the popup opened.
            FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,False)'UI_code_v1.xml
            Popup1.PopupClose(Page,"frmCreateAccount")
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Try
            Popup1.PopupClose(Page,"frmMsg")
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Try
        ' The message depends on whether the request carries an authenticated identity.
        If (HttpContext.Current.User.Identity.IsAuthenticated = False) Then
           Call UpdateSigninStatus(False)
           Label3.Text = "Sorry I cant give the time until you sign in" 
           Label3_RefreshNow.update()
        Else
           Label3.Text = "The time is " + Now() 
           Label3_RefreshNow.update()
         End If
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Try
            FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"Form1","form1",0)
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Try
            
            ' The sign-in counterpart of button1_Click: Button6 and Button8 stay disabled until
            ' timer1_Tick finishes.
            Button6.Enabled = False 
            Button6_RefreshNow.update()
            Button8.Enabled = False 
            Button8_RefreshNow.update()
            Timer1.Interval = 100 
            Timer1.Enabled = True
    
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Try
            ' Closes the sign-in popup and restores scrolling. hyperlink2_Click reuses it to
            ' switch popups.
            FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,False)'UI_code_v1.xml
            Popup1.PopupClose(Page,"frmSignIn")
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub hyperlink1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HyperLink1.Click
        Try
        ' Same guard as btnsignin_Click: a signed-in user gets a status refresh instead of the
        ' create-account popup.
        If (HttpContext.Current.User.Identity.IsAuthenticated = True) Then
            Call UpdateSigninStatus(True)
            Exit Sub
        End If
            FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,True)'UI_code_v1.xml
            Popup1.PopupOpen(Page,"frmCreateAccount", True, True, 1, 1, True, True, True, 0, 0, False, 10, "White", "Tahoma", False)
            txtUser.Focus
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub hyperlink2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HyperLink2.Click
        Try
            ' Moves from the sign-in popup to the create-account popup. The sign-in popup is
            ' closed first, and scrolling is disabled again for the new one.
            Call button8_Click(sender,e)
        If (HttpContext.Current.User.Identity.IsAuthenticated = True) Then
            response.redirect("default.aspx")
        End If
            FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,True)'UI_code_v1.xml
            Popup1.PopupOpen(Page,"frmCreateAccount",True, True, 1, 1, True, True, True, 0, 0, False, 10, "White", "Tahoma", False)
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub menu1_MenuItemClick(ByVal sender As Object, ByVal e As MenuEventArgs) 
        Try
            Dim strmenu As String
            ' Lowercasing makes the match case-insensitive, so a value of "RequiresAuthentication"
            ' selects the first branch. Values matching neither string do nothing.
            strmenu = LCase(e.Item.Value)
                If (StrMenu) = "requiresauthentication" Then
                   ' Unauthenticated users get the signed-out controls and a message popup instead
                   ' of form2.
                   If (HttpContext.Current.User.Identity.IsAuthenticated = False) Then
                      Call UpdateSigninStatus(False)
                      MyMsg("You must login first before accessing this area.")'UI_code_v1.xml
                      Exit Sub
                   End If
                   FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"Welcome!","form2",0)
               ElseIf (StrMenu) = "noauthentication" Then
                   FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"No Authenication Required","form3",0)
               End If
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Sub UpdateSigninStatus(ByVal blnIsSignedIn As Boolean) 
        ' Reads the LOGON_USER server variable, which is shown after "Logged in" or "Logged out".
        Dim myIdentity As String
        myIdentity = Request.ServerVariables("LOGON_USER")
        If blnIsSignedIn = True Then
            ' Signed in: sign-out is shown, sign-in is hidden, the member area is enabled and
            ' HyperLink1 is hidden. The Else branch reverses each of these.
            btnSignIn.Visible = False
            btnSignIn_RefreshNow.update()         
            btnSignout.Visible = True
            btnSignout_RefreshNow.update()
            Label1.Text = "Logged in " + myIdentity 
            Label1_RefreshNow.update()
            btnMemberArea.Enabled = True
            HyperLink1.Visible = False
        Else
            btnSignIn.Visible = True
            btnSignIn_RefreshNow.update()
            btnSignout.Visible = False
            btnSignout_RefreshNow.update()
            Label1.Text = "Logged out " + myIdentity 
            Label1_RefreshNow.update()
            btnMemberArea.Enabled = False
            HyperLink1.Visible = True
            ' Only the signed-out branch also refreshes the parent update panel.
            FooBasicWebLibrary.FooBasicWebLibrary.RefreshPanel(FooBasicParent_UpdatePanel1)'UI_code_v1.xml
        End If
    End Sub
    '------------------------------------------------------------------
    Sub ClearSignInForm()
        txtUserID.Text = ""
        txtUserID_RefreshNow.update()
        txtPassword.Text = ""
        txtPassword_RefreshNow.update()
        ' Label4 holds the sign-in error text set by timer1_Tick, so it is cleared along with the
        ' fields.
        Label4.Text = ""
        Label4_RefreshNow.update()
    End Sub
    '------------------------------------------------------------------
    Sub MyMsg(ByVal strMsg As String) 
        ' Shows strMsg in the frmMsg popup, which Button3 closes.
        lblMsg.Text=strMsg
        lblMsg_RefreshNow.Update
        Popup1.PopupOpen(Page,"frmMsg", True, True, 1, 1, True, False, True, 0, 0, False, 10, "White", "Tahoma", False)
    End Sub
    '------------------------------------------------------------------
    Protected Sub timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            
            ' Turning the timer off first makes each click give exactly one sign-in attempt.
            Timer1.Enabled = False
    
Dim user As String
  Dim pwd As String
  ' The user ID is trimmed before validation; the password is taken as typed, as the account was
  ' created with it. SetAuthCookie with True makes the cookie persistent across browser sessions.
  user = txtUserID.Text.Trim()
  pwd = txtPassword.Text

  ' On success the cookie is issued and the browser is sent back to default.aspx. The new cookie
  ' only takes effect on that next request, where User.Identity becomes authenticated.
  If Membership.ValidateUser(user, pwd) Then
    FormsAuthentication.SetAuthCookie(user, True)
    Popup1.PopupClose(Page,"PopForm1")
    response.redirect("default.aspx")
    Button6.Enabled = True 
Button6_RefreshNow.update
Button8.Enabled = True 
Button8_RefreshNow.update
    Call UpdateSigninStatus(True)
  Else
    ' A failed check keeps the popup open with the error text and re-enables the buttons for
    ' another try.
    Label4.Text = "Access denied. Please make sure you entered the correct user name and password and try again." 
    Label4_RefreshNow.update
    Button6.Enabled = True 
Button6_RefreshNow.update
Button8.Enabled = True 
Button8_RefreshNow.update 
  End If
        Catch ex As Exception
            ' Any exception during validation is reported in the popup rather than swallowed, and
            ' the buttons are re-enabled.
            Label4.Text = "There was an unknown error; you could not be signed in. Please try again later."
            Label4_RefreshNow.update
            Button6.Enabled = True
            Button6_RefreshNow.update
            Button8.Enabled = True
            Button8_RefreshNow.update
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        Try
            
            ' One-shot, like timer1_Tick: the timer is turned off before account creation starts.
            Timer2.Enabled = False
    
          Dim status As MembershipCreateStatus 
Dim newUser As MembershipUser 
Dim user As String
user = txtUser.Text.Trim()
' Trimming changes the length only when the ID has outer spaces: " bob" is 4 characters, but
' trimmed to "bob" it is 3, so it is rejected.
If txtUser.Text.Length <> user.Length Then 
    Label14.Text = "The txtUser cannot contain leading or trailing spaces." 
    Label14.Visible = True 
    Label14_RefreshNow.update()

ElseIf txtPass.Text.IndexOf(txtUser.Text, StringComparison.OrdinalIgnoreCase) >= 0 Then
    Label14.Text = "The user ID cannot be part of the password you enter." 
    Label14.Visible = True 
    Label14_RefreshNow.update()

Else
' The account is created as approved (True), and the outcome is reported through status rather
' than by an exception.
newUser = Membership.CreateUser(txtUser.Text,txtPass.Text,txtEmailAddress.Text,txtSecQuestion.Text,txtSecAnswer.Text,True, status) 

Select Case status 
    Case MembershipCreateStatus.Success 
                Call UpdateSigninStatus(True) 
        ' The new user is signed in at once with a persistent cookie, then redirected so the
        ' cookie applies.
        FormsAuthentication.SetAuthCookie(user, True)
        response.redirect("default.aspx")
        FooBasicWebLibrary.FooBasicWebLibrary.ShowForm(FB_HF_CurrentForm,Page,"Welcome!","form2",0)
        FooBasicWebLibrary.FooBasicWebLibrary.BrowserScrollDisable(Page,False)'UI_code_v1.xml
    Case MembershipCreateStatus.DuplicateUserName 
        Label14.Text = "A user with the user ID you entered already exists. Please try a different ID." 
    Case MembershipCreateStatus.DuplicateEmail 
        Label14.Text = "A user with the same email address already exists. Please try a different email address." 
    Case MembershipCreateStatus.InvalidEmail 
        Label14.Text = "The email address you provided is invalid." 
    Case MembershipCreateStatus.InvalidAnswer 
        Label14.Text = "The security answer is invalid." 
    Case MembershipCreateStatus.InvalidPassword 
        Label14.Text = "The password you provided is invalid. It must be seven characters long and have at least one non-alphanumeric character." 
    Case Else 
        Label14.Text = "There was an unknown error; user account could not be created. Please try again later." 
End Select 
' Every non-success status leaves its message in Label14 and refreshes it here.
Label14_RefreshNow.update
End If
' The buttons are enabled again after every check or creation attempt, including the validation
' failures above, and by the Catch below when an attempt throws.
Button1.Enabled = True 
Button1_RefreshNow.update
Button2.Enabled = True 
Button2_RefreshNow.update
        Catch ex As Exception
            ' Reports any exception from validation or creation in Label14 and re-enables Button1
            ' and Button2.
            Label14.Text = "There was an unknown error; user account could not be created. Please try again later."
            Label14_RefreshNow.update
            Button1.Enabled = True
            Button1_RefreshNow.update
            Button2.Enabled = True
            Button2_RefreshNow.update
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub FooBasicWebLibrary1_FormLoad(ByVal strForm As String) Handles FooBasicWebLibrary1.FormLoad'UI_code_v1.xml
        Try
            ' Runs both as the FormLoad event handler and when Page_Load calls it directly. It
            ' acts only on first requests and ignores strForm.
            If Not (Page.IsPostBack) Then
                If (HttpContext.Current.User.Identity.IsAuthenticated = True) Then
                    Call UpdateSigninStatus(True)
                Else
                    Call UpdateSigninStatus(False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------
    Protected Sub FooBasicWebLibrary1_FormUnload(ByVal strForm As String) Handles FooBasicWebLibrary1.FormUnload'UI_code_v1.xml
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns off both one-shot timers through the same Enabled flag the click handlers set, so
    ''' neither a pending sign-in nor an account-creation tick stays armed.
    ''' </summary>
    Public Sub DisableTimers
        Timer1.Enabled = False  
        Timer2.Enabled = False 
    End Sub
End Class
