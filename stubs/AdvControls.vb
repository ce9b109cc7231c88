' Stand-ins for rrice.controls.mobile.AdvLabel and AdvButton, Pocket PC controls that no registry
' serves: a Label and a Button with the BorderColor property the form sets.
Namespace rrice.controls.mobile
    Public Class AdvLabel
        Inherits System.Windows.Forms.Label
        Public Property BorderColor As System.Drawing.Color
    End Class

    Public Class AdvButton
        Inherits System.Windows.Forms.Button
        Public Property BorderColor As System.Drawing.Color
    End Class
End Namespace
