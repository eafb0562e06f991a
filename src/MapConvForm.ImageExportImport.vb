' Loads spawn ("regen") text files from a chosen folder into six grids and writes grids back out
' as text. It also moves map layer bitmaps to and from image files and two-layer raw byte files,
' converts between attribute-value images and display-colour images, and handles form load,
' mouse-wheel brush sizing, brush cursors and tab switching. State is shared through AppGlobals:
' IsMapLoaded gates nearly every action, the shared open and save dialogs are reconfigured on each
' use, and the layer bitmaps are read and replaced there. Pixel access goes through BitmapLocker,
' always between LockBits and UnlockBits(True). Most handlers send exception messages to
' AddErrorLog; the grid save handlers have no Try.
Imports System.Text
Imports DevIL

Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

#Region "RegenMapConv"
    ''' <summary>
    ''' Regen is late-bound and receives the string array from ReadAllLines. Each line not starting
    ''' with "//" is split on single spaces, and its first two fields become the position columns of
    ''' a "Town" row. That row has fixed 10, 10 and zero fields and ends with n + 1, the 1-based
    ''' line number, which counts skipped comment lines too. For example, "120 340" on the third
    ''' line gives {"Town","120","340","10","10","0",…,3}. The same row goes into grid 4 and grid 5.
    ''' </summary>
    Public Sub LoadRegenFromFileTown(ByVal Regen As Object)
        Try
            Dim Points() As String
            ' An empty file gives an empty array, so the loop never runs and no rows are added.
            For n As Integer = 0 To Regen.Length - 1
                If Not Regen(n).StartsWith("//") Then
                    Try
                        ' Doubled spaces produce empty fields, so "120  340" yields an empty
                        ' Points(1). A line with fewer than two fields throws here, and the inner
                        ' Catch skips just that line.
                        Points = Regen(n).Split(" ")
                        Dim Staus() As String = {"Town", Points(0), Points(1), "10", "10", "0", "0", "0", "0", "0", n + 1}
                        GetDataGridView4().Rows.Add(Staus)
                        GetDataGridView5().Rows.Add(Staus)
                    Catch : End Try
                End If
            Next
        Catch ex As Exception : AddErrorLog(ex.Message) : End Try
    End Sub
    ''' <summary>
    ''' All six grids are cleared before any file is read, so a file missing from the new folder
    ''' leaves its grid empty instead of holding rows from the previous folder. Each file is
    ''' optional and loaded independently. The form is disabled during the load and re-enabled after
    ''' the Catch, so an error still returns control.
    ''' </summary>
    Private Sub LoadFolderClick(ByVal e As Object, ByVal x As EventArgs) Handles ToolStripMenuItem6.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.FolderDialog.ShowNewFolderButton = False
            If AppGlobals.FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Enabled = False
                Try
                    ' The trailing separator lets each file name below be appended directly to the
                    ' folder path.
                    AppGlobals.RegenFolder = AppGlobals.FolderDialog.SelectedPath & BackSlash
                    MapGrid().Rows.Clear()
                    GetDataGridView1().Rows.Clear()
                    GetDataGridView2().Rows.Clear()
                    GetDataGridView3().Rows.Clear()
                    GetDataGridView4().Rows.Clear()
                    GetDataGridView5().Rows.Clear()
                    If IO.File.Exists(AppGlobals.RegenFolder & "mobregen.txt") = True Then
                        LoadRegenFromFile(IO.File.ReadAllLines(AppGlobals.RegenFolder & "mobregen.txt"), MapGrid())
                    End If
                    If IO.File.Exists(AppGlobals.RegenFolder & "mobregen_vehicle.txt") = True Then
                        LoadRegenFromFile(IO.File.ReadAllLines(AppGlobals.RegenFolder & "mobregen_vehicle.txt"), GetDataGridView2())
                    End If
                    If IO.File.Exists(AppGlobals.RegenFolder & "mobregen_quest.txt") = True Then
                        LoadRegenFromFile(IO.File.ReadAllLines(AppGlobals.RegenFolder & "mobregen_quest.txt"), GetDataGridView1())
                    End If
                    If IO.File.Exists(AppGlobals.RegenFolder & "mobregen_quest_vehicle.txt") = True Then
                        LoadRegenFromFile(IO.File.ReadAllLines(AppGlobals.RegenFolder & "mobregen_quest_vehicle.txt"), GetDataGridView3())
                    End If
                    ' regen.txt uses the space-separated format and fills grids 4 and 5 rather
                    ' than a single grid.
                    If IO.File.Exists(AppGlobals.RegenFolder & "regen.txt") = True Then
                        LoadRegenFromFileTown(IO.File.ReadAllLines(AppGlobals.RegenFolder & "regen.txt"))
                    End If
                    ' If the regen tab is already showing, no tab change will fire
                    ' ViewSelectionChanged, so the map is redrawn here from the fresh grid data.
                    If MainTabs().SelectedIndex = 1 Then
                        LoadRegenMap()
                    End If
                Catch ex As Exception : AddErrorLog(ex.Message) : End Try
                Me.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A grid with a RowCount of 0 or 1 writes nothing and shows no message. Typ 0 gives the "regen
    ''' = [" header with tab-separated rows.
    ''' </summary>
    Private Sub SaveRegenGrid1Click(ByVal e As Object, ByVal x As EventArgs) Handles GetToolStripMenuItem13.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.SaveDialog.FileName = "mobregen.txt"
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If MapGrid().RowCount > 1 Then
                    IO.File.WriteAllText(AppGlobals.SaveDialog.FileName, RegenCreate(MapGrid(), 0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Typ 1 selects the "imageregen = [" header; the row format is the same as Typ 0.
    ''' </summary>
    Private Sub SaveRegenGrid2Click(ByVal e As Object, ByVal x As EventArgs) Handles GetToolStripMenuItem14.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.SaveDialog.FileName = "mobregen_quest.txt"
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If GetDataGridView1().RowCount > 1 Then
                    IO.File.WriteAllText(AppGlobals.SaveDialog.FileName, RegenCreate(GetDataGridView1(), 1))
                End If
            End If
        End If
    End Sub

    Private Sub SaveRegenGrid3Click(ByVal e As Object, ByVal x As EventArgs) Handles GetToolStripMenuItem15.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.SaveDialog.FileName = "mobregen_vehicle.txt"
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If GetDataGridView2().RowCount > 1 Then
                    IO.File.WriteAllText(AppGlobals.SaveDialog.FileName, RegenCreate(GetDataGridView2(), 0))
                End If
            End If
        End If
    End Sub

    Private Sub SaveRegenGrid4Click(ByVal e As Object, ByVal x As EventArgs) Handles ToolStripMenuItem16.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.SaveDialog.FileName = "mobregen_quest_vehicle.txt"
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If GetDataGridView3().RowCount > 1 Then
                    IO.File.WriteAllText(AppGlobals.SaveDialog.FileName, RegenCreate(GetDataGridView3(), 0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Typ 2 writes only columns 1 and 2 of each row as "x y". Grid 4 holds the Town rows built by
    ''' LoadRegenFromFileTown, so those rows go back out in the same space-separated form they were
    ''' read from.
    ''' </summary>
    Private Sub SaveRegenGrid5Click(ByVal e As Object, ByVal x As EventArgs) Handles GetToolStripMenuItem17.Click
        If AppGlobals.IsMapLoaded = True Then
            AppGlobals.SaveDialog.FileName = "mobregen_assign.txt"
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If GetDataGridView4().RowCount > 1 Then
                    IO.File.WriteAllText(AppGlobals.SaveDialog.FileName, RegenCreate(GetDataGridView4(), 2))
                End If
            End If
        End If
    End Sub
#End Region

#Region "Image Export und Import"
    ''' <summary>
    ''' Each export handler only supplies a suggested file name and the layer to write. The handlers
    ''' that pass two bitmaps produce an interleaved raw file instead of an image file.
    ''' </summary>
    Private Sub ExportMapPngClick(ByVal e As Object, ByVal x As EventArgs) Handles SettingsMenuItem.Click
        ExportImage("output.tga", AppGlobals.AttrBitmap)
    End Sub
    Private Sub ExportMapRawClick(ByVal e As Object, ByVal x As EventArgs) Handles FitMenuItem.Click
        ExportImage("Heightmap.raw", AppGlobals.HeightBitmap1, AppGlobals.HeightBitmap2)
    End Sub
    Private Sub ExportLayer1PngClick(ByVal e As Object, ByVal x As EventArgs) Handles MenuItem4.Click
        ExportImage("ShadowLayer.png", AppGlobals.WaterBitmap)
    End Sub
    Private Sub ExportLayer2PngClick(ByVal e As Object, ByVal x As EventArgs) Handles RecentMenuItem.Click
        ExportImage("Attribute.png", AppGlobals.MinimapBitmap)
    End Sub
    Private Sub ExportLayer3PngClick(ByVal e As Object, ByVal x As EventArgs) Handles AboutMenuItem.Click
        ExportImage("MiniMap.png", AppGlobals.ShadowDDSBitmap)
    End Sub
    Private Sub ExportLayer4RawClick(ByVal e As Object, ByVal x As EventArgs) Handles GetMenuItem2.Click
        ExportImage("Water.raw", AppGlobals.ShadowBitmap1, AppGlobals.ShadowBitmap2)
    End Sub
    Private Sub ExportLayer5PngClick(ByVal e As Object, ByVal x As EventArgs) Handles ZoomInMenuItem.Click
        ExportImage("ReflectionMap.png", AppGlobals.TileBitmap)
    End Sub
    Private Sub ExportLayer6PngClick(ByVal e As Object, ByVal x As EventArgs) Handles ZoomOutMenuItem.Click
        ' PreviewBitmap is not used for this name. ExportImage exports AttrBitmap instead.
        ExportImage("attribute.png", AppGlobals.PreviewBitmap)
    End Sub

    ''' <summary>
    ''' ImportPngImage receives the bitmap ByVal and returns either a new bitmap or the one passed
    ''' in, so the result must be assigned back to the global for an import to take effect.
    ''' </summary>
    Private Sub ImportMapPngClick(ByVal e As Object, ByVal x As EventArgs) Handles ReloadMenuItem.Click
        AppGlobals.AttrBitmap = ImportPngImage("output.tga", AppGlobals.AttrBitmap)
    End Sub
    ''' <summary>
    ''' Raw imports write pixels into the existing bitmaps in place, so nothing needs to be assigned
    ''' back.
    ''' </summary>
    Private Sub ImportMapRawClick(ByVal e As Object, ByVal x As EventArgs) Handles ToolsMenuItem2.Click
        ImportRawImage("Heightmap.raw", AppGlobals.HeightBitmap1, AppGlobals.HeightBitmap2)
    End Sub
    Private Sub ImportLayer1PngClick(ByVal e As Object, ByVal x As EventArgs) Handles CloseMenuItem.Click
        AppGlobals.WaterBitmap = ImportPngImage("ShadowLayer.png", AppGlobals.WaterBitmap)
    End Sub
    Private Sub ImportLayer2PngClick(ByVal e As Object, ByVal x As EventArgs) Handles OpenMenuItem.Click
        AppGlobals.MinimapBitmap = ImportPngImage("Attribute.png", AppGlobals.MinimapBitmap)
    End Sub
    Private Sub ImportLayer3PngClick(ByVal e As Object, ByVal x As EventArgs) Handles ToolsMenuItem6.Click
        AppGlobals.ShadowDDSBitmap = ImportPngImage("MiniMap.png", AppGlobals.ShadowDDSBitmap)
    End Sub
    Private Sub ImportLayer4RawClick(ByVal e As Object, ByVal x As EventArgs) Handles ToolsMenuItem7.Click
        ImportRawImage("Water.raw", AppGlobals.ShadowBitmap1, AppGlobals.ShadowBitmap2)
    End Sub
    Private Sub ImportLayer5PngClick(ByVal e As Object, ByVal x As EventArgs) Handles NewMenuItem.Click
        AppGlobals.TileBitmap = ImportPngImage("ReflectionMap.png", AppGlobals.TileBitmap)
    End Sub
    ''' <summary>
    ''' Reads a display-colour image and converts it back into attribute values. Because
    ''' DoColorAttribute is called with False, each exact display colour becomes its small grey
    ''' value and any other pixel becomes 6.
    ''' </summary>
    Private Sub ImportColorMapClick(ByVal e As Object, ByVal x As EventArgs) Handles PrintMenuItem.Click
        If AppGlobals.IsMapLoaded = True Then
            Try
                Me.Enabled = False
                AppGlobals.OpenDialog.Filter = String.Empty
                AppGlobals.OpenDialog.FileName = "attribute.png"
                AppGlobals.OpenDialog.InitialDirectory = 0
                If AppGlobals.OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using Image As New System.Drawing.Bitmap(AppGlobals.OpenDialog.FileName)
                        ' The colour map must match AttrBitmap's size, and the converted
                        ' result replaces AttrBitmap.
                        If Not Image.Size = AppGlobals.AttrBitmap.Size Then
                            ' SharedState.GetText(0) is the message text that every import here
                            ' shows when sizes disagree; CreateText must have run at form load
                            ' first.
                            MsgBox(SharedState.GetText(0), MsgBoxStyle.Exclamation)
                        Else
                            AppGlobals.AttrBitmap = DoColorAttribute(Image, False)
                        End If
                    End Using
                End If
            Catch ex As Exception : AddErrorLog(ex.Message) : End Try
            Me.Enabled = True
        End If
    End Sub

#End Region
    ''' <summary>
    ''' The return type is undeclared, so the function returns Object, and the callers assign it to
    ''' Bitmap globals. The open dialog's filter is cleared and the suggested name reset on every
    ''' call because the dialog is shared with other imports.
    ''' </summary>
    Public Function ImportPngImage(ByVal ImageName As String, ByVal Image1 As System.Drawing.Bitmap)
        If AppGlobals.IsMapLoaded = True Then
            Me.Enabled = False
            Try
                AppGlobals.OpenDialog.Filter = String.Empty
                AppGlobals.OpenDialog.FileName = ImageName
                AppGlobals.OpenDialog.InitialDirectory = 0
                If AppGlobals.OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using ImageSelected As New System.Drawing.Bitmap(AppGlobals.OpenDialog.FileName)
                        ' On a size mismatch, a cancelled dialog or an error, the bitmap passed in
                        ' is returned unchanged, so callers can always assign the result back.
                        If Not ImageSelected.Size = Image1.Size Then
                            MsgBox(SharedState.GetText(0), MsgBoxStyle.Exclamation)
                        Else
                            ' The copy is needed because the file-backed ImageSelected is disposed
                            ' when the Using block ends. The copy stays usable and does not keep
                            ' the file open.
                            Image1 = New System.Drawing.Bitmap(ImageSelected)
                        End If
                    End Using
                End If
            Catch ex As Exception : AddErrorLog(ex.Message) : End Try
            Me.Enabled = True
        End If
        Return Image1
    End Function
    ''' <summary>
    ''' The file must hold exactly two bytes per pixel of Image1, row by row. The even byte of each
    ''' pair goes to Image1 and the odd byte to Image2. For a 2×2 image the file must be 8 bytes,
    ''' and bytes 6 and 7 become pixel (1,1) of the two layers. Only Image1's size is checked, and
    ''' Image2 is indexed with the same coordinates.
    ''' </summary>
    Public Sub ImportRawImage(ByVal ImageName As String, ByVal Image1 As System.Drawing.Bitmap, ByVal Image2 As System.Drawing.Bitmap)
        If AppGlobals.IsMapLoaded = True Then
            Me.Enabled = False
            Try
                AppGlobals.OpenDialog.Filter = String.Empty
                AppGlobals.OpenDialog.FileName = ImageName
                AppGlobals.OpenDialog.InitialDirectory = 0
                If AppGlobals.OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim BufferByte() As Byte = System.IO.File.ReadAllBytes(AppGlobals.OpenDialog.FileName)
                    Dim ImageHigh1 As New BitmapLocker(Image1)
                    Dim ImageHigh2 As New BitmapLocker(Image2)
                    ' On a length mismatch the lockers are created but never locked, and neither
                    ' bitmap is touched.
                    If Not BufferByte.Length = Image1.Height * Image1.Width * 2 Then
                        MsgBox(SharedState.GetText(0), MsgBoxStyle.Exclamation)
                    Else
                        Dim n As Integer
                        Dim Value As Integer
                        ImageHigh1.LockBits()
                        ImageHigh2.LockBits()
                        For y As Integer = 0 To Image1.Height - 1
                            For x As Integer = 0 To Image1.Width - 1
                                ' Each byte (0–255) is written as a grey with equal R, G and B.
                                ' ExportImage reads back only R, so export followed by import
                                ' reproduces the same bytes.
                                Value = BufferByte(n)
                                ImageHigh1.SetPixel(x, y, Color.FromArgb(Value, Value, Value))
                                Value = BufferByte(n + 1)
                                ImageHigh2.SetPixel(x, y, Color.FromArgb(Value, Value, Value))
                                n = n + 2
                            Next
                        Next
                        ImageHigh1.UnlockBits(True)
                        ImageHigh2.UnlockBits(True)
                    End If
                End If
            Catch ex As Exception : AddErrorLog(ex.Message) : End Try
            Me.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Works on a copy, so the bitmap passed in is never modified. True turns attribute values,
    ''' read from the red channel, into display colours. False turns display colours back into
    ''' values. For example, R = 3 becomes Blue, and Blue converts back to (3,3,3). Values above 5
    ''' become Black on the way out, and Black has no case on the way back, so it becomes 6.
    ''' </summary>
    Public Function DoColorAttribute(ByVal Image1 As System.Drawing.Bitmap, ByVal ToDisplayColors As Boolean) As System.Drawing.Bitmap
        Dim ImageAttribute As System.Drawing.Bitmap = New System.Drawing.Bitmap(Image1)
        Try
            Dim ImageMap As New BitmapLocker(ImageAttribute)
            Dim Value As Integer
            ImageMap.LockBits()
            If ToDisplayColors Then
                For Y As Integer = 0 To ImageAttribute.Height - 1
                    For X As Integer = 0 To ImageAttribute.Width - 1
                        Select Case ImageMap.getColor(X, Y).R
                            Case 0
                                ImageMap.SetPixel(X, Y, Color.Green)
                            Case 1
                                ImageMap.SetPixel(X, Y, Color.Gray)
                            Case 2
                                ImageMap.SetPixel(X, Y, Color.Turquoise)
                            Case 3
                                ImageMap.SetPixel(X, Y, Color.Blue)
                            Case 4
                                ImageMap.SetPixel(X, Y, Color.Yellow)
                            Case 5
                                ImageMap.SetPixel(X, Y, Color.Red)
                            Case Else
                                ImageMap.SetPixel(X, Y, Color.Black)
                        End Select
                    Next
                Next
            Else
                ' The bounds come from MapSizeX/MapSizeY text, not from the image: 256 pixels for
                ' each area, so a size of 2 covers 0 through 511.
                For Y As Integer = 0 To MapSizeY.Text * 256 - 1
                    For X As Integer = 0 To MapSizeX.Text * 256 - 1
                        ' The comparison uses the full ARGB value, alpha included, so only a pixel
                        ' exactly equal to one of the six named colours keeps its value. Every
                        ' other pixel falls to Case Else.
                        Value = ImageMap.getColor(X, Y).ToArgb
                        Select Case Value
                            Case Color.Green.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(0, 0, 0))
                            Case Color.Gray.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(1, 1, 1))
                            Case Color.Turquoise.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(2, 2, 2))
                            Case Color.Blue.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(3, 3, 3))
                            Case Color.Yellow.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(4, 4, 4))
                            Case Color.Red.ToArgb
                                ImageMap.SetPixel(X, Y, Color.FromArgb(5, 5, 5))
                            Case Else
                                ImageMap.SetPixel(X, Y, Color.FromArgb(6, 6, 6))
                        End Select
                    Next
                Next
            End If
            ImageMap.UnlockBits(True)
        Catch ex As Exception : AddErrorLog(ex.Message) : End Try
        ' If an exception is logged, the copy is still returned.
        Return ImageAttribute
    End Function

    ''' <summary>
    ''' With Image2, writes the raw layout that ImportRawImage reads: two bytes per pixel,
    ''' interleaved, row by row, taken from the red channel of each layer. A 512×512 pair gives
    ''' 524,288 bytes. Without Image2, the bitmap is saved with Save and only a path.
    ''' </summary>
    Public Sub ExportImage(ByVal ImageName As String, ByVal Image1 As System.Drawing.Bitmap, Optional ByVal Image2 As System.Drawing.Bitmap = Nothing)
        ' VB's And binds tighter than Or, so "attribute.png" passes this check even when IsMapLoaded
        ' is False or Image1 is Nothing. That name is compared case-sensitively, so
        ' "Attribute.png" takes the normal path.
        If AppGlobals.IsMapLoaded = True And Not Image1 Is Nothing Or ImageName = "attribute.png" Then
            Me.Enabled = False
            Try
                AppGlobals.OpenDialog.Filter = String.Empty
                AppGlobals.SaveDialog.FileName = ImageName
                AppGlobals.SaveDialog.InitialDirectory = 0
                If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Not Image2 Is Nothing Then
                        ' Image2 is read at Image1's coordinates, so it must be at least as large
                        ' as Image1.
                        Dim Buffer(Image1.Width * Image1.Height * 2 - 1) As Byte
                        Dim ImageHigh1 As New BitmapLocker(Image1)
                        Dim ImageHigh2 As New BitmapLocker(Image2)
                        Dim Height As Integer
                        ImageHigh1.LockBits()
                        ImageHigh2.LockBits()
                        For Y As Integer = 0 To Image1.Height - 1
                            For X As Integer = 0 To Image1.Width - 1
                                ' Height is not a dimension here; it is the running byte index,
                                ' advanced by two per pixel.
                                Buffer(Height) = ImageHigh1.getColor(X, Y).R
                                Buffer(Height + 1) = ImageHigh2.getColor(X, Y).R
                                Height += 2
                            Next
                        Next
                        ImageHigh1.UnlockBits(True)
                        ImageHigh2.UnlockBits(True)
                        IO.File.WriteAllBytes(AppGlobals.SaveDialog.FileName, Buffer)
                    Else
                        If ImageName = "attribute.png" Then
                            ' This branch ignores Image1 and exports AttrBitmap as display
                            ' colours. For this name, Image1 only matters for the entry check.
                            DoColorAttribute(AppGlobals.AttrBitmap, True).Save(AppGlobals.SaveDialog.FileName)
                        Else
                            Image1.Save(AppGlobals.SaveDialog.FileName)
                        End If
                    End If
                End If
            Catch ex As Exception : AddErrorLog(ex.Message) : End Try
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The return type is undeclared, so the function returns Object holding a string. Typ 0 and 1
    ''' write a header line and then every row with tab-separated cells. Typ 2 writes "x y" from
    ''' columns 1 and 2. Any other Typ returns an empty string. An exception is logged and whatever
    ''' text was built before it is still returned.
    ''' </summary>
    Public Function RegenCreate(ByVal Regen As DataGridView, ByVal Typ As Integer)
        Dim Text As New StringBuilder
        Try
            Select Case Typ
                Case 0
                    Text.Append("regen = [").AppendLine()
                    Text.Append("    [ Pos_x,  Pos_y,Radius, Mob_Count, Mob_ID ,Rest_x, Rest_y, Attacked_x, Attacked_y,Layer] ").AppendLine()
                    ' Every cell is followed by a tab, the separator LoadRegenFromFile splits on, so
                    ' each line ends with a trailing tab. A row whose cells are all empty still
                    ' produces a line of tabs.
                    For Each Row As DataGridViewRow In Regen.Rows
                        For Each Cell As DataGridViewCell In Row.Cells
                            Text.Append(Cell.Value & vbTab)
                        Next
                        Text.AppendLine()
                    Next
                Case 1
                    Text.Append("imageregen = [").AppendLine()
                    Text.Append("    [ Pos_x,  Pos_y,Radius, Mob_Count, Mob_ID ,Rest_x, Rest_y, Attacked_x, Attacked_y,Layer] ").AppendLine()
                    For Each Row As DataGridViewRow In Regen.Rows
                        For Each Cell As DataGridViewCell In Row.Cells
                            Text.Append(Cell.Value & vbTab)
                        Next
                        Text.AppendLine()
                    Next
                Case 2
                    ' Rows.Count includes every row the grid holds, so each one, including a row
                    ' with empty cells, produces a line, and an empty row gives a line with a
                    ' single space.
                    For n As Integer = 0 To Regen.Rows.Count - 1
                        Text.Append(Regen.Item(1, n).Value & " " & Regen.Item(2, n).Value)
                        Text.AppendLine()
                    Next
            End Select
        Catch ex As Exception : AddErrorLog(ex.Message) : End Try
        ' The replacement runs over the whole output, so a cell value "a;b" is written as "a=b".
        ' The fixed headers contain no ";" and are unaffected.
        Return Text.ToString.Replace(";", "=")
    End Function
#Region "Form Events"
    ''' <summary>
    ''' Form wird geladen
    ''' </summary>
    Private Sub FormLoaded(ByVal e As Object, ByVal x As EventArgs) Handles MyBase.Load
        ' Any output.txt in the working directory is deleted at each start.
        Me.Icon = Resources.GetAppIcon()
        If IO.File.Exists("output.txt") = True Then
            IO.File.Delete("output.txt")
        End If
        ' Turning this off stops Windows Forms from throwing when controls are touched from other
        ' threads.
        CheckForIllegalCrossThreadCalls = False
        ' The shared message texts must exist before any GetText call, such as the size-mismatch
        ' messages in the import methods.
        SharedState.CreateText()
        ' The start entry in _logBuilder carries the current time and the product version.
        _logBuilder.Append(DateTime.Now & "    MapConv beginform start    " & Application.ProductVersion.ToString).AppendLine()
    End Sub
    ''' <summary>
    ''' The wheel changes the brush size only on tabs 2 and 5. Each wheel event moves the value by
    ''' exactly one step whatever the size of Delta, and the Minimum/Maximum checks keep it in
    ''' range. The ValueChanged handlers then redraw the cursor.
    ''' </summary>
    Public Sub MouseScrolling(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseWheel
        If MainTabs().SelectedIndex = 2 Then
            If e.Delta < 0 And GetNumericUpDown2().Value > GetNumericUpDown2().Minimum Then
                GetNumericUpDown2().Value -= 1
            ElseIf e.Delta > 0 And GetNumericUpDown2().Value < GetNumericUpDown2().Maximum Then
                GetNumericUpDown2().Value += 1
            End If

        ElseIf MainTabs().SelectedIndex = 5 Then
            If e.Delta < 0 And NumericUpDown10().Value > NumericUpDown10().Minimum Then
                NumericUpDown10().Value -= 1
            ElseIf e.Delta > 0 And NumericUpDown10().Value < NumericUpDown10().Maximum Then
                NumericUpDown10().Value += 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Draws a red circle whose diameter is the brush value times Skala() and uses it as the mouse
    ''' cursor. The bitmap is two pixels larger so that the one-pixel outline drawn at offset 1 fits
    ''' inside it. For example, value 5 with Skala() = 2 gives a 10-pixel circle in a 12×12 bitmap.
    ''' </summary>
    Private Sub DrawCursorGrid2Click(ByVal e As Object, ByVal x As EventArgs) Handles GetNumericUpDown2.ValueChanged
        If MainTabs().SelectedIndex = 2 Then : Dim BrushSize As Integer = GetNumericUpDown2().Value * Skala() : Dim FilBrush As New Bitmap(BrushSize + 2, BrushSize + 2) : Dim GrafikBrush As Graphics : GrafikBrush = Graphics.FromImage(FilBrush)
            GrafikBrush.DrawEllipse(New Pen(Color.Red, 1), New Rectangle(1, 1, BrushSize, BrushSize)) : Me.Cursor = New Cursor(FilBrush.GetHicon)
        End If
    End Sub
    ''' <summary>
    ''' Tab 5 uses the same cursor drawing as tab 2, driven by NumericUpDown10.
    ''' </summary>
    Private Sub DrawCursorGrid5Click(ByVal e As Object, ByVal x As EventArgs) Handles NumericUpDown10.ValueChanged
        If MainTabs().SelectedIndex = 5 Then : Dim BrushSize As Integer = NumericUpDown10().Value * Skala() : Dim FilBrush As New Bitmap(BrushSize + 2, BrushSize + 2) : Dim GrafikBrush As Graphics : GrafikBrush = Graphics.FromImage(FilBrush)
            GrafikBrush.DrawEllipse(New Pen(Color.Red, 1), New Rectangle(1, 1, BrushSize, BrushSize)) : Me.Cursor = New Cursor(FilBrush.GetHicon)
        End If
    End Sub

    ''' <summary>
    ''' Prepares the view for the newly selected tab. Nothing happens until a map is loaded.
    ''' </summary>
    Private Sub ViewSelectionChanged(ByVal e As Object, ByVal x As EventArgs) Handles MainTabs.SelectedIndexChanged
        If AppGlobals.IsMapLoaded = True Then
            Select Case MainTabs().SelectedIndex
                Case 0
                    SelectedView()
                Case 1
                    LoadRegenMap()
                Case 2
                    ' Tab 2 draws onto a blank canvas, and GrayBrush is set to Green to match the
                    ' colour the canvas is cleared to.
                    If Not AppGlobals.MinimapBitmap Is Nothing And Not AppGlobals.AttrBitmap Is Nothing Then
                        AppGlobals.GrayBrush = Brushes.Green
                        CheckBox2().Checked = False
                        ' The previous image is disposed before it is replaced, so switching back
                        ' to this tab repeatedly does not pile up bitmaps.
                        If GetPictureBox1().Image Is Nothing = False Then GetPictureBox1().Image.Dispose()
                        Dim image18 As New Bitmap(AppGlobals.AttrBitmap.Width, AppGlobals.AttrBitmap.Height)
                        Dim grafik18 As Graphics
                        grafik18 = Graphics.FromImage(image18)
                        grafik18.Clear(Color.Green)
                        ' The picture box gets a copy, so disposing image18 below leaves the
                        ' displayed image intact. SourceGraphics is later bound to that copy.
                        GetPictureBox1().Image = New Bitmap(image18)
                        ' The canvas is shown at twice the size of AttrBitmap.
                        GetPictureBox1().Size = New Size(AppGlobals.AttrBitmap.Width * 2, AppGlobals.AttrBitmap.Height * 2)
                        grafik18.Dispose()
                        image18.Dispose()
                        MapPictureBox().Image = GetImage(AppGlobals.MinimapBitmap, True)
                        AppGlobals.SourceGraphics = Graphics.FromImage(GetPictureBox1().Image)
                    End If
                Case 3
                    SelectObjects()
                Case 4
                    MapPictureBox().Image = GetImage(AppGlobals.MinimapBitmap, True)
                Case 5
                    ' Tab 5 needs both bitmaps and paints with a Black GrayBrush.
                    If Not AppGlobals.MinimapBitmap Is Nothing And Not AppGlobals.WaterBitmap Is Nothing Then
                        AppGlobals.GrayBrush = Brushes.Black
                        CheckBox2().Checked = False
                        ' The box shows WaterBitmap itself, not a copy. Drawing through
                        ' SourceGraphics therefore paints straight into that global layer.
                        PictureBox4().Image = AppGlobals.WaterBitmap
                        PictureBox4().Size = New Size(AppGlobals.WaterBitmap.Width, AppGlobals.WaterBitmap.Height)
                        MapPictureBox().Image = GetImage(AppGlobals.MinimapBitmap, True)
                        ' Only tab 5 resizes the map picture, scaling it by Skala() in both
                        ' directions.
                        MapPictureBox().Size = New Size(MapPictureBox().Image.Width * Skala(), MapPictureBox().Image.Height * Skala())
                        AppGlobals.SourceGraphics = Graphics.FromImage(PictureBox4().Image)
                    End If
            End Select
        End If
    End Sub

#End Region
End Class
