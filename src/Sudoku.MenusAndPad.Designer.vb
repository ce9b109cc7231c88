Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each field is declared WithEvents, so a handler naming it in a Handles clause is attached
    ''' when the field is assigned and detached when it is set to another control or Nothing.
    ''' Renaming a field breaks those clauses.
    ''' </summary>
    Friend WithEvents mnu_rotateandslice As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_solveeasy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_solveintermediate As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_tools As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_hint As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ratedifficulty As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_cleargrid As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_createnew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_gridvalid As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_showallboxes As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_setstartpoint As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_about As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_help As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_register As System.Windows.Forms.MenuItem
    Friend WithEvents button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' The nine number buttons are declared out of numeric order. Declaration order has no effect
    ''' on layout or on event wiring.
    ''' </summary>
    Friend WithEvents num_1 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_9 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_8 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_7 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_6 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_5 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_4 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_3 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents num_2 As HoodCanalSystems.PictureBoxPlus
    ''' <summary>
    ''' The labels are separate fields rather than an array, so a shared handler must list each
    ''' label in its Handles clause or attach it with AddHandler.
    ''' </summary>
    Friend WithEvents lbl_1 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_2 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_3 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_6 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_5 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_4 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_9 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_8 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_7 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_18 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_17 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_16 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_15 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_14 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_13 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_12 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_11 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_10 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_81 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_27 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_26 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_25 As rrice.controls.mobile.AdvLabel
#End Region
End Class
