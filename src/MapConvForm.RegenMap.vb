' Plots spawn points as dots on a copy of the minimap, adds new points at the mouse position,
' paints brush strokes onto an overlay image and loads spawn-list text files into grids.
' Mouse-move stores the map coordinate in TextBoxPosX and TextBoxPosY, and the click and add
' handlers read those text boxes, so the move handler must run before a click. Painting draws
' through AppGlobals.SourceGraphics, which LoadMapImage or LoadOverlayImage must create first.
' Each grid is tied to an inner tab index and a brush, and this pairing is repeated in
' LoadRegenMap, SelectedDataGrid and DodajKord.
Imports System.IO

Partial Public Class MapConvForm
    Inherits Form


#Region "Regen Procedures"
    ''' <summary>
    ''' Acts only once a map is loaded, and adds a spawn point at the coordinates the mouse-move
    ''' handler last wrote.
    ''' </summary>
    Sub AddRegen_Btn() Handles GetButton1.Click
        If AppGlobals.IsMapLoaded Then DodajKord()
    End Sub

    ''' <summary>
    ''' Redraws from a fresh copy of the minimap, so dots from earlier passes disappear, then draws
    ''' the grid of the selected inner tab, or all five grids for index 5. Errors are logged and not
    ''' rethrown.
    ''' </summary>
    Sub LoadRegenMap()
        If AppGlobals.MinimapBitmap Is Nothing Then Exit Sub
        Try
            ' If the box has no image yet, Dispose throws and the Catch logs it, so nothing is
            ' drawn on that call.
            MapPictureBox.Image.Dispose()
            MapPictureBox.Image = GetImage(AppGlobals.MinimapBitmap, True)
            CheckBox2.Checked = False
            SizeMapPictureBox()

            Select Case GetTabControl1.SelectedIndex
                Case 0
                    SelectAllMobs(AppGlobals.RedBrush, MapGrid)
                Case 1
                    SelectAllMobs(AppGlobals.LightGreenBrush, GetDataGridView1)
                Case 2
                    SelectAllMobs(AppGlobals.LightGrayBrush, GetDataGridView2)
                Case 3
                    SelectAllMobs(AppGlobals.DeepPinkBrush, GetDataGridView3)
                Case 4
                    ' The town grid goes through SelectAllMobs2, which never applies the random
                    ' spread, even when GetCheckBox1 is checked.
                    SelectAllMobs2(AppGlobals.BlueBrush, GetDataGridView4)
                Case 5
                    SelectAllMobs(AppGlobals.RedBrush, MapGrid)
                    SelectAllMobs(AppGlobals.LightGreenBrush, GetDataGridView1)
                    SelectAllMobs(AppGlobals.LightGrayBrush, GetDataGridView2)
                    SelectAllMobs(AppGlobals.DeepPinkBrush, GetDataGridView3)
                    SelectAllMobs2(AppGlobals.BlueBrush, GetDataGridView4)
            End Select
            SelectedDataGrid().PerformLayout()
        Catch ex As Exception
            AddErrorLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any index outside 0 to 4, including 5, returns GetDataGridView5, which is the grid DodajKord
    ''' fills with every added point.
    ''' </summary>
    Function SelectedDataGrid() As DataGridView
        Select Case GetTabControl1.SelectedIndex
            Case 0
                Return MapGrid
            Case 1
                Return GetDataGridView1
            Case 2
                Return GetDataGridView2
            Case 3
                Return GetDataGridView3
            Case 4
                Return GetDataGridView4
            Case Else
                Return GetDataGridView5
        End Select
    End Function


    ''' <summary>
    ''' Draws one dot per row, with column 1 as X and column 2 as Y. When GetCheckBox1 is checked,
    ''' each dot is shifted by GetRandom between minus and plus column 3 on X, and the same with
    ''' column 4 on Y. For example, X=100 and column 3 = 10 give 100 + GetRandom(-10, 10). One Try
    ''' wraps the whole loop, so a bad cell silently stops drawing the rows after it.
    ''' </summary>
    Sub SelectAllMobs(ByVal Kolor As Brush, ByVal Regen As DataGridView)
        Try
            Dim Los, Los2, I As Integer
            Dim Dr As DataGridViewRow
            If GetCheckBox1.Checked Then
                For Each Dr In Regen.Rows
                    ' Cell values are Objects, and the negation and addition rely on late-bound
                    ' conversion of whatever the cell holds.
                    Los = GetRandom(Regen(3, Dr.Index).Value * -1, Regen(3, Dr.Index).Value)
                    Los2 = GetRandom(Regen(4, Dr.Index).Value * -1, Regen(4, Dr.Index).Value)
                    DoDot(Regen(1, Dr.Index).Value + Los, Regen(2, Dr.Index).Value + Los2, Kolor)
                Next
            Else
                For I = 0 To Regen.RowCount - 1
                    DoDot(Regen.Item(1, I).Value, Regen.Item(2, I).Value, Kolor)
                Next
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Does the same as the unchecked branch of SelectAllMobs, but both parameters are Object, so
    ''' RowCount, Item and the Brush argument are resolved at run time.
    ''' </summary>
    Sub SelectAllMobs2(ByVal Kolor As Object, ByVal Regen As Object)
        Try
            Dim I As Integer
            For I = 0 To Regen.RowCount - 1
                DoDot(Regen.Item(1, I).Value, Regen.Item(2, I).Value, Kolor)
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Picks the grid and brush of the inner tab. Index 5 matches no case and keeps the MapGrid and
    ''' RedBrush defaults. It draws the dots, then appends the same row to that grid and to
    ''' GetDataGridView5.
    ''' </summary>
    Sub DodajKord()
        Try
            Dim Kolor As Brush = AppGlobals.RedBrush
            Dim Regen As DataGridView = MapGrid
            Select Case GetTabControl1.SelectedIndex
                Case 0
                    Regen = MapGrid
                    Kolor = AppGlobals.RedBrush
                Case 1
                    Regen = GetDataGridView1
                    Kolor = AppGlobals.LightGreenBrush
                Case 2
                    Regen = GetDataGridView2
                    Kolor = AppGlobals.LightGrayBrush
                Case 3
                    Regen = GetDataGridView3
                    Kolor = AppGlobals.DeepPinkBrush
                Case 4
                    Regen = GetDataGridView4
                    Kolor = AppGlobals.BlueBrush
            End Select

            Dim Los, Los2, I As Integer
            If GetCheckBox1.Checked Then
                ' Scatter mode draws HeightUpDown.Value dots within ±IterationUpDown on X and
                ' ±LimitUpDown on Y. These are the same values stored as columns 3 and 4, which
                ' SelectAllMobs later reads as the spread.
                For I = 0 To HeightUpDown.Value - 1
                    Los = GetRandom(IterationUpDown.Value * -1, IterationUpDown.Value)
                    Los2 = GetRandom(LimitUpDown.Value * -1, LimitUpDown.Value)
                    ' VB's + on a String and an Integer converts the string to a number and adds,
                    ' so "120" + 5 gives 125 rather than "1205".
                    DoDot(TextBoxPosX.Text + Los, TextBoxPosY.Text + Los2, Kolor)
                Next
            Else
                DoDot(TextBoxPosX.Text, TextBoxPosY.Text, Kolor)
            End If
            MapPictureBox.Refresh()
            ' Column order is type, X, Y, X spread, Y spread, 0, offset, scale, 100, height and
            ' width. Columns 1 to 4 must stay in these positions for SelectAllMobs to redraw the
            ' point.
            Regen.Rows.Add(RegenType(UnitComboBox.Text), TextBoxPosX.Text, TextBoxPosY.Text, IterationUpDown.Text, LimitUpDown.Text, 0, OffsetUpDown.Text, ScaleUpDown.Text + "", 100, HeightUpDown.Text, WidthUpDown.Text)
            ' The duplicate row makes GetDataGridView5 collect every added point, whatever the
            ' tab.
            GetDataGridView5.Rows.Add(RegenType(UnitComboBox.Text), TextBoxPosX.Text, TextBoxPosY.Text, IterationUpDown.Text, LimitUpDown.Text, 0, OffsetUpDown.Text, ScaleUpDown.Text + "", 100, HeightUpDown.Text, WidthUpDown.Text)
        Catch ex As Exception
            AddErrorLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens and disposes a Graphics for each dot, so the image is never left holding one. The 5×5
    ''' rectangle starts 4 pixels up and left, so for (100, 50) it covers 96 to 100 and 46 to 50.
    ''' The dot therefore sits up-left of the point, and callers must refresh the box to show it.
    ''' </summary>
    Sub DoDot(ByVal x2 As Integer, ByVal y2 As Integer, ByVal kolor As Brush)
        AppGlobals.RegenDotGraphics = Graphics.FromImage(MapPictureBox.Image)
        AppGlobals.RegenDotGraphics.FillEllipse(kolor, New Rectangle(x2 - 4, y2 - 4, 5, 5))
        AppGlobals.RegenDotGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Matching is case-sensitive and covers three labels; any other text is returned unchanged as
    ''' the type.
    ''' </summary>
    Function RegenType(ByVal name As String) As String
        If name = "Metin" Then
            name = "METIN"
        ElseIf name = "Stone" Then
            name = "STONE"
        ElseIf name = "Npc" Then
            name = "NPC_POSITION"
        End If

        Return name
    End Function

#End Region

#Region "MapMouse"

    ''' <summary>
    ''' Main tab 1 adds a spawn point. Tab 2 paints a circle of diameter GetNumericUpDown2 centred
    ''' on the position. Tab 5 paints at half the coordinates with diameter NumericUpDown10.
    ''' Painting throws if SourceGraphics has not been created yet.
    ''' </summary>
    Private Sub PaintBrushOnClick(ByVal e As Object, ByVal x As MouseEventArgs) Handles MapPictureBox.MouseClick
        If AppGlobals.IsMapLoaded Then
            If MainTabs.SelectedIndex = 1 Then
                DodajKord()
            ElseIf MainTabs.SelectedIndex = 2 Then
                ' The text boxes are Strings, and subtracting a Decimal converts them to numbers,
                ' so X=100 with size 20 gives a rectangle at 90 of width 20.
                AppGlobals.SourceGraphics.FillEllipse(AppGlobals.GrayBrush, New Rectangle(TextBoxPosX.Text - GetNumericUpDown2.Value / 2, TextBoxPosY.Text - GetNumericUpDown2.Value / 2, GetNumericUpDown2.Value, GetNumericUpDown2.Value))
                GetPictureBox1.Refresh()
            ElseIf MainTabs.SelectedIndex = 5 Then
                AppGlobals.SourceGraphics.FillEllipse(AppGlobals.GrayBrush, New Rectangle(TextBoxPosX.Text / 2 - NumericUpDown10.Value / 2, TextBoxPosY.Text / 2 - NumericUpDown10.Value / 2, NumericUpDown10.Value, NumericUpDown10.Value))
                PictureBox4.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Divides the box pixel by Skala() to get the map coordinate; at Skala() = 2 a mouse X of 240
    ''' stores 120. A fractional result such as 120.5 is stored as text and rounded later when
    ''' passed to an Integer parameter.
    ''' </summary>
    Private Sub UpdateCursorOnMove(ByVal e As Object, ByVal x As MouseEventArgs) Handles MapPictureBox.MouseMove
        If AppGlobals.IsMapLoaded Then
            TextBoxPosX.Text = x.X / Skala()
            TextBoxPosY.Text = x.Y / Skala()
            InfoToolLabel.Text = TextBoxPosX.Text & ", " & TextBoxPosY.Text
            If MainTabs.SelectedIndex = 2 Then
                ' Scrolls GetPictureBox1 inside GetPanel1 so the point lands at the panel centre.
                ' The overlay is drawn at twice the map coordinates, so X=100 with a panel width
                ' of 400 gives Left = -(200 - 194) = -6.
                GetPictureBox1.Left = (TextBoxPosX.Text * 2 - (GetPanel1.Width / 2 - 6)) * -1
                GetPictureBox1.Top = (TextBoxPosY.Text * 2 - (GetPanel1.Height / 2 - 6)) * -1
                ' IsDrawing is only true between BeginDrawing and EndDrawing, so dragging
                ' paints only while the button is held.
                If AppGlobals.IsDrawing Then
                    AppGlobals.SourceGraphics.FillEllipse(AppGlobals.GrayBrush, New Rectangle(TextBoxPosX.Text - GetNumericUpDown2.Value / 2, TextBoxPosY.Text - GetNumericUpDown2.Value / 2, GetNumericUpDown2.Value, GetNumericUpDown2.Value))
                    GetPictureBox1.Refresh()
                End If
            End If
            If MainTabs.SelectedIndex = 5 Then
                ' This is the same centring for PictureBox4, but at half the map coordinates
                ' instead of double.
                PictureBox4.Left = (TextBoxPosX.Text / 2 - (GetPanel1.Width / 2 - 6)) * -1
                PictureBox4.Top = (TextBoxPosY.Text / 2 - (GetPanel1.Height / 2 - 6)) * -1
                If AppGlobals.IsDrawing Then
                    AppGlobals.SourceGraphics.FillEllipse(AppGlobals.GrayBrush, New Rectangle(TextBoxPosX.Text / 2 - NumericUpDown10.Value / 2, TextBoxPosY.Text / 2 - NumericUpDown10.Value / 2, NumericUpDown10.Value, NumericUpDown10.Value))
                    PictureBox4.Refresh()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the cursor from a bitmap 2 pixels larger than the ellipse so the 1-pixel outline is
    ''' not clipped. Tab 1 shows the spawn spread as twice the spread times SetTrackBar1, and tabs 2
    ''' and 5 show the brush size times Skala().
    ''' </summary>
    Private Sub UpdateCursorShape(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapPictureBox.MouseEnter
        If MainTabs.SelectedIndex = 1 Then
            Dim cursorWidth As Integer = IterationUpDown.Value * SetTrackBar1.Value * 2
            Dim cursorHeight As Integer = LimitUpDown.Value * SetTrackBar1.Value * 2
            Dim cursorImage = New Bitmap(cursorWidth + 2, cursorHeight + 2)
            Dim g As Graphics = Graphics.FromImage(cursorImage)
            g.DrawEllipse(New Pen(Color.Red, 1), New Rectangle(0, 0, cursorWidth, cursorHeight))
            Cursor = New Cursor(cursorImage.GetHicon)
        ElseIf MainTabs.SelectedIndex = 2 Or MainTabs.SelectedIndex = 5 Then
            Dim brushSize As Integer
            If MainTabs.SelectedIndex = 2 Then
                brushSize = GetNumericUpDown2.Value * Skala()
            Else
                brushSize = NumericUpDown10.Value * Skala()
            End If
            Dim cursorImage = New Bitmap(brushSize + 2, brushSize + 2)
            Dim g As Graphics = Graphics.FromImage(cursorImage)
            g.DrawEllipse(New Pen(Color.Red, 1), New Rectangle(1, 1, brushSize, brushSize))
            Cursor = New Cursor(cursorImage.GetHicon)
        End If
    End Sub

    ''' <summary>
    ''' Restores the default cursor that UpdateCursorShape replaced on entry.
    ''' </summary>
    Private Sub ResetCursor(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapPictureBox.MouseLeave
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' IsDrawing stays true only while a button is held over the map, and the move handler reads it
    ''' to paint while dragging.
    ''' </summary>
    Private Sub BeginDrawing(ByVal e As Object, ByVal x As MouseEventArgs) Handles MapPictureBox.MouseDown
        AppGlobals.IsDrawing = True
    End Sub

    Private Sub EndDrawing(ByVal e As Object, ByVal x As MouseEventArgs) Handles MapPictureBox.MouseUp
        AppGlobals.IsDrawing = False
    End Sub

    ''' <summary>
    ''' Each of the four radio handlers overwrites the same GrayBrush field, so it holds whichever
    ''' colour was picked last, and both painting tabs use it.
    ''' </summary>
    Private Sub UseGrayBrush(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRadioButton4.Click
        AppGlobals.GrayBrush = Brushes.Gray
    End Sub

    Private Sub UseGreenBrush(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRadioButton3.Click
        AppGlobals.GrayBrush = Brushes.Green
    End Sub

    Private Sub UseBlueBrush(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRadioButton1.Click
        AppGlobals.GrayBrush = Brushes.Blue
    End Sub

    Private Sub UseYellowBrush(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRadioButton2.Click
        AppGlobals.GrayBrush = Brushes.Yellow
    End Sub

#End Region

#Region "Menu Func"

    ''' <summary>
    ''' This handler is guarded on AttrBitmap rather than MinimapBitmap. It disables the form while
    ''' it works and re-enables it afterwards, because the Catch logs the error instead of
    ''' rethrowing.
    ''' </summary>
    Private Sub LoadMapImage(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetButton3.Click
        If AppGlobals.AttrBitmap Is Nothing Then Exit Sub
        Me.Enabled = False
        Try
            MapPictureBox.Image = GetImage(AppGlobals.MinimapBitmap, True)
            ' Sizing by Skala() keeps the box pixel-aligned with the divide in UpdateCursorOnMove.
            MapPictureBox.Size = New Size(MapPictureBox.Image.Width * Skala(), MapPictureBox.Image.Height * Skala())
            GetPictureBox1.Image = DoColorAttribute(AppGlobals.AttrBitmap, True)
            ' The overlay is twice the attribute bitmap's size, which matches the ×2 centring in
            ' UpdateCursorOnMove.
            GetPictureBox1.Size = New Size(AppGlobals.AttrBitmap.Width * 2, AppGlobals.AttrBitmap.Height * 2)
            ' SourceGraphics must be recreated whenever GetPictureBox1.Image is replaced;
            ' otherwise strokes go into the old image.
            AppGlobals.SourceGraphics = Graphics.FromImage(GetPictureBox1.Image)
        Catch err As Exception
            AddErrorLog(err.Message)
        End Try
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves the painted overlay only when a map is loaded and an overlay exists.
    ''' </summary>
    Private Sub SaveOverlayImage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetButton6.Click
        If AppGlobals.IsMapLoaded And Not GetPictureBox1.Image Is Nothing Then
            'File browser settings (png files only + optional filename)
            AppGlobals.SaveDialog.FileName = "AtributeImg" 'optional filename
            AppGlobals.SaveDialog.Filter = "Bitmap|*.png" 'only png files
            AppGlobals.SaveDialog.InitialDirectory = 0
            If AppGlobals.SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Enabled = False
                GetPictureBox1.Image.Save(AppGlobals.SaveDialog.FileName)
                Me.Enabled = True
            End If
        End If
    End Sub

    'open atribute image
    Private Sub LoadOverlayImage(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetButton5.Click
        If Not AppGlobals.IsMapLoaded Then Exit Sub
        'File browser settings (png files only + optional filename)
        AppGlobals.OpenDialog.FileName = "AtributeImg" 'optional filename
        AppGlobals.OpenDialog.Filter = "Bitmap|*.png" 'only png files
        AppGlobals.OpenDialog.InitialDirectory = 0
        If AppGlobals.OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A copy, so the file is not held open and can be saved over; painting then goes
            ' into it.
            GetPictureBox1.Image = LoadImageFile(AppGlobals.OpenDialog.FileName)
            ' Rebinding here points later strokes at the newly loaded image instead of the
            ' replaced one.
            AppGlobals.SourceGraphics = Graphics.FromImage(GetPictureBox1.Image)
        End If
    End Sub

    'read atribute img
    Private Sub CaptureMapColors(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetButton4.Click
        ' The result is stored in AttrBitmap, which LoadMapImage converts back with True on its
        ' next run. Here False is passed instead.
        If Not GetPictureBox1.Image Is Nothing Then
            Me.Enabled = False
            AppGlobals.AttrBitmap = DoColorAttribute(GetPictureBox1.Image, False)
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each menu item binds a fixed file name to one grid, in the same order as inner tabs 0 to 3
    ''' in LoadRegenMap.
    ''' </summary>
    Private Sub LoadFirstMobFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem7.Click
        LoadRegenFile("monster.txt", MapGrid)
    End Sub

    Private Sub LoadSecondMobFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem8.Click
        LoadRegenFile("metin.txt", GetDataGridView1)
    End Sub

    Private Sub LoadThirdMobFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem9.Click
        LoadRegenFile("stone.txt", GetDataGridView2)
    End Sub

    Private Sub LoadFourthMobFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem10.Click
        LoadRegenFile("boss.txt", GetDataGridView3)
    End Sub

    Private Sub LoadTownFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem11.Click
        LoadRegenFileTown("city.txt")
    End Sub

#End Region

    ''' <summary>
    ''' The dialog filter allows only the exact file name, and the chosen folder is stored in
    ''' RegenFolder. Cancelling keeps the grid. After OK the grid is cleared before the existence
    ''' check, so if the named file is absent from that folder the grid is left empty. The map is
    ''' redrawn only while main tab 1 is shown.
    ''' </summary>
    Sub LoadRegenFile(ByVal RegenFileName As String, ByVal Table As DataGridView)
        If Not AppGlobals.IsMapLoaded Then Exit Sub
        Try
            AppGlobals.OpenDialog.FileName = RegenFileName
            AppGlobals.OpenDialog.Filter = RegenFileName & "|" & RegenFileName
            If AppGlobals.OpenDialog.ShowDialog = DialogResult.OK Then
                AppGlobals.RegenFolder = System.IO.Path.GetDirectoryName(AppGlobals.OpenDialog.FileName)
                Table.Rows.Clear()
                If File.Exists(AppGlobals.RegenFolder & BackSlash & RegenFileName) Then
                    LoadRegenFromFile(File.ReadAllLines(AppGlobals.RegenFolder & BackSlash & RegenFileName), Table)
                    If MainTabs.SelectedIndex = 1 Then LoadRegenMap()
                End If
            End If
        Catch ex As Exception
            AddErrorLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same flow for the town file. It always fills GetDataGridView4 and parses with
    ''' LoadRegenFromFileTown.
    ''' </summary>
    Sub LoadRegenFileTown(ByVal RegenFileName As String)
        If Not AppGlobals.IsMapLoaded Then Exit Sub
        Try
            AppGlobals.OpenDialog.FileName = RegenFileName
            AppGlobals.OpenDialog.Filter = RegenFileName & "|" & RegenFileName
            If AppGlobals.OpenDialog.ShowDialog = DialogResult.OK Then
                AppGlobals.RegenFolder = System.IO.Path.GetDirectoryName(AppGlobals.OpenDialog.FileName)
                GetDataGridView4.Rows.Clear()
                If File.Exists(AppGlobals.RegenFolder & BackSlash & RegenFileName) Then
                    LoadRegenFromFileTown(File.ReadAllLines(AppGlobals.RegenFolder & BackSlash & RegenFileName))
                    If MainTabs.SelectedIndex = 1 Then LoadRegenMap()
                End If
            End If
        Catch ex As Exception
            AddErrorLog(ex.Message)
        End Try
    End Sub

End Class
