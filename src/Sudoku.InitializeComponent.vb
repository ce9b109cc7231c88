Partial Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Sudoku))
        Me.box1 = New HoodCanalSystems.PictureBoxPlus
        Me.box2 = New HoodCanalSystems.PictureBoxPlus
        Me.box3 = New HoodCanalSystems.PictureBoxPlus
        Me.box6 = New HoodCanalSystems.PictureBoxPlus
        Me.box5 = New HoodCanalSystems.PictureBoxPlus
        Me.box4 = New HoodCanalSystems.PictureBoxPlus
        Me.box9 = New HoodCanalSystems.PictureBoxPlus
        Me.box8 = New HoodCanalSystems.PictureBoxPlus
        Me.box7 = New HoodCanalSystems.PictureBoxPlus
        Me.AdvButton1 = New rrice.controls.mobile.AdvButton
        Me.box18 = New HoodCanalSystems.PictureBoxPlus
        Me.box17 = New HoodCanalSystems.PictureBoxPlus
        Me.box16 = New HoodCanalSystems.PictureBoxPlus
        Me.box15 = New HoodCanalSystems.PictureBoxPlus
        Me.box14 = New HoodCanalSystems.PictureBoxPlus
        Me.box13 = New HoodCanalSystems.PictureBoxPlus
        Me.box12 = New HoodCanalSystems.PictureBoxPlus
        Me.box11 = New HoodCanalSystems.PictureBoxPlus
        Me.box10 = New HoodCanalSystems.PictureBoxPlus
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Timer2 = New System.Windows.Forms.Timer
        Me.Timer3 = New System.Windows.Forms.Timer
        Me.Timer4 = New System.Windows.Forms.Timer
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnu_file = New System.Windows.Forms.MenuItem
        Me.mnu_open = New System.Windows.Forms.MenuItem
        Me.mnu_save = New System.Windows.Forms.MenuItem
        Me.mnu_edit = New System.Windows.Forms.MenuItem
        Me.mnu_resettonumbers = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnu_copy = New System.Windows.Forms.MenuItem
        Me.mnu_paste = New System.Windows.Forms.MenuItem
        Me.mnu_solve = New System.Windows.Forms.MenuItem
        Me.mnu_solveit = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnu_solve3by3 = New System.Windows.Forms.MenuItem
        Me.mnu_minisliceanddice = New System.Windows.Forms.MenuItem
        Me.mnu_rotateandslice = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnu_solveeasy = New System.Windows.Forms.MenuItem
        Me.mnu_solveintermediate = New System.Windows.Forms.MenuItem
        Me.mnu_tools = New System.Windows.Forms.MenuItem
        Me.mnu_ratedifficulty = New System.Windows.Forms.MenuItem
        Me.mnu_cleargrid = New System.Windows.Forms.MenuItem
        Me.mnu_createnew = New System.Windows.Forms.MenuItem
        Me.mnu_lettersudoku = New System.Windows.Forms.MenuItem
        Me.mnu_jackpot = New System.Windows.Forms.MenuItem
        Me.mnu_gridvalid = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnu_doubletpairs = New System.Windows.Forms.MenuItem
        Me.mnu_triplet = New System.Windows.Forms.MenuItem
        Me.mnu_quad = New System.Windows.Forms.MenuItem
        Me.mnu_showallboxes = New System.Windows.Forms.MenuItem
        Me.mnu_hideboxes = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnu_setstartpoint = New System.Windows.Forms.MenuItem
        Me.mnu_hint = New System.Windows.Forms.MenuItem
        Me.mnu_about = New System.Windows.Forms.MenuItem
        Me.mnu_help = New System.Windows.Forms.MenuItem
        Me.mnu_register = New System.Windows.Forms.MenuItem
        Me.box19 = New HoodCanalSystems.PictureBoxPlus
        Me.box27 = New HoodCanalSystems.PictureBoxPlus
        Me.box26 = New HoodCanalSystems.PictureBoxPlus
        Me.box25 = New HoodCanalSystems.PictureBoxPlus
        Me.box24 = New HoodCanalSystems.PictureBoxPlus
        Me.box23 = New HoodCanalSystems.PictureBoxPlus
        Me.box22 = New HoodCanalSystems.PictureBoxPlus
        Me.box21 = New HoodCanalSystems.PictureBoxPlus
        Me.box20 = New HoodCanalSystems.PictureBoxPlus
        Me.AdvButton2 = New rrice.controls.mobile.AdvButton
        Me.box46 = New HoodCanalSystems.PictureBoxPlus
        Me.box54 = New HoodCanalSystems.PictureBoxPlus
        Me.box53 = New HoodCanalSystems.PictureBoxPlus
        Me.box52 = New HoodCanalSystems.PictureBoxPlus
        Me.box51 = New HoodCanalSystems.PictureBoxPlus
        Me.box50 = New HoodCanalSystems.PictureBoxPlus
        Me.box49 = New HoodCanalSystems.PictureBoxPlus
        Me.box48 = New HoodCanalSystems.PictureBoxPlus
        Me.box47 = New HoodCanalSystems.PictureBoxPlus
        Me.box45 = New HoodCanalSystems.PictureBoxPlus
        Me.box44 = New HoodCanalSystems.PictureBoxPlus
        Me.box43 = New HoodCanalSystems.PictureBoxPlus
        Me.box42 = New HoodCanalSystems.PictureBoxPlus
        Me.box41 = New HoodCanalSystems.PictureBoxPlus
        Me.box40 = New HoodCanalSystems.PictureBoxPlus
        Me.box39 = New HoodCanalSystems.PictureBoxPlus
        Me.box38 = New HoodCanalSystems.PictureBoxPlus
        Me.box37 = New HoodCanalSystems.PictureBoxPlus
        Me.box36 = New HoodCanalSystems.PictureBoxPlus
        Me.box35 = New HoodCanalSystems.PictureBoxPlus
        Me.box34 = New HoodCanalSystems.PictureBoxPlus
        Me.box33 = New HoodCanalSystems.PictureBoxPlus
        Me.box32 = New HoodCanalSystems.PictureBoxPlus
        Me.box31 = New HoodCanalSystems.PictureBoxPlus
        Me.box30 = New HoodCanalSystems.PictureBoxPlus
        Me.box29 = New HoodCanalSystems.PictureBoxPlus
        Me.box28 = New HoodCanalSystems.PictureBoxPlus
        Me.AdvButton3 = New rrice.controls.mobile.AdvButton
        Me.box73 = New HoodCanalSystems.PictureBoxPlus
        Me.box81 = New HoodCanalSystems.PictureBoxPlus
        Me.box80 = New HoodCanalSystems.PictureBoxPlus
        Me.box79 = New HoodCanalSystems.PictureBoxPlus
        Me.box78 = New HoodCanalSystems.PictureBoxPlus
        Me.box77 = New HoodCanalSystems.PictureBoxPlus
        Me.box76 = New HoodCanalSystems.PictureBoxPlus
        Me.box75 = New HoodCanalSystems.PictureBoxPlus
        Me.box74 = New HoodCanalSystems.PictureBoxPlus
        Me.box72 = New HoodCanalSystems.PictureBoxPlus
        Me.box71 = New HoodCanalSystems.PictureBoxPlus
        Me.box70 = New HoodCanalSystems.PictureBoxPlus
        Me.box69 = New HoodCanalSystems.PictureBoxPlus
        Me.box68 = New HoodCanalSystems.PictureBoxPlus
        Me.box67 = New HoodCanalSystems.PictureBoxPlus
        Me.box66 = New HoodCanalSystems.PictureBoxPlus
        Me.box65 = New HoodCanalSystems.PictureBoxPlus
        Me.box64 = New HoodCanalSystems.PictureBoxPlus
        Me.box63 = New HoodCanalSystems.PictureBoxPlus
        Me.box62 = New HoodCanalSystems.PictureBoxPlus
        Me.box61 = New HoodCanalSystems.PictureBoxPlus
        Me.box60 = New HoodCanalSystems.PictureBoxPlus
        Me.box59 = New HoodCanalSystems.PictureBoxPlus
        Me.box58 = New HoodCanalSystems.PictureBoxPlus
        Me.box57 = New HoodCanalSystems.PictureBoxPlus
        Me.box56 = New HoodCanalSystems.PictureBoxPlus
        Me.box55 = New HoodCanalSystems.PictureBoxPlus
        Me.button3 = New System.Windows.Forms.Button
        Me.num_1 = New HoodCanalSystems.PictureBoxPlus
        Me.num_9 = New HoodCanalSystems.PictureBoxPlus
        Me.num_8 = New HoodCanalSystems.PictureBoxPlus
        Me.num_7 = New HoodCanalSystems.PictureBoxPlus
        Me.num_6 = New HoodCanalSystems.PictureBoxPlus
        Me.num_5 = New HoodCanalSystems.PictureBoxPlus
        Me.num_4 = New HoodCanalSystems.PictureBoxPlus
        Me.num_3 = New HoodCanalSystems.PictureBoxPlus
        Me.num_2 = New HoodCanalSystems.PictureBoxPlus
        Me.lbl_1 = New rrice.controls.mobile.AdvLabel
        Me.lbl_2 = New rrice.controls.mobile.AdvLabel
        Me.lbl_3 = New rrice.controls.mobile.AdvLabel
        Me.lbl_6 = New rrice.controls.mobile.AdvLabel
        Me.lbl_5 = New rrice.controls.mobile.AdvLabel
        Me.lbl_4 = New rrice.controls.mobile.AdvLabel
        Me.lbl_9 = New rrice.controls.mobile.AdvLabel
        Me.lbl_8 = New rrice.controls.mobile.AdvLabel
        Me.lbl_7 = New rrice.controls.mobile.AdvLabel
        Me.lbl_18 = New rrice.controls.mobile.AdvLabel
        Me.lbl_17 = New rrice.controls.mobile.AdvLabel
        Me.lbl_16 = New rrice.controls.mobile.AdvLabel
        Me.lbl_15 = New rrice.controls.mobile.AdvLabel
        Me.lbl_14 = New rrice.controls.mobile.AdvLabel
        Me.lbl_13 = New rrice.controls.mobile.AdvLabel
        Me.lbl_12 = New rrice.controls.mobile.AdvLabel
        Me.lbl_11 = New rrice.controls.mobile.AdvLabel
        Me.lbl_10 = New rrice.controls.mobile.AdvLabel
        Me.lbl_27 = New rrice.controls.mobile.AdvLabel
        Me.lbl_26 = New rrice.controls.mobile.AdvLabel
        Me.lbl_25 = New rrice.controls.mobile.AdvLabel
        Me.lbl_24 = New rrice.controls.mobile.AdvLabel
        Me.lbl_23 = New rrice.controls.mobile.AdvLabel
        Me.lbl_22 = New rrice.controls.mobile.AdvLabel
        Me.lbl_21 = New rrice.controls.mobile.AdvLabel
        Me.lbl_20 = New rrice.controls.mobile.AdvLabel
        Me.lbl_19 = New rrice.controls.mobile.AdvLabel
        Me.lbl_36 = New rrice.controls.mobile.AdvLabel
        Me.lbl_35 = New rrice.controls.mobile.AdvLabel
        Me.lbl_34 = New rrice.controls.mobile.AdvLabel
        Me.lbl_33 = New rrice.controls.mobile.AdvLabel
        Me.lbl_32 = New rrice.controls.mobile.AdvLabel
        Me.lbl_31 = New rrice.controls.mobile.AdvLabel
        Me.lbl_30 = New rrice.controls.mobile.AdvLabel
        Me.lbl_29 = New rrice.controls.mobile.AdvLabel
        Me.lbl_28 = New rrice.controls.mobile.AdvLabel
        Me.lbl_45 = New rrice.controls.mobile.AdvLabel
        Me.lbl_44 = New rrice.controls.mobile.AdvLabel
        Me.lbl_43 = New rrice.controls.mobile.AdvLabel
        Me.lbl_42 = New rrice.controls.mobile.AdvLabel
        Me.lbl_41 = New rrice.controls.mobile.AdvLabel
        Me.lbl_40 = New rrice.controls.mobile.AdvLabel
        Me.lbl_39 = New rrice.controls.mobile.AdvLabel
        Me.lbl_38 = New rrice.controls.mobile.AdvLabel
        Me.lbl_37 = New rrice.controls.mobile.AdvLabel
        Me.lbl_54 = New rrice.controls.mobile.AdvLabel
        Me.lbl_53 = New rrice.controls.mobile.AdvLabel
        Me.lbl_52 = New rrice.controls.mobile.AdvLabel
        Me.lbl_51 = New rrice.controls.mobile.AdvLabel
        Me.lbl_50 = New rrice.controls.mobile.AdvLabel
        Me.lbl_49 = New rrice.controls.mobile.AdvLabel
        Me.lbl_48 = New rrice.controls.mobile.AdvLabel
        Me.lbl_47 = New rrice.controls.mobile.AdvLabel
        Me.lbl_46 = New rrice.controls.mobile.AdvLabel
        Me.lbl_63 = New rrice.controls.mobile.AdvLabel
        Me.lbl_62 = New rrice.controls.mobile.AdvLabel
        Me.lbl_61 = New rrice.controls.mobile.AdvLabel
        Me.lbl_60 = New rrice.controls.mobile.AdvLabel
        Me.lbl_59 = New rrice.controls.mobile.AdvLabel
        Me.lbl_58 = New rrice.controls.mobile.AdvLabel
        Me.lbl_57 = New rrice.controls.mobile.AdvLabel
        Me.lbl_56 = New rrice.controls.mobile.AdvLabel
        Me.lbl_55 = New rrice.controls.mobile.AdvLabel
        Me.lbl_72 = New rrice.controls.mobile.AdvLabel
        Me.lbl_71 = New rrice.controls.mobile.AdvLabel
        Me.lbl_70 = New rrice.controls.mobile.AdvLabel
        Me.lbl_69 = New rrice.controls.mobile.AdvLabel
        Me.lbl_68 = New rrice.controls.mobile.AdvLabel
        Me.lbl_67 = New rrice.controls.mobile.AdvLabel
        Me.lbl_66 = New rrice.controls.mobile.AdvLabel
        Me.lbl_65 = New rrice.controls.mobile.AdvLabel
        Me.lbl_64 = New rrice.controls.mobile.AdvLabel
        Me.lbl_81 = New rrice.controls.mobile.AdvLabel
        Me.lbl_80 = New rrice.controls.mobile.AdvLabel
        Me.lbl_79 = New rrice.controls.mobile.AdvLabel
        Me.lbl_78 = New rrice.controls.mobile.AdvLabel
        Me.lbl_77 = New rrice.controls.mobile.AdvLabel
        Me.lbl_76 = New rrice.controls.mobile.AdvLabel
        Me.lbl_75 = New rrice.controls.mobile.AdvLabel
        Me.lbl_74 = New rrice.controls.mobile.AdvLabel
        Me.lbl_73 = New rrice.controls.mobile.AdvLabel
        Me.lbl_info = New rrice.controls.mobile.AdvLabel
        Me.pro_1 = New rrice.controls.mobile.AdvButton
        Me.pro_2 = New rrice.controls.mobile.AdvButton
        Me.pro_3 = New rrice.controls.mobile.AdvButton
        Me.pro_4 = New rrice.controls.mobile.AdvButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.txt_row = New rrice.controls.mobile.AdvLabel
        Me.txt_col = New rrice.controls.mobile.AdvLabel
        Me.txt_option1 = New rrice.controls.mobile.AdvLabel
        Me.txt_option2 = New rrice.controls.mobile.AdvLabel
        Me.txt_option3 = New rrice.controls.mobile.AdvLabel
        Me.txt_option4 = New rrice.controls.mobile.AdvLabel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.cmd_added = New rrice.controls.mobile.AdvLabel
        Me.lbl_registerback = New rrice.controls.mobile.AdvButton
        Me.AdvButton4 = New rrice.controls.mobile.AdvButton
        Me.AdvButton5 = New rrice.controls.mobile.AdvButton
        Me.AdvButton6 = New rrice.controls.mobile.AdvButton
        Me.txt_register = New System.Windows.Forms.TextBox
        Me.cmd_registerok = New rrice.controls.mobile.AdvButton
        Me.txt_choicesavailable = New rrice.controls.mobile.AdvLabel
        Me.AdvLabel2 = New rrice.controls.mobile.AdvLabel
        Me.AdvButton7 = New rrice.controls.mobile.AdvButton
        Me.AdvLabel1 = New rrice.controls.mobile.AdvLabel
        Me.lbl_hint1 = New rrice.controls.mobile.AdvLabel
        Me.cmd_delete1 = New HoodCanalSystems.PictureBoxPlus
        Me.AdvLabel3 = New rrice.controls.mobile.AdvLabel
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnu_pencilmarks = New System.Windows.Forms.MenuItem
        '
        'box1
        '
        Me.box1.Image = CType(resources.GetObject("box1.Image"), System.Drawing.Image)
        Me.box1.Size = New System.Drawing.Size(26, 24)
        Me.box1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box2
        '
        Me.box2.Image = CType(resources.GetObject("box2.Image"), System.Drawing.Image)
        Me.box2.Location = New System.Drawing.Point(26, 0)
        Me.box2.Size = New System.Drawing.Size(26, 24)
        Me.box2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box3
        '
        Me.box3.Image = CType(resources.GetObject("box3.Image"), System.Drawing.Image)
        Me.box3.Location = New System.Drawing.Point(52, 0)
        Me.box3.Size = New System.Drawing.Size(26, 24)
        Me.box3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box6
        '
        Me.box6.Image = CType(resources.GetObject("box6.Image"), System.Drawing.Image)
        Me.box6.Location = New System.Drawing.Point(133, 0)
        Me.box6.Size = New System.Drawing.Size(26, 24)
        Me.box6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box5
        '
        Me.box5.Image = CType(resources.GetObject("box5.Image"), System.Drawing.Image)
        Me.box5.Location = New System.Drawing.Point(107, 0)
        Me.box5.Size = New System.Drawing.Size(26, 24)
        Me.box5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box4
        '
        Me.box4.Image = CType(resources.GetObject("box4.Image"), System.Drawing.Image)
        Me.box4.Location = New System.Drawing.Point(81, 0)
        Me.box4.Size = New System.Drawing.Size(26, 24)
        Me.box4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box9
        '
        Me.box9.Image = CType(resources.GetObject("box9.Image"), System.Drawing.Image)
        Me.box9.Location = New System.Drawing.Point(214, 0)
        Me.box9.Size = New System.Drawing.Size(26, 24)
        Me.box9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box8
        '
        Me.box8.Image = CType(resources.GetObject("box8.Image"), System.Drawing.Image)
        Me.box8.Location = New System.Drawing.Point(188, 0)
        Me.box8.Size = New System.Drawing.Size(26, 24)
        Me.box8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box7
        '
        Me.box7.Image = CType(resources.GetObject("box7.Image"), System.Drawing.Image)
        Me.box7.Location = New System.Drawing.Point(162, 0)
        Me.box7.Size = New System.Drawing.Size(26, 24)
        Me.box7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'AdvButton1
        '
        Me.AdvButton1.BackColor = System.Drawing.Color.Red
        Me.AdvButton1.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton1.Location = New System.Drawing.Point(77, 0)
        Me.AdvButton1.Size = New System.Drawing.Size(5, 216)
        '
        'box18
        '
        Me.box18.Image = CType(resources.GetObject("box18.Image"), System.Drawing.Image)
        Me.box18.Location = New System.Drawing.Point(214, 24)
        Me.box18.Size = New System.Drawing.Size(26, 24)
        Me.box18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box17
        '
        Me.box17.Image = CType(resources.GetObject("box17.Image"), System.Drawing.Image)
        Me.box17.Location = New System.Drawing.Point(188, 24)
        Me.box17.Size = New System.Drawing.Size(26, 24)
        Me.box17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box16
        '
        Me.box16.Image = CType(resources.GetObject("box16.Image"), System.Drawing.Image)
        Me.box16.Location = New System.Drawing.Point(162, 24)
        Me.box16.Size = New System.Drawing.Size(26, 24)
        Me.box16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box15
        '
        Me.box15.Image = CType(resources.GetObject("box15.Image"), System.Drawing.Image)
        Me.box15.Location = New System.Drawing.Point(133, 24)
        Me.box15.Size = New System.Drawing.Size(26, 24)
        Me.box15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box14
        '
        Me.box14.Image = CType(resources.GetObject("box14.Image"), System.Drawing.Image)
        Me.box14.Location = New System.Drawing.Point(107, 24)
        Me.box14.Size = New System.Drawing.Size(26, 24)
        Me.box14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box13
        '
        Me.box13.Image = CType(resources.GetObject("box13.Image"), System.Drawing.Image)
        Me.box13.Location = New System.Drawing.Point(81, 24)
        Me.box13.Size = New System.Drawing.Size(26, 24)
        Me.box13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box12
        '
        Me.box12.Image = CType(resources.GetObject("box12.Image"), System.Drawing.Image)
        Me.box12.Location = New System.Drawing.Point(52, 24)
        Me.box12.Size = New System.Drawing.Size(26, 24)
        Me.box12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box11
        '
        Me.box11.Image = CType(resources.GetObject("box11.Image"), System.Drawing.Image)
        Me.box11.Location = New System.Drawing.Point(26, 24)
        Me.box11.Size = New System.Drawing.Size(26, 24)
        Me.box11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box10
        '
        Me.box10.Image = CType(resources.GetObject("box10.Image"), System.Drawing.Image)
        Me.box10.Location = New System.Drawing.Point(0, 24)
        Me.box10.Size = New System.Drawing.Size(26, 24)
        Me.box10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 400
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.mnu_file)
        Me.MainMenu1.MenuItems.Add(Me.mnu_edit)
        Me.MainMenu1.MenuItems.Add(Me.mnu_solve)
        Me.MainMenu1.MenuItems.Add(Me.mnu_tools)
        Me.MainMenu1.MenuItems.Add(Me.mnu_about)
        '
        'mnu_file
        '
        Me.mnu_file.MenuItems.Add(Me.mnu_open)
        Me.mnu_file.MenuItems.Add(Me.mnu_save)
        Me.mnu_file.Text = "File"
        '
        'mnu_open
        '
        Me.mnu_open.Text = "Open"
        '
        'mnu_save
        '
        Me.mnu_save.Text = "Save"
        '
        'mnu_edit
        '
        Me.mnu_edit.MenuItems.Add(Me.mnu_resettonumbers)
        Me.mnu_edit.MenuItems.Add(Me.MenuItem5)
        Me.mnu_edit.MenuItems.Add(Me.mnu_pencilmarks)
        Me.mnu_edit.MenuItems.Add(Me.MenuItem6)
        Me.mnu_edit.MenuItems.Add(Me.mnu_copy)
        Me.mnu_edit.MenuItems.Add(Me.mnu_paste)
        Me.mnu_edit.Text = "Edit"
        '
        'mnu_resettonumbers
        '
        Me.mnu_resettonumbers.Text = "Reset to numbers"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "-"
        '
        'mnu_copy
        '
        Me.mnu_copy.Text = "Copy"
        '
        'mnu_paste
        '
        Me.mnu_paste.Text = "Paste"
        '
        'mnu_solve
        '
        Me.mnu_solve.MenuItems.Add(Me.mnu_solveit)
        Me.mnu_solve.MenuItems.Add(Me.MenuItem4)
        Me.mnu_solve.MenuItems.Add(Me.mnu_solve3by3)
        Me.mnu_solve.MenuItems.Add(Me.mnu_minisliceanddice)
        Me.mnu_solve.MenuItems.Add(Me.mnu_rotateandslice)
        Me.mnu_solve.MenuItems.Add(Me.MenuItem2)
        Me.mnu_solve.MenuItems.Add(Me.mnu_solveeasy)
        Me.mnu_solve.MenuItems.Add(Me.mnu_solveintermediate)
        Me.mnu_solve.Text = "Solve"
        '
        'mnu_solveit
        '
        Me.mnu_solveit.Text = "Solve easy single options"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'mnu_solve3by3
        '
        Me.mnu_solve3by3.Text = "Algorithm 1 (3 by 3)"
        '
        'mnu_minisliceanddice
        '
        Me.mnu_minisliceanddice.Text = "Algorithm 2 (mini slice and dice)"
        '
        'mnu_rotateandslice
        '
        Me.mnu_rotateandslice.Text = "Algorithm 3 (rotate and slice)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'mnu_solveeasy
        '
        Me.mnu_solveeasy.Text = "Solve easy Sudoku"
        '
        'mnu_solveintermediate
        '
        Me.mnu_solveintermediate.Text = "Solve intermediate Sudoku"
        '
        'mnu_tools
        '
        Me.mnu_tools.MenuItems.Add(Me.mnu_ratedifficulty)
        Me.mnu_tools.MenuItems.Add(Me.mnu_cleargrid)
        Me.mnu_tools.MenuItems.Add(Me.mnu_createnew)
        Me.mnu_tools.MenuItems.Add(Me.mnu_lettersudoku)
        Me.mnu_tools.MenuItems.Add(Me.mnu_jackpot)
        Me.mnu_tools.MenuItems.Add(Me.mnu_gridvalid)
        Me.mnu_tools.MenuItems.Add(Me.MenuItem1)
        Me.mnu_tools.MenuItems.Add(Me.mnu_doubletpairs)
        Me.mnu_tools.MenuItems.Add(Me.mnu_triplet)
        Me.mnu_tools.MenuItems.Add(Me.mnu_quad)
        Me.mnu_tools.MenuItems.Add(Me.mnu_showallboxes)
        Me.mnu_tools.MenuItems.Add(Me.mnu_hideboxes)
        Me.mnu_tools.MenuItems.Add(Me.MenuItem3)
        Me.mnu_tools.MenuItems.Add(Me.mnu_setstartpoint)
        Me.mnu_tools.MenuItems.Add(Me.mnu_hint)
        Me.mnu_tools.Text = "Tools"
        '
        'mnu_ratedifficulty
        '
        Me.mnu_ratedifficulty.Text = "Rate difficulty"
        '
        'mnu_cleargrid
        '
        Me.mnu_cleargrid.Text = "Clear grid"
        '
        'mnu_createnew
        '
        Me.mnu_createnew.Text = "Create new"
        '
        'mnu_lettersudoku
        '
        Me.mnu_lettersudoku.Text = "Sudoku with letters"
        '
        'mnu_jackpot
        '
        Me.mnu_jackpot.Text = "Sudoku Jackpot"
        '
        'mnu_gridvalid
        '
        Me.mnu_gridvalid.Text = "Test for valid grid"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnu_doubletpairs
        '
        Me.mnu_doubletpairs.Text = "Calc + show doublets"
        '
        'mnu_triplet
        '
        Me.mnu_triplet.Text = "Triplet boxes"
        '
        'mnu_quad
        '
        Me.mnu_quad.Text = "Quad + boxes"
        '
        'mnu_showallboxes
        '
        Me.mnu_showallboxes.Text = "Show all boxes"
        '
        'mnu_hideboxes
        '
        Me.mnu_hideboxes.Text = "Hide 'possible' boxes"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnu_setstartpoint
        '
        Me.mnu_setstartpoint.Text = "Set start point"
        '
        'mnu_hint
        '
        Me.mnu_hint.Text = "Hint selected box"
        '
        'mnu_about
        '
        Me.mnu_about.MenuItems.Add(Me.mnu_help)
        Me.mnu_about.MenuItems.Add(Me.mnu_register)
        Me.mnu_about.Text = "About"
        '
        'mnu_help
        '
        Me.mnu_help.Text = "Help"
        '
        'mnu_register
        '
        Me.mnu_register.Text = "Register"
        '
        'box19
        '
        Me.box19.Image = CType(resources.GetObject("box19.Image"), System.Drawing.Image)
        Me.box19.Location = New System.Drawing.Point(0, 48)
        Me.box19.Size = New System.Drawing.Size(26, 24)
        Me.box19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box27
        '
        Me.box27.Image = CType(resources.GetObject("box27.Image"), System.Drawing.Image)
        Me.box27.Location = New System.Drawing.Point(214, 48)
        Me.box27.Size = New System.Drawing.Size(26, 24)
        Me.box27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box26
        '
        Me.box26.Image = CType(resources.GetObject("box26.Image"), System.Drawing.Image)
        Me.box26.Location = New System.Drawing.Point(188, 48)
        Me.box26.Size = New System.Drawing.Size(26, 24)
        Me.box26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box25
        '
        Me.box25.Image = CType(resources.GetObject("box25.Image"), System.Drawing.Image)
        Me.box25.Location = New System.Drawing.Point(162, 48)
        Me.box25.Size = New System.Drawing.Size(26, 24)
        Me.box25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box24
        '
        Me.box24.Image = CType(resources.GetObject("box24.Image"), System.Drawing.Image)
        Me.box24.Location = New System.Drawing.Point(133, 48)
        Me.box24.Size = New System.Drawing.Size(26, 24)
        Me.box24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box23
        '
        Me.box23.Image = CType(resources.GetObject("box23.Image"), System.Drawing.Image)
        Me.box23.Location = New System.Drawing.Point(107, 48)
        Me.box23.Size = New System.Drawing.Size(26, 24)
        Me.box23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box22
        '
        Me.box22.Image = CType(resources.GetObject("box22.Image"), System.Drawing.Image)
        Me.box22.Location = New System.Drawing.Point(81, 48)
        Me.box22.Size = New System.Drawing.Size(26, 24)
        Me.box22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box21
        '
        Me.box21.Image = CType(resources.GetObject("box21.Image"), System.Drawing.Image)
        Me.box21.Location = New System.Drawing.Point(52, 48)
        Me.box21.Size = New System.Drawing.Size(26, 24)
        Me.box21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box20
        '
        Me.box20.Image = CType(resources.GetObject("box20.Image"), System.Drawing.Image)
        Me.box20.Location = New System.Drawing.Point(26, 48)
        Me.box20.Size = New System.Drawing.Size(26, 24)
        Me.box20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'AdvButton2
        '
        Me.AdvButton2.BackColor = System.Drawing.Color.Red
        Me.AdvButton2.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton2.Location = New System.Drawing.Point(392, 16)
        Me.AdvButton2.Size = New System.Drawing.Size(3, 240)
        '
        'box46
        '
        Me.box46.Image = CType(resources.GetObject("box46.Image"), System.Drawing.Image)
        Me.box46.Location = New System.Drawing.Point(0, 120)
        Me.box46.Size = New System.Drawing.Size(26, 24)
        Me.box46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box54
        '
        Me.box54.Image = CType(resources.GetObject("box54.Image"), System.Drawing.Image)
        Me.box54.Location = New System.Drawing.Point(214, 120)
        Me.box54.Size = New System.Drawing.Size(26, 24)
        Me.box54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box53
        '
        Me.box53.Image = CType(resources.GetObject("box53.Image"), System.Drawing.Image)
        Me.box53.Location = New System.Drawing.Point(188, 120)
        Me.box53.Size = New System.Drawing.Size(26, 24)
        Me.box53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box52
        '
        Me.box52.Image = CType(resources.GetObject("box52.Image"), System.Drawing.Image)
        Me.box52.Location = New System.Drawing.Point(162, 120)
        Me.box52.Size = New System.Drawing.Size(26, 24)
        Me.box52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box51
        '
        Me.box51.Image = CType(resources.GetObject("box51.Image"), System.Drawing.Image)
        Me.box51.Location = New System.Drawing.Point(133, 120)
        Me.box51.Size = New System.Drawing.Size(26, 24)
        Me.box51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box50
        '
        Me.box50.Image = CType(resources.GetObject("box50.Image"), System.Drawing.Image)
        Me.box50.Location = New System.Drawing.Point(107, 120)
        Me.box50.Size = New System.Drawing.Size(26, 24)
        Me.box50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box49
        '
        Me.box49.Image = CType(resources.GetObject("box49.Image"), System.Drawing.Image)
        Me.box49.Location = New System.Drawing.Point(81, 120)
        Me.box49.Size = New System.Drawing.Size(26, 24)
        Me.box49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box48
        '
        Me.box48.Image = CType(resources.GetObject("box48.Image"), System.Drawing.Image)
        Me.box48.Location = New System.Drawing.Point(52, 120)
        Me.box48.Size = New System.Drawing.Size(26, 24)
        Me.box48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box47
        '
        Me.box47.Image = CType(resources.GetObject("box47.Image"), System.Drawing.Image)
        Me.box47.Location = New System.Drawing.Point(26, 120)
        Me.box47.Size = New System.Drawing.Size(26, 24)
        Me.box47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box45
        '
        Me.box45.Image = CType(resources.GetObject("box45.Image"), System.Drawing.Image)
        Me.box45.Location = New System.Drawing.Point(214, 96)
        Me.box45.Size = New System.Drawing.Size(26, 24)
        Me.box45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box44
        '
        Me.box44.Image = CType(resources.GetObject("box44.Image"), System.Drawing.Image)
        Me.box44.Location = New System.Drawing.Point(188, 96)
        Me.box44.Size = New System.Drawing.Size(26, 24)
        Me.box44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box43
        '
        Me.box43.Image = CType(resources.GetObject("box43.Image"), System.Drawing.Image)
        Me.box43.Location = New System.Drawing.Point(162, 96)
        Me.box43.Size = New System.Drawing.Size(26, 24)
        Me.box43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box42
        '
        Me.box42.Image = CType(resources.GetObject("box42.Image"), System.Drawing.Image)
        Me.box42.Location = New System.Drawing.Point(133, 96)
        Me.box42.Size = New System.Drawing.Size(26, 24)
        Me.box42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box41
        '
        Me.box41.Image = CType(resources.GetObject("box41.Image"), System.Drawing.Image)
        Me.box41.Location = New System.Drawing.Point(107, 96)
        Me.box41.Size = New System.Drawing.Size(26, 24)
        Me.box41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box40
        '
        Me.box40.Image = CType(resources.GetObject("box40.Image"), System.Drawing.Image)
        Me.box40.Location = New System.Drawing.Point(81, 96)
        Me.box40.Size = New System.Drawing.Size(26, 24)
        Me.box40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box39
        '
        Me.box39.Image = CType(resources.GetObject("box39.Image"), System.Drawing.Image)
        Me.box39.Location = New System.Drawing.Point(52, 96)
        Me.box39.Size = New System.Drawing.Size(26, 24)
        Me.box39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box38
        '
        Me.box38.Image = CType(resources.GetObject("box38.Image"), System.Drawing.Image)
        Me.box38.Location = New System.Drawing.Point(26, 96)
        Me.box38.Size = New System.Drawing.Size(26, 24)
        Me.box38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box37
        '
        Me.box37.Image = CType(resources.GetObject("box37.Image"), System.Drawing.Image)
        Me.box37.Location = New System.Drawing.Point(0, 96)
        Me.box37.Size = New System.Drawing.Size(26, 24)
        Me.box37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box36
        '
        Me.box36.Image = CType(resources.GetObject("box36.Image"), System.Drawing.Image)
        Me.box36.Location = New System.Drawing.Point(214, 72)
        Me.box36.Size = New System.Drawing.Size(26, 24)
        Me.box36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box35
        '
        Me.box35.Image = CType(resources.GetObject("box35.Image"), System.Drawing.Image)
        Me.box35.Location = New System.Drawing.Point(188, 72)
        Me.box35.Size = New System.Drawing.Size(26, 24)
        Me.box35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box34
        '
        Me.box34.Image = CType(resources.GetObject("box34.Image"), System.Drawing.Image)
        Me.box34.Location = New System.Drawing.Point(162, 72)
        Me.box34.Size = New System.Drawing.Size(26, 24)
        Me.box34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box33
        '
        Me.box33.Image = CType(resources.GetObject("box33.Image"), System.Drawing.Image)
        Me.box33.Location = New System.Drawing.Point(133, 72)
        Me.box33.Size = New System.Drawing.Size(26, 24)
        Me.box33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box32
        '
        Me.box32.Image = CType(resources.GetObject("box32.Image"), System.Drawing.Image)
        Me.box32.Location = New System.Drawing.Point(107, 72)
        Me.box32.Size = New System.Drawing.Size(26, 24)
        Me.box32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box31
        '
        Me.box31.Image = CType(resources.GetObject("box31.Image"), System.Drawing.Image)
        Me.box31.Location = New System.Drawing.Point(81, 72)
        Me.box31.Size = New System.Drawing.Size(26, 24)
        Me.box31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box30
        '
        Me.box30.Image = CType(resources.GetObject("box30.Image"), System.Drawing.Image)
        Me.box30.Location = New System.Drawing.Point(52, 72)
        Me.box30.Size = New System.Drawing.Size(26, 24)
        Me.box30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box29
        '
        Me.box29.Image = CType(resources.GetObject("box29.Image"), System.Drawing.Image)
        Me.box29.Location = New System.Drawing.Point(26, 72)
        Me.box29.Size = New System.Drawing.Size(26, 24)
        Me.box29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box28
        '
        Me.box28.Image = CType(resources.GetObject("box28.Image"), System.Drawing.Image)
        Me.box28.Location = New System.Drawing.Point(0, 72)
        Me.box28.Size = New System.Drawing.Size(26, 24)
        Me.box28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'AdvButton3
        '
        Me.AdvButton3.BackColor = System.Drawing.Color.Red
        Me.AdvButton3.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton3.Location = New System.Drawing.Point(320, 24)
        Me.AdvButton3.Size = New System.Drawing.Size(3, 240)
        '
        'box73
        '
        Me.box73.Image = CType(resources.GetObject("box73.Image"), System.Drawing.Image)
        Me.box73.Location = New System.Drawing.Point(0, 192)
        Me.box73.Size = New System.Drawing.Size(26, 24)
        Me.box73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box81
        '
        Me.box81.Image = CType(resources.GetObject("box81.Image"), System.Drawing.Image)
        Me.box81.Location = New System.Drawing.Point(214, 192)
        Me.box81.Size = New System.Drawing.Size(26, 24)
        Me.box81.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box80
        '
        Me.box80.Image = CType(resources.GetObject("box80.Image"), System.Drawing.Image)
        Me.box80.Location = New System.Drawing.Point(188, 192)
        Me.box80.Size = New System.Drawing.Size(26, 24)
        Me.box80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box79
        '
        Me.box79.Image = CType(resources.GetObject("box79.Image"), System.Drawing.Image)
        Me.box79.Location = New System.Drawing.Point(162, 192)
        Me.box79.Size = New System.Drawing.Size(26, 24)
        Me.box79.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box78
        '
        Me.box78.Image = CType(resources.GetObject("box78.Image"), System.Drawing.Image)
        Me.box78.Location = New System.Drawing.Point(133, 192)
        Me.box78.Size = New System.Drawing.Size(26, 24)
        Me.box78.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box77
        '
        Me.box77.Image = CType(resources.GetObject("box77.Image"), System.Drawing.Image)
        Me.box77.Location = New System.Drawing.Point(107, 192)
        Me.box77.Size = New System.Drawing.Size(26, 24)
        Me.box77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box76
        '
        Me.box76.Image = CType(resources.GetObject("box76.Image"), System.Drawing.Image)
        Me.box76.Location = New System.Drawing.Point(81, 192)
        Me.box76.Size = New System.Drawing.Size(26, 24)
        Me.box76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box75
        '
        Me.box75.Image = CType(resources.GetObject("box75.Image"), System.Drawing.Image)
        Me.box75.Location = New System.Drawing.Point(52, 192)
        Me.box75.Size = New System.Drawing.Size(26, 24)
        Me.box75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box74
        '
        Me.box74.Image = CType(resources.GetObject("box74.Image"), System.Drawing.Image)
        Me.box74.Location = New System.Drawing.Point(26, 192)
        Me.box74.Size = New System.Drawing.Size(26, 24)
        Me.box74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box72
        '
        Me.box72.Image = CType(resources.GetObject("box72.Image"), System.Drawing.Image)
        Me.box72.Location = New System.Drawing.Point(214, 168)
        Me.box72.Size = New System.Drawing.Size(26, 24)
        Me.box72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box71
        '
        Me.box71.Image = CType(resources.GetObject("box71.Image"), System.Drawing.Image)
        Me.box71.Location = New System.Drawing.Point(188, 168)
        Me.box71.Size = New System.Drawing.Size(26, 24)
        Me.box71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box70
        '
        Me.box70.Image = CType(resources.GetObject("box70.Image"), System.Drawing.Image)
        Me.box70.Location = New System.Drawing.Point(162, 168)
        Me.box70.Size = New System.Drawing.Size(26, 24)
        Me.box70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box69
        '
        Me.box69.Image = CType(resources.GetObject("box69.Image"), System.Drawing.Image)
        Me.box69.Location = New System.Drawing.Point(133, 168)
        Me.box69.Size = New System.Drawing.Size(26, 24)
        Me.box69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box68
        '
        Me.box68.Image = CType(resources.GetObject("box68.Image"), System.Drawing.Image)
        Me.box68.Location = New System.Drawing.Point(107, 168)
        Me.box68.Size = New System.Drawing.Size(26, 24)
        Me.box68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box67
        '
        Me.box67.Image = CType(resources.GetObject("box67.Image"), System.Drawing.Image)
        Me.box67.Location = New System.Drawing.Point(81, 168)
        Me.box67.Size = New System.Drawing.Size(26, 24)
        Me.box67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box66
        '
        Me.box66.Image = CType(resources.GetObject("box66.Image"), System.Drawing.Image)
        Me.box66.Location = New System.Drawing.Point(52, 168)
        Me.box66.Size = New System.Drawing.Size(26, 24)
        Me.box66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box65
        '
        Me.box65.Image = CType(resources.GetObject("box65.Image"), System.Drawing.Image)
        Me.box65.Location = New System.Drawing.Point(26, 168)
        Me.box65.Size = New System.Drawing.Size(26, 24)
        Me.box65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box64
        '
        Me.box64.Image = CType(resources.GetObject("box64.Image"), System.Drawing.Image)
        Me.box64.Location = New System.Drawing.Point(0, 168)
        Me.box64.Size = New System.Drawing.Size(26, 24)
        Me.box64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box63
        '
        Me.box63.Image = CType(resources.GetObject("box63.Image"), System.Drawing.Image)
        Me.box63.Location = New System.Drawing.Point(214, 144)
        Me.box63.Size = New System.Drawing.Size(26, 24)
        Me.box63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box62
        '
        Me.box62.Image = CType(resources.GetObject("box62.Image"), System.Drawing.Image)
        Me.box62.Location = New System.Drawing.Point(188, 144)
        Me.box62.Size = New System.Drawing.Size(26, 24)
        Me.box62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box61
        '
        Me.box61.Image = CType(resources.GetObject("box61.Image"), System.Drawing.Image)
        Me.box61.Location = New System.Drawing.Point(162, 144)
        Me.box61.Size = New System.Drawing.Size(26, 24)
        Me.box61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box60
        '
        Me.box60.Image = CType(resources.GetObject("box60.Image"), System.Drawing.Image)
        Me.box60.Location = New System.Drawing.Point(133, 144)
        Me.box60.Size = New System.Drawing.Size(26, 24)
        Me.box60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box59
        '
        Me.box59.Image = CType(resources.GetObject("box59.Image"), System.Drawing.Image)
        Me.box59.Location = New System.Drawing.Point(107, 144)
        Me.box59.Size = New System.Drawing.Size(26, 24)
        Me.box59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box58
        '
        Me.box58.Image = CType(resources.GetObject("box58.Image"), System.Drawing.Image)
        Me.box58.Location = New System.Drawing.Point(81, 144)
        Me.box58.Size = New System.Drawing.Size(26, 24)
        Me.box58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box57
        '
        Me.box57.Image = CType(resources.GetObject("box57.Image"), System.Drawing.Image)
        Me.box57.Location = New System.Drawing.Point(52, 144)
        Me.box57.Size = New System.Drawing.Size(26, 24)
        Me.box57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box56
        '
        Me.box56.Image = CType(resources.GetObject("box56.Image"), System.Drawing.Image)
        Me.box56.Location = New System.Drawing.Point(26, 144)
        Me.box56.Size = New System.Drawing.Size(26, 24)
        Me.box56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'box55
        '
        Me.box55.Image = CType(resources.GetObject("box55.Image"), System.Drawing.Image)
        Me.box55.Location = New System.Drawing.Point(0, 144)
        Me.box55.Size = New System.Drawing.Size(26, 24)
        Me.box55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'button3
        '
        Me.button3.Location = New System.Drawing.Point(352, 16)
        Me.button3.Size = New System.Drawing.Size(24, 24)
        Me.button3.Text = "3"
        '
        'num_1
        '
        Me.num_1.Image = CType(resources.GetObject("num_1.Image"), System.Drawing.Image)
        Me.num_1.Location = New System.Drawing.Point(0, 220)
        Me.num_1.Size = New System.Drawing.Size(24, 24)
        Me.num_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_9
        '
        Me.num_9.Image = CType(resources.GetObject("num_9.Image"), System.Drawing.Image)
        Me.num_9.Location = New System.Drawing.Point(192, 220)
        Me.num_9.Size = New System.Drawing.Size(24, 24)
        Me.num_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_8
        '
        Me.num_8.Image = CType(resources.GetObject("num_8.Image"), System.Drawing.Image)
        Me.num_8.Location = New System.Drawing.Point(168, 220)
        Me.num_8.Size = New System.Drawing.Size(24, 24)
        Me.num_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_7
        '
        Me.num_7.Image = CType(resources.GetObject("num_7.Image"), System.Drawing.Image)
        Me.num_7.Location = New System.Drawing.Point(144, 220)
        Me.num_7.Size = New System.Drawing.Size(24, 24)
        Me.num_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_6
        '
        Me.num_6.Image = CType(resources.GetObject("num_6.Image"), System.Drawing.Image)
        Me.num_6.Location = New System.Drawing.Point(120, 220)
        Me.num_6.Size = New System.Drawing.Size(24, 24)
        Me.num_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_5
        '
        Me.num_5.Image = CType(resources.GetObject("num_5.Image"), System.Drawing.Image)
        Me.num_5.Location = New System.Drawing.Point(96, 220)
        Me.num_5.Size = New System.Drawing.Size(24, 24)
        Me.num_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_4
        '
        Me.num_4.Image = CType(resources.GetObject("num_4.Image"), System.Drawing.Image)
        Me.num_4.Location = New System.Drawing.Point(72, 220)
        Me.num_4.Size = New System.Drawing.Size(24, 24)
        Me.num_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_3
        '
        Me.num_3.Image = CType(resources.GetObject("num_3.Image"), System.Drawing.Image)
        Me.num_3.Location = New System.Drawing.Point(48, 220)
        Me.num_3.Size = New System.Drawing.Size(24, 24)
        Me.num_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'num_2
        '
        Me.num_2.Image = CType(resources.GetObject("num_2.Image"), System.Drawing.Image)
        Me.num_2.Location = New System.Drawing.Point(24, 220)
        Me.num_2.Size = New System.Drawing.Size(24, 24)
        Me.num_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbl_1
        '
        Me.lbl_1.BackColor = System.Drawing.Color.Black
        Me.lbl_1.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_1.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_1.Size = New System.Drawing.Size(26, 24)
        Me.lbl_1.Text = "222"
        Me.lbl_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_1.Visible = False
        '
        'lbl_2
        '
        Me.lbl_2.BackColor = System.Drawing.Color.Black
        Me.lbl_2.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_2.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_2.Location = New System.Drawing.Point(26, 0)
        Me.lbl_2.Size = New System.Drawing.Size(26, 24)
        Me.lbl_2.Text = "222"
        Me.lbl_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_2.Visible = False
        '
        'lbl_3
        '
        Me.lbl_3.BackColor = System.Drawing.Color.Black
        Me.lbl_3.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_3.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_3.Location = New System.Drawing.Point(52, 0)
        Me.lbl_3.Size = New System.Drawing.Size(26, 24)
        Me.lbl_3.Text = "222"
        Me.lbl_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_3.Visible = False
        '
        'lbl_6
        '
        Me.lbl_6.BackColor = System.Drawing.Color.Black
        Me.lbl_6.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_6.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_6.Location = New System.Drawing.Point(133, 0)
        Me.lbl_6.Size = New System.Drawing.Size(26, 24)
        Me.lbl_6.Text = "222"
        Me.lbl_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_6.Visible = False
        '
        'lbl_5
        '
        Me.lbl_5.BackColor = System.Drawing.Color.Black
        Me.lbl_5.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_5.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_5.Location = New System.Drawing.Point(107, 0)
        Me.lbl_5.Size = New System.Drawing.Size(26, 24)
        Me.lbl_5.Text = "222"
        Me.lbl_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_5.Visible = False
        '
        'lbl_4
        '
        Me.lbl_4.BackColor = System.Drawing.Color.Black
        Me.lbl_4.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_4.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_4.Location = New System.Drawing.Point(81, 0)
        Me.lbl_4.Size = New System.Drawing.Size(26, 24)
        Me.lbl_4.Text = "222"
        Me.lbl_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_4.Visible = False
        '
        'lbl_9
        '
        Me.lbl_9.BackColor = System.Drawing.Color.Black
        Me.lbl_9.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_9.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_9.Location = New System.Drawing.Point(214, 0)
        Me.lbl_9.Size = New System.Drawing.Size(26, 24)
        Me.lbl_9.Text = "222"
        Me.lbl_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_9.Visible = False
        '
        'lbl_8
        '
        Me.lbl_8.BackColor = System.Drawing.Color.Black
        Me.lbl_8.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_8.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_8.Location = New System.Drawing.Point(188, 0)
        Me.lbl_8.Size = New System.Drawing.Size(26, 24)
        Me.lbl_8.Text = "222"
        Me.lbl_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_8.Visible = False
        '
        'lbl_7
        '
        Me.lbl_7.BackColor = System.Drawing.Color.Black
        Me.lbl_7.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_7.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_7.Location = New System.Drawing.Point(162, 0)
        Me.lbl_7.Size = New System.Drawing.Size(26, 24)
        Me.lbl_7.Text = "222"
        Me.lbl_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_7.Visible = False
        '
        'lbl_18
        '
        Me.lbl_18.BackColor = System.Drawing.Color.Black
        Me.lbl_18.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_18.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_18.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_18.Location = New System.Drawing.Point(214, 24)
        Me.lbl_18.Size = New System.Drawing.Size(26, 24)
        Me.lbl_18.Text = "222"
        Me.lbl_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_18.Visible = False
        '
        'lbl_17
        '
        Me.lbl_17.BackColor = System.Drawing.Color.Black
        Me.lbl_17.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_17.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_17.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_17.Location = New System.Drawing.Point(188, 24)
        Me.lbl_17.Size = New System.Drawing.Size(26, 24)
        Me.lbl_17.Text = "222"
        Me.lbl_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_17.Visible = False
        '
        'lbl_16
        '
        Me.lbl_16.BackColor = System.Drawing.Color.Black
        Me.lbl_16.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_16.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_16.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_16.Location = New System.Drawing.Point(162, 24)
        Me.lbl_16.Size = New System.Drawing.Size(26, 24)
        Me.lbl_16.Text = "222"
        Me.lbl_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_16.Visible = False
        '
        'lbl_15
        '
        Me.lbl_15.BackColor = System.Drawing.Color.Black
        Me.lbl_15.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_15.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_15.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_15.Location = New System.Drawing.Point(133, 24)
        Me.lbl_15.Size = New System.Drawing.Size(26, 24)
        Me.lbl_15.Text = "222"
        Me.lbl_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_15.Visible = False
        '
        'lbl_14
        '
        Me.lbl_14.BackColor = System.Drawing.Color.Black
        Me.lbl_14.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_14.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_14.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_14.Location = New System.Drawing.Point(107, 24)
        Me.lbl_14.Size = New System.Drawing.Size(26, 24)
        Me.lbl_14.Text = "222"
        Me.lbl_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_14.Visible = False
        '
        'lbl_13
        '
        Me.lbl_13.BackColor = System.Drawing.Color.Black
        Me.lbl_13.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_13.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_13.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_13.Location = New System.Drawing.Point(81, 24)
        Me.lbl_13.Size = New System.Drawing.Size(26, 24)
        Me.lbl_13.Text = "222"
        Me.lbl_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_13.Visible = False
        '
        'lbl_12
        '
        Me.lbl_12.BackColor = System.Drawing.Color.Black
        Me.lbl_12.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_12.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_12.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_12.Location = New System.Drawing.Point(52, 24)
        Me.lbl_12.Size = New System.Drawing.Size(26, 24)
        Me.lbl_12.Text = "222"
        Me.lbl_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_12.Visible = False
        '
        'lbl_11
        '
        Me.lbl_11.BackColor = System.Drawing.Color.Black
        Me.lbl_11.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_11.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_11.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_11.Location = New System.Drawing.Point(26, 24)
        Me.lbl_11.Size = New System.Drawing.Size(26, 24)
        Me.lbl_11.Text = "222"
        Me.lbl_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_11.Visible = False
        '
        'lbl_10
        '
        Me.lbl_10.BackColor = System.Drawing.Color.Black
        Me.lbl_10.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_10.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_10.Location = New System.Drawing.Point(0, 24)
        Me.lbl_10.Size = New System.Drawing.Size(26, 24)
        Me.lbl_10.Text = "222"
        Me.lbl_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_10.Visible = False
        '
        'lbl_27
        '
        Me.lbl_27.BackColor = System.Drawing.Color.Black
        Me.lbl_27.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_27.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_27.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_27.Location = New System.Drawing.Point(214, 48)
        Me.lbl_27.Size = New System.Drawing.Size(26, 24)
        Me.lbl_27.Text = "222"
        Me.lbl_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_27.Visible = False
        '
        'lbl_26
        '
        Me.lbl_26.BackColor = System.Drawing.Color.Black
        Me.lbl_26.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_26.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_26.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_26.Location = New System.Drawing.Point(188, 48)
        Me.lbl_26.Size = New System.Drawing.Size(26, 24)
        Me.lbl_26.Text = "222"
        Me.lbl_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_26.Visible = False
        '
        'lbl_25
        '
        Me.lbl_25.BackColor = System.Drawing.Color.Black
        Me.lbl_25.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_25.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_25.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_25.Location = New System.Drawing.Point(162, 48)
        Me.lbl_25.Size = New System.Drawing.Size(26, 24)
        Me.lbl_25.Text = "222"
        Me.lbl_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_25.Visible = False
        '
        'lbl_24
        '
        Me.lbl_24.BackColor = System.Drawing.Color.Black
        Me.lbl_24.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_24.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_24.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_24.Location = New System.Drawing.Point(133, 48)
        Me.lbl_24.Size = New System.Drawing.Size(26, 24)
        Me.lbl_24.Text = "222"
        Me.lbl_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_24.Visible = False
        '
        'lbl_23
        '
        Me.lbl_23.BackColor = System.Drawing.Color.Black
        Me.lbl_23.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_23.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_23.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_23.Location = New System.Drawing.Point(107, 48)
        Me.lbl_23.Size = New System.Drawing.Size(26, 24)
        Me.lbl_23.Text = "222"
        Me.lbl_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_23.Visible = False
        '
        'lbl_22
        '
        Me.lbl_22.BackColor = System.Drawing.Color.Black
        Me.lbl_22.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_22.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_22.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_22.Location = New System.Drawing.Point(81, 48)
        Me.lbl_22.Size = New System.Drawing.Size(26, 24)
        Me.lbl_22.Text = "222"
        Me.lbl_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_22.Visible = False
        '
        'lbl_21
        '
        Me.lbl_21.BackColor = System.Drawing.Color.Black
        Me.lbl_21.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_21.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_21.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_21.Location = New System.Drawing.Point(52, 48)
        Me.lbl_21.Size = New System.Drawing.Size(26, 24)
        Me.lbl_21.Text = "222"
        Me.lbl_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_21.Visible = False
        '
        'lbl_20
        '
        Me.lbl_20.BackColor = System.Drawing.Color.Black
        Me.lbl_20.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_20.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_20.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_20.Location = New System.Drawing.Point(26, 48)
        Me.lbl_20.Size = New System.Drawing.Size(26, 24)
        Me.lbl_20.Text = "222"
        Me.lbl_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_20.Visible = False
        '
        'lbl_19
        '
        Me.lbl_19.BackColor = System.Drawing.Color.Black
        Me.lbl_19.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_19.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_19.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_19.Location = New System.Drawing.Point(0, 48)
        Me.lbl_19.Size = New System.Drawing.Size(26, 24)
        Me.lbl_19.Text = "222"
        Me.lbl_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_19.Visible = False
        '
        'lbl_36
        '
        Me.lbl_36.BackColor = System.Drawing.Color.Black
        Me.lbl_36.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_36.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_36.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_36.Location = New System.Drawing.Point(214, 72)
        Me.lbl_36.Size = New System.Drawing.Size(26, 24)
        Me.lbl_36.Text = "222"
        Me.lbl_36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_36.Visible = False
        '
        'lbl_35
        '
        Me.lbl_35.BackColor = System.Drawing.Color.Black
        Me.lbl_35.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_35.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_35.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_35.Location = New System.Drawing.Point(188, 72)
        Me.lbl_35.Size = New System.Drawing.Size(26, 24)
        Me.lbl_35.Text = "222"
        Me.lbl_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_35.Visible = False
        '
        'lbl_34
        '
        Me.lbl_34.BackColor = System.Drawing.Color.Black
        Me.lbl_34.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_34.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_34.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_34.Location = New System.Drawing.Point(162, 72)
        Me.lbl_34.Size = New System.Drawing.Size(26, 24)
        Me.lbl_34.Text = "222"
        Me.lbl_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_34.Visible = False
        '
        'lbl_33
        '
        Me.lbl_33.BackColor = System.Drawing.Color.Black
        Me.lbl_33.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_33.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_33.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_33.Location = New System.Drawing.Point(133, 72)
        Me.lbl_33.Size = New System.Drawing.Size(26, 24)
        Me.lbl_33.Text = "222"
        Me.lbl_33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_33.Visible = False
        '
        'lbl_32
        '
        Me.lbl_32.BackColor = System.Drawing.Color.Black
        Me.lbl_32.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_32.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_32.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_32.Location = New System.Drawing.Point(107, 72)
        Me.lbl_32.Size = New System.Drawing.Size(26, 24)
        Me.lbl_32.Text = "222"
        Me.lbl_32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_32.Visible = False
        '
        'lbl_31
        '
        Me.lbl_31.BackColor = System.Drawing.Color.Black
        Me.lbl_31.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_31.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_31.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_31.Location = New System.Drawing.Point(81, 72)
        Me.lbl_31.Size = New System.Drawing.Size(26, 24)
        Me.lbl_31.Text = "222"
        Me.lbl_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_31.Visible = False
        '
        'lbl_30
        '
        Me.lbl_30.BackColor = System.Drawing.Color.Black
        Me.lbl_30.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_30.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_30.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_30.Location = New System.Drawing.Point(52, 72)
        Me.lbl_30.Size = New System.Drawing.Size(26, 24)
        Me.lbl_30.Text = "222"
        Me.lbl_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_30.Visible = False
        '
        'lbl_29
        '
        Me.lbl_29.BackColor = System.Drawing.Color.Black
        Me.lbl_29.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_29.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_29.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_29.Location = New System.Drawing.Point(26, 72)
        Me.lbl_29.Size = New System.Drawing.Size(26, 24)
        Me.lbl_29.Text = "222"
        Me.lbl_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_29.Visible = False
        '
        'lbl_28
        '
        Me.lbl_28.BackColor = System.Drawing.Color.Black
        Me.lbl_28.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_28.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_28.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_28.Location = New System.Drawing.Point(0, 72)
        Me.lbl_28.Size = New System.Drawing.Size(26, 24)
        Me.lbl_28.Text = "222"
        Me.lbl_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_28.Visible = False
        '
        'lbl_45
        '
        Me.lbl_45.BackColor = System.Drawing.Color.Black
        Me.lbl_45.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_45.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_45.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_45.Location = New System.Drawing.Point(214, 96)
        Me.lbl_45.Size = New System.Drawing.Size(26, 24)
        Me.lbl_45.Text = "222"
        Me.lbl_45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_45.Visible = False
        '
        'lbl_44
        '
        Me.lbl_44.BackColor = System.Drawing.Color.Black
        Me.lbl_44.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_44.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_44.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_44.Location = New System.Drawing.Point(188, 96)
        Me.lbl_44.Size = New System.Drawing.Size(26, 24)
        Me.lbl_44.Text = "222"
        Me.lbl_44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_44.Visible = False
        '
        'lbl_43
        '
        Me.lbl_43.BackColor = System.Drawing.Color.Black
        Me.lbl_43.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_43.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_43.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_43.Location = New System.Drawing.Point(162, 96)
        Me.lbl_43.Size = New System.Drawing.Size(26, 24)
        Me.lbl_43.Text = "222"
        Me.lbl_43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_43.Visible = False
        '
        'lbl_42
        '
        Me.lbl_42.BackColor = System.Drawing.Color.Black
        Me.lbl_42.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_42.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_42.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_42.Location = New System.Drawing.Point(133, 96)
        Me.lbl_42.Size = New System.Drawing.Size(26, 24)
        Me.lbl_42.Text = "222"
        Me.lbl_42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_42.Visible = False
        '
        'lbl_41
        '
        Me.lbl_41.BackColor = System.Drawing.Color.Black
        Me.lbl_41.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_41.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_41.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_41.Location = New System.Drawing.Point(107, 96)
        Me.lbl_41.Size = New System.Drawing.Size(26, 24)
        Me.lbl_41.Text = "222"
        Me.lbl_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_41.Visible = False
        '
        'lbl_40
        '
        Me.lbl_40.BackColor = System.Drawing.Color.Black
        Me.lbl_40.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_40.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_40.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_40.Location = New System.Drawing.Point(81, 96)
        Me.lbl_40.Size = New System.Drawing.Size(26, 24)
        Me.lbl_40.Text = "222"
        Me.lbl_40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_40.Visible = False
        '
        'lbl_39
        '
        Me.lbl_39.BackColor = System.Drawing.Color.Black
        Me.lbl_39.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_39.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_39.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_39.Location = New System.Drawing.Point(52, 96)
        Me.lbl_39.Size = New System.Drawing.Size(26, 24)
        Me.lbl_39.Text = "222"
        Me.lbl_39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_39.Visible = False
        '
        'lbl_38
        '
        Me.lbl_38.BackColor = System.Drawing.Color.Black
        Me.lbl_38.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_38.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_38.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_38.Location = New System.Drawing.Point(26, 96)
        Me.lbl_38.Size = New System.Drawing.Size(26, 24)
        Me.lbl_38.Text = "222"
        Me.lbl_38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_38.Visible = False
        '
        'lbl_37
        '
        Me.lbl_37.BackColor = System.Drawing.Color.Black
        Me.lbl_37.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_37.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_37.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_37.Location = New System.Drawing.Point(0, 96)
        Me.lbl_37.Size = New System.Drawing.Size(26, 24)
        Me.lbl_37.Text = "222"
        Me.lbl_37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_37.Visible = False
        '
        'lbl_54
        '
        Me.lbl_54.BackColor = System.Drawing.Color.Black
        Me.lbl_54.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_54.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_54.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_54.Location = New System.Drawing.Point(214, 120)
        Me.lbl_54.Size = New System.Drawing.Size(26, 24)
        Me.lbl_54.Text = "222"
        Me.lbl_54.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_54.Visible = False
        '
        'lbl_53
        '
        Me.lbl_53.BackColor = System.Drawing.Color.Black
        Me.lbl_53.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_53.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_53.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_53.Location = New System.Drawing.Point(188, 120)
        Me.lbl_53.Size = New System.Drawing.Size(26, 24)
        Me.lbl_53.Text = "222"
        Me.lbl_53.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_53.Visible = False
        '
        'lbl_52
        '
        Me.lbl_52.BackColor = System.Drawing.Color.Black
        Me.lbl_52.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_52.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_52.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_52.Location = New System.Drawing.Point(162, 120)
        Me.lbl_52.Size = New System.Drawing.Size(26, 24)
        Me.lbl_52.Text = "222"
        Me.lbl_52.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_52.Visible = False
        '
        'lbl_51
        '
        Me.lbl_51.BackColor = System.Drawing.Color.Black
        Me.lbl_51.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_51.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_51.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_51.Location = New System.Drawing.Point(133, 120)
        Me.lbl_51.Size = New System.Drawing.Size(26, 24)
        Me.lbl_51.Text = "222"
        Me.lbl_51.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_51.Visible = False
        '
        'lbl_50
        '
        Me.lbl_50.BackColor = System.Drawing.Color.Black
        Me.lbl_50.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_50.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_50.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_50.Location = New System.Drawing.Point(107, 120)
        Me.lbl_50.Size = New System.Drawing.Size(26, 24)
        Me.lbl_50.Text = "222"
        Me.lbl_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_50.Visible = False
        '
        'lbl_49
        '
        Me.lbl_49.BackColor = System.Drawing.Color.Black
        Me.lbl_49.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_49.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_49.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_49.Location = New System.Drawing.Point(81, 120)
        Me.lbl_49.Size = New System.Drawing.Size(26, 24)
        Me.lbl_49.Text = "222"
        Me.lbl_49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_49.Visible = False
        '
        'lbl_48
        '
        Me.lbl_48.BackColor = System.Drawing.Color.Black
        Me.lbl_48.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_48.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_48.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_48.Location = New System.Drawing.Point(52, 120)
        Me.lbl_48.Size = New System.Drawing.Size(26, 24)
        Me.lbl_48.Text = "222"
        Me.lbl_48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_48.Visible = False
        '
        'lbl_47
        '
        Me.lbl_47.BackColor = System.Drawing.Color.Black
        Me.lbl_47.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_47.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_47.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_47.Location = New System.Drawing.Point(26, 120)
        Me.lbl_47.Size = New System.Drawing.Size(26, 24)
        Me.lbl_47.Text = "222"
        Me.lbl_47.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_47.Visible = False
        '
        'lbl_46
        '
        Me.lbl_46.BackColor = System.Drawing.Color.Black
        Me.lbl_46.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_46.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_46.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_46.Location = New System.Drawing.Point(0, 120)
        Me.lbl_46.Size = New System.Drawing.Size(26, 24)
        Me.lbl_46.Text = "222"
        Me.lbl_46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_46.Visible = False
        '
        'lbl_63
        '
        Me.lbl_63.BackColor = System.Drawing.Color.Black
        Me.lbl_63.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_63.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_63.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_63.Location = New System.Drawing.Point(214, 144)
        Me.lbl_63.Size = New System.Drawing.Size(26, 24)
        Me.lbl_63.Text = "222"
        Me.lbl_63.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_63.Visible = False
        '
        'lbl_62
        '
        Me.lbl_62.BackColor = System.Drawing.Color.Black
        Me.lbl_62.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_62.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_62.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_62.Location = New System.Drawing.Point(188, 144)
        Me.lbl_62.Size = New System.Drawing.Size(26, 24)
        Me.lbl_62.Text = "222"
        Me.lbl_62.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_62.Visible = False
        '
        'lbl_61
        '
        Me.lbl_61.BackColor = System.Drawing.Color.Black
        Me.lbl_61.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_61.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_61.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_61.Location = New System.Drawing.Point(162, 144)
        Me.lbl_61.Size = New System.Drawing.Size(26, 24)
        Me.lbl_61.Text = "222"
        Me.lbl_61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_61.Visible = False
        '
        'lbl_60
        '
        Me.lbl_60.BackColor = System.Drawing.Color.Black
        Me.lbl_60.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_60.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_60.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_60.Location = New System.Drawing.Point(133, 144)
        Me.lbl_60.Size = New System.Drawing.Size(26, 24)
        Me.lbl_60.Text = "222"
        Me.lbl_60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_60.Visible = False
        '
        'lbl_59
        '
        Me.lbl_59.BackColor = System.Drawing.Color.Black
        Me.lbl_59.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_59.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_59.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_59.Location = New System.Drawing.Point(107, 144)
        Me.lbl_59.Size = New System.Drawing.Size(26, 24)
        Me.lbl_59.Text = "222"
        Me.lbl_59.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_59.Visible = False
        '
        'lbl_58
        '
        Me.lbl_58.BackColor = System.Drawing.Color.Black
        Me.lbl_58.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_58.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_58.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_58.Location = New System.Drawing.Point(81, 144)
        Me.lbl_58.Size = New System.Drawing.Size(26, 24)
        Me.lbl_58.Text = "222"
        Me.lbl_58.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_58.Visible = False
        '
        'lbl_57
        '
        Me.lbl_57.BackColor = System.Drawing.Color.Black
        Me.lbl_57.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_57.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_57.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_57.Location = New System.Drawing.Point(52, 144)
        Me.lbl_57.Size = New System.Drawing.Size(26, 24)
        Me.lbl_57.Text = "222"
        Me.lbl_57.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_57.Visible = False
        '
        'lbl_56
        '
        Me.lbl_56.BackColor = System.Drawing.Color.Black
        Me.lbl_56.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_56.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_56.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_56.Location = New System.Drawing.Point(26, 144)
        Me.lbl_56.Size = New System.Drawing.Size(26, 24)
        Me.lbl_56.Text = "222"
        Me.lbl_56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_56.Visible = False
        '
        'lbl_55
        '
        Me.lbl_55.BackColor = System.Drawing.Color.Black
        Me.lbl_55.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_55.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_55.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_55.Location = New System.Drawing.Point(0, 144)
        Me.lbl_55.Size = New System.Drawing.Size(26, 24)
        Me.lbl_55.Text = "222"
        Me.lbl_55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_55.Visible = False
        '
        'lbl_72
        '
        Me.lbl_72.BackColor = System.Drawing.Color.Black
        Me.lbl_72.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_72.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_72.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_72.Location = New System.Drawing.Point(214, 168)
        Me.lbl_72.Size = New System.Drawing.Size(26, 24)
        Me.lbl_72.Text = "222"
        Me.lbl_72.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_72.Visible = False
        '
        'lbl_71
        '
        Me.lbl_71.BackColor = System.Drawing.Color.Black
        Me.lbl_71.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_71.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_71.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_71.Location = New System.Drawing.Point(188, 168)
        Me.lbl_71.Size = New System.Drawing.Size(26, 24)
        Me.lbl_71.Text = "222"
        Me.lbl_71.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_71.Visible = False
        '
        'lbl_70
        '
        Me.lbl_70.BackColor = System.Drawing.Color.Black
        Me.lbl_70.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_70.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_70.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_70.Location = New System.Drawing.Point(162, 168)
        Me.lbl_70.Size = New System.Drawing.Size(26, 24)
        Me.lbl_70.Text = "222"
        Me.lbl_70.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_70.Visible = False
        '
        'lbl_69
        '
        Me.lbl_69.BackColor = System.Drawing.Color.Black
        Me.lbl_69.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_69.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_69.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_69.Location = New System.Drawing.Point(133, 168)
        Me.lbl_69.Size = New System.Drawing.Size(26, 24)
        Me.lbl_69.Text = "222"
        Me.lbl_69.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_69.Visible = False
        '
        'lbl_68
        '
        Me.lbl_68.BackColor = System.Drawing.Color.Black
        Me.lbl_68.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_68.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_68.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_68.Location = New System.Drawing.Point(107, 168)
        Me.lbl_68.Size = New System.Drawing.Size(26, 24)
        Me.lbl_68.Text = "222"
        Me.lbl_68.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_68.Visible = False
        '
        'lbl_67
        '
        Me.lbl_67.BackColor = System.Drawing.Color.Black
        Me.lbl_67.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_67.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_67.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_67.Location = New System.Drawing.Point(81, 168)
        Me.lbl_67.Size = New System.Drawing.Size(26, 24)
        Me.lbl_67.Text = "222"
        Me.lbl_67.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_67.Visible = False
        '
        'lbl_66
        '
        Me.lbl_66.BackColor = System.Drawing.Color.Black
        Me.lbl_66.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_66.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_66.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_66.Location = New System.Drawing.Point(52, 168)
        Me.lbl_66.Size = New System.Drawing.Size(26, 24)
        Me.lbl_66.Text = "222"
        Me.lbl_66.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_66.Visible = False
        '
        'lbl_65
        '
        Me.lbl_65.BackColor = System.Drawing.Color.Black
        Me.lbl_65.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_65.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_65.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_65.Location = New System.Drawing.Point(26, 168)
        Me.lbl_65.Size = New System.Drawing.Size(26, 24)
        Me.lbl_65.Text = "222"
        Me.lbl_65.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_65.Visible = False
        '
        'lbl_64
        '
        Me.lbl_64.BackColor = System.Drawing.Color.Black
        Me.lbl_64.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_64.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_64.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_64.Location = New System.Drawing.Point(0, 168)
        Me.lbl_64.Size = New System.Drawing.Size(26, 24)
        Me.lbl_64.Text = "222"
        Me.lbl_64.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_64.Visible = False
        '
        'lbl_81
        '
        Me.lbl_81.BackColor = System.Drawing.Color.Black
        Me.lbl_81.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_81.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_81.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_81.Location = New System.Drawing.Point(214, 192)
        Me.lbl_81.Size = New System.Drawing.Size(26, 24)
        Me.lbl_81.Text = "222"
        Me.lbl_81.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_81.Visible = False
        '
        'lbl_80
        '
        Me.lbl_80.BackColor = System.Drawing.Color.Black
        Me.lbl_80.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_80.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_80.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_80.Location = New System.Drawing.Point(188, 192)
        Me.lbl_80.Size = New System.Drawing.Size(26, 24)
        Me.lbl_80.Text = "222"
        Me.lbl_80.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_80.Visible = False
        '
        'lbl_79
        '
        Me.lbl_79.BackColor = System.Drawing.Color.Black
        Me.lbl_79.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_79.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_79.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_79.Location = New System.Drawing.Point(162, 192)
        Me.lbl_79.Size = New System.Drawing.Size(26, 24)
        Me.lbl_79.Text = "222"
        Me.lbl_79.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_79.Visible = False
        '
        'lbl_78
        '
        Me.lbl_78.BackColor = System.Drawing.Color.Black
        Me.lbl_78.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_78.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_78.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_78.Location = New System.Drawing.Point(133, 192)
        Me.lbl_78.Size = New System.Drawing.Size(26, 24)
        Me.lbl_78.Text = "222"
        Me.lbl_78.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_78.Visible = False
        '
        'lbl_77
        '
        Me.lbl_77.BackColor = System.Drawing.Color.Black
        Me.lbl_77.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_77.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_77.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_77.Location = New System.Drawing.Point(107, 192)
        Me.lbl_77.Size = New System.Drawing.Size(26, 24)
        Me.lbl_77.Text = "222"
        Me.lbl_77.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_77.Visible = False
        '
        'lbl_76
        '
        Me.lbl_76.BackColor = System.Drawing.Color.Black
        Me.lbl_76.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_76.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_76.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_76.Location = New System.Drawing.Point(81, 192)
        Me.lbl_76.Size = New System.Drawing.Size(26, 24)
        Me.lbl_76.Text = "222"
        Me.lbl_76.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_76.Visible = False
        '
        'lbl_75
        '
        Me.lbl_75.BackColor = System.Drawing.Color.Black
        Me.lbl_75.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_75.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_75.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_75.Location = New System.Drawing.Point(52, 192)
        Me.lbl_75.Size = New System.Drawing.Size(26, 24)
        Me.lbl_75.Text = "222"
        Me.lbl_75.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_75.Visible = False
        '
        'lbl_74
        '
        Me.lbl_74.BackColor = System.Drawing.Color.Black
        Me.lbl_74.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_74.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_74.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_74.Location = New System.Drawing.Point(26, 192)
        Me.lbl_74.Size = New System.Drawing.Size(26, 24)
        Me.lbl_74.Text = "222"
        Me.lbl_74.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_74.Visible = False
        '
        'lbl_73
        '
        Me.lbl_73.BackColor = System.Drawing.Color.Black
        Me.lbl_73.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_73.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_73.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_73.Location = New System.Drawing.Point(0, 192)
        Me.lbl_73.Size = New System.Drawing.Size(26, 24)
        Me.lbl_73.Text = "222"
        Me.lbl_73.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_73.Visible = False
        '
        'lbl_info
        '
        Me.lbl_info.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_info.Location = New System.Drawing.Point(24, 255)
        Me.lbl_info.Size = New System.Drawing.Size(176, 16)
        Me.lbl_info.Text = "www.puzzlesoftware.example"
        Me.lbl_info.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pro_1
        '
        Me.pro_1.BackColor = System.Drawing.Color.Blue
        Me.pro_1.BorderColor = System.Drawing.Color.Transparent
        Me.pro_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.pro_1.Location = New System.Drawing.Point(2, 247)
        Me.pro_1.Size = New System.Drawing.Size(8, 8)
        '
        'pro_2
        '
        Me.pro_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pro_2.BorderColor = System.Drawing.Color.Transparent
        Me.pro_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.pro_2.Location = New System.Drawing.Point(10, 247)
        Me.pro_2.Size = New System.Drawing.Size(8, 8)
        '
        'pro_3
        '
        Me.pro_3.BackColor = System.Drawing.Color.Navy
        Me.pro_3.BorderColor = System.Drawing.Color.Transparent
        Me.pro_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.pro_3.Location = New System.Drawing.Point(10, 256)
        Me.pro_3.Size = New System.Drawing.Size(8, 8)
        '
        'pro_4
        '
        Me.pro_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pro_4.BorderColor = System.Drawing.Color.Transparent
        Me.pro_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.pro_4.Location = New System.Drawing.Point(2, 256)
        Me.pro_4.Size = New System.Drawing.Size(8, 8)
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'txt_row
        '
        Me.txt_row.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_row.Location = New System.Drawing.Point(48, 244)
        Me.txt_row.Size = New System.Drawing.Size(8, 14)
        Me.txt_row.Text = "."
        '
        'txt_col
        '
        Me.txt_col.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_col.Location = New System.Drawing.Point(56, 244)
        Me.txt_col.Size = New System.Drawing.Size(8, 14)
        Me.txt_col.Text = "."
        '
        'txt_option1
        '
        Me.txt_option1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_option1.Location = New System.Drawing.Point(96, 243)
        Me.txt_option1.Size = New System.Drawing.Size(16, 16)
        Me.txt_option1.Text = "-"
        '
        'txt_option2
        '
        Me.txt_option2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_option2.Location = New System.Drawing.Point(106, 243)
        Me.txt_option2.Size = New System.Drawing.Size(16, 16)
        Me.txt_option2.Text = "-"
        '
        'txt_option3
        '
        Me.txt_option3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_option3.Location = New System.Drawing.Point(115, 243)
        Me.txt_option3.Size = New System.Drawing.Size(16, 16)
        Me.txt_option3.Text = "-"
        '
        'txt_option4
        '
        Me.txt_option4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_option4.Location = New System.Drawing.Point(124, 243)
        Me.txt_option4.Size = New System.Drawing.Size(16, 16)
        Me.txt_option4.Text = "-"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(456, 248)
        Me.CheckBox1.Size = New System.Drawing.Size(88, 32)
        Me.CheckBox1.Text = "CheckBox1"
        '
        'cmd_added
        '
        Me.cmd_added.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd_added.Location = New System.Drawing.Point(194, 243)
        Me.cmd_added.Size = New System.Drawing.Size(48, 16)
        Me.cmd_added.Text = "Added: 0"
        '
        'lbl_registerback
        '
        Me.lbl_registerback.BackColor = System.Drawing.Color.Gold
        Me.lbl_registerback.BorderColor = System.Drawing.Color.Transparent
        Me.lbl_registerback.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_registerback.Location = New System.Drawing.Point(296, 0)
        Me.lbl_registerback.Size = New System.Drawing.Size(264, 280)
        Me.lbl_registerback.Text = "Enter registration key and press OK"
        Me.lbl_registerback.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AdvButton4
        '
        Me.AdvButton4.BackColor = System.Drawing.Color.Red
        Me.AdvButton4.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton4.Location = New System.Drawing.Point(158, 0)
        Me.AdvButton4.Size = New System.Drawing.Size(5, 216)
        '
        'AdvButton5
        '
        Me.AdvButton5.BackColor = System.Drawing.Color.Red
        Me.AdvButton5.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton5.Location = New System.Drawing.Point(0, 70)
        Me.AdvButton5.Size = New System.Drawing.Size(248, 5)
        '
        'AdvButton6
        '
        Me.AdvButton6.BackColor = System.Drawing.Color.Red
        Me.AdvButton6.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton6.Location = New System.Drawing.Point(0, 142)
        Me.AdvButton6.Size = New System.Drawing.Size(248, 5)
        '
        'txt_register
        '
        Me.txt_register.Location = New System.Drawing.Point(320, 64)
        Me.txt_register.Size = New System.Drawing.Size(160, 20)
        Me.txt_register.Text = ""
        '
        'cmd_registerok
        '
        Me.cmd_registerok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmd_registerok.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmd_registerok.Location = New System.Drawing.Point(320, 112)
        Me.cmd_registerok.Size = New System.Drawing.Size(40, 24)
        Me.cmd_registerok.Text = "OK"
        Me.cmd_registerok.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_choicesavailable
        '
        Me.txt_choicesavailable.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.txt_choicesavailable.Location = New System.Drawing.Point(142, 243)
        Me.txt_choicesavailable.Size = New System.Drawing.Size(16, 16)
        Me.txt_choicesavailable.Text = "-"
        '
        'AdvLabel2
        '
        Me.AdvLabel2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel2.Location = New System.Drawing.Point(200, 255)
        Me.AdvLabel2.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel2.Text = "00:00"
        '
        'AdvButton7
        '
        Me.AdvButton7.BackColor = System.Drawing.Color.Maroon
        Me.AdvButton7.BorderColor = System.Drawing.Color.Transparent
        Me.AdvButton7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton7.Location = New System.Drawing.Point(0, 215)
        Me.AdvButton7.Size = New System.Drawing.Size(248, 5)
        '
        'AdvLabel1
        '
        Me.AdvLabel1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel1.Location = New System.Drawing.Point(24, 243)
        Me.AdvLabel1.Size = New System.Drawing.Size(23, 16)
        Me.AdvLabel1.Text = "R,C:"
        '
        'lbl_hint1
        '
        Me.lbl_hint1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_hint1.Location = New System.Drawing.Point(72, 243)
        Me.lbl_hint1.Size = New System.Drawing.Size(23, 16)
        Me.lbl_hint1.Text = "Hint:"
        '
        'cmd_delete1
        '
        Me.cmd_delete1.Image = CType(resources.GetObject("cmd_delete1.Image"), System.Drawing.Image)
        Me.cmd_delete1.Location = New System.Drawing.Point(216, 220)
        Me.cmd_delete1.Size = New System.Drawing.Size(24, 24)
        Me.cmd_delete1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'AdvLabel3
        '
        Me.AdvLabel3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel3.Location = New System.Drawing.Point(152, 243)
        Me.AdvLabel3.Size = New System.Drawing.Size(38, 16)
        Me.AdvLabel3.Text = "option(s)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'mnu_pencilmarks
        '
        Me.mnu_pencilmarks.Text = "Pencil marks"
        '
        'Sudoku
        '
        Me.ClientSize = New System.Drawing.Size(554, 280)
        Me.Controls.Add(Me.cmd_registerok)
        Me.Controls.Add(Me.txt_register)
        Me.Controls.Add(Me.lbl_registerback)
        Me.Controls.Add(Me.AdvLabel3)
        Me.Controls.Add(Me.cmd_delete1)
        Me.Controls.Add(Me.lbl_hint1)
        Me.Controls.Add(Me.AdvLabel1)
        Me.Controls.Add(Me.AdvButton7)
        Me.Controls.Add(Me.AdvButton5)
        Me.Controls.Add(Me.AdvButton4)
        Me.Controls.Add(Me.lbl_27)
        Me.Controls.Add(Me.lbl_26)
        Me.Controls.Add(Me.lbl_25)
        Me.Controls.Add(Me.lbl_18)
        Me.Controls.Add(Me.lbl_17)
        Me.Controls.Add(Me.lbl_16)
        Me.Controls.Add(Me.lbl_9)
        Me.Controls.Add(Me.lbl_8)
        Me.Controls.Add(Me.lbl_7)
        Me.Controls.Add(Me.AdvLabel2)
        Me.Controls.Add(Me.txt_choicesavailable)
        Me.Controls.Add(Me.AdvButton6)
        Me.Controls.Add(Me.AdvButton1)
        Me.Controls.Add(Me.cmd_added)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txt_option4)
        Me.Controls.Add(Me.txt_option3)
        Me.Controls.Add(Me.txt_option2)
        Me.Controls.Add(Me.txt_option1)
        Me.Controls.Add(Me.txt_col)
        Me.Controls.Add(Me.txt_row)
        Me.Controls.Add(Me.pro_4)
        Me.Controls.Add(Me.pro_3)
        Me.Controls.Add(Me.pro_2)
        Me.Controls.Add(Me.pro_1)
        Me.Controls.Add(Me.lbl_info)
        Me.Controls.Add(Me.lbl_80)
        Me.Controls.Add(Me.lbl_79)
        Me.Controls.Add(Me.lbl_78)
        Me.Controls.Add(Me.lbl_77)
        Me.Controls.Add(Me.lbl_76)
        Me.Controls.Add(Me.lbl_75)
        Me.Controls.Add(Me.lbl_74)
        Me.Controls.Add(Me.lbl_73)
        Me.Controls.Add(Me.lbl_72)
        Me.Controls.Add(Me.lbl_71)
        Me.Controls.Add(Me.lbl_70)
        Me.Controls.Add(Me.lbl_69)
        Me.Controls.Add(Me.lbl_68)
        Me.Controls.Add(Me.lbl_67)
        Me.Controls.Add(Me.lbl_66)
        Me.Controls.Add(Me.lbl_65)
        Me.Controls.Add(Me.lbl_64)
        Me.Controls.Add(Me.lbl_63)
        Me.Controls.Add(Me.lbl_62)
        Me.Controls.Add(Me.lbl_61)
        Me.Controls.Add(Me.lbl_60)
        Me.Controls.Add(Me.lbl_59)
        Me.Controls.Add(Me.lbl_58)
        Me.Controls.Add(Me.lbl_57)
        Me.Controls.Add(Me.lbl_56)
        Me.Controls.Add(Me.lbl_55)
        Me.Controls.Add(Me.lbl_54)
        Me.Controls.Add(Me.lbl_53)
        Me.Controls.Add(Me.lbl_52)
        Me.Controls.Add(Me.lbl_51)
        Me.Controls.Add(Me.lbl_50)
        Me.Controls.Add(Me.lbl_49)
        Me.Controls.Add(Me.lbl_48)
        Me.Controls.Add(Me.lbl_47)
        Me.Controls.Add(Me.lbl_46)
        Me.Controls.Add(Me.lbl_45)
        Me.Controls.Add(Me.lbl_44)
        Me.Controls.Add(Me.lbl_43)
        Me.Controls.Add(Me.lbl_42)
        Me.Controls.Add(Me.lbl_41)
        Me.Controls.Add(Me.lbl_40)
        Me.Controls.Add(Me.lbl_39)
        Me.Controls.Add(Me.lbl_38)
        Me.Controls.Add(Me.lbl_37)
        Me.Controls.Add(Me.lbl_36)
        Me.Controls.Add(Me.lbl_35)
        Me.Controls.Add(Me.lbl_34)
        Me.Controls.Add(Me.lbl_33)
        Me.Controls.Add(Me.lbl_32)
        Me.Controls.Add(Me.lbl_31)
        Me.Controls.Add(Me.lbl_30)
        Me.Controls.Add(Me.lbl_29)
        Me.Controls.Add(Me.lbl_28)
        Me.Controls.Add(Me.lbl_24)
        Me.Controls.Add(Me.lbl_23)
        Me.Controls.Add(Me.lbl_22)
        Me.Controls.Add(Me.lbl_21)
        Me.Controls.Add(Me.lbl_20)
        Me.Controls.Add(Me.lbl_19)
        Me.Controls.Add(Me.lbl_15)
        Me.Controls.Add(Me.lbl_14)
        Me.Controls.Add(Me.lbl_13)
        Me.Controls.Add(Me.lbl_12)
        Me.Controls.Add(Me.lbl_11)
        Me.Controls.Add(Me.lbl_10)
        Me.Controls.Add(Me.lbl_6)
        Me.Controls.Add(Me.lbl_5)
        Me.Controls.Add(Me.lbl_4)
        Me.Controls.Add(Me.lbl_3)
        Me.Controls.Add(Me.lbl_2)
        Me.Controls.Add(Me.lbl_1)
        Me.Controls.Add(Me.num_1)
        Me.Controls.Add(Me.num_9)
        Me.Controls.Add(Me.num_8)
        Me.Controls.Add(Me.num_7)
        Me.Controls.Add(Me.num_6)
        Me.Controls.Add(Me.num_5)
        Me.Controls.Add(Me.num_4)
        Me.Controls.Add(Me.num_3)
        Me.Controls.Add(Me.num_2)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.AdvButton3)
        Me.Controls.Add(Me.box73)
        Me.Controls.Add(Me.box80)
        Me.Controls.Add(Me.box79)
        Me.Controls.Add(Me.box78)
        Me.Controls.Add(Me.box77)
        Me.Controls.Add(Me.box76)
        Me.Controls.Add(Me.box75)
        Me.Controls.Add(Me.box74)
        Me.Controls.Add(Me.box72)
        Me.Controls.Add(Me.box71)
        Me.Controls.Add(Me.box70)
        Me.Controls.Add(Me.box69)
        Me.Controls.Add(Me.box68)
        Me.Controls.Add(Me.box67)
        Me.Controls.Add(Me.box66)
        Me.Controls.Add(Me.box65)
        Me.Controls.Add(Me.box64)
        Me.Controls.Add(Me.box63)
        Me.Controls.Add(Me.box62)
        Me.Controls.Add(Me.box61)
        Me.Controls.Add(Me.box60)
        Me.Controls.Add(Me.box59)
        Me.Controls.Add(Me.box58)
        Me.Controls.Add(Me.box57)
        Me.Controls.Add(Me.box56)
        Me.Controls.Add(Me.box55)
        Me.Controls.Add(Me.AdvButton2)
        Me.Controls.Add(Me.box46)
        Me.Controls.Add(Me.box54)
        Me.Controls.Add(Me.box53)
        Me.Controls.Add(Me.box52)
        Me.Controls.Add(Me.box51)
        Me.Controls.Add(Me.box50)
        Me.Controls.Add(Me.box49)
        Me.Controls.Add(Me.box48)
        Me.Controls.Add(Me.box47)
        Me.Controls.Add(Me.box45)
        Me.Controls.Add(Me.box44)
        Me.Controls.Add(Me.box43)
        Me.Controls.Add(Me.box42)
        Me.Controls.Add(Me.box41)
        Me.Controls.Add(Me.box40)
        Me.Controls.Add(Me.box39)
        Me.Controls.Add(Me.box38)
        Me.Controls.Add(Me.box37)
        Me.Controls.Add(Me.box36)
        Me.Controls.Add(Me.box35)
        Me.Controls.Add(Me.box34)
        Me.Controls.Add(Me.box33)
        Me.Controls.Add(Me.box32)
        Me.Controls.Add(Me.box31)
        Me.Controls.Add(Me.box30)
        Me.Controls.Add(Me.box29)
        Me.Controls.Add(Me.box28)
        Me.Controls.Add(Me.box19)
        Me.Controls.Add(Me.box24)
        Me.Controls.Add(Me.box23)
        Me.Controls.Add(Me.box22)
        Me.Controls.Add(Me.box21)
        Me.Controls.Add(Me.box20)
        Me.Controls.Add(Me.box15)
        Me.Controls.Add(Me.box14)
        Me.Controls.Add(Me.box13)
        Me.Controls.Add(Me.box12)
        Me.Controls.Add(Me.box11)
        Me.Controls.Add(Me.box10)
        Me.Controls.Add(Me.box6)
        Me.Controls.Add(Me.box5)
        Me.Controls.Add(Me.box4)
        Me.Controls.Add(Me.box3)
        Me.Controls.Add(Me.box2)
        Me.Controls.Add(Me.box1)
        Me.Controls.Add(Me.box27)
        Me.Controls.Add(Me.box26)
        Me.Controls.Add(Me.box25)
        Me.Controls.Add(Me.box18)
        Me.Controls.Add(Me.box17)
        Me.Controls.Add(Me.box16)
        Me.Controls.Add(Me.box9)
        Me.Controls.Add(Me.box8)
        Me.Controls.Add(Me.box7)
        Me.Controls.Add(Me.lbl_81)
        Me.Controls.Add(Me.box81)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Text = "Sudoku Solver"

    End Sub

#End Region

End Class
