' Splits the loaded layer bitmaps into a grid of areas sized by MapSizeX and MapSizeY, and writes
' one set of binary, image and text files per area into folders named by GetFolder. It also
' handles progress, grid selection and row deletion on the form. Each Save method loops rows, then
' columns. For each area it locks its source bitmaps, packs one pixel channel into a fixed-size
' byte array or crops a 256 x 256 image, creates the area folder, writes the file and reports one
' step through GetBackgroundWorker1. The timer handler ends a load or save run once
' AppGlobals.CurrentIndex reaches 6, and every grid's selection event leads to SelectionChanged,
' which marks the selected rows in yellow on the map picture.
Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

#Region " Serialize "

    ''' <summary>
    ''' Each area is 131 x 131 pixels read at a stride of 128, so neighbouring areas share three
    ''' rows and columns; for x1 = 1 the columns read are 128 to 258. Two bytes per pixel give 131 *
    ''' 131 * 2 = 34322 bytes. That exactly fills height_map_16 (upper bound 34321), so every byte
    ''' is overwritten on each pass and the array can be reused across areas.
    ''' </summary>
    Public Sub SaveHeight()
        Dim height_map_16(34321) As Byte
        Dim size As Integer = 0
        Dim heightstream As New BitmapLocker(AppGlobals.HeightBitmap1)
        Dim mapstream2 As New BitmapLocker(AppGlobals.HeightBitmap2)

        Dim mapPixel As Color

        ' The loop bounds come from text boxes converted to numbers at run time, so text that
        ' isn't a number makes the conversion throw before this method writes any file.
        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                size = 0
                ' The lock is taken for each area and released before the file write, so it is
                ' held only while that area's pixels are read.
                heightstream.LockBits()
                mapstream2.LockBits()

                For blocky = 0 To 130
                    For blockx = 0 To 130
                        ' Bytes are interleaved: even offsets take the red channel of HeightBitmap1
                        ' and odd offsets the red channel of HeightBitmap2 for the same pixel.
                        mapPixel = heightstream.getColor(blockx + (128 * x1), blocky + (128 * y1))
                        height_map_16(size) = mapPixel.R
                        mapPixel = mapstream2.getColor(blockx + (128 * x1), blocky + (128 * y1))
                        height_map_16(size + 1) = mapPixel.R
                        size += 2
                    Next
                Next
                heightstream.UnlockBits(True)
                mapstream2.UnlockBits(True)

                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                ' WriteAllBytes overwrites a file left in the same area folder by an earlier save.
                System.IO.File.WriteAllBytes(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Height, height_map_16)
                ' Progress is the bar's current value plus one, so each area written moves the bar
                ' one step.
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The 16395-byte record holds 7 fixed header bytes, then 128 * 128 = 16384 water heights from
    ''' the blue channel at offsets 7 to 16390, then 4 trailer bytes at 16391 to 16394. Areas are
    ''' read at a stride of 128 with no overlap.
    ''' </summary>
    Public Sub SaveWater()
        Dim water_map(16394) As Byte
        Dim size As Integer = 0
        Dim mapstream2 As New BitmapLocker(AppGlobals.WaterBitmap)
        Dim mapPixel As Color

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                size = 0
                mapstream2.LockBits()

                'waterinfo size
                water_map(0) = Convert.ToInt32("6B", 16)
                water_map(1) = Convert.ToInt32("05", 16)
                water_map(2) = Convert.ToInt32("00", 16)
                water_map(3) = Convert.ToInt32("00", 16)
                water_map(4) = Convert.ToInt32("00", 16)
                water_map(5) = Convert.ToInt32("00", 16)
                water_map(6) = Convert.ToInt32("04", 16)

                water_map(16391) = Convert.ToInt32("3F", 16)
                ' The area's water type comes from DataGridView1 at column x1 + 1 and row y1, so
                ' that grid needs a row for each area row and a column after the first for each
                ' area column. The cell value is converted to a byte implicitly and fails outside
                ' 0 to 255.
                water_map(16392) = DataGridView1(x1 + 1, y1).Value 'get water type from porp grid in input
                water_map(16393) = Convert.ToInt32("00", 16)
                water_map(16394) = Convert.ToInt32("00", 16)

                For blocky = 0 To 127
                    For blockx = 0 To 127
                        mapPixel = mapstream2.getColor(blockx + (128 * x1), blocky + (128 * y1))
                        ' size runs from 0 to 16383, so with the offset of 7 the last height lands
                        ' at 16390, just before the trailer.
                        water_map(size + 7) = mapPixel.B 'get water height from png
                        size = size + 1
                    Next
                Next
                mapstream2.UnlockBits(True)

                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                System.IO.File.WriteAllBytes(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Water, water_map)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The 6 header bytes plus 256 * 256 = 65536 red-channel values fill the 65542-byte array
    ''' exactly. The stride equals the area width of 256, so areas don't overlap; area (1, 0) reads
    ''' columns 256 to 511.
    ''' </summary>
    Public Sub SaveAttr()
        Dim atr_map(65541) As Byte
        Dim mapstream As New BitmapLocker(AppGlobals.AttrBitmap)
        Dim size As Integer = 0
        Dim mapPixel As Color

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                size = 0
                mapstream.LockBits()
                'attr size
                atr_map(0) = Convert.ToInt32("97", 16)
                atr_map(1) = Convert.ToInt32("FF", 16)
                atr_map(2) = Convert.ToInt32("00", 16)
                atr_map(3) = Convert.ToInt32("04", 16)
                atr_map(4) = Convert.ToInt32("00", 16)
                atr_map(5) = Convert.ToInt32("04", 16)

                For blocky = 0 To 255
                    For blockx = 0 To 255
                        mapPixel = mapstream.getColor(blockx + (256 * x1), blocky + (256 * y1))
                        atr_map(size + 6) = mapPixel.R
                        size = size + 1
                    Next
                Next

                mapstream.UnlockBits(True)


                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                System.IO.File.WriteAllBytes(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Attr, atr_map)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' 258 * 258 = 66564 red-channel values fill tile_map with no header. The stride is 255 while
    ''' 258 pixels are read, so adjacent areas share three rows and columns; area x1 = 1 starts at
    ''' column 255.
    ''' </summary>
    Public Sub SaveTile()
        Dim tile_map(66563) As Byte
        Dim mapstream As New BitmapLocker(AppGlobals.TileBitmap)
        Dim size, sy, sx As Integer
        Dim mapPixel As Color

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                size = 0
                mapstream.LockBits()

                For blocky = 0 To 257
                    For blockx = 0 To 257
                        sx = blockx + (255 * x1)
                        sy = blocky + (255 * y1)
                        If sx < 0 Then
                            If sy < 0 Then
                                mapPixel = mapstream.getColor(sx + 2, sy + 2)
                                tile_map(size) = mapPixel.R
                            Else
                                mapPixel = mapstream.getColor(sx + 2, sy)
                                tile_map(size) = mapPixel.R
                            End If
                        Else
                            ' On the first row of the top area sy is 0, so that row is read from
                            ' row 2 instead. Every other row reads its own coordinates.
                            If sy < 1 Then
                                mapPixel = mapstream.getColor(sx, sy + 2)
                                tile_map(size) = mapPixel.R
                            Else
                                mapPixel = mapstream.getColor(sx, sy)
                                tile_map(size) = mapPixel.R
                            End If
                        End If
                        size = size + 1
                    Next
                Next

                mapstream.UnlockBits(True)

                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                System.IO.File.WriteAllBytes(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Tile, tile_map)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each area's crop starts at (x1 * 256, y1 * 256); area (2, 1) takes the 256 x 256 source
    ''' rectangle whose corner is at (512, 256).
    ''' </summary>
    Public Sub SaveMinimap()
        ' One bitmap is reused for every area. Each pass draws the next 256 x 256 crop of
        ' MinimapBitmap into it.
        Dim Bitmap_Full As New Bitmap(256, 256)
        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                Dim graphic1 As Graphics = Graphics.FromImage(Bitmap_Full)
                Dim rectMedium As New Rectangle((x1 * 256), (y1 * 256), 256, 256)

                Dim rect As New Rectangle(0, 0, 256, 256)

                graphic1.DrawImage(AppGlobals.MinimapBitmap, rect, rectMedium, GraphicsUnit.Pixel)
                ' The old target is deleted first because RenameFile throws when a file with the
                ' new name already exists.
                IfExistDelete(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_MinimapTarget)
                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                Bitmap_Full.Save(ImagePath(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Minimap))

                ' RenameFile takes only a new file name, not a path, so the renamed image stays in
                ' the area folder.
                My.Computer.FileSystem.RenameFile(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Minimap, Map_ImageFilename)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)

                ' A new Graphics is created for every area, so each one is disposed at the end of
                ' its pass.
                graphic1.Dispose()
            Next
        Next
        Bitmap_Full.Dispose()
    End Sub

    ''' <summary>
    ''' sm_map holds &amp;H20000 = 131072 bytes, exactly 256 * 256 pixels times two. Its bytes
    ''' interleave the red channels of the two shadow bitmaps, as in SaveHeight. The stride is 255
    ''' while 256 pixels are read, so neighbouring areas share one row and column.
    ''' </summary>
    Public Sub SaveShadowMap()
        Dim sm_map(&H1FFFF) As Byte
        Dim mapstream As New BitmapLocker(AppGlobals.ShadowBitmap1)
        Dim mapstream2 As New BitmapLocker(AppGlobals.ShadowBitmap2)

        Dim size As Integer = 0
        Dim mapPixel As Color

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                size = 0
                mapstream.LockBits()
                mapstream2.LockBits()

                For blocky = 0 To 255
                    For blockx = 0 To 255
                        mapPixel = mapstream.getColor(blockx + (255 * x1), blocky + (255 * y1))
                        sm_map(size) = mapPixel.R
                        mapPixel = mapstream2.getColor(blockx + (255 * x1), blocky + (255 * y1))
                        sm_map(size + 1) = mapPixel.R
                        size = size + 2
                    Next
                Next

                mapstream.UnlockBits(True)
                mapstream2.UnlockBits(True)

                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                System.IO.File.WriteAllBytes(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_ShadowMap, sm_map)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Follows the same crop, delete, save and rename order as SaveMinimap, taking 256 x 256 areas
    ''' from ShadowDDSBitmap and renaming each file to Map_ImageDX9Filename.
    ''' </summary>
    Public Sub SaveShadowMapDDS()
        Dim Bitmap_Full As New Bitmap(256, 256)
        Dim rect As New Rectangle(0, 0, 256, 256)

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1
                Dim graphic1 As Graphics = Graphics.FromImage(Bitmap_Full)
                Dim rectMedium As New Rectangle((x1 * 256), (y1 * 256), 256, 256)

                graphic1.DrawImage(AppGlobals.ShadowDDSBitmap, rect, rectMedium, GraphicsUnit.Pixel)

                IfExistDelete(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_ShadowDDSTarget)
                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))

                Bitmap_Full.Save(ImagePath(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_ShadowDDS))

                My.Computer.FileSystem.RenameFile(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_ShadowDDS, Map_ImageDX9Filename)
                GetBackgroundWorker1.ReportProgress(ProgressBar.Value + 1)

                graphic1.Dispose()
            Next
        Next
        Bitmap_Full.Dispose()
    End Sub

    ''' <summary>
    ''' Pads x and then y: values up to 9 get "00" and larger values get "0". GetFolder(5, 12) gives
    ''' "005012". A value of 100 or more comes out as four digits, so 123 becomes "0123" and the
    ''' name grows longer.
    ''' </summary>
    Public Function GetFolder(ByVal x As Integer, ByVal y As Integer) As String
        Dim last As String = String.Empty
        If (x > 9) Then
            last = "0" & x
        Else
            last = "00" & x
        End If
        If (y > 9) Then
            last = last & "0" & y
        Else
            last = last & "00" & y
        End If
        Return last
    End Function

    ''' <summary>
    ''' Creates the map folders and writes the map-level text files, then writes two header text
    ''' files into every area folder. Every path starts with Map_SavePos followed by
    ''' TargetTextBox.Text.
    ''' </summary>
    Public Sub SaveMapSettings()
        'Map part
        System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder)
        System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderMap)
        Dim readmetext As String = "RM Campaign Map created by IxviRo's MapConv (c) Alsanix & IxviRo"
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_Readme, readmetext)
        ' This file is created empty, and an existing one is truncated.
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_BMPMap, String.Empty)
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_DatExtension, DataFolderText)

        ' rmdfile has 12 entries (0 to 11). Entries 1, 4, 6 and 11 are never set and come out as
        ' empty lines, so each filled line keeps its fixed position in the file.
        Dim rmdfile(11) As String

        rmdfile(0) = "export relic file from design petroglyph< 10 3 CAMPAIGN_MAP 1 "
        rmdfile(2) = "description " & NameTextBox.Text
        rmdfile(3) = "date " & OffsetTextBox.Text
        rmdfile(5) = "planets " & ScaleTextBox.Text
        ' This line carries the area grid size; MapSizeX 4 and MapSizeY 3 give "playerdata 4x3".
        rmdfile(7) = "playerdata " & MapSizeX.Text & "x" & MapSizeY.Text
        rmdfile(8) = "players " & ZTextBox.Text & "x" & SourceTextBox.Text
        rmdfile(9) = "guerilla " & YTextBox.Text
        rmdfile(10) = "technology " & XTextBox.Text

        ' Both files receive identical lines.
        System.IO.File.WriteAllLines(Map_SavePos & TargetTextBox.Text & Map_File_RMD_Regen, rmdfile)
        System.IO.File.WriteAllLines(Map_SavePos & TargetTextBox.Text & Map_File_RMD_NoRegen, rmdfile)

        'Write the map in grid to text file
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_Starloc, CStr(RegenCreate(MapGrid, 0)))
        ' Each grid goes through RegenCreate to its own file; only the definitions grid below
        ' passes 2 instead of 0.
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_Planetmod, CStr(RegenCreate(GetDataGridView2, 0)))
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_Planetloc, CStr(RegenCreate(GetDataGridView1, 0)))
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_File_PlanetRegen, CStr(RegenCreate(GetDataGridView3, 0)))
        System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_FileMapDefinitions, CStr(RegenCreate(GetDataGridView4, 2)))

        Dim NextX As String
        Dim NextY As String

        For y1 As Integer = 0 To MapSizeY.Text - 1
            For x1 As Integer = 0 To MapSizeX.Text - 1

                NextX = CStr(x1)
                NextY = CStr(y1)

                If x1 > 9 Then
                    NextX = "0" & NextX
                Else
                    NextX = "00" & NextX
                End If
                If y1 > 9 Then
                    NextY = "0" & NextY
                Else
                    NextY = "00" & NextY
                End If

                ' The area folders are created here too, so this method doesn't depend on a layer
                ' save having run first.
                System.IO.Directory.CreateDirectory(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1))
                System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Heightdef, Map_Header_Heightdef)
                System.IO.File.WriteAllText(Map_SavePos & TargetTextBox.Text & Map_FolderFolder & GetFolder(x1, y1) & Map_File_Watercolor, Map_Header_Watercolor)
            Next
        Next

    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' The timer polls for the end of a run. Stopping it before the end handler runs keeps a later
    ''' tick from running that handler a second time. A RunningJob value that matches neither branch
    ''' still stops the timer.
    ''' </summary>
    Private Sub OnWorkerCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetTimer1.Tick
        ' Only index 6 finishes the run. RunningJob then picks whether loading or saving is wrapped
        ' up.
        If AppGlobals.CurrentIndex = 6 Then
            GetTimer1.Stop()
            If AppGlobals.RunningJob = "loading" Then
                ThreadsLoadingEnd()
            ElseIf AppGlobals.RunningJob = StringDecryptor.DecryptString(-596710105) Then
                ThreadsSavingEnd()
            End If
        End If
    End Sub

    Private Sub OnWorkerProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles GetBackgroundWorker1.ProgressChanged

        ' The load and save threads report from their own thread; the bar and the label are set
        ' on the UI thread.
        If InvokeRequired Then Invoke(Sub() OnWorkerProgressChanged(sender, e)) : Exit Sub
        ProgressBar.Value = e.ProgressPercentage
        ' The label shows the share of the maximum as a percentage; a value of 30 with a maximum
        ' of 120 gives 25.
        GetToolStripLabel2.Text = String.Format(Global_PictureboxStatus, (e.ProgressPercentage / ProgressBar.Maximum * 100))

    End Sub

    ''' <summary>
    ''' All six grids route their selection events to SelectionChanged, so selecting in any of them
    ''' redraws the marks for the grid that SelectedDataGrid returns.
    ''' </summary>
    Private Sub OnGridSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapGrid.SelectionChanged
        SelectionChanged()
    End Sub

    Private Sub OnLayerSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDataGridView1.SelectionChanged
        SelectionChanged()
    End Sub

    Private Sub OnOverlayChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDataGridView2.SelectionChanged
        SelectionChanged()
    End Sub

    Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDataGridView3.SelectionChanged
        SelectionChanged()
    End Sub

    Private Sub OnSearchChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDataGridView4.SelectionChanged
        SelectionChanged()
    End Sub

    Private Sub OnSelectionRefreshed(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDataGridView5.SelectionChanged
        SelectionChanged()
    End Sub

    ''' <summary>
    ''' The menu item and the button both clear all six grids and then call LoadRegenMap; before a
    ''' map is loaded they do nothing.
    ''' </summary>
    Private Sub OnRegenGridsCleared(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem4.Click, GetButton8.Click

        If AppGlobals.IsMapLoaded = True Then
            MapGrid.Rows.Clear()
            GetDataGridView1.Rows.Clear()
            GetDataGridView2.Rows.Clear()
            GetDataGridView3.Rows.Clear()
            GetDataGridView4.Rows.Clear()
            GetDataGridView5.Rows.Clear()
            LoadRegenMap()
        End If

    End Sub

    ''' <summary>
    ''' Changing the tab or the checkbox reloads the map and redraws the selection, so the marks
    ''' follow the grid now shown and the mark style now chosen.
    ''' </summary>
    Private Sub OnRegenReloaded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetTabControl1.SelectedIndexChanged
        LoadRegenMap()
        SelectionChanged()
    End Sub

    Private Sub OnRegenReloadedWithSelection(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetCheckBox1.CheckedChanged
        LoadRegenMap()
        SelectionChanged()
    End Sub

#End Region

#Region " Selection "

    Private Sub OnDeleteRowsClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetButton7.Click

        DeleteRows()

    End Sub

    Public Sub DeleteRows()
        ' IsDeletingRows stays True while rows are removed, so SelectionChanged skips drawing during the
        ' removal. One redraw follows at the end.
        AppGlobals.IsDeletingRows = True
        Dim datagridview As DataGridView
        ' The tab index picks the grid. Index 5 and any other value fall to GetDataGridView5,
        ' whose rows are then left in place.
        Select Case GetTabControl1.SelectedIndex
            Case 0 : datagridview = MapGrid
            Case 1 : datagridview = GetDataGridView1
            Case 2 : datagridview = GetDataGridView2
            Case 3 : datagridview = GetDataGridView3
            Case 4 : datagridview = GetDataGridView4
            Case Else : datagridview = GetDataGridView5
        End Select

        If datagridview IsNot GetDataGridView5 Then
            Dim xcor As DataGridViewRow
            For Each xcor In datagridview.SelectedRows
                datagridview.Rows.RemoveAt(xcor.Index)
            Next
        End If
        AppGlobals.IsDeletingRows = False
        SelectionChanged()
    End Sub

    Public Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetButton2.Click
        My.Forms.DxtConverter1.Show()
    End Sub

    ''' <summary>
    ''' Columns 1 and 2 of each grid give x and y. Outside GetDataGridView4, columns 3 and 4 give
    ''' the ellipse radii; GetDataGridView4 rows use DoSelection's default radius of 10.
    ''' GetCheckBox1 picks ellipses through DoSelection or dots through DoDot, and every cell value
    ''' passes through CInt.
    ''' </summary>
    Public Sub SelectionChanged()

        If AppGlobals.IsMapLoaded = True And AppGlobals.IsDeletingRows = False Then

            Dim datagridview As DataGridView

            ' Change to Data Grid
            datagridview = SelectedDataGrid()

            ' LastSelectionCount holds the selection count from the previous call. The map is reloaded
            ' only when fewer rows are selected now.
            If AppGlobals.LastSelectionCount > datagridview.SelectedRows.Count Then
                LoadRegenMap()
            End If

            If datagridview IsNot GetDataGridView4 Then

                If GetCheckBox1.Checked = True Then

                    Dim xcor As DataGridViewRow
                    For Each xcor In datagridview.SelectedRows
                        DoSelection(Pens.Yellow, CInt(datagridview(1, xcor.Index).Value), CInt(datagridview(2, xcor.Index).Value), CInt(datagridview(3, xcor.Index).Value), CInt(datagridview(4, xcor.Index).Value))

                    Next

                Else
                    Dim xcor As DataGridViewRow
                    For Each xcor In datagridview.SelectedRows
                        DoDot(CInt(datagridview(1, xcor.Index).Value), CInt(datagridview(2, xcor.Index).Value), Brushes.Yellow)
                    Next
                End If

            Else

                If GetCheckBox1.Checked = True Then

                    Dim xcor As DataGridViewRow
                    For Each xcor In datagridview.SelectedRows
                        DoSelection(Pens.Yellow, CInt(datagridview(1, xcor.Index).Value), CInt(datagridview(2, xcor.Index).Value))
                    Next

                Else
                    Dim xcor As DataGridViewRow
                    For Each xcor In datagridview.SelectedRows
                        DoDot(CInt(datagridview(1, xcor.Index).Value), CInt(datagridview(2, xcor.Index).Value), Brushes.Yellow)
                    Next
                End If

            End If
            ' The picture box is refreshed once, after all marks are drawn, instead of once per
            ' row.
            MapPictureBox.Refresh()
            ' The count is stored after drawing, so the next call can compare against it.
            AppGlobals.LastSelectionCount = datagridview.SelectedRows.Count

        End If

    End Sub

    ''' <summary>
    ''' Each radius is padded by 3, so a radius of 10 becomes 13 and gives a 26 x 26 rectangle with
    ''' its corner at (x1 - 13, y1 - 13). The ellipse is drawn straight into MapPictureBox.Image and
    ''' stays there until that image is replaced.
    ''' </summary>
    Public Sub DoSelection(ByVal Color As System.Drawing.Pen, ByVal x1 As Integer, ByVal y1 As Integer, Optional ByVal radiusx As Integer = 10, Optional ByVal radiusy As Integer = 10)
        radiusx = radiusx + 3
        radiusy = radiusy + 3
        ' A fresh Graphics is made and disposed for each ellipse, so AppGlobals.SelectionGraphics
        ' holds a disposed object once this method returns.
        AppGlobals.SelectionGraphics = Graphics.FromImage(MapPictureBox.Image)
        AppGlobals.SelectionGraphics.DrawEllipse(Color, New Rectangle(x1 - radiusx, y1 - radiusy, 2 * radiusx, 2 * radiusy))
        AppGlobals.SelectionGraphics.Dispose()
    End Sub

#End Region

End Class
