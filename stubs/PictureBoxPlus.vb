' Stand-in for HoodCanalSystems.PictureBoxPlus, a Pocket PC image control that no registry
' serves: a plain PictureBox, which already raises Click, Validated and ParentChanged.
Namespace HoodCanalSystems
    Public Class PictureBoxPlus
        Inherits System.Windows.Forms.PictureBox
    End Class
End Namespace
