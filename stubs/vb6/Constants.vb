' Stand-in for the Visual Basic 6 compatibility library (not on this machine): the check box
' constant that frmProductEntry uses.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module CheckBoxConstants
        Public Const vbUnchecked As Integer = 0
    End Module
End Namespace
