' Handles a map editor form's error log, online version check, object markers, terrain-colour
' export and import, heightmap cell editing, and map zoom. Object rows are drawn onto the minimap
' image shown in MapPictureBox, and each redraw first swaps in a fresh copy from GetImage before
' painting on it. The terrain bitmap TileBitmap is turned into a colour image for export, and a
' matching image can be turned back into terrain codes. Most handlers do nothing until IsMapLoaded
' is set, and work on other threads reaches the controls through Invoke.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.ComponentModel

Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

#Region "Błąd logi"
    Sub AddErrorLog(Log As String)
        ' The loader and save threads log too; the log and its window are written on the UI thread.
        If InvokeRequired Then Invoke(Sub() AddErrorLog(Log)) : Exit Sub
        ' Each entry is one line starting with the time of day. The whole log is rewritten to the
        ' file on every call, so the file always matches the builder.
        _logBuilder.Append(StringDecryptor.DecryptString(-596712210) & TimeOfDay.TimeOfDay.ToString & StringDecryptor.DecryptString(-596712202) & Log).AppendLine()
        ERROR_LOG.RichTextBox1.Text = _logBuilder.ToString()
        If ErrorLogToolStripMenuItem.Visible = False Then ErrorLogToolStripMenuItem.Visible = True
        File.WriteAllText(StringDecryptor.DecryptString(-596711595), _logBuilder.ToString())
    End Sub
    Private Sub ShowErrorLog(sender As Object, e As EventArgs) Handles ErrorLogToolStripMenuItem.Click
        ' The window is filled from the file rather than from _logBuilder, so it shows whatever
        ' was last written there.
        ERROR_LOG.RichTextBox1.Text = File.ReadAllText(StringDecryptor.DecryptString(-596711595))
        ERROR_LOG.Show()
    End Sub
#End Region

#Region "Help online"
    Private Sub StartWorker(sender As Object, e As EventArgs) Handles GetMenuItem19.Click
        BackgroundWorker2.WorkerReportsProgress = True
        BackgroundWorker2.RunWorkerAsync()
    End Sub
    Private Sub OpenLink(sender As Object, e As EventArgs) Handles GetMenuItem18.Click
        ' The decrypted string is handed to Process.Start, so the shell opens it with its default
        ' handler.
        Process.Start(StringDecryptor.DecryptString(-596712364))
    End Sub
    Private Sub CheckVersion(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' This runs on the worker's thread, so the label and the messages go through the UI thread.
        Invoke(Sub() GetToolStripLabel1.Text = SharedState.GetText(11))
        Dim LatestVer As String
        Dim Client As New WebClient()
        LatestVer = String.Empty
        Try
            LatestVer = Client.DownloadString(StringDecryptor.DecryptString(-596712337))
        Catch
        Finally
            ' The client is disposed in Finally, so it is released whether or not the download
            ' threw. The empty Catch above swallows the error, and the failure is then reported
            ' through the parse check below.
            Client.Dispose()
            ' Versions are compared as numbers, part by part, so 1.10 is newer than 1.9. If the
            ' download throws, LatestVer is still empty here and the check is reported as failed.
            Dim Latest As Version = Nothing
            Invoke(Sub()
                       If Not Version.TryParse(LatestVer, Latest) Then
                           GetToolStripLabel1.Text = SharedState.GetText(16)
                           MsgBox(SharedState.GetText(17), MsgBoxStyle.Exclamation)
                       ElseIf Latest > New Version(Me.ProductVersion) Then
                           GetToolStripLabel1.Text = SharedState.GetText(12)
                           MsgBox(SharedState.GetText(13), MsgBoxStyle.Information)
                       Else
                           GetToolStripLabel1.Text = SharedState.GetText(14)
                           MsgBox(SharedState.GetText(15), MsgBoxStyle.Information)
                       End If
                   End Sub)
        End Try
    End Sub
#End Region

#Region "Status Obiektów"
    Sub ObjectsData_SelectionChanged(sender As Object, e As EventArgs) Handles GetGrid6.SelectionChanged
        If IsMapLoaded Then
            ' LastSelectionCount holds the selection size from the previous call. When the selection
            ' shrinks, every object is redrawn in red first so markers for deselected rows lose
            ' their yellow.
            If LastSelectionCount > GetGrid6.SelectedRows.Count Then SelectObjects()

            Dim iposx, iposy As Double
            ObjectGraphics = Graphics.FromImage(MapPictureBox.Image)

            For Each row As DataGridViewRow In GetGrid6.SelectedRows
                ' Columns 0 and 1 hold the world X and Y, and Val reads a leading number, so text
                ' that is not a number gives 0. Dividing by 100, and negating Y, maps world units
                ' to pixels. For example, X 12800 and Y -6400 put a 3 by 3 square at pixel (128,
                ' 64).
                iposx = Val(GetGrid6(0, row.Index).Value)
                iposy = Val(GetGrid6(1, row.Index).Value)
                ObjectGraphics.FillRectangle(Brushes.Yellow, New Rectangle(Math.Round(iposx / 100), Math.Round(iposy / (-100)), 3, 3))
            Next
            LastSelectionCount = GetGrid6.SelectedRows.Count
            ObjectGraphics.Dispose()

            ' Refresh is needed because drawing into the Image does not repaint the control by
            ' itself.
            MapPictureBox.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the marker layer from scratch by painting every grid row red on a fresh minimap
    ''' copy. It does not refresh the picture box, so the caller must do that, as
    ''' ObjectsData_SelectionChanged does.
    ''' </summary>
    Public Sub SelectObjects()
        Dim iposx, iposy As Double
        GetGrid6.PerformLayout()
        ' The old image is disposed once replaced so its GDI+ resources are freed; GetImage sizes
        ' the blank image for a missing overlay from it.
        Dim shown As Image = MapPictureBox.Image
        MapPictureBox.Image = GetImage(MinimapBitmap, True)
        shown.Dispose()

        ObjectGraphics = Graphics.FromImage(MapPictureBox.Image)
        For Each row As DataGridViewRow In GetGrid6.Rows
            iposx = Val(GetGrid6(0, row.Index).Value)
            iposy = Val(GetGrid6(1, row.Index).Value)
            ObjectGraphics.FillRectangle(Brushes.Red, New Rectangle(Math.Round(iposx / 100), Math.Round(iposy / (-100)), 3, 3))
        Next
        ObjectGraphics.Dispose()
    End Sub
    Private Sub OnUserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles MapGrid.UserDeletingRow
        ' Every grid's row deletion goes through the same DeleteRows call. e.Cancel is never set
        ' here, so the grid still removes the row after DeleteRows returns.
        DeleteRows()
    End Sub
    Private Sub RowDeleteConfirmed(sender As Object, e As DataGridViewRowCancelEventArgs) Handles GetDataGridView1.UserDeletingRow
        DeleteRows()
    End Sub
    Private Sub RowDeleteAlternate(sender As Object, e As DataGridViewRowCancelEventArgs) Handles GetDataGridView2.UserDeletingRow
        DeleteRows()
    End Sub
    Private Sub RowDeleteFallback(sender As Object, e As DataGridViewRowCancelEventArgs) Handles GetDataGridView3.UserDeletingRow
        DeleteRows()
    End Sub
    Private Sub RowDeleteRequested(sender As Object, e As DataGridViewRowCancelEventArgs) Handles GetDataGridView4.UserDeletingRow
        DeleteRows()
    End Sub
#End Region

#Region "WorldEditor Import"
    Private Sub SaveRecoloredMap(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If IsMapLoaded And TileBitmap IsNot Nothing Then
            ' The form stays disabled while the dialog and pixel loop run. It is re-enabled after
            ' the Catch, so a logged error does not leave it locked.
            Enabled = False
            Try
                OpenDialog.Filter = String.Empty
                SaveDialog.FileName = StringDecryptor.DecryptString(-596712421)
                SaveDialog.InitialDirectory = 0
                If SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The recolouring runs on a copy, so TileBitmap keeps its terrain codes after
                    ' export.
                    Dim BmpOldImage As New Bitmap(TileBitmap)
                    Dim CreateBmpColors As New BitmapLocker(BmpOldImage)
                    CreateBmpColors.LockBits()
                    Dim BmpColor, iposx, iposy As Integer
                    For iposy = 0 To TileBitmap.Height - 1
                        For iposx = 0 To TileBitmap.Width - 1
                            ' Terrain codes are read from the red channel only. Codes 5 and 6 both
                            ' become the first export colour, 8 and 9 the second, and 14 the
                            ' third, and every other pixel keeps its colour.
                            BmpColor = CreateBmpColors.getColor(iposx, iposy).R
                            If BmpColor = 5 Or BmpColor = 6 Then
                                CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(-10377962))
                            ElseIf BmpColor = 8 Or BmpColor = 9 Then
                                CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(-9807804))
                            ElseIf BmpColor = 14 Then
                                CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(-791191))
                            End If
                        Next
                    Next
                    CreateBmpColors.UnlockBits(True)
                    BmpOldImage.Save(SaveDialog.FileName)
                    BmpOldImage.Dispose()
                End If
            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
            Enabled = True
        End If
    End Sub
    Private Sub LoadRecoloredMap(sender As Object, e As EventArgs) Handles TilekolorpngrawToolStripMenuItem.Click
        If IsMapLoaded And TileBitmap IsNot Nothing Then
            Enabled = False
            Try
                OpenDialog.Filter = String.Empty
                OpenDialog.FileName = StringDecryptor.DecryptString(-596712421)
                OpenDialog.InitialDirectory = 0
                If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim BmpNewImage As New Bitmap(OpenDialog.FileName)
                    ' The imported image must be exactly the size of TileBitmap. Otherwise the
                    ' mismatch is logged and TileBitmap stays unchanged.
                    If BmpNewImage.Size <> TileBitmap.Size Then
                        AddErrorLog(StringDecryptor.DecryptString(-596712401))
                    Else
                        Dim CreateBmpColors As New BitmapLocker(BmpNewImage)
                        CreateBmpColors.LockBits()
                        Dim BmpColor, iposx, iposy As Integer
                        For iposy = 0 To TileBitmap.Height - 1
                            For iposx = 0 To TileBitmap.Width - 1
                                ' Matching uses the full ARGB value, so only pixels in exactly one
                                ' of the three export colours are converted back, and all others
                                ' pass through unchanged.
                                BmpColor = CreateBmpColors.getColor(iposx, iposy).ToArgb
                                If BmpColor = -10377962 Then
                                    ' Because the export merged codes 5 and 6, the import cannot
                                    ' recover which one a pixel was. GetRandom(1, 3) returns 1 or
                                    ' 2, so each such pixel gets 5 or 6 with equal odds, and 8 or
                                    ' 9 likewise. Code 14 comes back exactly.
                                    If GetRandom(1, 3) = 1 Then
                                        CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(5, 5, 5))
                                    Else
                                        CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(6, 6, 6))
                                    End If
                                ElseIf BmpColor = -9807804 Then
                                    If GetRandom(1, 3) = 1 Then
                                        CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(8, 8, 8))
                                    Else
                                        CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(9, 9, 9))
                                    End If
                                ElseIf BmpColor = -791191 Then
                                    CreateBmpColors.SetPixel(iposx, iposy, Color.FromArgb(14, 14, 14))
                                End If
                            Next
                        Next
                        CreateBmpColors.UnlockBits(True)
                        ' TileBitmap is replaced only after every pixel has been converted.
                        TileBitmap = New Bitmap(BmpNewImage)
                    End If
                    ' Disposing the file's bitmap releases the file.
                    BmpNewImage.Dispose()
                End If
            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
            Enabled = True
        End If
    End Sub
#End Region

#Region "WorldEditor heightmap Paste"
    Private Sub ClampCellValue(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        If IsMapLoaded Then
            Try
                If e.ColumnIndex = 0 Then
                    ' Column 0 is a label column, and any edit there is overwritten with the fixed
                    ' prefix plus the 1-based row number. For example, row index 4 gets 5.
                    DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value = StringDecryptor.DecryptString(-596709874) & e.RowIndex + 1
                Else
                    ' Other cells are clamped to 0 through 255. The comparison is late-bound on
                    ' the cell's Object value, so text that cannot be compared throws and is
                    ' logged by the Catch.
                    If DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value > 255 Then DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value = 255
                    If DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value < 0 Then DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value = 0
                End If
            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
        End If
    End Sub
#End Region

#Region "WorldEditor update na mapie"
    Private Sub DrawCurrentCellMarker(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        If IsMapLoaded Then
            Try
                'Plik mapy
                Dim shown As Image = MapPictureBox.Image
                MapPictureBox.Image = GetImage(MinimapBitmap, True)
                shown.Dispose()

                'Ramka
                Dim TMapGr As Graphics = Graphics.FromImage(MapPictureBox.Image)

                Using RedPen As New Pen(Brushes.Red, 2)
                    ' Column 0 is the label column, so data column c maps to x = (c - 1) * 256.
                    ' Each cell covers a 256-pixel square. For example, column 2, row 1 frames the
                    ' square at (256, 256).
                    TMapGr.DrawRectangle(RedPen, New Rectangle(Me.DataGridView1.CurrentCell.ColumnIndex * 256 - 256, Me.DataGridView1.CurrentCell.RowIndex * 256, 256, 256))
                End Using
                TMapGr.Dispose()

            Catch ex As Exception
                AddErrorLog(ex.Message)
            End Try
        End If

    End Sub
#End Region


#Region "Mapa skalowanie zdjecia i picture box"
    Private Sub OnScaleCheckChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            ' In fit mode the scale slider has no effect, so it is disabled until the check box is
            ' cleared.
            SetTrackBar1.Enabled = False
        Else
            SetTrackBar1.Enabled = True
        End If
        SizeMapPictureBox()
    End Sub

    Sub SizeMapPictureBox()
        ' Fit mode applies only when tab 1 is not selected. It fills ToolPanel less 10 pixels, and
        ' otherwise the box is the image size times Skala. For example, a 512-pixel image at
        ' slider value 3 becomes 768 pixels.
        If CheckBox2.Checked And Not MainTabs.SelectedIndex = 1 Then
            MapPictureBox.Width = ToolPanel.Width - 10
            MapPictureBox.Height = ToolPanel.Height - 10
        Else
            If MapPictureBox.Image IsNot Nothing And IsMapLoaded Then
                MapPictureBox.Size = New Size(MapPictureBox.Image.Width * Skala(), MapPictureBox.Image.Height * Skala())
            End If
        End If
    End Sub
    Private Sub OnPicSizeChanged(sender As Object, e As EventArgs) Handles Me.Resize
        If IsMapLoaded Then SizeMapPictureBox()
    End Sub

    Private Sub SetBlackBrush(sender As Object, e As EventArgs) Handles RadioButton8.Click
        ' The chosen brush is kept in GrayBrush for later drawing, and the white option below sets
        ' the same field.
        GrayBrush = Brushes.Black
    End Sub

    Private Sub SetWhiteBrush(sender As Object, e As EventArgs) Handles RadioButton7.Click
        GrayBrush = Brushes.White
    End Sub
#End Region

#Region "Losowe liczby"
    Function GetRandom(
          ByVal Min As Integer,
          ByVal Max As Integer
    ) As Integer
        ' Static keeps one Random instance across calls, so calls made in quick succession are not
        ' seeded alike.
        Static _random As System.Random = New System.Random()
        ' Max is exclusive, so GetRandom(1, 3) yields only 1 or 2.
        Return _random.Next(Min, Max)
    End Function
#End Region

#Region "Skala minimap"

    Function Skala()
        ' Slider steps are halves, so value 1 gives 0.5 and value 4 gives 2. The function is
        ' untyped, so callers receive the quotient as an Object holding a Double.
        Return SetTrackBar1.Value / 2
    End Function
#End Region
End Class
