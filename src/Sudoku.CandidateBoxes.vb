' Controls the candidate display on the Sudoku form. One menu handler hides the 81 labels lbl_1 to
' lbl_81 directly. Another runs the doublet-pair, triplet and quad handlers in sequence. The
' labels and those handlers belong to the same partial form class, so both menu handlers act on
' shared form state. Hiding changes the labels itself, while show-all only delegates to the other
' handlers.
Imports rrice.controls.mobile

Partial Class Sudoku
	Inherits System.Windows.Forms.Form
    

#Region "Declarations"
#End Region

    
    ''' <summary>
    ''' Sets Visible to False on each label from lbl_1 through lbl_81 and touches no other control.
    ''' It only hides: nothing in this handler sets a label back to visible, and running it twice
    ''' gives the same result as running it once.
    ''' </summary>
    Private Sub mnu_hideboxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_hideboxes.Click
        lbl_1.Visible = False
        lbl_2.Visible = False
        lbl_3.Visible = False
        lbl_4.Visible = False
        lbl_5.Visible = False
        lbl_6.Visible = False
        lbl_7.Visible = False
        lbl_8.Visible = False
        lbl_9.Visible = False
        lbl_10.Visible = False
        lbl_11.Visible = False
        lbl_12.Visible = False
        lbl_13.Visible = False
        lbl_14.Visible = False
        lbl_15.Visible = False
        lbl_16.Visible = False
        lbl_17.Visible = False
        lbl_18.Visible = False
        lbl_19.Visible = False
        lbl_20.Visible = False
        lbl_21.Visible = False
        lbl_22.Visible = False
        lbl_23.Visible = False
        lbl_24.Visible = False
        lbl_25.Visible = False
        lbl_26.Visible = False
        lbl_27.Visible = False
        lbl_28.Visible = False
        lbl_29.Visible = False
        lbl_30.Visible = False
        lbl_31.Visible = False
        lbl_32.Visible = False
        lbl_33.Visible = False
        lbl_34.Visible = False
        lbl_35.Visible = False
        lbl_36.Visible = False
        lbl_37.Visible = False
        lbl_38.Visible = False
        lbl_39.Visible = False
        lbl_40.Visible = False
        lbl_41.Visible = False
        lbl_42.Visible = False
        lbl_43.Visible = False
        lbl_44.Visible = False
        lbl_45.Visible = False
        lbl_46.Visible = False
        lbl_47.Visible = False
        lbl_48.Visible = False
        lbl_49.Visible = False
        lbl_50.Visible = False
        lbl_51.Visible = False
        lbl_52.Visible = False
        lbl_53.Visible = False
        lbl_54.Visible = False
        lbl_55.Visible = False
        lbl_56.Visible = False
        lbl_57.Visible = False
        lbl_58.Visible = False
        lbl_59.Visible = False
        lbl_60.Visible = False
        lbl_61.Visible = False
        lbl_62.Visible = False
        lbl_63.Visible = False
        lbl_64.Visible = False
        lbl_65.Visible = False
        lbl_66.Visible = False
        lbl_67.Visible = False
        lbl_68.Visible = False
        lbl_69.Visible = False
        lbl_70.Visible = False
        lbl_71.Visible = False
        lbl_72.Visible = False
        lbl_73.Visible = False
        lbl_74.Visible = False
        lbl_75.Visible = False
        lbl_76.Visible = False
        lbl_77.Visible = False
        lbl_78.Visible = False
        lbl_79.Visible = False
        lbl_80.Visible = False
        lbl_81.Visible = False
    End Sub

    Private Sub box26_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles box26.ParentChanged

    End Sub

    Private Sub box7_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles box7.ParentChanged

    End Sub

    ''' <summary>
    ''' Calls the doublet-pair, triplet and quad click handlers directly, in that order, instead of
    ''' raising their menu events. It passes the Integer 100 as sender and forwards the original
    ''' EventArgs, so any of those handlers that inspects sender sees 100, not a menu item. Each
    ''' call finishes before the next starts, so an exception in one skips the later ones.
    ''' </summary>
    Private Sub mnu_showallboxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_showallboxes.Click
        mnu_doubletpairs_Click(100, e)
        mnu_triplet_Click(100, e)
        mnu_quad_Click(100, e)
    End Sub

    
    Private Sub Sudoku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
    End Sub
End Class
