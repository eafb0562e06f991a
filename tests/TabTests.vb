Imports System.IO

''' <summary>The attribute, object, water grid and water tabs, the layer view, the log and the DXT converter.</summary>
Public Class TabTests
    ''' <summary>
    ''' Sends a move over the map with no button held, so the form has the pointer position before a
    ''' click, press or release that follows.
    ''' </summary>
    Private Shared Sub PointAt(ByVal main As MapConvForm, ByVal x As Integer, ByVal y As Integer)
        Raise(main.MapPictureBox, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    <Fact>
    Public Sub AttributesArePaintedAndReadBackToCodes()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' The red channel of AttrBitmap holds the attribute code, as the asserts
                       ' below read it back; code 4 is set here before the layer is drawn.
                       AppGlobals.AttrBitmap.SetPixel(100, 100, Color.FromArgb(4, 4, 4))
                       main.MainTabs.SelectedIndex = 2
                       ' Drawing the attribute layer is expected to show the pixel with code 4 in
                       ' yellow.
                       main.SetButton3.PerformClick()
                       Assert.Equal(Color.Yellow.ToArgb(), CType(main.GetPictureBox1.Image, Bitmap).GetPixel(100, 100).ToArgb())
                       ' The first brush paints code 3. Button4 turns the painted colours back
                       ' into codes. The existing 4 must survive, and an untouched pixel stays 0.
                       main.GetRadioButton1.PerformClick()
                       PointAt(main, 20, 30)
                       Raise(main.MapPictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 20, 30, 0))
                       main.GetButton4.PerformClick()
                       Assert.Equal(3, AppGlobals.AttrBitmap.GetPixel(20, 30).R)
                       Assert.Equal(4, AppGlobals.AttrBitmap.GetPixel(100, 100).R)
                       Assert.Equal(0, AppGlobals.AttrBitmap.GetPixel(200, 200).R)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheAttributeImageIsSavedOpenedPaintedAndSavedOverItself()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 2
                       main.SetButton3.PerformClick()
                       Dim image = NewFolder() & "/attributes.png"
                       ' The queued path answers the save dialog opened by Button6. The next one
                       ' answers the open dialog from Button5 with the same file.
                       Answer(image)
                       main.GetButton6.PerformClick()
                       Answer(image)
                       main.GetButton5.PerformClick()
                       ' The second brush paints yellow on the opened image at the last pointer
                       ' position.
                       main.GetRadioButton2.PerformClick()
                       PointAt(main, 20, 30)
                       Raise(main.MapPictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 20, 30, 0))
                       Assert.Equal(Color.Yellow.ToArgb(), CType(main.GetPictureBox1.Image, Bitmap).GetPixel(20, 30).ToArgb())
                       ' Saved over the file it was opened from, with no overwrite question to answer.
                       AppGlobals.SaveDialog.OverwritePrompt = False
                       Try
                           Answer(image)
                           main.GetButton6.PerformClick()
                       Finally
                           AppGlobals.SaveDialog.OverwritePrompt = True
                       End Try
                       ' The form must be enabled again once the save into its own source file
                       ' returns.
                       Assert.True(main.Enabled)
                       ' The Using block releases the saved file before the test's folder is
                       ' deleted.
                       Using saved As New Bitmap(image)
                           Assert.Equal(Color.Yellow.ToArgb(), saved.GetPixel(20, 30).ToArgb())
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub DraggingPaintsOnlyWhileTheButtonIsHeld()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 2
                       main.GetRadioButton2.PerformClick()
                       PointAt(main, 50, 50)
                       ' Both moves send no button, so painting depends on the held state set by
                       ' OnMouseDown and cleared by OnMouseUp, not on each move's Button.
                       Raise(main.MapPictureBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
                       ' This move happens between the press and the release, so it paints (60,
                       ' 50).
                       PointAt(main, 60, 50)
                       Raise(main.MapPictureBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 50, 0))
                       ' This move comes after the release, so (150, 150) keeps the unpainted
                       ' green.
                       PointAt(main, 150, 150)
                       Dim painted = CType(main.GetPictureBox1.Image, Bitmap)
                       Assert.Equal(Color.Yellow.ToArgb(), painted.GetPixel(60, 50).ToArgb())
                       Assert.Equal(Color.Green.ToArgb(), painted.GetPixel(150, 150).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub ColourMapBackToCodesCoversTheLastPixelOfEveryArea()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       ' A 2 by 1 map is 512 by 256 here, so (511, 255) is the last pixel of the
                       ' second area.
                       Dim colours As New Bitmap(512, 256)
                       colours.SetPixel(511, 255, Color.Red)
                       colours.SetPixel(0, 0, Color.Turquoise)
                       ' False is passed, and the result is a separate bitmap of codes: red
                       ' becomes 5 and turquoise becomes 2.
                       Dim codes = main.DoColorAttribute(colours, False)
                       Assert.Equal(5, codes.GetPixel(511, 255).R)
                       Assert.Equal(2, codes.GetPixel(0, 0).R)
                       ' A pixel left as the new bitmap's empty colour becomes 6.
                       Assert.Equal(6, codes.GetPixel(1, 0).R)
                       ' The source colour bitmap must come back unchanged.
                       Assert.Equal(Color.Red.ToArgb(), colours.GetPixel(511, 255).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub ObjectsAreShownOnTheMapAndSelectedOnesInYellow()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' The nine cells follow the layout used by the object save test; the first
                       ' two cells are the X and Y that place the marker.
                       main.GetGrid6.Rows.Add("5000", "-6000", "0", "tree", "a", "b", "c", "1", "0")
                       main.GetGrid6.Rows.Add("10000", "-2000", "0", "rock", "a", "b", "c", "1", "0")
                       main.GetGrid6.ClearSelection()
                       main.MainTabs.SelectedIndex = 3
                       Dim map = CType(main.MapPictureBox.Image, Bitmap)
                       ' The pixels checked are one past the hundredth of each coordinate, with Y
                       ' negated, so (5000, -6000) is checked at (51, 61) and (10000, -2000) at
                       ' (101, 21).
                       Assert.Equal(Color.Red.ToArgb(), map.GetPixel(51, 61).ToArgb())
                       Assert.Equal(Color.Red.ToArgb(), map.GetPixel(101, 21).ToArgb())
                       ' Changing the selection redraws the map: the selected row turns yellow,
                       ' and clearing the selection brings back red.
                       main.GetGrid6.Rows(1).Selected = True
                       Assert.Equal(Color.Yellow.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(101, 21).ToArgb())
                       main.GetGrid6.ClearSelection()
                       Assert.Equal(Color.Red.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(101, 21).ToArgb())
                       ' With no overlay layer, as after opening a map without its file, they are drawn on a blank image.
                       AppGlobals.MinimapBitmap = Nothing
                       ' Leaving the tab and coming back redraws the objects with no overlay
                       ' layer.
                       main.MainTabs.SelectedIndex = 0
                       main.MainTabs.SelectedIndex = 3
                       Assert.Equal(Color.Red.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(51, 61).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub WaterGridValuesAreClampedAndLabelsKept()
        OnUiThread(Sub()
                       Dim main = NewMap(2, 1)
                       main.MainTabs.SelectedIndex = 4
                       ' Each tuple holds a column, the typed text and the expected stored text.
                       ' Columns 1 and 2 are clamped into 0 to 255, so 300 becomes 255 and -5
                       ' becomes 0.
                       For Each edit In {Tuple.Create(1, "300", "255"), Tuple.Create(2, "-5", "0"), Tuple.Create(0, "x", "-5967098741")}
                           main.DataGridView1(edit.Item1, 0).Value = edit.Item2
                           ' Setting Value in code ends no edit, so OnCellEndEdit is raised here
                           ' to run the form's check.
                           Raise(main.DataGridView1, "OnCellEndEdit", New DataGridViewCellEventArgs(edit.Item1, 0))
                           Assert.Equal(edit.Item3, CStr(main.DataGridView1(edit.Item1, 0).Value))
                       Next
                       ' Making a cell of row 0 current is expected to mark the map in red at
                       ' (256, 100).
                       main.DataGridView1.CurrentCell = main.DataGridView1(2, 0)
                       Assert.Equal(Color.Red.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(256, 100).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub WaterIsPaintedIntoTheWaterLayer()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 5
                       ' The water tab shows the water layer's own bitmap, not a copy, so painting
                       ' is visible without a redraw.
                       Assert.Same(AppGlobals.WaterBitmap, main.PictureBox4.Image)
                       ' RadioButton7 paints white and RadioButton8 paints black.
                       main.RadioButton7.PerformClick()
                       PointAt(main, 80, 80)
                       Raise(main.MapPictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 80, 80, 0))
                       ' A click at (80, 80) on the map lands at (40, 40) in the water layer, half
                       ' the map position.
                       Assert.Equal(Color.White.ToArgb(), AppGlobals.WaterBitmap.GetPixel(40, 40).ToArgb())
                       main.RadioButton8.PerformClick()
                       ' No new move is sent, so this click reuses the last pointer position.
                       Raise(main.MapPictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 80, 80, 0))
                       Assert.Equal(Color.Black.ToArgb(), AppGlobals.WaterBitmap.GetPixel(40, 40).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheWheelResizesTheBrushWithinItsBounds()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 2
                       main.GetNumericUpDown2.Value = 2
                       ' A delta of -120 is one wheel notch down. From 2 the first notch gives 1,
                       ' and the second stops at that bound.
                       main.MouseScrolling(main, New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
                       main.MouseScrolling(main, New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
                       Assert.Equal(1D, main.GetNumericUpDown2.Value)
                       ' One notch up raises the size by one, from 1 to 2.
                       main.MouseScrolling(main, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
                       Assert.Equal(2D, main.GetNumericUpDown2.Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LayerChoiceZoomAndFit()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' A 1 by 1 map shows 131 by 131. The height layer is expected to be drawn
                       ' into a new image, not shown as HeightBitmap1 itself.
                       main.FormatComboBox.SelectedIndex = 0
                       Assert.Equal(New Size(131, 131), main.MapPictureBox.Image.Size)
                       Assert.NotSame(AppGlobals.HeightBitmap1, main.MapPictureBox.Image)
                       ' A layer that is not loaded shows as a blank image of the same size.
                       AppGlobals.TileBitmap = Nothing
                       ' With TileBitmap set to Nothing, choosing index 3 still shows an image of
                       ' the same size.
                       main.FormatComboBox.SelectedIndex = 3
                       Assert.Equal(New Size(131, 131), main.MapPictureBox.Image.Size)
                       main.FormatComboBox.SelectedIndex = 0
                       ' A track bar value of 4 gives 262 by 262, twice the image size.
                       main.SetTrackBar1.Value = 4
                       Assert.Equal(New Size(262, 262), main.MapPictureBox.Size)
                       ' Fit turns the zoom bar off and sizes the picture box to the tool panel,
                       ' 10 pixels smaller each way.
                       main.CheckBox2.Checked = True
                       Assert.False(main.SetTrackBar1.Enabled)
                       Assert.Equal(New Size(main.ToolPanel.Width - 10, main.ToolPanel.Height - 10), main.MapPictureBox.Size)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheUpdateCheckComparesVersionsAsNumbersAndReportsAFailedCheck()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' The stand-in's token for the update address names a file in the working folder.
                       Dim latest = "-596712337"
                       ' The first text reports no update, "1.10" reports a new version, and a
                       ' missing file reports a failed check.
                       For Each check In {Tuple.Create("1.0.0" & vbCrLf, "No update found"), Tuple.Create("1.10", "A new version is available"), Tuple.Create("", "Update check failed")}
                           If check.Item1 = "" Then File.Delete(latest) Else File.WriteAllText(latest, check.Item1)
                           ' Answer with no paths accepts and counts the one message box the check
                           ' shows.
                           Answer()
                           main.GetMenuItem19.PerformClick()
                           ' The check runs on BackgroundWorker2, so the message loop is pumped
                           ' until the box is answered and the worker is done.
                           WaitFor(Function() MessageBoxes = 1 AndAlso Not main.BackgroundWorker2.IsBusy)
                           Assert.Equal(check.Item2, main.GetToolStripLabel1.Text)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheErrorLogIsWrittenAndShown()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.AddErrorLog("broken area")
                       ' AddErrorLog writes to a file in the working folder, which is read back
                       ' here.
                       Assert.Contains("broken area", File.ReadAllText("-596711595"))
                       ' The menu item is expected to show the ERROR_LOG window holding the same
                       ' text.
                       main.ErrorLogToolStripMenuItem.PerformClick()
                       Dim window = MapConv.My.MyProject.Forms.ERROR_LOG
                       Assert.True(window.Visible)
                       Assert.Contains("broken area", window.RichTextBox1.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheDxtConverterTurnsATgaIntoAPng()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim folder = NewFolder()
                       ' This is a 2 by 2 32-bit TGA: an 18-byte header followed by four 4-byte
                       ' pixels.
                       Dim tga(18 + 2 * 2 * 4 - 1) As Byte
                       ' Byte 2 sets uncompressed true colour. Bytes 12 and 14 set width and
                       ' height to 2, byte 16 sets 32 bits per pixel, and &H28 sets 8 alpha bits
                       ' and a top-left origin.
                       tga(2) = 2 : tga(12) = 2 : tga(14) = 2 : tga(16) = 32 : tga(17) = &H28
                       ' TGA stores pixels as blue, green, red, alpha, so the rows read red and
                       ' lime, then blue and white.
                       Dim pixels = {0, 0, 255, 255, 0, 255, 0, 255, 255, 0, 0, 255, 255, 255, 255, 255}
                       For i = 0 To 15
                           tga(18 + i) = CByte(pixels(i))
                       Next
                       File.WriteAllBytes(folder & "/texture.tga", tga)
                       main.MainTabs.SelectedIndex = 1
                       main.GetButton2.PerformClick()
                       Dim converter = MapConv.My.MyProject.Forms.DxtConverter1
                       Assert.True(converter.Visible)
                       ' The first path answers the converter's open dialog and the second its
                       ' save dialog.
                       Answer(folder & "/texture.tga", folder & "/texture.png")
                       converter.ConvertButton.PerformClick()
                       Using png As New Bitmap(folder & "/texture.png")
                           Assert.Equal(Color.Red.ToArgb(), png.GetPixel(0, 0).ToArgb())
                           Assert.Equal(Color.Lime.ToArgb(), png.GetPixel(1, 0).ToArgb())
                           Assert.Equal(Color.Blue.ToArgb(), png.GetPixel(0, 1).ToArgb())
                       End Using
                   End Sub)
    End Sub
End Class
