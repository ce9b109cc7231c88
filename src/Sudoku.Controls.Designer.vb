Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_67 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_66 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_65 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_64 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_80 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_79 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_78 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_77 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_76 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_75 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_74 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_73 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_info As rrice.controls.mobile.AdvLabel
    Friend WithEvents pro_1 As rrice.controls.mobile.AdvButton
    Friend WithEvents pro_2 As rrice.controls.mobile.AdvButton
    Friend WithEvents pro_3 As rrice.controls.mobile.AdvButton
    Friend WithEvents pro_4 As rrice.controls.mobile.AdvButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnu_solve3by3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_doubletpairs As System.Windows.Forms.MenuItem
    Friend WithEvents txt_row As rrice.controls.mobile.AdvLabel
    Friend WithEvents txt_col As rrice.controls.mobile.AdvLabel
    Friend WithEvents txt_option1 As rrice.controls.mobile.AdvLabel
    Friend WithEvents txt_option2 As rrice.controls.mobile.AdvLabel
    Friend WithEvents txt_option3 As rrice.controls.mobile.AdvLabel
    Friend WithEvents txt_option4 As rrice.controls.mobile.AdvLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_added As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_registerback As rrice.controls.mobile.AdvButton
    Friend WithEvents AdvButton4 As rrice.controls.mobile.AdvButton
    Friend WithEvents AdvButton5 As rrice.controls.mobile.AdvButton
    Friend WithEvents AdvButton6 As rrice.controls.mobile.AdvButton
    Friend WithEvents txt_register As System.Windows.Forms.TextBox
    Friend WithEvents mnu_quad As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_triplet As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_jackpot As System.Windows.Forms.MenuItem
    Friend WithEvents cmd_registerok As rrice.controls.mobile.AdvButton
    Friend WithEvents txt_choicesavailable As rrice.controls.mobile.AdvLabel
    Friend WithEvents AdvLabel2 As rrice.controls.mobile.AdvLabel
    Friend WithEvents mnu_hideboxes As System.Windows.Forms.MenuItem
    Public WithEvents box26 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents AdvButton7 As rrice.controls.mobile.AdvButton
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents AdvLabel1 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_hint1 As rrice.controls.mobile.AdvLabel
    Friend WithEvents AdvLabel3 As rrice.controls.mobile.AdvLabel
    Friend WithEvents cmd_delete1 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents mnu_lettersudoku As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_resettonumbers As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_pencilmarks As System.Windows.Forms.MenuItem

End Class
