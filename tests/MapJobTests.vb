Imports System.IO

''' <summary>The map jobs: start, new map, save, load, export, open, Lowdeepinfo.bin, map tool.</summary>
Public Class MapJobTests
    ''' <summary>
    ''' Name of the error log that the form writes to; the tests read it after a job to check what
    ''' was logged.
    ''' </summary>
    Private Const LogFile As String = "-596711595"

    <Fact>
    Public Sub StartLoadsTheTextsAndStartsTheLog()
        OnUiThread(Sub()
                       ' The form is built and shown directly rather than through NewMap, so this
                       ' checks what showing alone does: the texts are loaded and the log is begun
                       ' with its start line.
                       Dim main As New MapConvForm()
                       main.Show()
                       Assert.Equal("Saving...", SharedState.GetText(9))
                       ' Adding an entry to the log also makes the error log menu item visible, as
                       ' the last assert checks.
                       main.AddErrorLog("first entry")
                       Dim log = File.ReadAllText(LogFile)
                       Assert.Contains("MapConv beginform start", log)
                       Assert.Contains("first entry", log)
                       Assert.True(main.ErrorLogToolStripMenuItem.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub NewMapCopiesTheFieldsAndMakesBlankLayers()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       Assert.Equal("Test_Map", main.TargetTextBox.Text)
                       Assert.Equal("2", main.MapSizeX.Text)
                       ' Each layer size is its per-area size times the areas: heights are 128 per
                       ' area plus 3 (2 * 128 + 3 = 259, 128 + 3 = 131), water is 128 per area,
                       ' attributes and minimap are 256, and tiles are 258 (2 * 258 = 516).
                       Assert.Equal(New Size(259, 131), AppGlobals.HeightBitmap1.Size)
                       Assert.Equal(New Size(256, 128), AppGlobals.WaterBitmap.Size)
                       Assert.Equal(New Size(512, 256), AppGlobals.AttrBitmap.Size)
                       Assert.Equal(New Size(516, 258), AppGlobals.TileBitmap.Size)
                       Assert.Equal(New Size(512, 256), AppGlobals.MinimapBitmap.Size)
                       ' The shadow DDS layer starts as the same bitmap object as the first shadow
                       ' layer, not a copy of it.
                       Assert.Same(AppGlobals.ShadowBitmap1, AppGlobals.ShadowDDSBitmap)
                       Assert.Equal(3, main.DataGridView1.ColumnCount)
                       Assert.Equal(1, main.DataGridView1.RowCount)
                       Assert.True(main.Enabled)
                       Assert.True(AppGlobals.IsMapLoaded)
                   End Sub)
    End Sub

    <Fact>
    Public Sub NewMapOfASizeOutsideOneToSixteenGivesAMessageInstead()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.GetToolStripMenuItem18.PerformClick()
                       Dim dialog = MapConv.My.MyProject.Forms.NewMapForm
                       ' A size that is too large, empty or zero is refused each time the same
                       ' way: one message, no change to the main form's size field, and the dialog
                       ' left open.
                       For Each size In {"17", "", "0"}
                           dialog.MapSizeX.Text = size
                           Answer()
                           dialog.GenerateButton.PerformClick()
                           Assert.Equal(1, MessageBoxes)
                           Assert.Equal("1", main.MapSizeX.Text)
                           Assert.True(dialog.Visible)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesSettingsAndEveryAreaFile()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       AppGlobals.HeightBitmap1.SetPixel(1, 0, Color.FromArgb(7, 7, 7))
                       AppGlobals.HeightBitmap2.SetPixel(1, 0, Color.FromArgb(9, 9, 9))
                       AppGlobals.WaterBitmap.SetPixel(0, 0, Color.FromArgb(0, 0, 40))
                       AppGlobals.AttrBitmap.SetPixel(2, 0, Color.FromArgb(5, 5, 5))
                       AppGlobals.TileBitmap.SetPixel(3, 2, Color.FromArgb(14, 14, 14))
                       ' Water type 3 for the first area; the save writes it near the end of
                       ' water.dat, as the last four bytes checked below show.
                       main.DataGridView1(1, 0).Value = 3
                       main.GetGrid6.Rows.Add("100", "-200", "5", "tree", "a", "b", "c", "1", 0)
                       main.SaveMapMenuItem.PerformClick()
                       ' Saving runs with the form disabled, and the test waits until the form is
                       ' enabled again before checking the files.
                       Assert.False(main.Enabled)
                       WaitFor(Function() main.Enabled)
                       Assert.StartsWith("Saving finished", main.GetToolStripLabel1.Text)
                       Assert.Equal("100% completed", main.GetToolStripLabel2.Text)

                       Dim map = MapPaths.Map_SavePos & "Test_Map"
                       Assert.Contains("playerdata 1x1", File.ReadAllLines(map & "\regen.rmd"))
                       Assert.Equal("dat", File.ReadAllText(map & "\datfolder.txt"))
                       Dim area = map & "\dat\000000\"
                       Dim height = File.ReadAllBytes(area & "ahdr.dat")
                       ' The pair at offset 2 is pixel (1,0), first layer then second, which is
                       ' where 7 and 9 land.
                       Assert.Equal(34322, height.Length)
                       Assert.Equal(New Byte() {0, 0, 7, 9}, height.Take(4).ToArray())
                       Dim water = File.ReadAllBytes(area & "water.dat")
                       ' Pixel (0,0), with blue 40, shows up as bytes 4 and 40 at offsets 6 and 7,
                       ' and the water type 3 sits at offset 16392, the second of the last four
                       ' bytes.
                       Assert.Equal(16395, water.Length)
                       Assert.Equal(New Byte() {&H6B, 5, 0, 0, 0, 0, 4, 40}, water.Take(8).ToArray())
                       Assert.Equal(New Byte() {&H3F, 3, 0, 0}, water.Skip(16391).ToArray())
                       Dim attr = File.ReadAllBytes(area & "attr.dat")
                       ' The file holds 256 x 256 attribute codes, one byte each, after a 6-byte
                       ' head: 65536 + 6 = 65542 bytes, and pixel (2,0) with code 5 is at offset 6
                       ' + 2 = 8.
                       Assert.Equal(65542, attr.Length)
                       Assert.Equal(New Byte() {&H97, &HFF, 0, 4, 0, 4, 0, 0, 5}, attr.Take(9).ToArray())
                       Dim tile = File.ReadAllBytes(area & "tile.dat")
                       ' The file holds 258 x 258 tile codes, one byte each, with no head: 66564
                       ' bytes.
                       Assert.Equal(66564, tile.Length)
                       ' The first row of the top areas is read from source row 2.
                       Assert.Equal({14, 0, 14}, {tile(3), tile(258 + 3), tile(2 * 258 + 3)})
                       ' The file holds 256 x 256 shadow pairs of two bytes each: 131072 bytes.
                       Assert.Equal(131072, File.ReadAllBytes(area & "shadowmap.bmp").Length)
                       Assert.Equal("heightdef", File.ReadAllText(area & "heightdef.txt"))
                       Using minimap As New Bitmap(Path.Combine(MapPaths.Map_SavePos.Replace("\", "/"), "Test_Map/dat/000000/minimapmask.tga"))
                           Assert.Equal(New Size(256, 256), minimap.Size)
                       End Using
                       Assert.True(File.Exists(area & "shadowmapDDS.bmp"))
                       ' The objects file's path is built from tokens around the map name and the
                       ' area number 000000; the test deletes it here so that later tests start
                       ' without it.
                       Dim objects = "-596709476Test_Map-596709460000000-596709575"
                       Assert.Contains("tree", File.ReadAllText(objects))
                       File.Delete(objects)
                   End Sub)
    End Sub

    ''' <summary>Writes one area's data files under the names the load reads (hidden-string tokens).</summary>
    Private Shared Sub WriteArea(ByVal map As String)
        ' All of area 000000's files use this prefix, and each buffer below has the size the save
        ' writes, so the load reads every file as complete.
        Dim area = map & "-596709583000000"
        Dim height(34321) As Byte
        ' Offsets 2 and 3 are the height pair of pixel (1,0), read back as 11 into the first layer
        ' and 12 into the second.
        height(2) = 11 : height(3) = 12
        File.WriteAllBytes(area & "-596709779", height)
        Dim water(16394) As Byte
        ' Offset 7 carries the value of water pixel (0,0), and offset 16392 carries the area's
        ' water type, which the load puts into the water grid as 2.
        water(7) = 40 : water(16392) = 2
        File.WriteAllBytes(area & "-596709761", water)
        Dim attr(65541) As Byte
        ' Offset 7, after the 6-byte head, is the code of attribute pixel (1,0).
        attr(6 + 1) = 4
        File.WriteAllBytes(area & "-596709866", attr)
        Dim tile(66563) As Byte
        ' Offset 258 is row 1, column 0 of the 258-wide tile grid, which the load reads back at
        ' (0,1).
        tile(258) = 9
        File.WriteAllBytes(area & "-596709850", tile)
        Dim shadow(131071) As Byte
        ' The first pair is shadow pixel (0,0): 21 goes to the first shadow layer and 22 to the
        ' second.
        shadow(0) = 21 : shadow(1) = 22
        File.WriteAllBytes(area & "-596709685", shadow)
        Using minimap As New Bitmap(256, 256)
            minimap.SetPixel(5, 5, Color.Red)
            minimap.Save(area & "-596709834", Imaging.ImageFormat.Png)
        End Using
        ' A TGA file, which GDI+ can't open, so the load falls back to DevIL.
        Dim tga(18 + 256 * 256 * 4 - 1) As Byte
        tga(2) = 2 : tga(13) = 1 : tga(15) = 1 : tga(16) = 32 : tga(17) = &H28
        ' Pixel 0's bytes start at offset 18, after the head, in blue, green, red, alpha order, so
        ' 200 is its red and 255 its alpha; the load reads that red into the shadow DDS layer.
        tga(18 + 2) = 200 : tga(18 + 3) = 255
        File.WriteAllBytes(area & "-596709666", tga)
        ' The load shows this file's text, as it stands, in the name box.
        File.WriteAllText(map & "-596709643", "-596714599Island")
        ' One object: the marker line, then the position, the name, three parts split on '#', and
        ' a last field, which the load puts into the object grid's columns.
        File.WriteAllLines(map & "\obj000000.dat", {"landscape_object", "100 -200 5", "tree", "a#b#c", "1"})
    End Sub

    <Fact>
    Public Sub LoadReadsEveryAreaFileIntoTheLayers()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim map = NewFolder() & "/island"
                       Directory.CreateDirectory(map & "/dat")
                       WriteArea(map)
                       ' The folder dialog's selected path, together with an "ok" answer, picks
                       ' the map folder for the load item.
                       AppGlobals.FolderDialog.SelectedPath = map
                       Answer("ok")
                       main.MenuItem1.PerformClick()
                       WaitFor(Function() main.Enabled)
                       Assert.StartsWith("Loading finished", main.GetToolStripLabel1.Text)
                       Assert.Equal("island", main.TargetTextBox.Text)
                       Assert.Equal("-596714599Island", main.NameTextBox.Text)
                       Assert.Equal(11, AppGlobals.HeightBitmap1.GetPixel(1, 0).R)
                       Assert.Equal(12, AppGlobals.HeightBitmap2.GetPixel(1, 0).R)
                       Assert.Equal(40, AppGlobals.WaterBitmap.GetPixel(0, 0).R)
                       ' The water type comes back typed as a Byte, so the assert compares it with
                       ' a Byte.
                       Assert.Equal(CByte(2), main.DataGridView1(1, 0).Value)
                       Assert.Equal(4, AppGlobals.AttrBitmap.GetPixel(1, 0).R)
                       Assert.Equal(9, AppGlobals.TileBitmap.GetPixel(0, 1).R)
                       Assert.Equal(21, AppGlobals.ShadowBitmap1.GetPixel(0, 0).R)
                       Assert.Equal(22, AppGlobals.ShadowBitmap2.GetPixel(0, 0).R)
                       Assert.Equal(Color.Red.ToArgb(), AppGlobals.MinimapBitmap.GetPixel(5, 5).ToArgb())
                       Assert.Equal(200, AppGlobals.ShadowDDSBitmap.GetPixel(0, 0).R)
                       Assert.Equal(1, main.GetGrid6.RowCount)
                       Assert.Equal("tree", main.GetGrid6(3, 0).Value)
                       Assert.Equal("c", main.GetGrid6(6, 0).Value)
                       Assert.Equal(4, main.FormatComboBox.SelectedIndex)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LoadWithAnUnreadableMapSizeLogsItAndGivesTheFormBack()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim map = NewFolder() & "/island"
                       Directory.CreateDirectory(map & "/dat")
                       ' An empty size can't be parsed, so the load logs the error and still ends
                       ' by enabling the form.
                       main.MapSizeX.Text = ""
                       AppGlobals.FolderDialog.SelectedPath = map
                       Answer("ok")
                       main.MenuItem1.PerformClick()
                       WaitFor(Function() main.Enabled)
                       Assert.Contains("error while loading map size", File.ReadAllText(LogFile))
                   End Sub)
    End Sub

    <Fact>
    Public Sub LoadRefusesAFolderWithoutMapData()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' An empty folder holds none of the map's data, so the load stops at a
                       ' message box and its timer is never started.
                       AppGlobals.FolderDialog.SelectedPath = NewFolder()
                       Answer("ok")
                       main.MenuItem1.PerformClick()
                       Assert.Equal(1, MessageBoxes)
                       Assert.True(main.Enabled)
                       Assert.False(main.GetTimer1.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LoadLogsAMissingOrShortAreaFileAndGoesOn()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       Dim map = NewFolder() & "/island"
                       Directory.CreateDirectory(map)
                       WriteArea(map)
                       ' Moving the height file from area 000000 to area 001000 leaves the first
                       ' area without a height file, which is logged, and gives the second area
                       ' its heights.
                       File.Move(map & "-596709583000000-596709779", map & "-596709583001000-596709779")
                       File.WriteAllLines(map & "\obj000000.dat", {"x", "landscape_object", "100 -200 5"})
                       File.WriteAllLines(map & "\obj001000.dat", {"landscape_object", "1 2 3", "rock", "a#b#c", "1"})
                       AppGlobals.CurrentFileName = map
                       main.LoadHeight()
                       Assert.Contains("Error while reading the data file ", File.ReadAllText(LogFile))
                       ' Area 001000 is the second area across, offset by 128 heights, so the
                       ' file's pixel (1,0) lands at x = 129.
                       Assert.Equal(11, AppGlobals.HeightBitmap1.GetPixel(128 + 1, 0).R)
                       ' A marker within the last four lines of a file ends the whole object load.
                       Assert.Throws(Of IndexOutOfRangeException)(Sub() main.LoadObjects())
                       ' The grid stays empty, so the rock object in obj001000.dat is not added
                       ' either.
                       Assert.Equal(0, main.GetGrid6.RowCount)
                   End Sub)
    End Sub

    ''' <summary>A new 1 x 1 map with a regen row, a town, an object and a water type, exported.</summary>
    Private Shared Function ExportedMap() As MapConvForm
        Dim main = NewMap(1, 1)
        ' A regen row at x 10, y 20, a town at 30 40, one object and water type 3 for the first
        ' area give each export list something to write.
        main.MapGrid.Rows.Add("m", "10", "20", "1", "2", "0", "0", "0", "100", "1", "1")
        main.GetDataGridView4.Rows.Add("Town", "30", "40", "10", "10", "0", "0", "0", "0")
        main.GetGrid6.Rows.Add("100", "-200", "5", "tree", "a", "b", "c", "1", "0")
        main.DataGridView1(1, 0).Value = "3"
        AppGlobals.AttrBitmap.SetPixel(4, 4, Color.FromArgb(3, 3, 3))
        ' The help item runs the export into the map's folder under the level directory.
        main.HelpMenuItem.PerformClick()
        Return main
    End Function

    <Fact>
    Public Sub ExportWritesMapinfoLayersAndLists()
        OnUiThread(Sub()
                       Dim main = ExportedMap()
                       Dim folder = MapPaths.LVLDir & "Test_Map\"
                       Dim info = File.ReadAllLines(folder & "mapinfo.ini")
                       ' The second line of mapinfo.ini carries the map size.
                       Assert.Equal("map_size = 1x1", info(1))
                       Assert.Equal({"100,-200,5,tree,a,b,c,1,0"}, File.ReadAllLines(folder & "TYPE.txt"))
                       ' The first area's line is a token followed by 1,3, whose 3 is the water
                       ' type set in ExportedMap.
                       Assert.Equal({"-596709874" & "1,3"}, File.ReadAllLines(folder & "lowdeepinfo.txt"))
                       For Each layer In {"ground_surface1", "ground_surface2", "ground_detail", "water_surface", "water_detail2", "water_deep_detail", "water_deep_blend1", "water_deep_blend2", "water_deep_water"}
                           Assert.True(File.Exists(folder & layer & ".bmp"), layer)
                       Next
                       Assert.Contains("m" & vbTab & "10" & vbTab & "20", File.ReadAllText(folder & "trees.txt"))
                       ' Towns are written as their x and y only.
                       Assert.Equal({"30 40"}, File.ReadAllLines(folder & "townobjects.txt"))
                       Assert.StartsWith("Map files exported in", main.GetToolStripLabel1.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OpenReadsAnExportedMapBack()
        OnUiThread(Sub()
                       Dim main = ExportedMap()
                       ' Every grid, the target name and the size are cleared or changed first, so
                       ' each value asserted below can only have come from the exported files.
                       main.MapGrid.Rows.Clear()
                       main.GetDataGridView4.Rows.Clear()
                       main.GetGrid6.Rows.Clear()
                       main.TargetTextBox.Text = ""
                       main.MapSizeX.Text = "5"
                       AppGlobals.AttrBitmap = Nothing
                       ' A layer whose file is missing is left empty, not kept from the map before.
                       File.Delete(MapPaths.LVLDir & "Test_Map\water_deep_water.bmp")
                       Answer(Path.Combine(MapPaths.LVLDir.Replace("\", "/"), "Test_Map/mapinfo.ini"))
                       main.ExportMenuItem.PerformClick()
                       Assert.Equal("Test_Map", main.TargetTextBox.Text)
                       Assert.Equal("1", main.MapSizeX.Text)
                       Assert.Equal(3, AppGlobals.AttrBitmap.GetPixel(4, 4).R)
                       Assert.Null(AppGlobals.TileBitmap)
                       Assert.Equal("20", main.MapGrid(2, 0).Value)
                       Assert.Equal("40", main.GetDataGridView4(2, 0).Value)
                       ' The opened regen row is also added to the all list.
                       Assert.Equal("20", main.GetDataGridView5(2, 0).Value)
                       Assert.Equal("tree", main.GetGrid6(3, 0).Value)
                       Assert.Equal("3", main.DataGridView1(1, 0).Value)
                       Assert.StartsWith("Map opened in", main.GetToolStripLabel1.Text)
                       Assert.True(main.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CreateEmptyMapWritesLowdeepinfoRecords()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       Dim data = MapPaths.LVLDir & "Test_Map\data\ShipWith2CannonL\"
                       Directory.CreateDirectory(data)
                       ' For a 2 x 1 map the file holds an 8-byte head and 2 * 16 records of 273
                       ' bytes each: 8 + 8736 = 8744 bytes.
                       main.GetToolStripMenuItem19.PerformClick()
                       Dim bin = File.ReadAllBytes(data & "Lowdeepinfo.bin")
                       Assert.Equal(8 + 2 * 16 * 273, bin.Length)
                       Assert.Equal(New Byte() {8, 0, 0, 0, 4, 0, 0, 0}, bin.Take(8).ToArray())
                       Dim last = bin.Length - 273
                       ' Only the first 11 bytes and the last 6 bytes of the last record are fixed
                       ' by this test.
                       Assert.Equal(New Byte() {&HD, 1, 0, 0, 2, 0, 0, 0, 0, 0, &H20}, bin.Skip(last).Take(11).ToArray())
                       Assert.Equal(New Byte() {&HDA, 0, 0, &H11, 0, 0}, bin.Skip(last + 267).ToArray())
                   End Sub)
    End Sub

    <Fact>
    Public Sub CreateEmptyMapNeedsTheDataFolderAndASizeThatFits()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Answer()
                       ' Without the ShipWith2CannonL data folder the job stops at a message box.
                       main.GetToolStripMenuItem19.PerformClick()
                       Assert.Equal(1, MessageBoxes)
                       Dim data = MapPaths.LVLDir & "Test_Map\data\ShipWith2CannonL\"
                       Directory.CreateDirectory(data)
                       ' A size of 64 overflows while the records are built, so the file is not
                       ' written and the overflow is logged.
                       main.MapSizeX.Text = "64"
                       main.GetToolStripMenuItem19.PerformClick()
                       Assert.False(File.Exists(data & "Lowdeepinfo.bin"))
                       Assert.Contains("overflow", File.ReadAllText(LogFile).ToLowerInvariant())
                   End Sub)
    End Sub

    <Fact>
    Public Sub LaunchMapToolWritesPlylvlref()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       Directory.CreateDirectory(MapPaths.LVLDir & "Test_Map\data\ShipWith2CannonL\")
                       ' The tool needs each of these six levels to hold a ShipProperty.ini before
                       ' it writes its reference file.
                       For Each level In {"lvl1", "lvltut01", "lvltut02", "lvltut03", "lvltut04", "lvltut05"}
                           Directory.CreateDirectory(MapPaths.LVLDir & level)
                           File.WriteAllText(MapPaths.LVLDir & level & "\ShipProperty.ini", "")
                       Next
                       Directory.CreateDirectory(MapPaths.ToolDir & "MapConvW")
                       main.MainMenuItem5.PerformClick()
                       ' The reference file holds the mapinfo.ini path, then the map size as x,y.
                       Assert.Equal(MapPaths.LVLDir & "Test_Map\mapinfo.ini" & vbCrLf & "2,1", File.ReadAllText(MapPaths.ToolDir & "MapConvW\plylvlref.txt"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub LaunchMapToolNeedsTheDataFolderAndTheLevelFiles()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Answer()
                       ' With no data folder, the tool gives a message before it creates anything
                       ' under tools.
                       main.MainMenuItem5.PerformClick()
                       Assert.Equal(1, MessageBoxes)
                       Assert.False(Directory.Exists(MapPaths.MainPath & "\tools\ValsaRen"))
                       Directory.CreateDirectory(MapPaths.LVLDir & "Test_Map\data\ShipWith2CannonL\")
                       ' With the data folder but no level files, a second message comes, though
                       ' by then the ValsaRen folder has been created.
                       main.MainMenuItem5.PerformClick()
                       Assert.Equal(2, MessageBoxes)
                       Assert.True(Directory.Exists(MapPaths.MainPath & "\tools\ValsaRen"))
                   End Sub)
    End Sub
End Class
