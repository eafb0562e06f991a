' Moves a map between the form's in-memory layers and a folder on disk. The open handler reads
' mapinfo.ini plus the layer bitmaps and text tables beside it, and the export handler writes the
' same set under LVLDir followed by the map name in TargetTextBox. Both disable the form, time
' themselves with ElapsedTimer, and pass exceptions to AddErrorLog rather than rethrowing.
' IsMapLoaded, set only at the end of a successful open, gates export, view switching, regen
' saving, the tool launch and empty-map creation. The picture box shows copies made by GetImage,
' so replacing the view can dispose the shown image without touching the layer bitmaps.
Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the picture with a copy of the layer picked in FormatComboBox, then re-sizes the
    ''' box; nothing happens before a map is loaded.
    ''' </summary>
    Public Sub SelectedView()
        If IsMapLoaded Then
            ' The displayed image is always a copy from GetImage, so disposing it leaves the layer
            ' bitmaps intact. It is disposed once replaced, since GetImage sizes the blank image
            ' for a missing layer from it.
            Dim shown As Image = MapPictureBox.Image
            ' The index order differs from the file order on disk: index 2 is AttrBitmap
            ' (water_surface.bmp), 3 is TileBitmap (water_deep_water.bmp) and 4 is MinimapBitmap
            ' (ground_detail.bmp), so adding a view means keeping this list in step with the combo
            ' box items.
            Select Case FormatComboBox.SelectedIndex
                Case 0
                    MapPictureBox.Image = GetImage(HeightBitmap1, True)
                Case 1
                    MapPictureBox.Image = GetImage(HeightBitmap2, True)
                Case 2
                    MapPictureBox.Image = GetImage(AttrBitmap, True)
                Case 3
                    MapPictureBox.Image = GetImage(TileBitmap, True)
                Case 4
                    MapPictureBox.Image = GetImage(MinimapBitmap, True)
                Case 5
                    MapPictureBox.Image = GetImage(WaterBitmap, True)
                Case 6
                    MapPictureBox.Image = GetImage(ShadowBitmap1, True)
                Case 7
                    MapPictureBox.Image = GetImage(ShadowBitmap2, True)
                Case 8
                    MapPictureBox.Image = GetImage(ShadowDDSBitmap, True)
            End Select
            shown.Dispose()
            ' Layers can differ in size, so the box is re-sized for each newly shown image.
            SizeMapPictureBox()
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole map: the two grid tables as CSV, the nine layer bitmaps, mapinfo.ini and
    ''' the regen lists, in that order. An exception ends the run at that step; files already
    ''' written stay, and the form is re-enabled after the Catch either way.
    ''' </summary>
    Private Sub ExportMapFiles(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        If IsMapLoaded Then
            Me.Enabled = False
            Try
                ElapsedTimer = Stopwatch.StartNew
                ' The map name is appended straight to LVLDir, so LVLDir must end with a
                ' separator; with LVLDir "lvl\" and name "sea" the table goes to
                ' "lvl\sea\TYPE.txt".
                If Not System.IO.Directory.Exists(LVLDir & TargetTextBox.Text) Then
                    System.IO.Directory.CreateDirectory(LVLDir & TargetTextBox.Text)
                End If

                ' Each GetGrid6 row becomes one line of its cell values joined by commas, with
                ' empty cells giving empty fields. Nothing is quoted, so a value must not contain
                ' a comma to be read back into the same columns by OpenMapFile.
                Dim TYPE As New IO.StreamWriter(LVLDir & TargetTextBox.Text & "\TYPE.txt")
                For Each row As DataGridViewRow In GetGrid6.Rows
                    Dim result As New List(Of String)
                    For Each cell As DataGridViewCell In row.Cells
                        result.Add(cell.Value)
                    Next
                    TYPE.WriteLine(String.Join(",", result.ToArray()))
                Next
                TYPE.Close()

                ' Same format for DataGridView1, which OpenMapFile reads back from
                ' lowdeepinfo.txt.
                Dim MRR As New IO.StreamWriter(LVLDir & TargetTextBox.Text & "\lowdeepinfo.txt")
                For Each row As DataGridViewRow In DataGridView1.Rows
                    Dim result As New List(Of String)
                    For Each cell As DataGridViewCell In row.Cells
                        result.Add(cell.Value)
                    Next
                    MRR.WriteLine(String.Join(",", result.ToArray()))
                Next
                MRR.Close()

                'deleteting files if existing
                IfExistDelete(LVLDir & TargetTextBox.Text & "\ground_surface1.bmp")
                ' IfExistDelete swallows deletion errors, so a locked file only shows up when the
                ' Save below fails to overwrite it.
                IfExistDelete(LVLDir & TargetTextBox.Text & "\ground_surface2.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\ground_detail.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_surface.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_detail2.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_deep_detail.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_deep_blend1.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_deep_blend2.bmp")
                IfExistDelete(LVLDir & TargetTextBox.Text & "\water_deep_water.bmp")

                'saving bitmaps
                HeightBitmap1.Save(ImagePath(LVLDir & TargetTextBox.Text & "\ground_surface1.bmp"))
                ' Each layer's file name must match the one OpenMapFile loads it from. A layer
                ' left Nothing because its file was absent at open throws here, which ends the
                ' export before mapinfo.ini and the regen lists are written.
                HeightBitmap2.Save(ImagePath(LVLDir & TargetTextBox.Text & "\ground_surface2.bmp"))
                MinimapBitmap.Save(ImagePath(LVLDir & TargetTextBox.Text & "\ground_detail.bmp"))
                AttrBitmap.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_surface.bmp"))
                WaterBitmap.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_detail2.bmp"))
                ShadowBitmap1.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_deep_detail.bmp"))
                ShadowBitmap2.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_deep_blend1.bmp"))
                ShadowDDSBitmap.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_deep_blend2.bmp"))
                TileBitmap.Save(ImagePath(LVLDir & TargetTextBox.Text & "\water_deep_water.bmp"))

                'Now saving mapinfo.ini
                Dim INIFile As String = "#mapinfo.ini generated with " & My.Application.Info.ProductName & " " & TargetTextBox.Text & vbCrLf
                ' OpenMapFile reads these lines by position (0 to 7) and strips each prefix
                ' literally, so keys, spacing and order must change in both places; for example
                ' sizes 4 and 3 give "map_size = 4x3". base_quad_scale has no space after "=" on
                ' both sides.
                INIFile &= "map_size = " & MapSizeX.Text & "x" & MapSizeY.Text & vbCrLf
                INIFile &= "water_top = " & NameTextBox.Text & vbCrLf
                INIFile &= "water_deep = " & OffsetTextBox.Text & vbCrLf
                INIFile &= "water_cur = " & ScaleTextBox.Text & vbCrLf
                INIFile &= "overlay_tile_size = " & ZTextBox.Text & "x" & SourceTextBox.Text & vbCrLf
                INIFile &= "base_quad_scale =" & YTextBox.Text & vbCrLf
                INIFile &= "max_tides = " & XTextBox.Text & vbCrLf

                ' Each line ends with CRLF, so splitting on CRLF at open yields a trailing empty
                ' element after max_tides, which is never read.
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\mapinfo.ini", INIFile)

                'RegenList Saving
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\trees.txt", RegenCreate(MapGrid, 0))
                ' Unlike SaveRegenToFolder, every regen file is written here even when its table
                ' is empty. The second RegenCreate argument is 1 for bushes, 2 for town objects
                ' and 0 otherwise.
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\grasses.txt", RegenCreate(GetDataGridView2, 0))
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\bushes.txt", RegenCreate(GetDataGridView1, 1))
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\cobjects.txt", RegenCreate(GetDataGridView3, 0))
                System.IO.File.WriteAllText(LVLDir & TargetTextBox.Text & "\townobjects.txt", RegenCreate(GetDataGridView4, 2))

                ElapsedTimer.Stop()
                ' TimeSpan ticks are 100 ns, so dividing by ten million gives seconds as a
                ' fraction, e.g. 25,000,000 ticks shows as 2.5.
                GetToolStripLabel1.Text = String.Format(SharedState.GetText(10) & " {0}s!", (ElapsedTimer.Elapsed.Ticks / 10000000))
            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Best-effort delete: any failure is ignored and the file is left in place.
    ''' </summary>
    Public Sub IfExistDelete(ByVal path As String)
        If System.IO.File.Exists(path) Then
            Try
                System.IO.File.Delete(path)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Launches the external tool only when the map folder holds data\ShipWith2CannonL and all six
    ''' fixed level folders hold ShipProperty.ini; otherwise a message is shown instead.
    ''' </summary>
    Private Sub LaunchMapTool(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainMenuItem5.Click
        If IsMapLoaded Then
            If System.IO.Directory.Exists(LVLDir & TargetTextBox.Text & "\data\ShipWith2CannonL\") Then 'Open lvlinfo only if everything exists
                If System.IO.File.Exists(LVLDir & "lvl1\ShipProperty.ini") And System.IO.File.Exists(LVLDir & "lvltut01\ShipProperty.ini") And System.IO.File.Exists(LVLDir & "lvltut02\ShipProperty.ini") And System.IO.File.Exists(LVLDir & "lvltut03\ShipProperty.ini") And System.IO.File.Exists(LVLDir & "lvltut04\ShipProperty.ini") And System.IO.File.Exists(LVLDir & "lvltut05\ShipProperty.ini") Then

                    ' plylvlref.txt gets two CRLF-separated lines, the path of this map's
                    ' mapinfo.ini and then the size as "X,Y" (e.g. "4,3"). It is written before
                    ' the start, so if the write throws (for instance the MapConvW folder is
                    ' absent) the process is not launched.
                    Try
                        'Start with nymphopen
                        System.IO.File.WriteAllText(ToolDir & "MapConvW\plylvlref.txt", LVLDir & TargetTextBox.Text & "\mapinfo.ini" & vbCrLf & MapSizeX.Text & "," & MapSizeY.Text)
                        System.Diagnostics.Process.Start(ToolDir & "nymphopen.exe")
                    Catch ex As Exception
                        AddErrorLog(ex.Message)
                    End Try
                Else
                    ' CreateDirectory does nothing if the folder already exists, so repeated
                    ' clicks are harmless.
                    System.IO.Directory.CreateDirectory(MainPath & "\tools\ValsaRen\")
                    MsgBox(SharedState.GetText(2), MsgBoxStyle.Information)
                End If
            Else
                MsgBox(SharedState.GetText(3), MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the first tab, asks for a mapinfo.ini, then fills the settings boxes from its
    ''' fixed lines and reloads every layer and table from the same folder. Any exception leaves
    ''' IsMapLoaded as it was and only logs.
    ''' </summary>
    Private Sub OpenMapFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportMenuItem.Click
        MainTabs.SelectedIndex = 0
        Dim MapInfo() As String = New String(1) {}

        OpenDialog.InitialDirectory = Application.StartupPath & "\export"
        OpenDialog.Filter = "mapinfo file|mapinfo.ini"
        If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Enabled = False

            Try
                ElapsedTimer = Stopwatch.StartNew

                Dim InfoFile As String = IO.File.ReadAllText(OpenDialog.FileName)


                ' Only CRLF separates lines; a file with bare LF endings gives a single element,
                ' so Info(1) throws and the load stops at this point.
                Dim Info As String() = InfoFile.Split(New String() {vbCrLf}, StringSplitOptions.None)
                ' The header suffix is the map's name, so the product name must match the one used
                ' at export.
                TargetTextBox.Text = Info(0).Replace("#mapinfo.ini generated with " & My.Application.Info.ProductName & " ", String.Empty)
                ' "map_size = 4x3" becomes "4x3" and splits on "x" into "4" and "3"; the values
                ' are stored as text without validation, and a line without "x" throws on
                ' MapInfo(1).
                MapInfo = Info(1).Replace("map_size = ", String.Empty).Split(CChar("x"))
                MapSizeX.Text = MapInfo(0)
                MapSizeY.Text = MapInfo(1)
                NameTextBox.Text = Info(2).Replace("water_top = ", String.Empty)
                OffsetTextBox.Text = Info(3).Replace("water_deep = ", String.Empty)
                ScaleTextBox.Text = Info(4).Replace("water_cur = ", String.Empty)
                MapInfo = Info(5).Replace("overlay_tile_size = ", String.Empty).Split(CChar("x"))
                ZTextBox.Text = MapInfo(0)
                SourceTextBox.Text = MapInfo(1)
                ' The prefix has no space after "=", matching the export, so a hand-edited line
                ' with a space keeps that leading space in the box.
                YTextBox.Text = Info(6).Replace("base_quad_scale =", String.Empty)
                XTextBox.Text = Info(7).Replace("max_tides = ", String.Empty)


                'Now converting maps
                Dim InfoPath As String = IO.Path.GetDirectoryName(OpenDialog.FileName)
                ' A layer whose file is missing stays empty rather than keep the previous map's.
                AttrBitmap = Nothing : HeightBitmap1 = Nothing : HeightBitmap2 = Nothing : MinimapBitmap = Nothing : WaterBitmap = Nothing
                ShadowBitmap1 = Nothing : ShadowBitmap2 = Nothing : ShadowDDSBitmap = Nothing : TileBitmap = Nothing
                ' Each layer loads only when its file sits beside the chosen mapinfo.ini.
                If IO.File.Exists(InfoPath & "\water_surface.bmp") Then
                    AttrBitmap = LoadImageFile(InfoPath & "\water_surface.bmp")
                End If

                If IO.File.Exists(InfoPath & "\ground_surface1.bmp") Then
                    HeightBitmap1 = LoadImageFile(InfoPath & "\ground_surface1.bmp")
                End If

                If IO.File.Exists(InfoPath & "\ground_surface2.bmp") Then
                    HeightBitmap2 = LoadImageFile(InfoPath & "\ground_surface2.bmp")
                End If

                If IO.File.Exists(InfoPath & "\ground_detail.bmp") Then
                    MinimapBitmap = LoadImageFile(InfoPath & "\ground_detail.bmp")
                End If

                If IO.File.Exists(InfoPath & "\water_detail2.bmp") Then
                    WaterBitmap = LoadImageFile(InfoPath & "\water_detail2.bmp")
                End If

                If IO.File.Exists(InfoPath & "\water_deep_detail.bmp") Then
                    ShadowBitmap1 = LoadImageFile(InfoPath & "\water_deep_detail.bmp")
                End If

                If IO.File.Exists(InfoPath & "\water_deep_blend1.bmp") Then
                    ShadowBitmap2 = LoadImageFile(InfoPath & "\water_deep_blend1.bmp")
                End If

                If IO.File.Exists(InfoPath & "\water_deep_blend2.bmp") Then
                    ShadowDDSBitmap = LoadImageFile(InfoPath & "\water_deep_blend2.bmp")
                End If

                If IO.File.Exists(InfoPath & "\water_deep_water.bmp") Then
                    TileBitmap = LoadImageFile(InfoPath & "\water_deep_water.bmp")
                End If


                ' GetDataGridView5 is cleared too because LoadRegenFromFile adds every loaded
                ' regen row to it as well as to its own table; GetDataGridView4 is refilled by
                ' LoadRegenFromFileTown.
                MapGrid.Rows.Clear() 'clear the allready loaded objects
                GetDataGridView1.Rows.Clear()
                GetDataGridView2.Rows.Clear()
                GetDataGridView3.Rows.Clear()
                GetDataGridView4.Rows.Clear()
                GetDataGridView5.Rows.Clear()

                If IO.File.Exists(InfoPath & "\trees.txt") Then
                    LoadRegenFromFile(IO.File.ReadAllLines(InfoPath & "\trees.txt"), MapGrid)
                End If

                If IO.File.Exists(InfoPath & "\grasses.txt") Then
                    LoadRegenFromFile(IO.File.ReadAllLines(InfoPath & "\grasses.txt"), GetDataGridView2)
                End If

                If IO.File.Exists(InfoPath & "\bushes.txt") Then
                    LoadRegenFromFile(IO.File.ReadAllLines(InfoPath & "\bushes.txt"), GetDataGridView1)
                End If

                If IO.File.Exists(InfoPath & "\cobjects.txt") Then
                    LoadRegenFromFile(IO.File.ReadAllLines(InfoPath & "\cobjects.txt"), GetDataGridView3)
                End If

                'Townobject load
                If IO.File.Exists(InfoPath & "\townobjects.txt") Then
                    LoadRegenFromFileTown(IO.File.ReadAllLines(InfoPath & "\townobjects.txt"))
                End If

                'Lets get the "typetable"
                GetGrid6.Rows.Clear()
                ' Each TYPE.txt line is split on commas into one value per cell, the inverse of
                ' the export.
                If IO.File.Exists(InfoPath & "\TYPE.txt") Then
                    Dim MapTypeLoaded As String() = IO.File.ReadAllLines(InfoPath & "\TYPE.txt")
                    For Each Line As String In MapTypeLoaded
                        GetGrid6.Rows.Add(Line.Split(CChar(","))) 'convert to csv
                    Next
                End If

                CreateWaterCol()

                DataGridView1.Rows.Clear()
                If IO.File.Exists(InfoPath & "\lowdeepinfo.txt") Then
                    Dim MapTypeLoaded As String() = IO.File.ReadAllLines(InfoPath & "\lowdeepinfo.txt")
                    For Each Line As String In MapTypeLoaded
                        DataGridView1.Rows.Add(Line.Split(CChar(","))) 'convert to csv
                    Next
                End If

                ' The overlay layer is shown after loading, whatever the view selector currently
                ' says. The copy shown before is disposed once replaced.
                Dim shown As Image = MapPictureBox.Image
                ' If ground_detail.bmp was absent, GetImage builds a blank at the previous
                ' picture's size; on a first load with no picture yet that throws, and IsMapLoaded
                ' stays False.
                MapPictureBox.Image = GetImage(MinimapBitmap, True)
                shown?.Dispose()
                MapPictureBox.Size = New Size(CInt(MapPictureBox.Image.Width * Skala()), CInt(MapPictureBox.Image.Height * Skala()))
                ' IsMapLoaded is only set after a load that did not throw. Export, launch, save and
                ' view changes do nothing until then.
                IsMapLoaded = True

                Me.Enabled = True

                ElapsedTimer.Stop()
                GetToolStripLabel1.Text = String.Format(SharedState.GetText(4) & " {0}s!", ElapsedTimer.Elapsed.Ticks / 10000000)
                GetToolStripLabel2.Text = "0% completed"
                ' The progress bar is shown full while the label reads 0%, and CurrentIndex starts
                ' again at 0 for the newly loaded map.
                ProgressBar.Value = ProgressBar.Maximum
                CurrentIndex = 0
            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try

            Me.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' GDI+ keeps the source file locked while a Bitmap built from it lives, so the pixels are
    ''' copied into a second Bitmap and the file-backed one is disposed, which lets export delete
    ''' and overwrite the same file later.
    ''' </summary>
    Public Function LoadImageFile(ByVal path As String)
        Dim dummyImg As New Bitmap(ImagePath(path))
        Dim dummyImg2 As New Bitmap(dummyImg)
        dummyImg.Dispose()

        Return dummyImg2
    End Function

    ''' <summary>
    ''' Reads tab-separated regen lines, skipping those that start with "#". The first 11 fields
    ''' form a row added both to the given table and to GetDataGridView5; extra fields are dropped,
    ''' and a line with fewer than 11 fields throws inside the Try and is skipped silently.
    ''' </summary>
    Public Sub LoadRegenFromFile(ByVal Regen, ByVal Table)
        For Each line As String In Regen
            If Not line.StartsWith("#") Then 'NymphOpen filter
                Try
                    Dim InfoCon As String() = line.Split(CChar(vbTab))
                    Dim InfoObj As String() = New String() {InfoCon(0), InfoCon(1), InfoCon(2), InfoCon(3), InfoCon(4), InfoCon(5), InfoCon(6), InfoCon(7), InfoCon(8), InfoCon(9), InfoCon(10)}
                    Table.Rows.Add(InfoObj)
                    GetDataGridView5.Rows.Add(InfoObj)
                Catch

                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Asks for a folder and writes only the regen tables that have rows, so files for empty tables
    ''' in that folder are left as they were.
    ''' </summary>
    Private Sub SaveRegenToFolder(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem12.Click
        If IsMapLoaded Then
            Me.Enabled = False

            Try
                FolderDialog.ShowNewFolderButton = True
                If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If MapGrid.RowCount > 0 Then
                        System.IO.File.WriteAllText(FolderDialog.SelectedPath & "\trees.txt", RegenCreate(MapGrid, 0))
                    End If
                    If GetDataGridView2.RowCount > 0 Then
                        System.IO.File.WriteAllText(FolderDialog.SelectedPath & "\grasses.txt", RegenCreate(GetDataGridView2, 0))
                    End If
                    If GetDataGridView1.RowCount > 0 Then
                        System.IO.File.WriteAllText(FolderDialog.SelectedPath & "\bushes.txt", RegenCreate(GetDataGridView1, 1))
                    End If
                    If GetDataGridView3.RowCount > 0 Then
                        System.IO.File.WriteAllText(FolderDialog.SelectedPath & "\cobjects.txt", RegenCreate(GetDataGridView3, 0))
                    End If
                    If GetDataGridView4.RowCount > 0 Then
                        System.IO.File.WriteAllText(FolderDialog.SelectedPath & "\townobjects.txt", RegenCreate(GetDataGridView4, 2))
                    End If

                End If

            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
            Me.Enabled = True
        End If
    End Sub

    Private Sub OnViewChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormatComboBox.SelectedIndexChanged
        SelectedView()
    End Sub

    Private Sub ResizePictureBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetTrackBar1.ValueChanged
        ' Both conditions are evaluated, but the picture is only re-sized when an image is shown
        ' and a map is loaded.
        If Not MapPictureBox.Image Is Nothing And IsMapLoaded Then
            MapPictureBox.Size = New Size(CInt(MapPictureBox.Image.Width * Skala()), CInt(MapPictureBox.Image.Height * Skala()))
        End If
    End Sub

    Private Sub OpenSubForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem18.Click
        NewMapForm.Show()
    End Sub

    ''' <summary>
    ''' Writes Lowdeepinfo.bin only when the map's data\ShipWith2CannonL folder exists; the file is
    ''' built entirely in memory first and written in one call.
    ''' </summary>
    Private Sub CreateEmptyMap(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem19.Click
        If IsMapLoaded Then
            If IO.Directory.Exists(LVLDir & TargetTextBox.Text & "\data\ShipWith2CannonL\") Then 'Create lowdeepinfos only if everything exists
                Try
                    ' The upper bound X*Y*273*16+7 gives X*Y*16 records of 273 bytes after an
                    ' 8-byte header; for a 2 by 2 map that is 2*2*273*16+8 = 17,480 bytes.
                    ' Non-numeric size text throws here and is logged.
                    Dim Heigthmap() As Byte = New Byte(CInt(CDbl(MapSizeX.Text) * CDbl(MapSizeY.Text) * 273 * 16 + 7)) {}

                    ' The header holds each size times four in one byte, so CByte throws
                    ' OverflowException once a size passes 63 (64*4 = 256).
                    Heigthmap(0) = CByte(CDbl(MapSizeX.Text) * 4)
                    Heigthmap(4) = CByte(CDbl(MapSizeY.Text) * 4)
                    ' The step equals the record length, so i visits 8, 281, 554 and so on, and
                    ' i+272 of the last record is exactly the array's final index.
                    For i = 8 To Heigthmap.Length - 1 Step 273
                        Heigthmap(i) = &HD
                        Heigthmap(i + 1) = 1
                        Heigthmap(i + 2) = 0
                        Heigthmap(i + 3) = 0
                        Heigthmap(i + 4) = 2
                        Heigthmap(i + 5) = 0
                        Heigthmap(i + 6) = 0
                        Heigthmap(i + 7) = 0

                        Heigthmap(i + 8) = 0
                        Heigthmap(i + 9) = 0
                        Heigthmap(i + 10) = &H20
                        'Lowdeepwater
                        Heigthmap(i + 267) = &HDA
                        Heigthmap(i + 268) = 0
                        Heigthmap(i + 269) = 0
                        Heigthmap(i + 270) = &H11
                        Heigthmap(i + 271) = 0
                        Heigthmap(i + 272) = 0
                    Next
                    System.IO.File.WriteAllBytes(LVLDir & TargetTextBox.Text & "\data\ShipWith2CannonL\Lowdeepinfo.bin", Heigthmap)
                Catch ex As Exception
                    AddErrorLog(ex.Message)
                End Try
            Else
                MsgBox(SharedState.GetText(1), MsgBoxStyle.Information)
            End If
        End If
    End Sub


#Region "Functions"
    ''' <summary>
    ''' Shifts each character's code up by 26 plus its 1-based position and wraps values above 255
    ''' by subtracting 256; "AA" becomes codes 92 and 93.
    ''' </summary>
    Public Function Encode(ByVal Text As String) As String
        Dim Code As Integer
        Dim Decode As String = String.Empty

        For I = 1 To Len(Text)
            Code = Asc(Mid(Text, I, 1))
            Code = Code + 26 + I
            If Code > 255 Then
                Code -= 256
            End If
            Decode += Chr(Code)
        Next
        Return Decode
    End Function

    ''' <summary>
    ''' Inverts Encode: subtracts 26 plus the position and adds 256 when the result goes negative,
    ''' so a code of 92 at position 1 returns 65.
    ''' </summary>
    Public Function Decode(ByVal Text As String) As String
        Dim Code As Integer
        Dim Result As String = String.Empty

        For I = 1 To Len(Text)
            Code = Asc(Mid(Text, I, 1))
            Code = Code - 26 - I
            If Code < 0 Then
                Code = 256 + Code
            End If
            Result += Chr(Code)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' With NewImg set, returns a fresh Bitmap copy, or logs and returns the original if copying
    ''' fails; otherwise returns the same object. A Nothing layer yields a blank Bitmap sized from
    ''' the currently shown picture, which throws when no picture is shown.
    ''' </summary>
    Public Function GetImage(ByVal Image As Bitmap, Optional ByVal NewImg As Boolean = True)
        If Not Image Is Nothing Then
            If NewImg Then
                Try
                    Return New Bitmap(Image)
                Catch ex As Exception
                    AddErrorLog(ex.Message)
                    Return Image
                End Try
            Else
                Return Image
            End If
        Else
            Return New Bitmap(MapPictureBox.Image.Width, MapPictureBox.Image.Height)
        End If
    End Function

#End Region

End Class
