' Drives the page that site.sh serves (SITE_URL) in Debian's Chromium, as a user would.
Public Class SiteTests
    Implements IAsyncLifetime

    ''' <summary>
    ''' Playwright driver for this test. It is created first in InitializeAsync and disposed last in
    ''' DisposeAsync, after the browser it launched has been closed.
    ''' </summary>
    Private pw As IPlaywright
    Private browser As IBrowser
    Private page As IPage
    ''' <summary>
    ''' Collects every uncaught script error the page raises during the whole test. DisposeAsync
    ''' asserts that it is empty, so a test fails on any client script error even when all its own
    ''' checks passed.
    ''' </summary>
    Private ReadOnly scriptErrors As New List(Of String)
    ''' <summary>
    ''' Holds the body of each POST the page sends. Tests compare its count before and after a click
    ''' to show that client-side validation stopped the postback.
    ''' </summary>
    Private ReadOnly posts As New List(Of String)

    ''' <summary>
    ''' Runs before each test, since xUnit makes a new instance of the class for every test. The
    ''' error and request handlers are attached before the first navigation so that they also cover
    ''' the initial load of the home page.
    ''' </summary>
    Public Async Function InitializeAsync() As Task Implements IAsyncLifetime.InitializeAsync
        pw = Await Playwright.CreateAsync()
        ' Launches the system Chromium at /usr/bin/chromium rather than a Playwright-downloaded
        ' browser.
        browser = Await pw.Chromium.LaunchAsync(New BrowserTypeLaunchOptions With {.ExecutablePath = "/usr/bin/chromium",
            .Args = {"--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync"}})
        page = Await browser.NewPageAsync()
        AddHandler page.PageError, Sub(sender, text) scriptErrors.Add(text)
        AddHandler page.Request, Sub(sender, request) If request.Method = "POST" Then posts.Add(request.PostData)
        Await Open()
    End Function

    ''' <summary>
    ''' Closes the browser and the driver before the assertion, so a failing Assert.Empty still
    ''' leaves no browser process running.
    ''' </summary>
    Public Async Function DisposeAsync() As Task Implements IAsyncLifetime.DisposeAsync
        Await browser.CloseAsync()
        pw.Dispose()
        Assert.Empty(scriptErrors)
    End Function

    ''' <summary>
    ''' The query is appended directly after default.aspx, for example Open("?id_sess=1") loads
    ''' SITE_URL &amp; "default.aspx?id_sess=1". SITE_URL must therefore end with a slash.
    ''' </summary>
    Private Function Open(Optional query As String = "") As Task
        Return page.GotoAsync(Environment.GetEnvironmentVariable("SITE_URL") & "default.aspx" & query)
    End Function

    ''' <summary>
    ''' Both Click and Find take a bare element id and prefix it with "#" to make a CSS selector.
    ''' </summary>
    Private Function Click(id As String) As Task
        Return page.ClickAsync("#" & id)
    End Function

    Private Function Find(id As String) As ILocator
        Return page.Locator("#" & id)
    End Function

    ''' <summary>
    ''' ToBeHiddenAsync also passes when no element matches, so an id in hidden may just as well be
    ''' missing from the page.
    ''' </summary>
    Private Async Function ExpectShown(shown As String, ParamArray hidden As String()) As Task
        Await Assertions.Expect(Find(shown)).ToBeVisibleAsync()
        For Each id In hidden
            Await Assertions.Expect(Find(id)).ToBeHiddenAsync()
        Next
    End Function

    Private Async Function ExpectForm(form As String, title As String) As Task
        ' Checks the other two of form1 to form3 as hidden; for example, form "form2" checks form1
        ' and form3. It then requires the exact page title.
        Await ExpectShown(form, {"form1", "form2", "form3"}.Where(Function(f) f <> form).ToArray())
        Await Assertions.Expect(page).ToHaveTitleAsync(title)
    End Function

    ''' <summary>
    ''' Both states are checked the same way, only reversed. The Label1 text includes a trailing
    ''' space. The button for the other state must not be rendered at all (count 0), not just
    ''' hidden. HyperLink1 exists only when signed out.
    ''' </summary>
    Private Async Function ExpectSignedIn(signedIn As Boolean) As Task
        Await Assertions.Expect(Find("Label1")).ToHaveTextAsync(If(signedIn, "Logged in ", "Logged out "))
        Await Assertions.Expect(Find(If(signedIn, "btnSignout", "btnSignIn"))).ToBeVisibleAsync()
        Await Assertions.Expect(Find(If(signedIn, "btnSignIn", "btnSignout"))).ToHaveCountAsync(0)
        Await Assertions.Expect(Find("HyperLink1")).ToHaveCountAsync(If(signedIn, 0, 1))
        Await ExpectEnabled(signedIn, "btnMemberArea")
    End Function

    Private Async Function ExpectEnabled(enabled As Boolean, ParamArray ids As String()) As Task
        For Each id In ids
            ' With Enabled = false, ToBeEnabledAsync asserts that the element is disabled, so this
            ' one helper checks both states.
            Await Assertions.Expect(Find(id)).ToBeEnabledAsync(New LocatorAssertionsToBeEnabledOptions With {.Enabled = enabled})
        Next
    End Function

    ' Holds the postback of the timer's tick for a second, so that what its click did can be seen.
    Private Function HoldTick(timer As String) As Task
        ' Every .aspx request passes through this route, which stays in place for the rest of the
        ' test. Only a POST whose form body names the timer as __EVENTTARGET is held for 1000 ms.
        ' A GET has no body, so the null-conditional check gives Nothing and the request is let
        ' straight through.
        Return page.RouteAsync("**/*.aspx", Async Function(route)
                                                If route.Request.PostData?.Contains("__EVENTTARGET=" & timer) Then Await Task.Delay(1000)
                                                Await route.ContinueAsync()
                                            End Function)
    End Function

    ''' <summary>
    ''' Opens the account entry via HyperLink1 and fills in all five fields. The answer defaults to
    ''' "blue"; passing "" leaves the security answer empty.
    ''' </summary>
    Private Async Function FillAccount(user As String, password As String, Optional answer As String = "blue") As Task
        Await Click("HyperLink1")
        Await page.FillAsync("#txtUser", user)
        Await page.FillAsync("#txtPass", password)
        Await page.FillAsync("#txtEmailAddress", "someone@example.com")
        Await page.FillAsync("#txtSecQuestion", "Colour?")
        Await page.FillAsync("#txtSecAnswer", answer)
    End Function

    ' Creates an account with a user ID new to this run, which signs it in, and gives the user ID.
    Private Async Function NewAccount(Optional password As String = "Secret!1") As Task(Of String)
        ' The "N" format gives 32 hex digits without hyphens. Taking 10 of them after "u" gives an
        ' ID such as "u3f2a9c01be", so repeated runs against the same site do not hit an existing
        ' account.
        Dim user = "u" & Guid.NewGuid().ToString("N").Substring(0, 10)
        Await FillAccount(user, password)
        Await Click("Button1")
        ' Waits until the page shows the signed-in state, so callers can use the account as soon
        ' as this returns.
        Await ExpectSignedIn(True)
        Return user
    End Function

    Private Async Function SignOut() As Task
        Await Click("btnSignout")
        Await ExpectSignedIn(False)
    End Function

    ''' <summary>
    ''' Does not wait for the outcome. Each caller checks the result itself, either the Label4 error
    ''' or the signed-in state.
    ''' </summary>
    Private Async Function SignIn(user As String, password As String) As Task
        Await Click("btnSignIn")
        Await page.FillAsync("#txtUserID", user)
        Await page.FillAsync("#txtPassword", password)
        Await Click("Button6")
    End Function

    <Fact>
    Public Async Function HomePageOpensSignedOut() As Task
        Await ExpectSignedIn(False)
        Await ExpectForm("form1", "Form1")
        Await ExpectShown("form1", "frmSignin", "frmCreateAccount", "frmMsg")
    End Function

    <Fact>
    Public Async Function IdSessSkipsTheSignInStatus() As Task
        Await Open("?id_sess=1")
        ' Unlike the retrying Expect assertions, TextContentAsync reads the text once.
        Assert.Equal("", Await Find("Label1").TextContentAsync())
    End Function

    <Fact>
    Public Async Function CreateAccountSignsIn() As Task
        Await FillAccount("u" & Guid.NewGuid().ToString("N").Substring(0, 10), "Secret!1")
        Await Assertions.Expect(page.Locator("body")).ToHaveCSSAsync("overflow", "hidden")
        ' The route must be in place before the click that leads to Timer2's tick. Holding that
        ' tick leaves time to see Button1 and Button2 disabled before the sign-in state appears.
        Await HoldTick("Timer2")
        Await Click("Button1")
        Await ExpectEnabled(False, "Button1", "Button2")
        Await ExpectSignedIn(True)
    End Function

    <Fact>
    Public Async Function CreateAccountChecksItsInput() As Task
        Dim user = Await NewAccount()
        Await SignOut()
        ' Each entry pairs a user ID and password with the expected Label14 text. The cases are: a
        ' leading space in the ID; a password that contains the new ID in upper case (for user
        ' "uab", ID "uab2" with password "xUAB2!"); and the ID of the account just made.
        Dim checks = {({" " & user, "Secret!1"}, "The txtUser cannot contain leading or trailing spaces."),
                      ({user & "2", "x" & user.ToUpper() & "2!"}, "The user ID cannot be part of the password you enter."),
                      ({user, "Secret!1"}, "A user with the user ID you entered already exists. Please try a different ID.")}
        For Each check In checks
            Await FillAccount(check.Item1(0), check.Item1(1))
            Await Click("Button1")
            Await Assertions.Expect(Find("Label14")).ToHaveTextAsync(check.Item2)
            Await ExpectEnabled(True, "Button1", "Button2")
            ' Button2 closes the entry, so the next FillAccount can reopen it through HyperLink1.
            Await Click("Button2")
        Next
        Await FillAccount(user & "3", "Secret!1", "")
        Dim postsBefore = posts.Count
        Await Click("Button1")
        Await Assertions.Expect(Find("RequireEntry5")).ToBeVisibleAsync()
        ' An unchanged POST count together with the visible RequireEntry5 shows that the empty
        ' answer was caught in the browser, without a postback.
        Assert.Equal(postsBefore, posts.Count)
    End Function

    <Fact>
    Public Async Function SignInChecksThePassword() As Task
        ' The password has a leading and a trailing space, and the later successful sign-in gives
        ' it exactly like that.
        Dim user = Await NewAccount(" Secret!1 ")
        Await SignOut()
        Await SignIn(user, "Wrong!1")
        Await Assertions.Expect(Find("Label4")).ToHaveTextAsync("Access denied. Please make sure you entered the correct user name and password and try again.")
        Await ExpectEnabled(True, "Button6", "Button8")
        Await Click("Button8")
        ' Reopening the sign-in after Button8 must show empty fields and no message from the
        ' failed attempt.
        Await Click("btnSignIn")
        For Each id In {"txtUserID", "txtPassword"}
            Await Assertions.Expect(Find(id)).ToHaveValueAsync("")
        Next
        Await Assertions.Expect(Find("Label4")).ToHaveTextAsync("")
        Dim postsBefore = posts.Count
        Await Click("Button6")
        Await Assertions.Expect(Find("RequireEntry6")).ToBeVisibleAsync()
        Await Assertions.Expect(Find("RequireEntry7")).ToBeVisibleAsync()
        ' Submitting both sign-in fields empty shows RequireEntry6 and RequireEntry7 and sends no
        ' POST.
        Assert.Equal(postsBefore, posts.Count)
        Await Click("Button8")
        ' Holding Timer1's tick leaves time to see Button6 and Button8 disabled while the sign-in
        ' completes.
        Await HoldTick("Timer1")
        Await SignIn(user, " Secret!1 ")
        Await ExpectEnabled(False, "Button6", "Button8")
        Await ExpectSignedIn(True)
    End Function

    <Fact>
    Public Async Function SignOutEndsTheSignIn() As Task
        Await NewAccount()
        Await SignOut()
        ' A fresh load of the page checks that the sign-out holds after a reload, not only in the
        ' page that was updated.
        Await Open()
        Await ExpectSignedIn(False)
    End Function

    <Fact>
    Public Async Function PopupButtonsCloseTheirPopups() As Task
        Await Click("btnSignIn")
        Await Click("Button8")
        Await ExpectShown("form1", "frmSignin")
        ' Closing a popup with its own button must also give the page back its scrolling.
        Await Assertions.Expect(page.Locator("body")).Not.ToHaveCSSAsync("overflow", "hidden")
        Await Click("HyperLink1")
        Await Click("Button2")
        Await ExpectShown("form1", "frmCreateAccount")
        Await Assertions.Expect(page.Locator("body")).Not.ToHaveCSSAsync("overflow", "hidden")
        Await Click("btnSignIn")
        Await Click("HyperLink2")
        ' HyperLink2 moves from the sign-in popup to the account popup, so scrolling stays
        ' disabled.
        Await ExpectShown("frmCreateAccount", "frmSignin")
        Await Assertions.Expect(page.Locator("body")).ToHaveCSSAsync("overflow", "hidden")
    End Function

    <Fact>
    Public Async Function MemberAreaShowsForm2() As Task
        Await NewAccount()
        Await Click("btnMemberArea")
        Await ExpectForm("form2", "Welcome!")
        ' The hidden field FB_HF_CurrentForm must hold the name of the form now shown.
        Await Assertions.Expect(Find("FB_HF_CurrentForm")).ToHaveValueAsync("form2")
    End Function

    <Fact>
    Public Async Function TimeNeedsTheSignIn() As Task
        Await NewAccount()
        Await Click("btnMemberArea")
        Await Click("Button4")
        ' The pattern is anchored only at the start, so any text may follow the year.
        Await Assertions.Expect(Find("Label3")).ToHaveTextAsync(New Regex("^The time is .*" & Date.Now.Year))
        ' Clearing the cookies means the next click carries no sign-in. The page must then refuse
        ' the time, show the signed-out state and still stay on form2.
        Await page.Context.ClearCookiesAsync()
        Await Click("Button4")
        Await Assertions.Expect(Find("Label3")).ToHaveTextAsync("Sorry I cant give the time until you sign in")
        Await ExpectSignedIn(False)
        Await ExpectForm("form2", "Welcome!")
    End Function

    <Fact>
    Public Async Function MenuMembersItemNeedsTheSignIn() As Task
        ' The menu items are clicked by their visible text, not by an id.
        Await page.ClickAsync("text=Members only")
        Await Assertions.Expect(Find("lblMsg")).ToHaveTextAsync("You must login first before accessing this area.")
        ' When not signed in, the members item shows frmMsg instead of form2, and Button3 leads
        ' back to form1.
        Await ExpectShown("frmMsg", "form2")
        Await Click("Button3")
        Await ExpectShown("form1", "frmMsg")
        Await NewAccount()
        Await page.ClickAsync("text=Members only")
        Await ExpectForm("form2", "Welcome!")
    End Function

    <Fact>
    Public Async Function MenuOpenItemShowsForm3() As Task
        Await page.ClickAsync("text=Open to all")
        Await ExpectForm("form3", "No Authenication Required")
    End Function

    <Fact>
    Public Async Function Button5AndReloadShowForm1() As Task
        Await page.ClickAsync("text=Open to all")
        Await Click("Button5")
        Await ExpectForm("form1", "Form1")
        Await page.ClickAsync("text=Open to all")
        ' A reload while form3 is shown must bring back form1 with its title.
        Await page.ReloadAsync()
        Await ExpectForm("form1", "Form1")
    End Function
End Class
