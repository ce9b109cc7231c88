Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents box45 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box44 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box43 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box42 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box41 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box40 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box39 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box38 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box37 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box36 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box35 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box34 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box33 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box32 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box31 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box30 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box29 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box28 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents AdvButton3 As rrice.controls.mobile.AdvButton
    Friend WithEvents box73 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box81 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box80 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box79 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box78 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box77 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box76 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box75 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box74 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box72 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box71 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box70 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box69 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box68 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box67 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box66 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box65 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box64 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box63 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box62 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box61 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box60 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box59 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box58 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box57 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box56 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box55 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents mnu_edit As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_copy As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_paste As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_solve As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_solveit As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_minisliceanddice As System.Windows.Forms.MenuItem

#End Region
End Class
