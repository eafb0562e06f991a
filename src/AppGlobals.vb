''' <summary>
''' Holds application-wide shared state as public module fields, visible to all code in the project:
''' status flags, one reusable instance of each file and folder dialog, bitmaps and Graphics
''' objects, stock brushes, string arrays, and six load and six save thread slots. None of these
''' fields is assigned or read here.
''' </summary>
Module AppGlobals
    Public IsMapLoaded As Boolean = False
    Public CurrentIndex As Integer
    Public CurrentFileName As String
    ''' <summary>
    ''' Each dialog is created once, when the module is first used, so every caller shares that
    ''' instance and its last settings.
    ''' </summary>
    Public OpenDialog As New OpenFileDialog
    Public FolderDialog As New FolderBrowserDialog
    Public SaveDialog As New SaveFileDialog
    Public RegenFolder As String
    Public HeightBitmap1 As Bitmap
    Public HeightBitmap2 As Bitmap
    Public AttrBitmap As Bitmap
    Public PreviewBitmap As Bitmap
    Public SourceGraphics As Graphics
    Public TargetGraphics As Graphics
    Public BufferBitmap As Bitmap
    Public MinimapBitmap As Bitmap
    Public TileBitmap As Bitmap
    Public ShadowDDSBitmap As Bitmap
    Public ShadowBitmap1 As Bitmap
    Public ShadowBitmap2 As Bitmap
    Public WaterBitmap As Bitmap
    Public RegenDotGraphics As Graphics
    Public SelectionGraphics As Graphics
    Public RecentFiles As String()
    Public ColumnNames As String()
    Public RowLabels As String()
    Public FilterNames As String()
    Public ExportNames As String()
    ''' <summary>
    ''' These brushes are stock system objects owned by Brushes, so callers must not dispose them.
    ''' </summary>
    Public RedBrush As Brush = Brushes.Red
    Public LightGreenBrush As Brush = Brushes.LightGreen
    Public LightGrayBrush As Brush = Brushes.LightGray
    Public DeepPinkBrush As Brush = Brushes.DeepPink
    Public BlueBrush As Brush = Brushes.Blue
    Public IsDrawing As Boolean
    Public GrayBrush As Brush = Brushes.Gray
    Public IsCancelled As Boolean
    Public LoadThread1 As Threading.Thread
    Public LoadThread2 As Threading.Thread
    Public LoadThread3 As Threading.Thread
    Public LoadThread4 As Threading.Thread
    Public LoadThread5 As Threading.Thread
    Public LoadThread6 As Threading.Thread
    Public SaveThread1 As Threading.Thread
    Public SaveThread2 As Threading.Thread
    Public SaveThread3 As Threading.Thread
    Public SaveThread4 As Threading.Thread
    Public SaveThread5 As Threading.Thread
    Public SaveThread6 As Threading.Thread
    Public ObjectGraphics As Graphics
    ''' <summary>
    ''' In VB, 255 is the upper bound, so this array has 256 slots, indices 0 to 255, all Nothing
    ''' until filled.
    ''' </summary>
    Public LookupTable(255) As String
    Public ElapsedTimer As Stopwatch
    Public RunningJob As String
    Public IsDeletingRows As Boolean = False
    Public LastSelectionCount As Integer = 0
End Module
