Imports System.IO

''' <summary>Exporting a layer to an image or raw file, and importing it back.</summary>
Public Class LayerTests
    ''' <summary>A 10 x 10 image, smaller than any layer.</summary>
    Private Shared Function SmallImage() As String
        ' Writes into its own new folder, so a test that imports this file never picks up an image
        ' left by another test.
        Dim image = NewFolder() & "/small.png"
        Using small As New Bitmap(10, 10)
            small.Save(image, Imaging.ImageFormat.Png)
        End Using
        Return image
    End Function

    <Fact>
    Public Sub ALayerExportsAsAnImageAndImportsBack()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' Pixel (1,1) gets red 4, and the layer is then replaced by a blank 256 x
                       ' 256 bitmap, so reading 4 back after the reload shows the value came from
                       ' the exported file and not from the layer still in memory.
                       AppGlobals.AttrBitmap.SetPixel(1, 1, Color.FromArgb(4, 4, 4))
                       Dim image = NewFolder() & "/layer.png"
                       Answer(image)
                       ' The settings item exports the attribute layer to the answered path, and
                       ' the reload item reads that path back into the layer.
                       main.SettingsMenuItem.PerformClick()
                       AppGlobals.AttrBitmap = New Bitmap(256, 256)
                       Answer(image)
                       main.ReloadMenuItem.PerformClick()
                       Assert.Equal(4, AppGlobals.AttrBitmap.GetPixel(1, 1).R)
                       Assert.True(main.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnImageOfAnotherSizeIsRefused()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim image = SmallImage()
                       ' The reference is kept so the check below can tell that a refused import
                       ' leaves this same water layer object in place.
                       Dim before = AppGlobals.WaterBitmap
                       Answer(image)
                       ' The close item imports the water layer; the 10 x 10 file does not match
                       ' its size, so the import is refused with one message box.
                       main.CloseMenuItem.PerformClick()
                       Assert.Equal(1, MessageBoxes)
                       Assert.Same(before, AppGlobals.WaterBitmap)
                       ' With no layer to compare with, the error is logged and the form given back.
                       AppGlobals.WaterBitmap = Nothing
                       Answer(image)
                       main.CloseMenuItem.PerformClick()
                       Assert.Null(AppGlobals.WaterBitmap)
                       Assert.True(main.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TwoLayersExportAsARawPairAndImportBack()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' Pixel (2,1) gets 30 in the first height layer and 31 in the second, so
                       ' the raw file must hold them as one adjacent pair.
                       AppGlobals.HeightBitmap1.SetPixel(2, 1, Color.FromArgb(30, 30, 30))
                       AppGlobals.HeightBitmap2.SetPixel(2, 1, Color.FromArgb(31, 31, 31))
                       Dim raw = NewFolder() & "/height.raw"
                       Answer(raw)
                       main.FitMenuItem.PerformClick()
                       Dim bytes = File.ReadAllBytes(raw)
                       ' A 1 x 1 map has 131 x 131 heights, and each takes two bytes, one from
                       ' each layer: 17161 * 2 = 34322 bytes.
                       Assert.Equal(131 * 131 * 2, bytes.Length)
                       ' Offset of pixel (2,1): row 1 times width 131 plus column 2 is 133, and
                       ' 133 times 2 bytes is 266; the byte at 266 is from the first layer and the
                       ' byte at 267 from the second.
                       Dim at = 2 * (131 + 2)
                       Assert.Equal(New Byte() {30, 31}, {bytes(at), bytes(at + 1)})
                       ' Only the first layer's byte is changed, so the import can be seen to
                       ' write each byte of a pair to its own layer.
                       bytes(at) = 99
                       File.WriteAllBytes(raw, bytes)
                       Answer(raw)
                       main.ToolsMenuItem2.PerformClick()
                       Assert.Equal(99, AppGlobals.HeightBitmap1.GetPixel(2, 1).R)
                       Assert.Equal(31, AppGlobals.HeightBitmap2.GetPixel(2, 1).R)
                       ' A 10-byte file is far short of 34322 bytes, so the import gives one
                       ' message and leaves the height layers as they were.
                       File.WriteAllBytes(raw, New Byte(9) {})
                       Answer(raw)
                       main.ToolsMenuItem2.PerformClick()
                       Assert.Equal(1, MessageBoxes)
                       Assert.Equal(99, AppGlobals.HeightBitmap1.GetPixel(2, 1).R)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AttributesExportAsAColourMapAndImportBackToCodes()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' Codes 0 to 7 are laid along row 0, one per pixel, as grey values whose
                       ' red channel is the code.
                       For code = 0 To 7
                           AppGlobals.AttrBitmap.SetPixel(code, 0, Color.FromArgb(code, code, code))
                       Next
                       Dim image = NewFolder() & "/attribute.png"
                       Answer(image)
                       main.ZoomOutMenuItem.PerformClick()
                       Using colours As New Bitmap(image)
                           ' On export each code is replaced by a colour; the test fixes the
                           ' colours for codes 3 and 7.
                           Assert.Equal(Color.Blue.ToArgb(), colours.GetPixel(3, 0).ToArgb())
                           Assert.Equal(Color.Black.ToArgb(), colours.GetPixel(7, 0).ToArgb())
                       End Using
                       Answer(image)
                       main.PrintMenuItem.PerformClick()
                       ' Codes 0 to 6 come back unchanged, but 7 returns as 6, so the round trip
                       ' holds only for codes 0 to 6.
                       Assert.Equal({0, 1, 2, 3, 4, 5, 6, 6}, Enumerable.Range(0, 8).Select(Function(x) CInt(AppGlobals.AttrBitmap.GetPixel(x, 0).R)))
                       ' A file that is no image is logged and the form given back.
                       File.WriteAllText(image, "no image")
                       ' A text file in place of the image is logged, and the form is given back.
                       Answer(image)
                       main.PrintMenuItem.PerformClick()
                       Assert.True(main.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheTileMapExportsRecolouredAndImportsBack()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' Four tile codes are set on row 0, and 3 is among them; in the exported
                       ' file code 3 keeps a red value of 3.
                       For Each code In {5, 8, 14, 3}
                           AppGlobals.TileBitmap.SetPixel(code, 0, Color.FromArgb(code, code, code))
                       Next
                       Dim image = NewFolder() & "/tiles.png"
                       Answer(image)
                       main.ToolStripMenuItem3.PerformClick()
                       Using colours As New Bitmap(image)
                           Assert.Equal(-10377962, colours.GetPixel(5, 0).ToArgb())
                           Assert.Equal(-791191, colours.GetPixel(14, 0).ToArgb())
                           Assert.Equal(3, colours.GetPixel(3, 0).R)
                       End Using
                       ' Exporting recolours only the written file; the tile layer in memory keeps
                       ' its codes.
                       Assert.Equal(5, AppGlobals.TileBitmap.GetPixel(5, 0).R)
                       Answer(image)
                       main.TilekolorpngrawToolStripMenuItem.PerformClick()
                       ' The test accepts codes 5 and 8 coming back one higher, while 14 and 3
                       ' must come back exactly.
                       Assert.Contains(CInt(AppGlobals.TileBitmap.GetPixel(5, 0).R), {5, 6})
                       Assert.Contains(CInt(AppGlobals.TileBitmap.GetPixel(8, 0).R), {8, 9})
                       Assert.Equal(14, AppGlobals.TileBitmap.GetPixel(14, 0).R)
                       Assert.Equal(3, AppGlobals.TileBitmap.GetPixel(3, 0).R)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ARecolouredMapOfAnotherSizeIsLoggedAndLeftOut()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim image = SmallImage()
                       Dim before = AppGlobals.TileBitmap
                       Answer(image)
                       main.TilekolorpngrawToolStripMenuItem.PerformClick()
                       ' A size mismatch on this import leaves the tile layer untouched and adds
                       ' an entry to the log file.
                       Assert.Same(before, AppGlobals.TileBitmap)
                       Assert.Contains("-596712401", File.ReadAllText("-596711595"))
                   End Sub)
    End Sub
End Class
