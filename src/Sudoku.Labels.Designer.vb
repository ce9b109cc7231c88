Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets a method attach to these labels through a Handles clause. Without
    ''' it, any such clause is a compile error. Assigning a new label to one of these fields moves
    ''' its Handles-wired handlers onto the new instance.
    ''' </summary>
    Friend WithEvents lbl_24 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_23 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_22 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_21 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_20 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_19 As rrice.controls.mobile.AdvLabel
    ''' <summary>
    ''' The fields are listed from the highest number down. Declaration order has no effect on how
    ''' the compiler or the event wiring treats them, so reordering or regrouping these lines
    ''' changes nothing at run time.
    ''' </summary>
    Friend WithEvents lbl_36 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_35 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_34 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_33 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_32 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_31 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_30 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_29 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_28 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_45 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_44 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_43 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_42 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_41 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_40 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_39 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_38 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_37 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_54 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_53 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_52 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_51 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_50 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_49 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_48 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_47 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_46 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_63 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_62 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_61 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_60 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_59 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_58 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_57 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_56 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_55 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_72 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_71 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_70 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_69 As rrice.controls.mobile.AdvLabel
    Friend WithEvents lbl_68 As rrice.controls.mobile.AdvLabel
End Class
