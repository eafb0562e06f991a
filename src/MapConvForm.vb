Imports System.Text
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MapConvForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until something assigns it. Code that disposes the form's components has to
    ''' allow for that.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are WithEvents so that Handles clauses can attach handlers to them. Assigning a
    ''' new control to one of these fields moves those handlers to the new object and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripMenuItem raises Click on the UI thread. File work started straight from Click
    ''' blocks the message loop, so Timer1 ticks and repaints wait until the handler returns. Work
    ''' that takes seconds belongs in one of the BackgroundWorker fields instead.
    ''' </summary>
    Friend WithEvents SaveMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each export item below is its own field and needs its own handler, or its own entry in a
    ''' shared Handles list. An item added here without that wiring appears in the menu but runs
    ''' nothing when chosen.
    ''' </summary>
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttributesExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeightExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaterExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimapExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadowmapExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadowmapExportRaw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileExport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Enabled or Visible set on a parent menu item governs its whole submenu. While this item is
    ''' disabled its drop-down cannot be opened, so none of the import items under it can be chosen.
    ''' </summary>
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttributesImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeightImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaterImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimapImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadowmapImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadowmapImportRaw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PictureBox does not dispose the Image it replaces. Code that assigns a new Bitmap here has
    ''' to dispose the old one itself, or each swap keeps its GDI+ memory alive until finalization.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These labels only show text. Their Text can be set from code, but like any control only on
    ''' the UI thread.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox holds text, not a number, so code that needs an Integer must parse it and handle
    ''' empty or non-numeric input. For example, Integer.TryParse(" 12 ", n) gives 12, because
    ''' leading and trailing white space are allowed, while "12.5" fails and leaves n at 0.
    ''' </summary>
    Friend WithEvents BasePositionY As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every keystroke and also on each assignment from code. A handler
    ''' attached to it therefore also runs while code fills this box from loaded data.
    ''' </summary>
    Friend WithEvents MapName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is named Environment, so inside this class a bare Environment binds to the
    ''' TextBox and not to System.Environment. Code here needing NewLine or other members of the
    ''' system class has to write System.Environment in full.
    ''' </summary>
    Friend WithEvents Environment As System.Windows.Forms.TextBox
    Friend WithEvents TextureSet As System.Windows.Forms.TextBox
    Friend WithEvents BasePositionX As System.Windows.Forms.TextBox
    Friend WithEvents ViewRadius As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Double.Parse and CDbl read this text with the current culture's decimal separator. "1.5" and
    ''' "1,5" can therefore yield different numbers, or fail, depending on system settings. Parsing
    ''' with CultureInfo.InvariantCulture makes the result the same everywhere.
    ''' </summary>
    Friend WithEvents HeightScale As System.Windows.Forms.TextBox
    Friend WithEvents CellScale As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, and SelectedItem is then Nothing.
    ''' SelectedIndexChanged fires for user picks and also when code sets the index, including
    ''' setting it to -1.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A ToolStripProgressBar is a control, so its Value must be set on the UI thread. Work running
    ''' on a worker thread has to report progress through the worker's ProgressChanged event, or
    ''' marshal the update with Invoke.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' Controls on a TabPage that has not been shown yet may not have window handles. Code that
    ''' relies on a handle for a control on a hidden page, such as calling Invoke on it, should not
    ''' assume one exists.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A ToolStripLabel is a ToolStripItem, not a Control, so it has no InvokeRequired or Invoke of
    ''' its own. A worker thread has to marshal its update through a control that has them, such as
    ''' the form.
    ''' </summary>
    Friend WithEvents Kordy As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Items holds Objects, and the text shown is their ToString unless DisplayMember is set.
    ''' Comparing SelectedItem with a String matches only when the items themselves are strings.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' When AllowUserToAddRows is True, the last row is the empty new-row placeholder: Rows.Count
    ''' includes it and its cells have Value Nothing. For example, with 3 rows entered, Rows.Count
    ''' is 4, so a loop writing rows out must skip the row whose IsNewRow is True.
    ''' </summary>
    Friend WithEvents RegenMob As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Value is a Decimal that must stay between Minimum and Maximum. With a range of 0 to 100,
    ''' assigning 150 from code throws ArgumentOutOfRangeException, while 150 typed by the user is
    ''' clamped to 100 when the edit is validated.
    ''' </summary>
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' ValueChanged fires for assignments from code as well as user edits. Setting several of these
    ''' boxes while loading data runs their handlers once for each change.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Converting Value with CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' Decimal.ToInt32 truncates instead, giving 2 and 3.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Click fires only while Enabled is True. Disabling a button for the length of a background
    ''' job keeps a second click from starting the job again.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents RegenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenBtn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenBtn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearRegenBtn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CheckedChanged fires for changes from code as well, and only on a real change. Setting
    ''' Checked to True on a box that is already checked raises nothing.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A percentage shown here loses fractions if it is computed with Integer operands. For 7 of 9
    ''' items, 7 * 100 \ 9 gives 77, but 7 \ 9 * 100 gives 0 because 7 \ 9 is already 0.
    ''' </summary>
    Friend WithEvents StatusLabelPer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' SelectedIndex is the zero-based position of the shown page. A handler that picks a grid from
    ''' it depends on page order, so moving a TabPage changes which grid a given index means.
    ''' </summary>
    Friend WithEvents RegenTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents RegenNPC As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents RegenStone As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents RegenBoss As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents RegenTown As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A DataGridViewRow can belong to only one grid, and adding a row from another grid throws
    ''' InvalidOperationException. Rows are moved between grids by creating new rows and copying
    ''' cell values one by one.
    ''' </summary>
    Friend WithEvents RegenAll As System.Windows.Forms.DataGridView
    Friend WithEvents LoadAllRegen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenMob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenNPC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenStone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenBoss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadRegenTown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenMob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenNPC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenStone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenBoss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRegenTown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons in the same parent container exclude one another. Switching between them
    ''' raises CheckedChanged twice, once on the button that clears and once on the button that
    ''' sets, so a handler should act only when Checked is True.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' SizeMode decides how pixels map to the box. With Normal the image is drawn at pixel size
    ''' from the top-left corner, so a mouse point is an image pixel. With Zoom or StretchImage the
    ''' point must be scaled back: a 256-pixel image shown across 512 pixels maps point 100 to pixel
    ''' 50.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A TrackBar's Value is an Integer between Minimum and Maximum, which default to 0 and 10, and
    ''' assigning outside that range throws ArgumentOutOfRangeException. Scroll fires only for moves
    ''' by the user, while ValueChanged fires for assignments from code too.
    ''' </summary>
    Friend WithEvents PicScale As System.Windows.Forms.TrackBar
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop. A Tick handler
    ''' can touch controls directly, but a slow one freezes the form while it runs. Ticks cannot
    ''' overlap, because the next one waits for the message loop.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch any control on this form.
    ''' ProgressChanged and RunWorkerCompleted come back on the UI thread when the worker is started
    ''' from it. Calling RunWorkerAsync while the worker is still busy throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Visual Basic identifiers may contain non-ASCII letters. This name has to be spelled exactly,
    ''' diacritics included, in any Handles clause or code that refers to it.
    ''' </summary>
    Friend WithEvents StwórzNowyProjektToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServerAttrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents AttributesWKolorzebmpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Image.FromFile keeps the source file locked until the Image is disposed. While such an image
    ''' is shown here, writing to the same path fails.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Cell values are Objects, and an empty cell's Value is Nothing. Calling Value.ToString() on
    ''' such a cell throws NullReferenceException, so a reader has to test for Nothing first.
    ''' </summary>
    Friend WithEvents ObjectsData As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A column's position in Columns is its Index, and its place on screen is DisplayIndex. The
    ''' number in the field name matches neither, so code that reads cells by position depends on
    ''' the order in which the columns were added.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' When cells hold strings, sorting on this column compares them as text, so "10" sorts before
    ''' "9". Storing numeric values in the cells makes the sort order them as numbers.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SprawdźAktualizacjeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a second, separate worker with the same threading rules as BackgroundWorker1. The
    ''' two workers can run at the same time, so neither may assume it is the only one using shared
    ''' state on the form.
    ''' </summary>
    Friend WithEvents Updates As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' MaxInputLength, 32767 by default, limits only text typed into a cell. Values assigned from
    ''' code are not cut to it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ReadOnly on a column only blocks editing through the grid. Code can still assign Value on
    ''' its cells.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewColumn belongs to one grid at a time. Adding the same column object to a
    ''' second grid's Columns throws InvalidOperationException, which is why each grid has its own
    ''' column fields.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CellValueChanged fires for edits the user commits and for values set from code. A handler
    ''' that rewrites a cell in the same grid must guard against raising the event for itself again.
    ''' </summary>
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TilekolorpngrawToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Headers show HeaderText, while Columns(name) looks a column up by its Name. Changing one
    ''' leaves the other as it was, so code that finds columns by string must follow Name.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ErrorLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Get, Set and Grid prefixes on these fields change nothing about them. Each one, down to
    ''' GridColumn73, is an ordinary DataGridViewTextBoxColumn.
    ''' </summary>
    Friend WithEvents GetColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The gaps in the numbering of these fields carry no meaning. A column's place comes only from
    ''' its Index in the grid's Columns.
    ''' </summary>
    Friend WithEvents GetColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SetColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ReportProgress throws InvalidOperationException unless WorkerReportsProgress is True, and
    ''' CancelAsync throws unless WorkerSupportsCancellation is True. An exception thrown in DoWork
    ''' reaches RunWorkerCompleted as e.Error, and reading e.Result in that case throws.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Each Rows.Add call runs layout work for its row. Adding many rows in one Rows.AddRange call
    ''' keeps a long load from updating the grid after every single row.
    ''' </summary>
    Friend WithEvents GetGrid6 As System.Windows.Forms.DataGridView
    Friend WithEvents GetMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Drawing into a Bitmap that is already shown does not repaint the box by itself. Invalidate
    ''' or Refresh has to follow the drawing.
    ''' </summary>
    Friend WithEvents GetPicture3 As System.Windows.Forms.PictureBox
    Friend WithEvents GetTabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents MainMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShortcutKeys on a ToolStripMenuItem raise Click even when the menu is closed, but only while
    ''' the item is Enabled.
    ''' </summary>
    Friend WithEvents ToolsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    ' The mouse handlers keep the cursor's map position here; the form creates them and does not show them.
    Friend WithEvents TextBoxPosX As New System.Windows.Forms.TextBox
    ''' <summary>
    ''' The As New clause runs with the form's field initializers, so this field is never Nothing
    ''' when a handler reads it. Its Text starts empty, so code that reads it before the first mouse
    ''' event must expect text that is not a number yet.
    ''' </summary>
    Friend WithEvents TextBoxPosY As New System.Windows.Forms.TextBox

#Region "Function for errorlog"
    ''' <summary>
    ''' Created with the form, so FormLoaded and AddErrorLog can append to it at once.
    ''' </summary>
    Private _logBuilder As New StringBuilder
#End Region

End Class
