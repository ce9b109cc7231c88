' Sets up the Sudoku game form. Main starts the Windows Forms message loop with a new form. The
' constructor allocates the grid, candidate and count arrays and sets the bitmap paths before
' InitializeComponent builds the controls. The remaining fields are designer-managed cells,
' buttons, timers and menu items, declared WithEvents so methods can bind to their events. With
' Option Strict Off, the Object-typed arrays are read and written through late binding and
' implicit conversions.
Option Strict Off
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Form
Imports System.Data.OleDb
Imports System.Threading

Imports PictureBoxPlus
Imports System.Media


Partial Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Application.Run shows the form and pumps messages on this thread until the form closes, and
    ''' the process ends when Main returns.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Sudoku)
    End Sub
    Public Sub New()
        MyBase.New()
        ' Visual Basic array bounds are inclusive upper indexes, so (81, 81, 9) yields 82 by 82 by
        ' 10 elements, where indexes 1 to 81 and 1 to 9 fit directly and index 0 also exists.
        ' Every element starts as Nothing.
        array1 = New Object(81, 81, 9) {}
        array9 = New Object(81, 81, 9) {}
        ' The sheet arrays have a last dimension of 1, which gives two slots per cell pair
        ' (indexes 0 and 1), while sheet99 matches array1 with ten.
        sheet1 = New Object(81, 81, 1) {}
        sheet5 = New Object(81, 81, 1) {}
        sheet6 = New Object(81, 81, 1) {}
        sheet7 = New Object(81, 81, 1) {}
        sheet8 = New Object(81, 81, 1) {}
        sheet9 = New Object(81, 81, 1) {}
        sheet99 = New Object(81, 81, 9) {}
        ' String(81) holds 82 entries, indexes 0 to 81, and each starts as Nothing rather than an
        ' empty string.
        TEXTBOXARRAY = New String(81) {}
        TEXTBOXARRAY2 = New String(81) {}
        TWO_OPTIONS = New Object(81) {}
        PENCILMARKS = False
        ' Each b field is cleared while its matching FILE_NAME path is set. The paths begin with a
        ' backslash and carry no drive letter, so they resolve from the file-system root rather
        ' than the working folder.
        b = Nothing
        b1 = Nothing
        FILE_NAMEload1 = "\Program Files\Sudoku Solver\image1.bmp"
        b2 = Nothing
        FILE_NAMEload2 = "\Program Files\Sudoku Solver\image2.bmp"
        b3 = Nothing
        FILE_NAMEload3 = "\Program Files\Sudoku Solver\image3.bmp"
        b4 = Nothing
        FILE_NAMEload4 = "\Program Files\Sudoku Solver\image4.bmp"
        b5 = Nothing
        FILE_NAMEload5 = "\Program Files\Sudoku Solver\image5.bmp"
        b6 = Nothing
        FILE_NAMEload6 = "\Program Files\Sudoku Solver\image6.bmp"
        b7 = Nothing
        FILE_NAMEload7 = "\Program Files\Sudoku Solver\image7.bmp"
        b8 = Nothing
        FILE_NAMEload8 = "\Program Files\Sudoku Solver\image8.bmp"
        b9 = Nothing
        FILE_NAMEload9 = "\Program Files\Sudoku Solver\image9.bmp"
        b10 = Nothing
        FILE_NAMEloadblank = "\Program Files\Sudoku Solver\imageblank.bmp"
        b11 = Nothing
        FILE_NAMEselected = "\Program Files\Sudoku Solver\selected.bmp"
        b21 = Nothing
        FILE_NAMEload21 = "\Program Files\Sudoku Solver\image21.bmp"
        b22 = Nothing
        FILE_NAMEload22 = "\Program Files\Sudoku Solver\image22.bmp"
        b23 = Nothing
        FILE_NAMEload23 = "\Program Files\Sudoku Solver\image23.bmp"
        b24 = Nothing
        FILE_NAMEload24 = "\Program Files\Sudoku Solver\image24.bmp"
        b25 = Nothing
        FILE_NAMEload25 = "\Program Files\Sudoku Solver\image25.bmp"
        b26 = Nothing
        FILE_NAMEload26 = "\Program Files\Sudoku Solver\image26.bmp"
        b27 = Nothing
        FILE_NAMEload27 = "\Program Files\Sudoku Solver\image27.bmp"
        b28 = Nothing
        FILE_NAMEload28 = "\Program Files\Sudoku Solver\image28.bmp"
        b29 = Nothing
        FILE_NAMEload29 = "\Program Files\Sudoku Solver\image29.bmp"
        btemp = Nothing
        ' Integer(100, 100) gives 101 by 101 elements, all zero, which is wider than the 82-wide
        ' Object arrays above.
        array2 = New Integer(100, 100) {}
        array99 = New Integer(100, 100) {}
        Tarray99 = New Integer(100, 100) {}
        array99temp = New Integer(100, 100) {}
        array5 = New Integer(100, 100) {}
        array6 = New Integer(100, 100) {}
        array3 = New Integer(100, 100) {}
        array4 = New Integer(100, 100) {}
        ' All arrays are allocated before InitializeComponent runs, so anything it raises during
        ' control setup finds them already created. ADDEDBYWHOM has 82 zeroed entries.
        ADDEDBYWHOM = New Integer(81) {}
        ' SELECTEDNUMBERS is 10 by 5, and NUMBERCOUNT has indexes 0 to 9, so digits 1 to 9 index
        ' both without offset.
        SELECTEDNUMBERS = New Object(9, 4) {}
        NUMBERCOUNT = New Object(9) {}
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passes the disposing flag to the base Form, which disposes the controls in its Controls
        ' collection.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Friend WithEvents box1 As HoodCanalSystems.PictureBoxPlus
    ''' <summary>
    ''' The cell fields are declared out of numeric order, so find a cell by its name rather than by
    ''' its position in this list.
    ''' </summary>
    Friend WithEvents box2 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box3 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box6 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box5 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box4 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box9 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box8 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box7 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents AdvButton1 As rrice.controls.mobile.AdvButton
    Friend WithEvents box16 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box15 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box14 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box13 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box12 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box11 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box10 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box18 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box17 As HoodCanalSystems.PictureBoxPlus
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers can update the picture boxes
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The menu offers File with Open and Save items. Attach their Click handlers to these fields,
    ''' since WithEvents is what makes Handles clauses work.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnu_file As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_open As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_save As System.Windows.Forms.MenuItem
    Friend WithEvents box19 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box27 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box25 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box24 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box23 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box22 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box21 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box20 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents AdvButton2 As rrice.controls.mobile.AdvButton
    ''' <summary>
    ''' The boxes declared here and above are all of the same picture-box control type as the first
    ''' nine cells.
    ''' </summary>
    Friend WithEvents box46 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box54 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box53 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box52 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box51 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box50 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box49 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box48 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents box47 As HoodCanalSystems.PictureBoxPlus

#End Region

#Region " Variables "

#End Region

End Class
