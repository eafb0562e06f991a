Imports System.IO

''' <summary>The regen tab: load, save, clear, add, delete and draw the spawn lists.</summary>
Public Class RegenTests
    ''' <summary>
    ''' One full regen row of 11 tab-separated fields; its y value of 20 is the field the tests
    ''' check after a load or a save.
    ''' </summary>
    Private Shared ReadOnly Row As String = String.Join(vbTab, {"m", "10", "20", "1", "2", "0", "0", "0", "100", "1", "1"})

    <Fact>
    Public Sub LoadOneListSkipsCommentsAndShortLines()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       Dim folder = NewFolder()
                       ' The '#' line and the two-field line are both skipped, so only the full
                       ' row is loaded.
                       File.WriteAllLines(folder & "/monster.txt", {"# header", Row, "short" & vbTab & "line"})
                       Answer(folder & "/monster.txt")
                       main.GetToolStripMenuItem7.PerformClick()
                       Assert.Equal(1, main.MapGrid.RowCount)
                       Assert.Equal("20", main.MapGrid(2, 0).Value)
                       ' Each loaded row is also copied into the all list.
                       Assert.Equal(1, main.GetDataGridView5.RowCount)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LoadAllListsFromAFolder()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' Loading a folder first empties every list, so this old row must be gone
                       ' afterwards.
                       main.MapGrid.Rows.Add("old", "1", "1", "1", "1", "0", "0", "0", "0", "0", "0")
                       Dim folder = NewFolder()
                       File.WriteAllLines(folder & "/mobregen_quest.txt", {Row})
                       ' Only the "30 40" line is taken as a town; the comment line and the
                       ' one-word line are skipped.
                       File.WriteAllLines(folder & "/regen.txt", {"// town", "30 40", "bad"})
                       AppGlobals.FolderDialog.SelectedPath = folder
                       Answer("ok")
                       main.ToolStripMenuItem6.PerformClick()
                       Assert.Equal(0, main.MapGrid.RowCount)
                       ' mobregen_quest.txt fills the second list, not the first.
                       Assert.Equal("20", main.GetDataGridView1(2, 0).Value)
                       Assert.Equal(1, main.GetDataGridView4.RowCount)
                       Assert.Equal("40", main.GetDataGridView4(2, 0).Value)
                       Assert.True(main.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveOneListNeedsMoreThanOneRowAndOffersTheNameTheFolderLoadReads()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       ' With no rows to save, each save item still offers its file name, and that
                       ' name is the one the folder load reads for the same list.
                       For Each save In {Tuple.Create(main.GetToolStripMenuItem13, "mobregen.txt"), Tuple.Create(main.GetToolStripMenuItem14, "mobregen_quest.txt"), Tuple.Create(main.GetToolStripMenuItem15, "mobregen_vehicle.txt")}
                           Answer()
                           save.Item1.PerformClick()
                           Assert.Equal(save.Item2, AppGlobals.SaveDialog.FileName)
                       Next
                       Dim file1 = NewFolder() & "/regen.txt"
                       ' A single row is not enough to save, so nothing is written.
                       main.MapGrid.Rows.Add(Row.Split(CChar(vbTab)))
                       Answer(file1)
                       main.GetToolStripMenuItem13.PerformClick()
                       Assert.False(File.Exists(file1))
                       main.MapGrid.Rows.Add("n;x", "5", "6", "1", "2", "0", "0", "0", "100", "1", "1")
                       Answer(file1)
                       main.GetToolStripMenuItem13.PerformClick()
                       Dim lines = File.ReadAllLines(file1)
                       Assert.Equal("regen = [", lines(0))
                       ' Each row's fields are written tab-separated with a trailing tab, and a
                       ' ';' in a name is written as '='.
                       Assert.Equal(Row & vbTab, lines(2))
                       Assert.StartsWith("n=x" & vbTab & "5", lines(3))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveAllListsWritesTheFilledOnesAndReadsBack()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.GetDataGridView1.Rows.Add(Row.Split(CChar(vbTab)))
                       main.GetDataGridView4.Rows.Add("Town", "30", "40", "10", "10", "0", "0", "0", "0")
                       Dim folder = NewFolder()
                       AppGlobals.FolderDialog.SelectedPath = folder
                       Answer("ok")
                       main.GetToolStripMenuItem12.PerformClick()
                       ' trees.txt is not written because its list is empty; only lists that have
                       ' rows get a file.
                       Assert.False(File.Exists(folder & "/trees.txt"))
                       ' The second list is saved as bushes.txt, which starts with an imageregen
                       ' head.
                       Assert.Equal("imageregen = [", File.ReadAllLines(folder & "/bushes.txt")(0))
                       Assert.Equal({"30 40"}, File.ReadAllLines(folder & "/townobjects.txt"))
                       main.MapGrid.Rows.Clear()
                       ' Reading the saved file back skips its head and restores the row, with its
                       ' y of 20.
                       main.LoadRegenFromFile(File.ReadAllLines(folder & "/bushes.txt"), main.MapGrid)
                       Assert.Equal(1, main.MapGrid.RowCount)
                       Assert.Equal("20", main.MapGrid(2, 0).Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesEveryList()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MapGrid.Rows.Add(Row.Split(CChar(vbTab)))
                       main.GetDataGridView5.Rows.Add(Row.Split(CChar(vbTab)))
                       main.MainTabs.SelectedIndex = 1
                       ' On the regen tab this button clears every list, the all list included.
                       main.GetButton8.PerformClick()
                       Assert.Equal(0, main.MapGrid.RowCount)
                       Assert.Equal(0, main.GetDataGridView5.RowCount)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AClickOnTheMapAddsAPointAndDrawsIt()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 1
                       Raise(main.MapPictureBox, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 40, 60, 0))
                       Raise(main.MapPictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 40, 60, 0))
                       Assert.Equal(1, main.MapGrid.RowCount)
                       ' The click adds a row at x 40, y 60, with 5 and 5 in the next two columns,
                       ' and also adds the row to the all list.
                       Assert.Equal({"40", "60", "5", "5"}, Enumerable.Range(1, 4).Select(Function(c) CStr(main.MapGrid(c, 0).Value)))
                       Assert.Equal(1, main.GetDataGridView5.RowCount)
                       ' The point's red mark reaches at least 2 pixels up and to the left of it,
                       ' to (38,58).
                       Assert.Equal(Color.Red.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(38, 58).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddWithScatterDrawsEveryMobWithinTheRange()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 1
                       main.GetTabControl1.SelectedIndex = 1
                       ' Scatter is turned on with a range of 20; the add button takes no
                       ' coordinates, so the point it uses is the pointer's last position,
                       ' (100,100).
                       main.GetCheckBox1.Checked = True
                       main.HeightUpDown.Value = 20
                       Raise(main.MapPictureBox, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 100, 100, 0))
                       Raise(main.MapPictureBox, "OnMouseEnter", EventArgs.Empty)
                       ' Entering the map with this list chosen changes the cursor, and leaving
                       ' the map restores the default.
                       Assert.NotEqual(Cursors.Default, main.Cursor)
                       main.GetButton1.PerformClick()
                       Raise(main.MapPictureBox, "OnMouseLeave", EventArgs.Empty)
                       Assert.Equal(Cursors.Default, main.Cursor)
                       Assert.Equal(1, main.GetDataGridView1.RowCount)
                       Dim map = CType(main.MapPictureBox.Image, Bitmap)
                       Dim green = Color.LightGreen.ToArgb()
                       ' The mobs are drawn as light green dots: more than 25 of them fall in the
                       ' 30 x 30 square from (80,80), and none on row 20, far from the point.
                       Dim dots = Aggregate x In Enumerable.Range(80, 30) From y In Enumerable.Range(80, 30) Where map.GetPixel(x, y).ToArgb() = green Into Count()
                       Assert.True(dots > 25)
                       Assert.Equal(0, Aggregate x In Enumerable.Range(0, 256) Where map.GetPixel(x, 20).ToArgb() = green Into Count())
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRowsButNotFromTheAllList()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 1
                       main.MapGrid.Rows.Add(Row.Split(CChar(vbTab)))
                       main.MapGrid.Rows.Add(Row.Split(CChar(vbTab)))
                       main.GetDataGridView5.Rows.Add(Row.Split(CChar(vbTab)))
                       main.MapGrid.ClearSelection()
                       ' Only row 1 is selected, so the button deletes just that row.
                       main.MapGrid.Rows(1).Selected = True
                       main.GetButton7.PerformClick()
                       Assert.Equal(1, main.MapGrid.RowCount)
                       main.MapGrid.Rows(0).Selected = True
                       ' A user delete of row 0 removes it through the grid's own delete path.
                       Raise(main.MapGrid, "OnUserDeletingRow", New DataGridViewRowCancelEventArgs(main.MapGrid.Rows(0)))
                       Assert.Equal(0, main.MapGrid.RowCount)
                       main.GetTabControl1.SelectedIndex = 5
                       main.GetDataGridView5.Rows(0).Selected = True
                       main.GetButton7.PerformClick()
                       ' On the all tab the button leaves the all list's row in place.
                       Assert.Equal(1, main.GetDataGridView5.RowCount)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EachListIsDrawnInItsColourAndTheAllTabDrawsThemAll()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 1
                       main.MapGrid.Rows.Add("m", "50", "50", "1", "1", "0", "0", "0", "0", "0", "0")
                       main.GetDataGridView4.Rows.Add("Town", "150", "150", "10", "10", "0", "0", "0", "0")
                       ' Tab 4 draws only the towns, in blue, so the first list's red mark at
                       ' (48,48) is absent.
                       main.GetTabControl1.SelectedIndex = 4
                       Dim map = CType(main.MapPictureBox.Image, Bitmap)
                       Assert.Equal(Color.Blue.ToArgb(), map.GetPixel(148, 148).ToArgb())
                       Assert.NotEqual(Color.Red.ToArgb(), map.GetPixel(48, 48).ToArgb())
                       main.GetTabControl1.SelectedIndex = 5
                       map = CType(main.MapPictureBox.Image, Bitmap)
                       ' Tab 5 draws every list, each in its own colour.
                       Assert.Equal(Color.Blue.ToArgb(), map.GetPixel(148, 148).ToArgb())
                       Assert.Equal(Color.Red.ToArgb(), map.GetPixel(48, 48).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub SelectedRowsAreMarkedInYellow()
        OnUiThread(Sub()
                       Dim main = NewMap(1, 1)
                       main.MainTabs.SelectedIndex = 1
                       main.MapGrid.Rows.Add("m", "50", "50", "1", "1", "0", "0", "0", "0", "0", "0")
                       main.MapGrid.ClearSelection()
                       main.MapGrid.Rows(0).Selected = True
                       ' Selecting a row redraws its point in yellow, and clearing the selection
                       ' brings back its list's red.
                       Assert.Equal(Color.Yellow.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(48, 48).ToArgb())
                       main.MapGrid.ClearSelection()
                       Assert.Equal(Color.Red.ToArgb(), CType(main.MapPictureBox.Image, Bitmap).GetPixel(48, 48).ToArgb())
                   End Sub)
    End Sub
End Class
