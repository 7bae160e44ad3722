' Stand-in for HardwareButton of the .NET Compact Framework's Microsoft.WindowsCE.Forms, the
' component that binds a Pocket PC's hardware keys to a form. No registry serves it; the forms
' only construct it, so this empty class is all they need.
Namespace Microsoft.WindowsCE.Forms
    Public Class HardwareButton
    End Class
End Namespace
