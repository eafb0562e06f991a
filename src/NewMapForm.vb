''' <summary>
''' Collects the settings for a new map and checks the cell counts. If they pass, it copies the
''' settings into MapConvForm, creates the empty map bitmaps held in AppGlobals and shows the
''' minimap there. MapConvForm is disabled while this form is open: Load turns it off and Closing
''' turns it back on. Sizes are read straight from the MapSizeX and MapSizeY text and converted each
''' time they are used, so the checks in GenerateButton_Click must pass before any Create function
''' runs.
''' </summary>
Public Class NewMapForm


    Private Sub NewMapForm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the Me.Close after a successful generate, so the main
        ' form is never left disabled.
        My.Forms.MapConvForm.Enabled = True
    End Sub

    Private Sub NewMapForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = Resources.GetAppIcon()
        My.Forms.MapConvForm.Enabled = False
    End Sub

    Private Sub GenerateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateButton.Click
        ' Text compared with a number is converted to Double, so each size is first checked to be
        ' a number of at least 1; a Bitmap needs a width and height of at least 1. Or evaluates
        ' both sides.
        If Not (IsNumeric(MapSizeX.Text) AndAlso IsNumeric(MapSizeY.Text)) OrElse MapSizeX.Text < 1 OrElse MapSizeY.Text < 1 Then
            MsgBox("The map size must be a number from 1 to 16.", MsgBoxStyle.Information)
        ElseIf (MapSizeX.Text > 16 Or MapSizeY.Text > 16) Then
            MsgBox("Windows cant handle more then 512 Textures at once!" & vbNewLine & _
                   "Map Editing can crash.", MsgBoxStyle.Information)
        Else
            Dim TBXMap As MapConvForm = My.Forms.MapConvForm
            ' Spaces in the map name become underscores, so "my map" becomes "my_map".
            TBXMap.TargetTextBox.Text = MapNameBox.Text.Replace(" "c, "_"c)
            TBXMap.MapSizeX.Text = Me.MapSizeX.Text
            TBXMap.MapSizeY.Text = Me.MapSizeY.Text
            TBXMap.NameTextBox.Text = Me.CellScaleBox.Text
            TBXMap.OffsetTextBox.Text = Me.HeightScaleBox.Text
            TBXMap.ScaleTextBox.Text = Me.ViewRadiusBox.Text
            TBXMap.ZTextBox.Text = Me.BasePositionXBox.Text
            TBXMap.SourceTextBox.Text = Me.BasePositionYBox.Text
            TBXMap.YTextBox.Text = Me.TextureSetBox.Text
            TBXMap.XTextBox.Text = Me.EnvironmentBox.Text
            TBXMap.CreateWaterCol()
            TBXMap = Nothing

            ' Graphics.FromImage cannot draw on an indexed bitmap, so each blank 8bpp bitmap is
            ' passed to the Bitmap(Image) constructor, which makes a 32bpp ARGB copy. Height maps
            ' are 128 pixels per cell plus 3, so a 2 by 3 map gives 259 by 387.
            AppGlobals.HeightBitmap1 = New Bitmap(New Bitmap(128 * MapSizeX.Text + 3, 128 * MapSizeY.Text + 3, Imaging.PixelFormat.Format8bppIndexed))
            AppGlobals.HeightBitmap2 = New Bitmap(New Bitmap(128 * MapSizeX.Text + 3, 128 * MapSizeY.Text + 3, Imaging.PixelFormat.Format8bppIndexed))
            ' Water uses 128 pixels per cell with no border, attributes use 256 and tiles use 258.
            ' A 2 by 3 map therefore gives 256x384, 512x768 and 516x774.
            AppGlobals.WaterBitmap = New Bitmap(New Bitmap(128 * MapSizeX.Text, 128 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))
            AppGlobals.AttrBitmap = New System.Drawing.Bitmap(New System.Drawing.Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, System.Drawing.Imaging.PixelFormat.Format8bppIndexed))
            AppGlobals.TileBitmap = New System.Drawing.Bitmap(New System.Drawing.Bitmap(258 * MapSizeX.Text, 258 * MapSizeY.Text, System.Drawing.Imaging.PixelFormat.Format8bppIndexed))
            ' Each Create function already stores its bitmap in AppGlobals, so these assignments
            ' set the same field again with the same object.
            AppGlobals.MinimapBitmap = CreateMinimap()
            AppGlobals.ShadowBitmap1 = CreateShadowmapCH1()
            AppGlobals.ShadowBitmap2 = CreateShadowmapCH2()
            ' CreateShadowmapCH1 also sets ShadowBitmap1, so after this line ShadowBitmap1 and
            ' ShadowDDSBitmap refer to the same new bitmap.
            AppGlobals.ShadowDDSBitmap = CreateShadowmapCH1()
            Dim TBXMainForm As MapConvForm = My.Forms.MapConvForm
            TBXMainForm.MapPictureBox.Image = TBXMainForm.GetImage(AppGlobals.MinimapBitmap, True)
            ' The picture box is sized to the returned image, scaled by Skala in each dimension.
            TBXMainForm.MapPictureBox.Size = New System.Drawing.Size(TBXMainForm.MapPictureBox.Image.Width * TBXMainForm.Skala, TBXMainForm.MapPictureBox.Image.Height * TBXMainForm.Skala)
            TBXMainForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            TBXMainForm.MaximizeBox = True
            TBXMainForm = Nothing
            ' Set only after every bitmap exists and the main form is updated.
            AppGlobals.IsMapLoaded = True

            ' Closing fires here and re-enables MapConvForm.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Draws one thumbnail per map cell at 256-pixel steps, sets MinimapBitmap itself and returns
    ''' it.
    ''' </summary>
    Function CreateMinimap()
        AppGlobals.MinimapBitmap = New Bitmap(New System.Drawing.Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, System.Drawing.Imaging.PixelFormat.Format8bppIndexed))
        Dim grfx As Graphics = System.Drawing.Graphics.FromImage(AppGlobals.MinimapBitmap)
        ' Cells are drawn row by row. For a 2 by 3 map the six thumbnails land at x 0 and 256 and
        ' y 0, 256 and 512, which fills the 512 by 768 bitmap.
        For j As Integer = 0 To (MapSizeY.Text - 1)
            For i As Integer = 0 To (MapSizeX.Text - 1)
                grfx.DrawImage(Resources.GetThumbnailBitmap(), New Point(i * 256, j * 256))
            Next
        Next
        grfx.Dispose()
        Return AppGlobals.MinimapBitmap
    End Function

    ''' <summary>
    ''' Uses the same layout as CreateMinimap but tiles the background bitmap into ShadowBitmap1 and
    ''' returns it. Each call replaces ShadowBitmap1 with a new bitmap.
    ''' </summary>
    Function CreateShadowmapCH1()
        AppGlobals.ShadowBitmap1 = New Bitmap(New System.Drawing.Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, System.Drawing.Imaging.PixelFormat.Format8bppIndexed))
        Dim grfx As Graphics = System.Drawing.Graphics.FromImage(AppGlobals.ShadowBitmap1)
        For j As Integer = 0 To (MapSizeY.Text - 1)
            For i As Integer = 0 To (MapSizeX.Text - 1)
                grfx.DrawImage(Resources.GetBackgroundBitmap(), New Point(i * 256, j * 256))
            Next
        Next
        grfx.Dispose()
        Return AppGlobals.ShadowBitmap1
    End Function

    ''' <summary>
    ''' Uses the same layout, tiling the overlay bitmap into ShadowBitmap2 and returning it.
    ''' </summary>
    Function CreateShadowmapCH2()
        AppGlobals.ShadowBitmap2 = New Bitmap(New System.Drawing.Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, System.Drawing.Imaging.PixelFormat.Format8bppIndexed))
        Dim grfx As Graphics = System.Drawing.Graphics.FromImage(AppGlobals.ShadowBitmap2)
        For j As Integer = 0 To (MapSizeY.Text - 1)
            For i As Integer = 0 To (MapSizeX.Text - 1)
                grfx.DrawImage(Resources.GetOverlayBitmap(), New Point(i * 256, j * 256))
            Next
        Next
        grfx.Dispose()
        Return AppGlobals.ShadowBitmap2
    End Function

End Class
