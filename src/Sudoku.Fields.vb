' Declares the state held by the Sudoku form, a Windows Forms Form: unsized Object and Integer
' arrays, integer counters and flags, and bitmaps with Graphics objects, all living as long as the
' form instance and shared by every part of the partial class.
Partial Class Sudoku : Inherits System.Windows.Forms.Form

    Public m_filename2 As String
    ''' <summary>
    ''' Each three-dimensional array here is typed Object and declared without bounds, so it is
    ''' Nothing until a ReDim sizes it, and its elements are late-bound.
    ''' </summary>
    Public array1(,,) As Object
    Public array9(,,) As Object
    Public sheet1(,,) As Object
    Public sheet5(,,) As Object
    Public sheet6(,,) As Object
    Public sheet7(,,) As Object
    Public sheet8(,,) As Object
    Public sheet9(,,) As Object
    Public sheet99(,,) As Object
    ''' <summary>
    ''' Typed Object, so it stays Nothing until assigned.
    ''' </summary>
    Public RANDOMSEED1 As Object
    Public CHOSENNUMBER As Integer
    Public ROTATION As Integer
    Public ADDED As Integer
    Public SLICEADDED As Integer
    Public SOLVESELECTION As Integer
    Public TEXTBOXARRAY2() As String
    Public SETTINGS As String
    Public DUMPSWITCH As Integer
    Public ONLYONEREMAINING As Integer
    Public MISSINGBOX As Integer
    Public ROWTOTAL As Integer
    Public MISSINGROW As Integer
    Public CONSIDEREDNUMBER As Integer
    Public TWO_OPTIONS() As Object
    Public VALIDGRID As Boolean
    Public SHOWMSGBOX As Boolean
    ''' <summary>
    ''' The only field marked Private; the Public ones can be reached from outside the form too.
    ''' </summary>
    Private PENCILMARKS As Boolean
    Public Aqua As System.Drawing.Color
    ''' <summary>
    ''' Dim at class level declares Private fields, so these bitmaps and Graphics objects are
    ''' visible only inside this class.
    ''' </summary>
    Dim b As System.Drawing.Bitmap
    Dim b1 As System.Drawing.Bitmap
    Dim b2 As System.Drawing.Bitmap
    Dim b3 As System.Drawing.Bitmap
    Dim b4 As System.Drawing.Bitmap
    Dim b5 As System.Drawing.Bitmap
    Dim b6 As System.Drawing.Bitmap
    Dim b7 As System.Drawing.Bitmap
    Dim b8 As System.Drawing.Bitmap
    Dim b9 As System.Drawing.Bitmap
    Dim b10 As System.Drawing.Bitmap
    Dim b11 As System.Drawing.Bitmap
    Dim b21 As System.Drawing.Bitmap
    Dim b22 As System.Drawing.Bitmap
    Dim b23 As System.Drawing.Bitmap
    Dim b24 As System.Drawing.Bitmap
    Dim b25 As System.Drawing.Bitmap
    Dim b26 As System.Drawing.Bitmap
    Dim b27 As System.Drawing.Bitmap
    Dim b28 As System.Drawing.Bitmap
    Dim b29 As System.Drawing.Bitmap
    Dim btemp As System.Drawing.Bitmap
    Dim graphics As System.Drawing.Graphics
    Dim graphics2 As System.Drawing.Graphics
    Dim bitmap As System.Drawing.Bitmap
    Dim bitmap1 As System.Drawing.Bitmap
    Dim array2(,) As Integer
    Dim Tarray99(,) As Integer
    Dim array6(,) As Integer
    Dim ADDEDBYWHOM() As Integer

    Dim DEPTH As Integer
    Dim PROGRESSSTEP As Integer

End Class
