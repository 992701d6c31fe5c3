' Stand-in for the page-helper control library's FooBasicPopupWin: shows a div of the page, found
' by its id without regard to case, as a modal box over a shaded page, and hides it again.
Namespace FooBasicPopupWin
    Public Class FooBasicPopupWin
        Inherits Control

        Protected Overrides Sub OnInit(e As EventArgs)
            MyBase.OnInit(e)
            Page.ClientScript.RegisterClientScriptBlock(GetType(FooBasicPopupWin), "FooBasicPopup",
                "function FooBasicPopup(n,show,style){var d=document.querySelector('div[id=""'+n+'"" i]'),b=document.getElementById('FooBasicShade');if(!d)return;" &
                "if(!b){b=document.body.appendChild(document.createElement('div'));b.id='FooBasicShade';b.style.cssText='position:fixed;inset:0;background:rgba(0,0,0,.4);z-index:99'}" &
                "if(show)d.style.cssText='position:fixed;top:50%;left:50%;transform:translate(-50%,-50%);z-index:100;padding:1em;border:1px solid gray;'+style;" &
                "b.style.display=d.style.display=show?'block':'none'}", True)
        End Sub

        Public Sub PopupOpen(pg As Page, strName As String, blnOption1 As Boolean, blnOption2 As Boolean, intOption3 As Integer, intOption4 As Integer,
                             blnOption5 As Boolean, blnOption6 As Boolean, blnOption7 As Boolean, intOption8 As Integer, intOption9 As Integer,
                             blnOption10 As Boolean, intFontSize As Integer, strBackColor As String, strFontName As String, blnOption14 As Boolean)
            Dim style = String.Format("background:{0};font-family:{1};font-size:{2}pt", strBackColor, strFontName, intFontSize)
            Register(pg, strName, "true," & HttpUtility.JavaScriptStringEncode(style, True))
        End Sub

        Public Sub PopupClose(pg As Page, strName As String)
            Register(pg, strName, "false")
        End Sub

        Private Sub Register(pg As Page, strName As String, strArgs As String)
            ScriptManager.RegisterStartupScript(pg, GetType(FooBasicPopupWin), "FooBasicPopup" & strName & strArgs,
                "FooBasicPopup(" & HttpUtility.JavaScriptStringEncode(strName, True) & "," & strArgs & ");", True)
        End Sub
    End Class
End Namespace
