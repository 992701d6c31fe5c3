' Stand-in for the page-helper control library's FooBasicWebLibrary: the page's form switching,
' title, scrolling and browser check, done by ASP.NET AJAX and a little client script.
Namespace FooBasicWebLibrary
    Public Class FooBasicWebLibrary
        Inherits Control

        Public Event FormLoad(strForm As String)
        Public Event FormUnload(strForm As String)

        ' The forms are the page's divs whose id starts with "form". SetLastForm shows one of them
        ' through a style element in the head, which stays when an UpdatePanel is drawn again, and
        ' keeps its name in the page's hidden field (id "FB_HF_...") once that field stands.
        Protected Overrides Sub OnInit(e As EventArgs)
            MyBase.OnInit(e)
            Page.Items(GetType(FooBasicWebLibrary)) = Me
            Page.ClientScript.RegisterClientScriptBlock(GetType(FooBasicWebLibrary), "SetLastForm",
                "function SetLastForm(n){var s=document.getElementById('FooBasicForms')||document.head.appendChild(document.createElement('style'));" &
                "s.id='FooBasicForms';s.textContent='div[id^=form]{display:none}div#'+n+'{display:block}';" &
                "var h=document.querySelector('input[id^=FB_HF_]');if(h)h.value=n}", True)
        End Sub

        Public Shared Sub FooBasic_Req_Cookies_Flash(pg As Page, blnFlash As Boolean, strFlashVersion As String)
            Dim script = "if(!navigator.cookieEnabled)alert('Please enable cookies in your browser to use this page.');"
            If blnFlash Then
                script &= "if(!navigator.mimeTypes['application/x-shockwave-flash'])alert('Please install Flash Player " & strFlashVersion & " to use this page.');"
            End If
            pg.ClientScript.RegisterStartupScript(GetType(FooBasicWebLibrary), "FooBasic_Req", script, True)
        End Sub

        Public Shared Sub BrowserScrollDisable(pg As Page, blnDisable As Boolean)
            ScriptManager.RegisterStartupScript(pg, GetType(FooBasicWebLibrary), "BrowserScroll" & blnDisable,
                "document.body.style.overflow='" & If(blnDisable, "hidden", "") & "';", True)
        End Sub

        ' Each asynchronous postback sends the page's title, so the caption last set is kept in a
        ' hidden field and made the title again on every postback.
        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Page.IsPostBack Then Page.Title = Page.Request.Form("FooBasicCaption")
        End Sub

        Public Shared Sub Caption(pg As Page, strCaption As String)
            pg.Title = strCaption
            ScriptManager.RegisterHiddenField(pg, "FooBasicCaption", strCaption)
        End Sub

        ' Switches to form strForm: FormUnload for the form shown, FormLoad for the new one.
        Public Shared Sub ShowForm(hf As HiddenField, pg As Page, strCaption As String, strForm As String, intOption As Integer)
            Dim library As FooBasicWebLibrary = pg.Items(GetType(FooBasicWebLibrary))
            If library IsNot Nothing Then library.SwitchForm(hf.Value, strForm)
            hf.Value = strForm
            Caption(pg, strCaption)
            ScriptManager.RegisterStartupScript(pg, GetType(FooBasicWebLibrary), "SetLastForm",
                "SetLastForm(" & HttpUtility.JavaScriptStringEncode(strForm, True) & ");", True)
        End Sub

        Private Sub SwitchForm(strOldForm As String, strNewForm As String)
            RaiseEvent FormUnload(strOldForm)
            RaiseEvent FormLoad(strNewForm)
        End Sub

        ' Refreshes the panel with all that it holds; the panels in it are sent inside it, not apart.
        Public Shared Sub RefreshPanel(panel As UpdatePanel)
            panel.ChildrenAsTriggers = True
            panel.Update()
        End Sub
    End Class
End Namespace
