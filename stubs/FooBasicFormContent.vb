' Stand-in for the page-helper control library's FooBasicFormContent: the panel around one control
' of the page. Its update() is UpdatePanel.Update, which sends the control's new state to the
' browser in the same asynchronous postback.
Namespace FooBasicFormContent
    Public Class FooBasicFormContent
        Inherits UpdatePanel

        Public Sub New()
            UpdateMode = UpdatePanelUpdateMode.Conditional
        End Sub
    End Class
End Namespace
