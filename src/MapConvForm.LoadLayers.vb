' Reads a map's per-chunk layer files into shared bitmaps in AppGlobals and into a water grid,
' reads the map settings file, writes per-chunk object files, and starts the save threads. Each
' loader sizes its bitmap from MapSizeX and MapSizeY times a fixed chunk edge. It walks the chunks
' with Y outer and X inner and builds each chunk path from CurrentFileName and GetFolder. It then
' copies file bytes into grey pixels through a BitmapLocker that is locked and unlocked around
' every chunk. A chunk that cannot be read is logged through AddErrorLog and skipped, except in
' LoadShadowMapDDS. LoadMapSettings sets the two size boxes that every other method converts from
' text, so it has to run before them.
Imports System.IO

Imports DevIL
Imports DevIL.Unmanaged

Partial Public Class MapConvForm
    Inherits Form

    ''' <summary>
    ''' Groups the rows of Grid6 by the chunk index in column 8, appends each row's columns 0 to 7
    ''' to that chunk's text, then writes one file per chunk. Column 8 must hold 0 to 255, the
    ''' bounds of both arrays; any other value throws here, where nothing catches it.
    ''' </summary>
    Public Sub SaveObjects()
        Dim objString(255) As String
        Dim heihtMapNum(255) As String
        Dim curLine As String = String.Empty
        Dim objectFileCounter As Integer
        Dim tmpNum As Integer

        ' heihtMapNum keeps a per-chunk row count as a string: with late binding, Nothing + 1
        ' gives 1 and "1" + 1 gives 2, so after the Nth row for a chunk the entry reads N.
        For i2 As Integer = 0 To GetGrid6().Rows.Count - 1
            'File numbers
            heihtMapNum(GetGrid6().Item(8, i2).Value) += 1
            ' The prefix is chosen by how many digits the count has, and the row's number is the
            ' count minus one. Example: the 10th row of a chunk gives "10", length 2, so the
            ' second prefix is used with number 9; the 100th row gives length 3 and the bare
            ' number 99.
            If (heihtMapNum(GetGrid6().Item(8, i2).Value).Length = 1) Then
                curLine = StringDecryptor.DecryptString(-596709397) & heihtMapNum(GetGrid6().Item(8, i2).Value) - 1
            ElseIf (heihtMapNum(GetGrid6().Item(8, i2).Value).Length = 2) Then
                curLine = StringDecryptor.DecryptString(-596713872) & heihtMapNum(GetGrid6().Item(8, i2).Value) - 1
            Else
                curLine = heihtMapNum(GetGrid6().Item(8, i2).Value) - 1
            End If

            'File body
            objString(GetGrid6().Item(8, i2).Value) &= StringDecryptor.DecryptString(-596709427) & curLine & StringDecryptor.DecryptString(-596709390) & StringDecryptor.DecryptString(-596709410) & GetGrid6().Item(0, i2).Value & StringDecryptor.DecryptString(-596709379) & GetGrid6().Item(1, i2).Value & StringDecryptor.DecryptString(-596709379) & GetGrid6().Item(2, i2).Value & StringDecryptor.DecryptString(-596709390) & StringDecryptor.DecryptString(-596709410) & GetGrid6().Item(3, i2).Value & StringDecryptor.DecryptString(-596709390) & StringDecryptor.DecryptString(-596709410) & GetGrid6().Item(4, i2).Value & StringDecryptor.DecryptString(-596709499) & GetGrid6().Item(5, i2).Value & StringDecryptor.DecryptString(-596709499) & GetGrid6().Item(6, i2).Value & StringDecryptor.DecryptString(-596709390) & StringDecryptor.DecryptString(-596709410) & GetGrid6().Item(7, i2).Value & StringDecryptor.DecryptString(-596709390) & StringDecryptor.DecryptString(-596709491) & StringDecryptor.DecryptString(-596709390)

        Next

        'Save files
        objectFileCounter = 0
        ' objectFileCounter walks chunks in the same order as the loaders, so the file for chunk
        ' (x, y) takes entry y * MapSizeX + x; on a 4 x 3 map, chunk (1, 2) uses index 9. Chunks
        ' with no rows still get a file, with an empty body.
        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1

                'Getting file numbers
                Try
                    ' A chunk with no rows leaves its entry Nothing, which converts to 0. An index
                    ' past 255 throws, and the Catch also falls back to 0, so the written count is
                    ' the number of rows for that chunk.
                    tmpNum = heihtMapNum(objectFileCounter)
                Catch
                    tmpNum = 0
                End Try

                'Saving files
                File.WriteAllText(StringDecryptor.DecryptString(-596709476) & TargetTextBox().Text & StringDecryptor.DecryptString(-596709460) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709575), StringDecryptor.DecryptString(-596709823) & objString(objectFileCounter) & StringDecryptor.DecryptString(-596709802) & tmpNum & StringDecryptor.DecryptString(-596709390))

                objectFileCounter += 1

            Next
        Next


    End Sub

    ''' <summary>
    ''' Fills two height bitmaps from one file per chunk, each file holding 131 x 131 two-byte
    ''' samples, 34322 bytes.
    ''' </summary>
    Public Sub LoadHeight()
        'Load Heightmap

        AppGlobals.HeightBitmap1 = New Bitmap(New Bitmap(128 * MapSizeX.Text + 3, 128 * MapSizeY.Text + 3, Imaging.PixelFormat.Format8bppIndexed))
        ' Chunks are placed every 128 pixels but are 131 wide, so neighbours overlap by three
        ' columns and rows, and the later chunk overwrites the shared edge. The extra 3 pixels
        ' hold the last chunk's overhang. On a 2 x 1 map the bitmap is 259 x 131 and chunk x = 1
        ' covers columns 128 to 258. The outer New Bitmap copies the 8bpp indexed image, which
        ' GDI+ makes as a 32-bit ARGB bitmap.
        AppGlobals.HeightBitmap2 = New Bitmap(New Bitmap(128 * MapSizeX.Text + 3, 128 * MapSizeY.Text + 3, Imaging.PixelFormat.Format8bppIndexed))

        Dim mapstream As New BitmapLocker(AppGlobals.HeightBitmap1)
        Dim mapstream2 As New BitmapLocker(AppGlobals.HeightBitmap2)

        Dim ChunkPixel As Integer = 0

        Dim byteIndex As Integer = 0
        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1

                mapstream.LockBits()
                mapstream2.LockBits()

                Try
                    Dim heightBytes() As Byte = File.ReadAllBytes(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709779))
                    ' A file shorter than 34322 bytes throws partway through, so the pixels
                    ' already written for that chunk stay and the rest keep their starting value.
                    For j As Integer = 0 To 130
                        For i As Integer = 0 To 130
                            ' The first byte of each pair goes to HeightBitmap1 and the second to
                            ' HeightBitmap2.
                            ChunkPixel = heightBytes(byteIndex)
                            mapstream.SetPixel(i + coordChX * 128, j + coordChY * 128, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))

                            ChunkPixel = heightBytes(byteIndex + 1)
                            mapstream2.SetPixel(i + coordChX * 128, j + coordChY * 128, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))

                            byteIndex += 2
                        Next
                    Next
                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(20) & StringDecryptor.DecryptString(-596709547) & SharedState.GetText(19) & ex.Message)
                End Try

                mapstream.UnlockBits(True)
                mapstream2.UnlockBits(True)

                ' byteIndex restarts at 0 for every chunk file, whether or not the read finished.
                byteIndex = 0

                ' Progress is reported once per chunk as one more than the bar's current value,
                ' whether the chunk loaded or failed.
                GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)
            Next
        Next

    End Sub

    ''' <summary>
    ''' CreateWaterCol must run first because it clears the grid and rebuilds one row per chunk row.
    ''' It runs on a loader thread, so the grid is changed on the UI thread.
    ''' </summary>
    Public Sub LoadWater()
        'load water map
        Invoke(Sub() CreateWaterCol())
        Dim mapstream As BitmapLocker
        Dim ChunkPixel As Integer
        Dim chunkBytes() As Byte = New Byte() {}

        ' Water chunks are 128 x 128 with no overlap, so the bitmap is exactly 128 pixels per
        ' chunk on each side.
        AppGlobals.WaterBitmap = New Bitmap(New Bitmap(128 * MapSizeX.Text, 128 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))

        mapstream = New BitmapLocker(AppGlobals.WaterBitmap)

        Dim IterationY As Integer = 0

        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1
                mapstream.LockBits()

                Try
                    chunkBytes = File.ReadAllBytes(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709761))
                    For j As Integer = 0 To 127
                        For i As Integer = 0 To 127

                            ' Pixel data starts at byte 7. IterationY runs 0 to 16383, so bytes 7
                            ' to 16390 are read, and a file needs at least 16391 bytes for the
                            ' image part.
                            ChunkPixel = chunkBytes(IterationY + 7)
                            mapstream.SetPixel(i + coordChX * 128, j + coordChY * 128, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))
                            IterationY += 1

                        Next
                    Next

                    ' Column 0 is the label column made by CreateWaterCol, hence coordChX + 1. The
                    ' value is byte 16392, which comes after the image bytes and one skipped byte;
                    ' it needs a file of at least 16393 bytes, otherwise the cell gets 0. Invoke
                    ' runs the assignment on the UI thread and waits for it.
                    Dim column As Integer = coordChX + 1, row As Integer = coordChY
                    If (chunkBytes.Length > 16392) Then
                        Invoke(Sub() DataGridView1().Item(column, row).Value = chunkBytes(16392))
                    Else
                        Invoke(Sub() DataGridView1().Item(column, row).Value = 0)
                    End If

                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(20) & StringDecryptor.DecryptString(-596709547) & SharedState.GetText(19) & ex.Message)
                End Try

                mapstream.UnlockBits(True)
                ' IterationY is reset for the next chunk after unlocking, so each file is read
                ' from its own byte 7.
                IterationY = 0

                GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)

            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 for the water values: a read-only label column at index 0, then one
    ''' column per chunk in X, then one row per chunk in Y, so cell (x + 1, y) belongs to chunk (x,
    ''' y).
    ''' </summary>
    Public Sub CreateWaterCol()
        DataGridView1().Columns.Clear()

        'First column
        Dim dcol2 As New DataGridViewTextBoxColumn
        dcol2.ReadOnly = True
        dcol2.HeaderText = String.Empty
        dcol2.Name = String.Empty
        DataGridView1().Columns.Add(dcol2)

        'Other columns
        For i As Integer = 1 To MapSizeX.Text
            Dim col As New DataGridViewTextBoxColumn
            col.HeaderText = StringDecryptor.DecryptString(-596720581) & i
            col.Name = StringDecryptor.DecryptString(-596720581) & i
            DataGridView1().Columns.Add(col)
        Next

        'Row's names
        For j As Integer = 0 To MapSizeY.Text - 1
            ' The string passed to Rows.Add fills the first cell, the label column; the chunk
            ' cells stay empty until LoadWater sets them.
            DataGridView1().Rows.Add(StringDecryptor.DecryptString(-596709874) & (j + 1))
        Next

    End Sub

    ''' <summary>
    ''' Reads 256 x 256 attribute bytes per chunk starting at byte 6, so bytes 6 to 65541 are used
    ''' and a file needs at least 65542 bytes. Chunks sit every 256 pixels with no overlap.
    ''' </summary>
    Public Sub LoadAttr()
        'Load attribues

        AppGlobals.AttrBitmap = New Bitmap(New Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))

        Dim mapstream As New BitmapLocker(AppGlobals.AttrBitmap)
        Dim ChunkPixel As Integer = 0
        Dim ChunkPixel2 As Integer = 0
        Dim chunkBytes() As Byte

        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1
                mapstream.LockBits()

                Try
                    chunkBytes = File.ReadAllBytes(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709866))
                    For j As Integer = 0 To 255
                        For i As Integer = 0 To 255

                            ChunkPixel = chunkBytes(ChunkPixel2 + 6)
                            mapstream.SetPixel(i + coordChX * 256, j + coordChY * 256, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))
                            ChunkPixel2 += 1

                        Next
                    Next

                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(20) & StringDecryptor.DecryptString(-596709547) & SharedState.GetText(19) & ex.Message)
                End Try

                mapstream.UnlockBits(True)
                ' ChunkPixel2 is the read offset within the file, not a pixel value; it is reset
                ' so the next chunk starts again at byte 6.
                ChunkPixel2 = 0

                GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Tile chunks are 258 x 258 bytes read from offset 0, 66564 bytes each, and are placed every
    ''' 258 pixels. Unlike the height layer they do not overlap, so the bitmap is exactly 258 pixels
    ''' per chunk.
    ''' </summary>
    Public Sub LoadTile()
        'Load tile

        Dim mapstream As BitmapLocker
        Dim ChunkPixel As Integer
        Dim ChunkPixel2 As Integer = 0
        Dim chunkBytes() As Byte = New Byte() {}

        AppGlobals.TileBitmap = New Bitmap(New Bitmap(258 * MapSizeX.Text, 258 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))

        mapstream = New BitmapLocker(AppGlobals.TileBitmap)

        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1
                mapstream.LockBits()

                Try
                    chunkBytes = File.ReadAllBytes(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709850))
                    For j As Integer = 0 To 257
                        For i As Integer = 0 To 257

                            ChunkPixel = chunkBytes(ChunkPixel2)
                            mapstream.SetPixel(i + coordChX * 258, j + coordChY * 258, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))

                            ChunkPixel2 += 1

                        Next
                    Next

                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(20) & StringDecryptor.DecryptString(-596709547) & SharedState.GetText(19) & ex.Message)
                End Try

                mapstream.UnlockBits(True)
                ChunkPixel2 = 0

                GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)
            Next
        Next


    End Sub

    ''' <summary>
    ''' Draws each chunk's minimap image at its 256-pixel slot. GDI+ loading is tried first and
    ''' DevIL is the fallback for formats it cannot open; if both fail, the outer Catch logs the
    ''' chunk and moves on.
    ''' </summary>
    Public Sub LoadMinimap()
        'Load minimap

        AppGlobals.MinimapBitmap = New Bitmap(New Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))

        Dim g As Graphics = Graphics.FromImage(AppGlobals.MinimapBitmap)
        Dim mapImage As Bitmap

        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1
                Try
                    Try
                        mapImage = New Bitmap(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709834))
                    Catch
                        mapImage = DevIL.DevIL.LoadBitmap(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709834))
                    End Try
                    g.DrawImage(mapImage, New Point(coordChX * 256, coordChY * 256))
                    mapImage.Dispose()
                    ' Progress is reported only inside the Try, so a chunk that fails to load does
                    ' not advance the bar, unlike the raw-byte loaders.
                    GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)
                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(18) & StringDecryptor.DecryptString(-596711247) & SharedState.GetText(19) & ex.Message)
                End Try
            Next
        Next

        ' The Graphics is released once after all chunks; errors inside the loop are caught there,
        ' so they do not skip this line.
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Each shadow file holds 256 x 256 two-byte samples, 131072 bytes. The first byte of each pair
    ''' goes to ShadowBitmap1 and the second to ShadowBitmap2. This pass reports no progress.
    ''' </summary>
    Public Sub LoadShadowMap()
        'Load shadows

        AppGlobals.ShadowBitmap1 = New Bitmap(New Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))
        ' ShadowBitmap2 is a separate copy taken before any pixel is written, so both bitmaps
        ' start the same and then receive different bytes.
        AppGlobals.ShadowBitmap2 = New Bitmap(AppGlobals.ShadowBitmap1)

        Dim mapstream As New BitmapLocker(AppGlobals.ShadowBitmap1)
        Dim mapstream2 As New BitmapLocker(AppGlobals.ShadowBitmap2)

        Dim ChunkPixel As Integer = 0
        Dim ChunkPixel2 As Integer = 0

        Dim chunkBytes() As Byte

        For coordChY As Integer = 0 To MapSizeY.Text - 1
            For coordChX As Integer = 0 To MapSizeX.Text - 1

                mapstream.LockBits()
                mapstream2.LockBits()

                Try
                    chunkBytes = File.ReadAllBytes(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709685))
                    For j As Integer = 0 To 255
                        For i As Integer = 0 To 255
                            ' ChunkPixel2 steps by 2 per pixel, so the last pair read is bytes
                            ' 131070 and 131071.
                            ChunkPixel = chunkBytes(ChunkPixel2)
                            mapstream.SetPixel(i + coordChX * 256, j + coordChY * 256, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))

                            ChunkPixel = chunkBytes(ChunkPixel2 + 1)
                            mapstream2.SetPixel(i + coordChX * 256, j + coordChY * 256, Color.FromArgb(ChunkPixel, ChunkPixel, ChunkPixel))

                            ChunkPixel2 += 2
                        Next
                    Next

                Catch ex As Exception
                    AddErrorLog(SharedState.GetText(18) & StringDecryptor.DecryptString(-596711247) & SharedState.GetText(19) & ex.Message)
                End Try

                mapstream.UnlockBits(True)
                mapstream2.UnlockBits(True)
                ChunkPixel2 = 0

            Next
        Next

    End Sub

    ''' <summary>
    ''' Uses the same drawing loop as LoadMinimap, onto a bitmap of 256 pixels per chunk. Progress
    ''' is reported for every chunk that gets drawn, because any load failure ends the method.
    ''' </summary>
    Public Sub LoadShadowMapDDS()
        AppGlobals.ShadowDDSBitmap = New Bitmap(New Bitmap(256 * MapSizeX.Text, 256 * MapSizeY.Text, Imaging.PixelFormat.Format8bppIndexed))

        Dim mapImage As Bitmap

        Using g As Graphics = Graphics.FromImage(AppGlobals.ShadowDDSBitmap)
            For coordChY As Integer = 0 To MapSizeY.Text - 1
                For coordChX As Integer = 0 To MapSizeX.Text - 1
                    ' This pass has no outer Catch. A file that neither GDI+ nor DevIL can load
                    ' throws out of the method, and Using still releases the graphics.
                    Try
                        mapImage = New Bitmap(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709666))
                    Catch
                        mapImage = DevIL.DevIL.LoadBitmap(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709583) & GetFolder(coordChX, coordChY) & StringDecryptor.DecryptString(-596709666))
                    End Try
                    g.DrawImage(mapImage, New Point(coordChX * 256, coordChY * 256))
                    mapImage.Dispose()
                    GetBackgroundWorker1().ReportProgress(ProgressBar().Value + 1)
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reads the settings file line by line. For each line it takes the first prefix the line
    ''' starts with, strips the given text and stores the rest in a text box. Lines matching no
    ''' prefix are skipped, and a later line with the same prefix overwrites the earlier value.
    ''' </summary>
    Public Sub LoadMapSettings()

        'get map settings

        Dim conf() As String = File.ReadAllLines(AppGlobals.CurrentFileName & StringDecryptor.DecryptString(-596709643))
        For i As Integer = 0 To conf.Length - 1
            If (conf(i).StartsWith(StringDecryptor.DecryptString(-596714599))) Then
                NameTextBox().Text = conf(i).Replace(StringDecryptor.DecryptString(-596709754), String.Empty)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596714617))) Then
                OffsetTextBox().Text = conf(i).Replace(StringDecryptor.DecryptString(-596709735), String.Empty)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596714508))) Then
                ScaleTextBox().Text = conf(i).Replace(StringDecryptor.DecryptString(-596709718), String.Empty)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596709700))) Then
                ' Tabs are turned into commas before splitting, so the values may be separated by
                ' either, and the first two parts become X and Y. A line with only one part throws
                ' IndexOutOfRangeException, which is not caught here. Replace removes every
                ' occurrence of the text, not only the leading one.
                Dim tmpC As String = conf(i).Replace(StringDecryptor.DecryptString(-596710070), String.Empty).Replace(Chr(9), ","c)
                Dim tmpV() As String = tmpC.Split(","c)
                MapSizeX.Text = tmpV(0)
                MapSizeY.Text = tmpV(1)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596710053))) Then
                ' Follows the same split rule as the size line: the first part goes to ZTextBox
                ' and the second to SourceTextBox.
                Dim tmpN As String = conf(i).Replace(StringDecryptor.DecryptString(-596710036), String.Empty).Replace(Chr(9), ","c)
                Dim tmpV() As String = tmpN.Split(","c)
                ZTextBox().Text = tmpV(0)
                SourceTextBox().Text = tmpV(1)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596714543))) Then
                YTextBox().Text = conf(i).Replace(StringDecryptor.DecryptString(-596710144), String.Empty)
            ElseIf (conf(i).StartsWith(StringDecryptor.DecryptString(-596714689))) Then
                XTextBox().Text = conf(i).Replace(StringDecryptor.DecryptString(-596710126), String.Empty)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Starts a save: sets the job name and timer, disables the form, writes the settings, sizes
    ''' the progress bar, then starts six background threads and returns without waiting for them.
    ''' </summary>
    Private Sub SaveButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMapMenuItem.Click

        ' Nothing happens unless IsMapLoaded is set.
        If AppGlobals.IsMapLoaded Then

            Try

                ' RunningJob, ElapsedTimer and Timer1 are set before the form is disabled, so the
                ' timer is running while the threads work.
                AppGlobals.RunningJob = StringDecryptor.DecryptString(-596710105)
                AppGlobals.ElapsedTimer = Stopwatch.StartNew()
                GetTimer1().Start()

                'Disable all controls for success
                Me.Enabled = False
                GetToolStripLabel1().Text = SharedState.GetText(9)
                ' A failure while saving settings is logged, and the save goes on with the layer
                ' threads.
                Try
                    'Save mapsettings
                    SaveMapSettings()
                Catch ex As Exception
                    AddErrorLog(ex.Message)
                End Try

                'Set max value progressbar
                ProgressBar().Maximum = Convert.ToInt32(Me.MapSizeX.Text) * Convert.ToInt32(Me.MapSizeY.Text) * 7
                ' The bar's maximum, set just above, allows seven steps per chunk, so a 4 x 3 map
                ' gives 84. Convert.ToInt32 throws on non-numeric size text; the outer Catch logs
                ' it, and then no thread is started.
                ProgressBar().Value = 0

                'Thread for working
                AppGlobals.SaveThread1 = New Threading.Thread(AddressOf ThreadSave1Start)
                ' IsBackground lets the process exit without waiting for these threads. The six
                ' threads share the one progress bar and run at the same time, with no ordering
                ' between them here.
                AppGlobals.SaveThread1.IsBackground = True
                AppGlobals.SaveThread1.Start()

                AppGlobals.SaveThread2 = New Threading.Thread(AddressOf ThreadSave2Start)
                AppGlobals.SaveThread2.IsBackground = True
                AppGlobals.SaveThread2.Start()

                AppGlobals.SaveThread3 = New Threading.Thread(AddressOf ThreadSave3Start)
                AppGlobals.SaveThread3.IsBackground = True
                AppGlobals.SaveThread3.Start()

                AppGlobals.SaveThread4 = New Threading.Thread(AddressOf ThreadSave4Start)
                AppGlobals.SaveThread4.IsBackground = True
                AppGlobals.SaveThread4.Start()

                AppGlobals.SaveThread5 = New Threading.Thread(AddressOf ThreadSave5Start)
                AppGlobals.SaveThread5.IsBackground = True
                AppGlobals.SaveThread5.Start()

                AppGlobals.SaveThread6 = New Threading.Thread(AddressOf ThreadSave6Start)
                AppGlobals.SaveThread6.IsBackground = True
                AppGlobals.SaveThread6.Start()

            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try

        End If

    End Sub

End Class
