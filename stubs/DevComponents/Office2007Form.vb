' Stand-in for DevComponents.DotNetBar.Office2007Form (DotNetBar's Office 2007 styled form): a plain Form.
Namespace DevComponents.DotNetBar
    Public Class Office2007Form
        Inherits Form
    End Class
End Namespace
