' Stand-in for the page-helper control library's FooBasicWebDataControl: the page places it beside
' its data source and calls nothing on it.
Namespace FooBasicWebDataControl
    Public Class FooBasicWebDataControl
        Inherits Control
    End Class
End Namespace
