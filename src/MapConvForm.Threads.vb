' Loads and saves a map folder on six background threads, each handling a fixed group of files,
' while the form stays disabled. The menu handler checks the chosen folder, reads the map
' settings, sizes the progress bar and starts the six loader threads. Each thread body posts its
' status text to the UI thread with Invoke, catches and logs any failure, and then adds one to the
' shared AppGlobals.CurrentIndex. The saving bodies follow the same pattern. The two End methods
' stop the stopwatch, restore the UI, abort the stored threads and set the counter back to zero.
Imports System.Threading

Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

#Region "ThreadsLoading"
    ''' <summary>
    ''' Invoke blocks until the label is set on the UI thread, so the status text appears before the
    ''' load itself starts.
    ''' </summary>
    Public Sub ThreadLoad1Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "shadowmap.bmp")
        Try : LoadShadowMap() : Catch ex As Exception : AddErrorLog("error while loading loading shadowmap : " & ex.Message) : End Try
        ' The increment comes after the Try, so a failed load still counts as done. Interlocked
        ' keeps increments from the six threads running at once from being lost.
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadLoad2Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "tile infos")
        Try : LoadTile() : Catch ex As Exception : AddErrorLog("error while loading loading tile : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadLoad3Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "attr.dat")
        Try : LoadAttr() : Catch ex As Exception : AddErrorLog("error while loading loading attr.dat : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadLoad4Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "ahdr.dat(height), resource and object")
        ' Height and objects are in separate Try blocks, so a height failure is logged and the
        ' objects are still read on this same thread.
        Try : LoadHeight() : Catch ex As Exception : AddErrorLog("error while loading loading a(h)dr.dat : " & ex.Message) : End Try
        Try : LoadObjects() : Catch ex As Exception : AddErrorLog("error while loading loading huge dat : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadLoad5Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "shadowmapDDS.bmp")
        ' The two files are loaded one after the other, and the label is updated before each of
        ' them.
        Try : LoadShadowMapDDS() : Catch ex As Exception : AddErrorLog("error while loading loading shadowmapDDS : " & ex.Message) : End Try
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "minimapmask.tga")
        Try : LoadMinimap() : Catch ex As Exception : AddErrorLog("error while loading loading minimap : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadLoad6Start()
        Invoke(Sub() GetToolStripLabel1.Text = "loading " & "water.dat")
        ' LoadWater builds its grid through Invoke, which under Mono wraps what the grid throws.
        Try : LoadWater() : Catch ex As Exception : AddErrorLog("error while loading loading water.dat : " & ex.GetBaseException().Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    ''' <summary>
    ''' This method sets control properties without Invoke, so it must run on the UI thread. The
    ''' empty Catch lets the finish steps below still run if an Abort throws, but the Aborts after
    ''' it in the block are then skipped.
    ''' </summary>
    Public Sub ThreadsLoadingEnd()
        Try
            AppGlobals.LoadThread1.Abort()
            AppGlobals.LoadThread2.Abort()
            AppGlobals.LoadThread3.Abort()
            AppGlobals.LoadThread4.Abort()
            AppGlobals.LoadThread5.Abort()
            AppGlobals.LoadThread6.Abort()
        Catch
        End Try
        AppGlobals.ElapsedTimer.Stop()
        ' A TimeSpan tick is 100 ns, so dividing by ten million gives seconds, and / yields a
        ' Double: 25,000,000 ticks is shown as 2.5.
        GetToolStripLabel1.Text = $"Loading finished : {AppGlobals.ElapsedTimer.Elapsed.Ticks / 10000000}"
        GetToolStripLabel2.Text = "Idle"
        GetBackgroundWorker1.ReportProgress(ProgressBar.Maximum)
        ' The picture box is filled only when a minimap bitmap was loaded. It is sized to the
        ' bitmap so the image is shown at full size.
        If AppGlobals.MinimapBitmap IsNot Nothing Then
            FormatComboBox.SelectedIndex = 4
            MapPictureBox.Image = GetImage(AppGlobals.MinimapBitmap, True)
            MapPictureBox.Size = New Size(AppGlobals.MinimapBitmap.Width, AppGlobals.MinimapBitmap.Height)
        End If
        AppGlobals.IsMapLoaded = True
        Enabled = True
        ' The counter goes back to zero so the next load or save starts counting from zero.
        AppGlobals.CurrentIndex = 0
    End Sub
#End Region

#Region "ThreadsSaving"
    Public Sub ThreadSave1Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "shadowmap.bmp")
        Try : SaveShadowMap() : Catch ex As Exception : AddErrorLog("error while saving shadowmapDDS : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadSave2Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "tile infos")
        Try : SaveTile() : Catch ex As Exception : AddErrorLog("error while saving tile : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadSave3Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "attr.dat")
        Try : SaveAttr() : Catch ex As Exception : AddErrorLog("error while saving attr : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadSave4Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "ahdr.dat(height), resource and object")
        Try : SaveHeight() : Catch ex As Exception : AddErrorLog("error while saving height : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadSave5Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "shadowmapDDS.bmp")
        Try : SaveShadowMapDDS() : Catch ex As Exception : AddErrorLog("error while saving shadowmapDDS : " & ex.Message) : End Try
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "minimapmask.tga")
        Try : SaveMinimap() : Catch ex As Exception : AddErrorLog("error while saving minimap : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    Public Sub ThreadSave6Start()
        Invoke(Sub() GetToolStripLabel1.Text = "saving " & "water.dat")
        Try : SaveWater() : Catch ex As Exception : AddErrorLog("error while saving water : " & ex.Message) : End Try
        ' Saving writes the objects here after water, while loading reads them on the fourth
        ' thread after the heights.
        Try : SaveObjects() : Catch ex As Exception : AddErrorLog("error while saving huge dat : " & ex.Message) : End Try
        Interlocked.Increment(AppGlobals.CurrentIndex)
    End Sub

    ''' <summary>
    ''' Here the form is re-enabled and the counter reset before the threads are aborted, which is
    ''' the reverse of the loading order.
    ''' </summary>
    Public Sub ThreadsSavingEnd()
        AppGlobals.ElapsedTimer.Stop()
        GetToolStripLabel1.Text = $"Saving finished : {AppGlobals.ElapsedTimer.Elapsed.Ticks / 10000000}"
        GetToolStripLabel2.Text = "Idle"
        GetBackgroundWorker1.ReportProgress(ProgressBar.Maximum)
        AppGlobals.CurrentIndex = 0
        Enabled = True
        Try
            AppGlobals.SaveThread1.Abort()
            AppGlobals.SaveThread2.Abort()
            AppGlobals.SaveThread3.Abort()
            AppGlobals.SaveThread4.Abort()
            AppGlobals.SaveThread5.Abort()
            AppGlobals.SaveThread6.Abort()
        Catch
        End Try
    End Sub
#End Region

    Public Sub LoadMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If AppGlobals.FolderDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MainTabs.SelectedIndex = 0
            AppGlobals.CurrentFileName = AppGlobals.FolderDialog.SelectedPath
            ' A folder is accepted if it has a dat subfolder or an ahdr.dat file in it. Otherwise
            ' only the message box is shown and nothing else changes.
            If IO.Directory.Exists(AppGlobals.CurrentFileName & "\dat") Or IO.File.Exists(AppGlobals.CurrentFileName & "\ahdr.dat") Then
                AppGlobals.RunningJob = "loading"
                AppGlobals.ElapsedTimer = Stopwatch.StartNew
                GetTimer1.Start()
                ' The form stays disabled while the threads run, which blocks a second load from
                ' starting. ThreadsLoadingEnd enables it again.
                Enabled = False
                ' The last path segment becomes the target name: "C:\maps\island" gives "island",
                ' and so does "/maps/island" from the folder dialog under Mono.
                Dim path() As String = AppGlobals.CurrentFileName.Split("\"c, IO.Path.DirectorySeparatorChar)
                TargetTextBox.Text = path(path.Length - 1)
                AppGlobals.IsMapLoaded = False

                GetToolStripLabel1.Text = "Loading..."
                Try : LoadMapSettings() : Catch ex As Exception : AddErrorLog("error while saving huge dat : " & ex.Message) : End Try

                ' Six progress units per map tile: a 4 by 3 map gives a maximum of 72. Non-numeric
                ' size text is logged here, and each loader then logs its own failure.
                Try : ProgressBar.Maximum = (Convert.ToInt32(MapSizeX.Text) * Convert.ToInt32(MapSizeY.Text)) * 6 : Catch ex As Exception : AddErrorLog("error while loading map size : " & ex.Message) : End Try
                ProgressBar.Value = 0

                ' Background threads do not keep the process alive if the form closes. None of
                ' them is joined, so this handler returns at once while they work.
                AppGlobals.LoadThread1 = New Thread(AddressOf ThreadLoad1Start) : AppGlobals.LoadThread1.IsBackground = True : AppGlobals.LoadThread1.Start()
                AppGlobals.LoadThread2 = New Thread(AddressOf ThreadLoad2Start) : AppGlobals.LoadThread2.IsBackground = True : AppGlobals.LoadThread2.Start()
                AppGlobals.LoadThread3 = New Thread(AddressOf ThreadLoad3Start) : AppGlobals.LoadThread3.IsBackground = True : AppGlobals.LoadThread3.Start()
                AppGlobals.LoadThread4 = New Thread(AddressOf ThreadLoad4Start) : AppGlobals.LoadThread4.IsBackground = True : AppGlobals.LoadThread4.Start()
                AppGlobals.LoadThread5 = New Thread(AddressOf ThreadLoad5Start) : AppGlobals.LoadThread5.IsBackground = True : AppGlobals.LoadThread5.Start()
                AppGlobals.LoadThread6 = New Thread(AddressOf ThreadLoad6Start) : AppGlobals.LoadThread6.IsBackground = True : AppGlobals.LoadThread6.Start()
            Else
                MsgBox("selected file or folder isn't vaild AoK map file, or the choosed option is not choosed right", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads one object file per map tile, row by row, and adds a grid row for each object record
    ''' it finds.
    ''' </summary>
    Public Sub LoadObjects()
        ' It runs on a loader thread, so the grid is changed on the UI thread.
        Invoke(Sub() GetGrid6.Rows.Clear())
        Dim objindex As Integer = 0
        For ty As Integer = 0 To CDbl(MapSizeY.Text) - 1
            For tx As Integer = 0 To CDbl(MapSizeX.Text) - 1
                ' A missing or unreadable tile file throws out of the whole method, and
                ' ThreadLoad4Start logs that as the huge dat error. Rows already added stay in the
                ' grid.
                Dim ObjectsFile() As String = IO.File.ReadAllLines(AppGlobals.CurrentFileName & "\obj" & GetFolder(tx, ty) & ".dat")
                For ind As Integer = 0 To ObjectsFile.Length - 1
                    If ObjectsFile(ind).StartsWith("landscape_object") Then
                        ' A record is the header line plus the next four lines. A header within
                        ' the last four lines of a file makes an index go out of range, and so
                        ' does a field line with fewer than three parts.
                        Dim Line1() As String = ObjectsFile(ind + 1).Replace("landscape_pos", String.Empty).Split(" "c)
                        Dim Line2() As String = ObjectsFile(ind + 3).Replace("landscape_pos", String.Empty).Split("#"c)
                        ' Row layout: three space-separated values from the first line, the whole
                        ' second line, three '#'-separated values from the third line, the whole
                        ' fourth line, then the tile index.
                        Dim Row() As Object = {Line1(0), Line1(1), Line1(2), ObjectsFile(ind + 2).Replace("landscape_pos", String.Empty), Line2(0), Line2(1), Line2(2), ObjectsFile(ind + 4).Replace("landscape_pos", String.Empty), objindex}
                        Invoke(Sub() GetGrid6.Rows.Add(Row))
                    End If
                Next
                ' objindex counts tiles, not objects, so every object in one tile gets the same
                ' index. On a map 3 tiles wide, the tile at tx 1, ty 2 gets index 2*3+1 = 7.
                objindex += 1
            Next
        Next
    End Sub
End Class
